' Stand-in for DevExpress XtraReports: the report viewer and toolbar web controls, writing the report as plain HTML.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Web
Imports System.Web.UI
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraReports.Web

    ''' <summary>
    ''' Writes its report's bands, header first, with the text of each visible control, from top to bottom and left to right.
    ''' </summary>
    Public Class ReportViewer
        Inherits Control

        Public Property Report As XtraReport

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            If Report Is Nothing OrElse Not Report.Visible Then Return
            writer.Write("<div id=""" & ClientID & """ class=""report"" style=""white-space:pre-line"">")
            If Report.Watermark.Text <> "" Then WriteText(writer, "watermark", Report.Watermark.Text)
            ' Only these three band types, matched exactly, are written. Other bands such as
            ' report headers, and subclasses of these three, are never written, where DevExpress
            ' prints them.
            For Each Kind As Type In {GetType(PageHeaderBand), GetType(DetailBand), GetType(PageFooterBand)}
                For Each Band As XRControl In Report.Bands
                    If Band.GetType() Is Kind Then WriteControl(writer, Band)
                Next
            Next
            writer.Write("</div>")
        End Sub

        ''' <summary>
        ''' Position only decides the order of the text here. Size, font, borders, padding and
        ''' alignment are never rendered, unlike DevExpress's laid-out pages.
        ''' </summary>
        Private Sub WriteControl(ByVal writer As HtmlTextWriter, ByVal control As XRControl)
            If Not control.Visible Then Return
            If control.Controls.Count = 0 Then
                WriteText(writer, control.Name, control.DisplayText())
            Else
                For Each Child As XRControl In control.Controls.OrderBy(Function(c) c.Location.Y).ThenBy(Function(c) c.Location.X)
                    WriteControl(writer, Child)
                Next
            End If
        End Sub

        Private Shared Sub WriteText(ByVal writer As HtmlTextWriter, ByVal name As String, ByVal text As String)
            writer.Write("<div class=""" & HttpUtility.HtmlAttributeEncode(name) & """>" & HttpUtility.HtmlEncode(text) & "</div>")
        End Sub
    End Class

    Public Class ReportToolbarItem
        Public Property Name As String
        Public Property Text As String
    End Class

    ''' <summary>Writes its items for the viewer named by ReportViewerID.</summary>
    <ParseChildren(True), PersistChildren(False)>
    Public Class ReportToolbar
        Inherits Control

        Private ReadOnly mItems As New List(Of ReportToolbarItem)

        Public Property ReportViewerID As String

        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property Items As List(Of ReportToolbarItem)
            Get
                Return mItems
            End Get
        End Property

        ''' <summary>
        ''' Items become plain spans with no buttons or script, so nothing in this stub can print or
        ''' export.
        ''' </summary>
        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            writer.Write("<div id=""" & ClientID & """ class=""toolbar"" data-viewer=""" & HttpUtility.HtmlAttributeEncode(ReportViewerID) & """>")
            For Each Item As ReportToolbarItem In mItems
                writer.Write("<span class=""" & HttpUtility.HtmlAttributeEncode(Item.Name) & """>" & HttpUtility.HtmlEncode(Item.Text) & "</span> ")
            Next
            writer.Write("</div>")
        End Sub
    End Class

End Namespace
