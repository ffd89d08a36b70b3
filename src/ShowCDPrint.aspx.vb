Imports System
Imports System.Text
Imports System.Xml
Imports System.Data
Imports System.Data.Common
Imports System.Web.UI
Imports System.Web.UI.WebControls

Imports Fennoren.Web.Help
Imports DevExpress
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Web
Imports DevExpress.Web
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting.Drawing

Imports DevExpress.XtraPrinting

Partial Public Class ShowCDPrint
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Shared connection for the page: opened in Page_Load after the session check and closed in
    ''' its Finally block, so it stays Nothing if the check throws first.
    ''' </summary>
    Private Con As DbConnection

    Private Cmd As DbCommand

    Private Adp As DbDataAdapter

    Private DS As DataSet

    Private DT As DataTable

    ''' <summary>
    ''' Declared but not assigned here; Page_Load builds its report in a local RCDPrint instance
    ''' instead.
    ''' </summary>
    Private RAbstract As RCDPrint

    Private HeaderXML As XmlDocument

    Private Header As String, FromDate As String, ToDate As String, NDate As String

    Private Precision As String, Status As String

    Private NoteMode As String

    Private PageName As String

    ''' <summary>
    ''' Kept as Object because it comes straight from ViewState, so the later comparisons with 0 and
    ''' the Session value are late-bound.
    ''' </summary>
    Private StoreCode As Object

    ''' <summary>
    ''' Passed by reference into GetStorePrecision without being assigned beforehand on this page.
    ''' </summary>
    Private RegionCode As Object

    Private Mode As String

    Private PrintType As String

    Private Result As String

    Private Note As String

    Private Role As String

    Private NoteNumber As Integer

    Private CCode As Object

    Private NoteSeries As String

    ''' <summary>
    ''' Stays 0 unless Role and Note match one of the four Customer/Supplier and Credit/Debit pairs
    ''' in Page_Load, and is then sent to ssp_CDNoteDetails as it stands.
    ''' </summary>
    Private TransID As Integer = 0

    ''' <summary>
    ''' StoreNode is the Store element of the store-details XML, and its attributes feed the report
    ''' header and the currency words.
    ''' </summary>
    Private StoreDetails As String, StoreXML As XmlDocument, StoreNode As XmlNode

    Private CreditDebitStatus As String

    Private CurrDesc As Object, SubCurr As Object

    ''' <summary>
    ''' Builds a credit/debit note report on every request from the captured parameters, one
    ''' stored-procedure row and the store details, and hands it to the viewer; any failure hides
    ''' the viewer and toolbars and shows the message instead.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim StoreBrand As Object
        Dim tSB As New StringBuilder
        Try
            If Not IsPostBack Then
                ' Parameters are copied from the query string only on the first request, so
                ' postbacks from the report toolbar rebuild the report from the values captured
                ' then.
                Me.ViewState("StoreCode") = Request.QueryString("StoreCode")
                Me.ViewState("Mode") = Request.QueryString("Mode")
                Me.ViewState("PrintNote") = Request.QueryString("PrintNote") '' For which Note's Print Note Click 
                Me.ViewState("PageName") = Request.QueryString("PageName") '' From which Page that is CreditDebitEntry
                Me.ViewState("CreditDebitStatus") = Request.QueryString("CreditDebitStatus") 'CreditDebit Note Print Status (Cancelled or Posted)
                Me.ViewState("PrintType") = Request.QueryString("PrintType")
                Me.ViewState("PrintRole") = Request.QueryString("PrintRole")
                Me.ViewState("CCode") = Request.QueryString("CCode") '' For CCode is not Present 
                Me.ViewState("NoteNumber") = Request.QueryString("NoteNumber")
                Me.ViewState("NoteSeries") = Request.QueryString("NoteSeries")
                Me.ViewState("NDate") = Request.QueryString("NDate")
                Me.ViewState("Status") = Request.QueryString("Status")
            End If
            ' The report is created fresh on each load, postbacks included, because the viewer is
            ' assigned a report object on every request.
            Dim rptCDPrint As New RCDPrint
            lblErrorMsg.Visible = False
            StoreCode = Me.ViewState("StoreCode")
            ' A missing StoreCode is Nothing, which VB compares as equal to 0, so a request
            ' without it fails here just like one whose store differs from the logged-in session's
            ' store.
            If StoreCode = 0 OrElse StoreCode <> Session("StoreCode") Then
                Me.Result = "Session Expired. Login again"
                Throw New ApplicationException(Me.Result)
            End If

            '
            ' Store pickup
            '                
            Con = Helper.GetConnection
            Con.Open()
            StoreDetails = Helper.GetResult4StoredProcedure("ssp_GetStoreDetails4PrintOut", StoreCode)
            ' The procedure's result is treated as XML only if it contains the StoreDetails tag,
            ' and any other text is raised as the error, with the procedure name added.
            If StoreDetails.Contains("<StoreDetails>") Then
                StoreXML = New XmlDocument
                StoreXML.LoadXml(StoreDetails)
            Else
                Throw New ApplicationException(StoreDetails + "-ssp_GetStoreDetails4PrintOut")
            End If
            StoreNode = StoreXML.SelectSingleNode("//StoreDetails/Store")
            '
            ' Store pickup 
            '
            Precision = Helper.GetStorePrecision(Con, False, StoreCode, False, RegionCode, False, Nothing, 0)
            'START========================================================================
            Mode = Me.ViewState("Mode")
            Note = Me.ViewState("PrintNote")
            PageName = Me.ViewState("PageName")
            ' NoteMode is set only when the request comes from CreditDebitEntry: 1 for "Pending
            ' CCN", 2 for anything else; for other pages it keeps its earlier value.
            If PageName = "CreditDebitEntry" Then
                If Note = "Pending CCN" Then
                    NoteMode = 1
                Else
                    NoteMode = 2
                End If
            End If
            ''CreditDebit Note Print Status (Cancelled or Posted)
            CreditDebitStatus = Me.ViewState("CreditDebitStatus")
            PrintType = Me.ViewState("PrintType")
            ' Every report field is filled only in CDPrint mode, and any other Mode gives the
            ' viewer an empty RCDPrint.
            If Mode = "CDPrint" Then
                Role = Me.ViewState("PrintRole")
                CCode = Me.ViewState("CCode")
                ' CInt turns a missing NoteNumber into 0 and throws on non-numeric text, and that
                ' exception is caught and shown by the Catch block.
                NoteNumber = CInt(Me.ViewState("NoteNumber"))
                NoteSeries = Me.ViewState("NoteSeries")
                NDate = Me.ViewState("NDate")
                Status = Me.ViewState("Status")
                ' Maps the party role and note kind to a transaction id: Customer Credit 5,
                ' Customer Debit 6, Supplier Credit 26, Supplier Debit 27, otherwise 0.
                If Role = "Customer" Then
                    If Note = "Credit" Then
                        TransID = 5
                    ElseIf Note = "Debit" Then
                        TransID = 6
                    End If
                ElseIf Role = "Supplier" Then
                    If Note = "Credit" Then
                        TransID = 26
                    ElseIf Note = "Debit" Then
                        TransID = 27
                    End If
                End If
                Cmd = Helper.GetCommand
                Cmd.Connection = Con
                Cmd.CommandType = CommandType.StoredProcedure
                Cmd.CommandText = "ssp_CDNoteDetails"
                Cmd.Parameters.Add(Factory.CreateParameter(Con, "NNumber", NoteNumber))
                Cmd.Parameters.Add(Factory.CreateParameter(Con, "NSeries", NoteSeries))
                Cmd.Parameters.Add(Factory.CreateParameter(Con, "TransID", TransID))
                Cmd.Parameters.Add(Factory.CreateParameter(Con, "NDate", NDate))
                ' The customer code is tested differently per role: customers treat 0 (or a
                ' missing value) as no code, suppliers treat Nothing or an empty string as no
                ' code; either way the parameter is sent as DBNull.
                If Role = "Customer" Then
                    If CCode <> 0 Then
                        Cmd.Parameters.Add(Factory.CreateParameter(Con, "CCode", CCode))
                    Else
                        Cmd.Parameters.Add(Factory.CreateParameter(Con, "CCode", DBNull.Value))
                    End If
                Else
                    If Not (CCode Is Nothing) AndAlso (CCode <> "") Then
                        Cmd.Parameters.Add(Factory.CreateParameter(Con, "CCode", CCode))
                    Else
                        Cmd.Parameters.Add(Factory.CreateParameter(Con, "CCode", DBNull.Value))
                    End If
                End If
                Cmd.Parameters.Add(Factory.CreateParameter(Con, "Role", Role))
                Cmd.Parameters.Add(Factory.CreateParameter(Con, "SCode", StoreCode))
                Adp = Factory.CreateAdapter(Cmd)
                DT = New DataTable
                Adp.Fill(DT)
                ' Only the first row supplies the address, tax numbers, amount words and
                ' cancellation fields, while the data bindings below read from the whole table.
                If DT.Rows.Count > 0 Then
                    rptCDPrint.DataSource = DT
                    Dim AddressVal As String = ""
                    Dim PhoneVal As String = ""
                    Dim StoreFullName As String = ""
                    ' Builds the party address from optional parts. Example: Address1 "A",
                    ' Address2 "B", Address3 empty, City "C", PinCode "600", State "S", Country
                    ' "IN" gives "A,B," newline "C-600," newline "S,IN" newline, with Country
                    ' appended further down.
                    If DT.Rows(0).Item("Address1").ToString <> "" Then
                        AddressVal = DT.Rows(0).Item("Address1").ToString + ","
                    End If
                    If DT.Rows(0).Item("Address2").ToString <> "" Then
                        AddressVal += DT.Rows(0).Item("Address2").ToString + "," + vbCrLf
                    End If
                    If DT.Rows(0).Item("Address3").ToString <> "" Then
                        AddressVal += DT.Rows(0).Item("Address3").ToString + ","
                    End If
                    If DT.Rows(0).Item("City").ToString <> "" Then
                        AddressVal += DT.Rows(0).Item("City").ToString
                    Else
                        AddressVal += DT.Rows(0).Item("City").ToString
                    End If
                    If DT.Rows(0).Item("PinCode").ToString <> "" Then
                        AddressVal += "-" + DT.Rows(0).Item("PinCode").ToString + "," + vbCrLf
                    End If
                    If DT.Rows(0).Item("State").ToString <> "" Then
                        AddressVal += DT.Rows(0).Item("State").ToString + ","
                    End If
                    ' Tax numbers appear only for customers; an empty value hides both the number
                    ' and its caption label so no blank caption prints.
                    If Role = "Customer" Then
                        If DT.Rows(0).Item("CSTNumber").ToString <> "" Then
                            rptCDPrint.txtcstno.Text = DT.Rows(0).Item("CSTNumber").ToString
                        Else
                            rptCDPrint.txtcstno.Visible = False
                            rptCDPrint.XrLabel7.Visible = False
                        End If

                        If DT.Rows(0).Item("TINNumber").ToString <> "" Then
                            rptCDPrint.txttinno.Text = DT.Rows(0).Item("TINNumber").ToString
                        Else
                            rptCDPrint.txttinno.Visible = False
                            rptCDPrint.XrLabel9.Visible = False
                        End If
                    End If
                    ' The amount is spelled out by the helper, and the "Rupees" and "Paise" words
                    ' in its output are then replaced with the store's currency names, or removed
                    ' when those attributes are empty.
                    rptCDPrint.lblamtwords.Text = Helper.AmountInWords(DT.Rows(0).Item("Amount").ToString)
                    ' XmlAttributeCollection returns Nothing for a missing attribute, so if the
                    ' store XML lacks any attribute read here, .Value throws and the Catch block
                    ' shows the error.
                    If StoreNode.Attributes("CurrencyDescription").Value <> "" Then
                        CurrDesc = StoreNode.Attributes("CurrencyDescription").Value
                        rptCDPrint.lblamtwords.Text = rptCDPrint.lblamtwords.Text.Replace("Rupees", CurrDesc)
                    Else
                        rptCDPrint.lblamtwords.Text = rptCDPrint.lblamtwords.Text.Replace("Rupees", "")
                    End If
                    If StoreNode.Attributes("SubCurrency").Value <> "" Then
                        SubCurr = StoreNode.Attributes("SubCurrency").Value
                        rptCDPrint.lblamtwords.Text = rptCDPrint.lblamtwords.Text.Replace("Paise", SubCurr)
                    Else
                        rptCDPrint.lblamtwords.Text = rptCDPrint.lblamtwords.Text.Replace("Paise", "")
                    End If
                    AddressVal += DT.Rows(0).Item("Country").ToString + vbCrLf
                    ' Phone text: Landline "L" with Mobile "M" gives "L \ M", only Mobile gives
                    ' "M", only Landline gives "L", and neither leaves it empty so the contact
                    ' labels are hidden further down.
                    If DT.Rows(0).Item("Landline").ToString <> "" Then
                        PhoneVal = DT.Rows(0).Item("Landline").ToString
                    End If
                    If DT.Rows(0).Item("Mobile").ToString <> "" And DT.Rows(0).Item("Landline").ToString <> "" Then
                        PhoneVal += " \ " + DT.Rows(0).Item("Mobile").ToString
                    ElseIf DT.Rows(0).Item("Mobile").ToString <> "" And DT.Rows(0).Item("Landline").ToString = "" Then
                        PhoneVal = DT.Rows(0).Item("Mobile").ToString
                    End If

                    ' The brand name is used unless it is empty or the literal text "Null", in
                    ' which case the plain store name is printed.
                    If StoreNode.Attributes("StoreBrandName").Value <> "" And StoreNode.Attributes("StoreBrandName").Value <> "Null" Then
                        StoreFullName = StoreNode.Attributes("StoreBrandName").Value
                    Else
                        StoreFullName = StoreNode.Attributes("StoreName").Value
                    End If
                    ' Assembles the store header one line per part, skipping empty address lines.
                    tSB.Append(StoreFullName + vbCrLf)
                    If StoreNode.Attributes("Address1").Value <> "" Then
                        tSB.Append(StoreNode.Attributes("Address1").Value + "," + vbCrLf)
                    End If
                    If StoreNode.Attributes("Address2").Value <> "" Then
                        tSB.Append(StoreNode.Attributes("Address2").Value + "," + vbCrLf)
                    End If
                    ' Address3 "X" with Pincode "P" gives "X-P."; if only one is present it is
                    ' printed alone with a trailing period, and if both are empty the line is
                    ' skipped.
                    If StoreNode.Attributes("Address3").Value <> "" And StoreNode.Attributes("Pincode").Value <> "" Then
                        tSB.Append(StoreNode.Attributes("Address3").Value + "-" + StoreNode.Attributes("Pincode").Value + "." + vbCrLf)
                    ElseIf StoreNode.Attributes("Address3").Value <> "" Or StoreNode.Attributes("Pincode").Value <> "" Then
                        tSB.Append(StoreNode.Attributes("Address3").Value + StoreNode.Attributes("Pincode").Value + "." + vbCrLf)
                    End If

                    If StoreNode.Attributes("TINNumber").Value <> "" Then
                        tSB.Append("TIN Number : " + StoreNode.Attributes("TINNumber").Value + vbCrLf)
                    End If

                    If StoreNode.Attributes("CSTNumber").Value <> "" Then
                        tSB.Append("CST Number : " + StoreNode.Attributes("CSTNumber").Value + vbCrLf)
                    End If

                    ' When there is no landline the mobile value is appended without a caption,
                    ' and it may be empty.
                    If StoreNode.Attributes("LandLine").Value <> "" Then
                        tSB.Append("Phone No : " + StoreNode.Attributes("LandLine").Value)
                    Else
                        tSB.Append(StoreNode.Attributes("Mobile").Value)
                    End If

                    ' A Transactionvalidity of 1 prints the cancellation reason and user, plus an
                    ' optional watermark, and any other value removes XrTable3 from the report.
                    If DT.Rows(0).Item("Transactionvalidity").ToString = 1 Then
                        ' Store option 118 equal to 1 switches the watermark on, and option 119
                        ' supplies its text; an empty text leaves the report without a watermark.
                        StoreBrand = Helper.GetOptionValue(1, 118, StoreCode, Con, Nothing)
                        If StoreBrand = 1 Then
                            Dim StoreBrandText As String = Helper.GetOptionValue(1, 119, StoreCode, Con, Nothing)
                            If StoreBrandText <> "" Then
                                rptCDPrint.Watermark.Text = StoreBrandText.ToUpper
                                rptCDPrint.Watermark.TextDirection = DevExpress.XtraPrinting.Drawing.DirectionMode.ForwardDiagonal
                                rptCDPrint.Watermark.ShowBehind = True
                                ' Applies the watermark's diagonal direction, red colour,
                                ' draw-behind setting and transparency level 2 in one place, so
                                ' the stamp looks the same on every cancelled note.
                                rptCDPrint.Watermark.TextTransparency = 2
                                rptCDPrint.Watermark.ForeColor = System.Drawing.Color.Red
                            End If
                        End If
                        rptCDPrint.txtcancelledreason.Text = "Cancelled Reason :  " + DT.Rows(0).Item("CancelledReason").ToString
                        rptCDPrint.txtcancelledreason.ForeColor = System.Drawing.Color.Red
                        rptCDPrint.txtusercancelled.Text = "Cancelled By :  " + DT.Rows(0).Item("UserCancelled").ToString
                    Else
                        rptCDPrint.XrTable3.Dispose()
                    End If

                    rptCDPrint.lblStoreName.Text = tSB.ToString
                    ' Heading combines the note kind and the status passed in. Example: Note
                    ' "Credit", status "Cancelled" gives "Credit Note Cancelled".
                    rptCDPrint.lblNoteMode.Text = Note + " Note " + CreditDebitStatus
                    rptCDPrint.lblCustomerName.DataBindings.Add("Text", DT, "CustomerName")
                    rptCDPrint.lblDate.DataBindings.Add("Text", DT, "Date")
                    ' The printed note number is the series text joined directly to the number.
                    ' Example: series "CN" and number 15 give "CN15".
                    rptCDPrint.lblNoteNumber.Text = NoteSeries + NoteNumber.ToString
                    ' The amount uses the store precision string as its format, so the decimals
                    ' match the store's setting.
                    rptCDPrint.lblAmount.DataBindings.Add("Text", DT, "Amount", Precision)
                    rptCDPrint.lblParticulars.DataBindings.Add("Text", DT, "Particulars")
                    rptCDPrint.lblAddress.Text = AddressVal
                    rptCDPrint.lblStatus.Text = Status
                    ' A non-empty Status shows both the status value and its caption, and an empty
                    ' one hides both.
                    If rptCDPrint.lblStatus.Text <> "" Then
                        rptCDPrint.lblStatus.Visible = True
                        rptCDPrint.lblCCNStatus.Visible = True
                        rptCDPrint.lblStatus.Text = Status
                    Else
                        rptCDPrint.lblStatus.Visible = False
                        rptCDPrint.lblCCNStatus.Visible = False
                    End If
                    ' Hides the contact caption and value together when neither landline nor
                    ' mobile is present.
                    If PhoneVal <> "" Then
                        rptCDPrint.lblContactNumber.Text = PhoneVal
                    Else
                        rptCDPrint.lblCNumber.Visible = False
                        rptCDPrint.lblContactNumber.Visible = False
                    End If
                End If
            End If
            '========================================================================
            rptViewer.Report = rptCDPrint
            rptCDPrint.Visible = True
        Catch ex As Exception
            ' On any failure the viewer and both toolbars are hidden so only the formatted error
            ' message is shown.
            lblErrorMsg.Visible = True
            rptViewer.Visible = False
            rptToolbarTop.Visible = False
            rptToolbarBottom.Visible = False
            lblErrorMsg.InnerText = Helper.FormatErrorMessage(ex, ErrorMsgFormat.Text)
        Finally
            ' Con is Nothing when the failure happens before GetConnection, hence the check before
            ' closing.
            If Not Con Is Nothing Then
                Con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Removes the first item named "btnTemp" from each report toolbar and leaves the toolbar
    ''' unchanged when no such item exists; errors are written into the response rather than raised.
    ''' </summary>
    Public Sub RemovePrintBAndWButton()
        Try
            For Each tItem As ReportToolbarItem In rptToolbarBottom.Items
                If tItem.Name = "btnTemp" Then
                    ' Exit For is required right after Remove, because changing the collection
                    ' while its For Each continues would break the enumeration.
                    rptToolbarBottom.Items.Remove(tItem)
                    Exit For
                End If
            Next
            For Each tItem As ReportToolbarItem In rptToolbarTop.Items
                If tItem.Name = "btnTemp" Then
                    rptToolbarTop.Items.Remove(tItem)
                    Exit For
                End If
            Next
        Catch ex As Exception
            Me.Response.Write(Helper.FormatErrorMessage(ex, ErrorMsgFormat.Text))
        End Try
    End Sub

    ''' <summary>
    ''' Binds a table cell to a DataSet member as a per-group sum, formatted with the page's
    ''' Precision, which must already be set (Page_Load does this) before the call.
    ''' </summary>
    Private Function BindSummary(ByVal Cell As XRTableCell, ByVal DataSet As System.Data.DataSet, ByVal DataMember As String) As XRSummary
        Dim Summary As XRSummary
        Try
            ' 
            ' Create the XRSummary object and format it as necessary.
            ' 
            Summary = New XRSummary()
            Summary.Func = SummaryFunc.Sum
            ' Group running makes the total restart for each report group, not accumulate across
            ' the whole report.
            Summary.Running = SummaryRunning.Group
            Summary.FormatString = Precision     'Amount's Decimal value
            ' 
            ' Bind the cell to the XRSummary object.
            ' 
            Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding()  _
                        {New DevExpress.XtraReports.UI.XRBinding("Text", DataSet, DataMember)})
            Cell.Summary = Summary
        Catch ex As Exception
            ' Any failure while building or binding the summary reaches the caller, and the cell
            ' may by then hold the binding without the summary.
            Throw ex
        End Try
        Return Summary
    End Function

End Class
