Imports System.Net
Imports DevExpress.XtraReports.Web
Imports Xunit

''' <summary>
''' ShowCDPrint.aspx as the start command serves it with the sample database (SITE_URL, else http://127.0.0.1:8071/),
''' in a session signed in to a store through the sign-in stand-in.
''' </summary>
Public Class ShowCDPrintTests

    ''' <summary>
    ''' SITE_URL points the tests at another running site. Every test needs a live server with the
    ''' sample database, and nothing is started here.
    ''' </summary>
    Private Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8071/")

    ''' <summary>
    ''' WebClient keeps no cookies between requests. The sign-in response's cookie is therefore
    ''' copied by hand so that the print request runs in the session holding SignedInStore.
    ''' </summary>
    Private Shared Function Page(ByVal SignedInStore As Integer, ByVal Query As String) As String
        Using Client As New WebClient With {.Encoding = System.Text.Encoding.UTF8}
            Client.DownloadString(Site + "SignIn.axd?StoreCode=" & SignedInStore)
            ' Split takes only the name=value part before the first semicolon and drops attributes
            ' such as path. If the sign-in sets no cookie, the header is Nothing and this line
            ' throws.
            Client.Headers.Add(HttpRequestHeader.Cookie, Client.ResponseHeaders("Set-Cookie").Split(";"c)(0))
            ' Mode and PageName are fixed for every test. HtmlDecode lets the assertions be
            ' written as plain text, such as the backslash between phone numbers.
            Return WebUtility.HtmlDecode(Client.DownloadString(Site + "ShowCDPrint.aspx?Mode=CDPrint&PageName=CreditDebitEntry&" + Query))
        End Using
    End Function

    <Fact>
    Public Sub CustomerNotePrintsStoreHeadingPartyAndAmountWithoutCancelledSection()
        Dim Html As String = Page(1, "StoreCode=1&PrintRole=Customer&PrintNote=Credit&CCode=101&NoteNumber=1&NoteSeries=CN&NDate=2026-12-01&Status=Approved&CreditDebitStatus=Posted")
        ' The > and < around each expected text match a whole div written by the viewer, so a
        ' longer or shorter text fails. The vbCrLf breaks are the multiline text as printed.
        Assert.Contains(">Fennoren Mart" + vbCrLf + "12 Harbour Road," + vbCrLf + "Marine Drive," + vbCrLf + "Kochi-682001." + vbCrLf +
                        "TIN Number : TIN-32110045" + vbCrLf + "CST Number : CST-5521" + vbCrLf + "Phone No : 0484-2371100<", Html)
        Assert.Contains(">Credit Note Posted<", Html)
        Assert.Contains(">Anil Kumar<", Html)
        Assert.Contains(">22 Temple Lane,Ernakulam North," + vbCrLf + "Kochi-682018," + vbCrLf + "Kerala,India" + vbCrLf + "<", Html)
        Assert.Contains(">0484-2400101 \ 9895000101<", Html)
        Assert.Contains(">CST-7781<", Html)
        Assert.Contains(">TIN-32990101<", Html)
        Assert.Contains(">CN1<", Html)
        Assert.Contains(">01/12/2026<", Html)
        Assert.Contains(">Approved<", Html)
        ' Three decimals here but two for store 2's 99.99. This matches a {0:0.000} format, such
        ' as GetStorePrecision builds for three places.
        Assert.Contains(">1250.500<", Html)
        Assert.Contains(">Dinars One Thousand Two Hundred Fifty and Fifty Fils Only<", Html)
        ' The check ignores case, so a posted note must carry neither the cancelled labels nor the
        ' word in any other field.
        Assert.DoesNotContain("cancelled", Html, StringComparison.OrdinalIgnoreCase)
        ' The stub viewer writes this div only when the watermark text is not empty, so the
        ' watermark must stay unset for a posted note.
        Assert.DoesNotContain("class=""watermark""", Html)
    End Sub

    <Fact>
    Public Sub CancelledSupplierNoteShowsWatermarkReasonAndWhoCancelled()
        Dim Html As String = Page(1, "StoreCode=1&PrintRole=Supplier&PrintNote=Debit&CCode=SUP-A1&NoteNumber=4&NoteSeries=SD&NDate=2026-12-04&Status=&CreditDebitStatus=Cancelled")
        ' For a cancelled note the watermark text itself is asserted, in capitals.
        Assert.Contains("<div class=""watermark"">FENNOREN MART<", Html)
        Assert.Contains(">Cancelled Reason :  Entered twice<", Html)
        Assert.Contains(">Cancelled By :  manager<", Html)
        Assert.Contains(">Malabar Traders<", Html)
        Assert.Contains(">725.250<", Html)
    End Sub

    <Fact>
    Public Sub PlainStoreAndOpenCustomerLeaveOutWhatIsNotSet()
        Dim Html As String = Page(2, "StoreCode=2&PrintRole=Customer&PrintNote=Credit&CCode=0&NoteNumber=5&NoteSeries=CN&NDate=2026-12-05&Status=&CreditDebitStatus=Posted")
        Assert.Contains(">Fennoren Wholesale" + vbCrLf + "4 Market Street," + vbCrLf + "Thrissur-680001." + vbCrLf + "9847000002<", Html)
        Assert.Contains(">Meera Nair<", Html)
        Assert.Contains(">99.99<", Html)
        ' The spacing is asserted exactly: a leading space and two spaces before Only, with no
        ' currency words where store 1 prints Dinars and Fils.
        Assert.Contains("> Ninety Nine and Ninety Nine  Only<", Html)
        ' Labels whose values are not set for this store or customer must be absent, not printed
        ' empty.
        Assert.DoesNotContain("Cst No", Html)
        Assert.DoesNotContain("Tin No", Html)
        Assert.DoesNotContain("CCNStatus", Html)
    End Sub

    <Fact>
    Public Sub StoreWhoseDetailsCannotBeReadShowsTheErrorAndNoReport()
        ' Store 99 has no details in the sample database. Beyond the message, the absence of both
        ' classes shows that neither the viewer nor the toolbars wrote anything.
        Dim Html As String = Page(99, "StoreCode=99&PrintRole=Customer&PrintNote=Credit&CCode=101&NoteNumber=1&NoteSeries=CN&NDate=2026-12-01&Status=&CreditDebitStatus=Posted")
        Assert.Contains("<div id=""lblErrorMsg"">Store details not found-ssp_GetStoreDetails4PrintOut</div>", Html)
        Assert.DoesNotContain("class=""report""", Html)
        Assert.DoesNotContain("class=""toolbar""", Html)
    End Sub

    <Fact>
    Public Sub NoteOfAStoreOtherThanTheSignedInOneIsRefused()
        ' The session is signed in to store 1 but the query asks for store 2. The page refuses by
        ' comparing the two and shows the session message instead of the note.
        Dim Html As String = Page(1, "StoreCode=2&PrintRole=Customer&PrintNote=Credit&CCode=0&NoteNumber=5&NoteSeries=CN&NDate=2026-12-05&Status=&CreditDebitStatus=Posted")
        Assert.Contains("<div id=""lblErrorMsg"">Session Expired. Login again</div>", Html)
        Assert.DoesNotContain("Meera Nair", Html)
    End Sub

    ''' <summary>
    ''' This builds the page in-process without a server, giving it two toolbars of three known
    ''' items so that a button's removal can be observed.
    ''' </summary>
    Private Class PrintPage
        Inherits ShowCDPrint

        Public Sub New()
            ' Both toolbars are filled because the test expects RemovePrintBAndWButton to act on
            ' each one.
            rptToolbarTop = Toolbar()
            rptToolbarBottom = Toolbar()
        End Sub

        Private Shared Function Toolbar() As ReportToolbar
            Dim Bar As New ReportToolbar
            For Each Name As String In {"btnPrint", "btnTemp", "btnExport"}
                Bar.Items.Add(New ReportToolbarItem With {.Name = Name})
            Next
            Return Bar
        End Function

        Public Function ItemNames() As String()
            ' Gives one comma-joined list of item names per toolbar, top first, so both the order
            ' and the removal are checked.
            Return {rptToolbarTop, rptToolbarBottom}.Select(Function(Bar) String.Join(",", Bar.Items.Select(Function(i) i.Name))).ToArray()
        End Function
    End Class

    <Fact>
    Public Sub RemovePrintBAndWButtonTakesBtnTempOutOfBothToolbars()
        Dim Print As New PrintPage
        Print.RemovePrintBAndWButton()
        ' Only btnTemp goes. btnPrint and btnExport stay in their original order in both toolbars.
        Assert.Equal({"btnPrint,btnExport", "btnPrint,btnExport"}, Print.ItemNames())
    End Sub

End Class
