<%@ Page Language="C#" AutoEventWireup="false" Inherits="Fennoren.Payment.Transaction.ShowCDPrint" %>
<%@ Register Assembly="DevExpress.XtraReports" Namespace="DevExpress.XtraReports.Web" TagPrefix="dxxr" %>
<!DOCTYPE html>
<html>
<head>
    <title>Credit / Debit Note</title>
</head>
<body>
    <form id="form1" runat="server">
        <div id="lblErrorMsg" runat="server"></div>
        <dxxr:ReportToolbar ID="rptToolbarTop" runat="server" ReportViewerID="rptViewer">
            <Items>
                <dxxr:ReportToolbarItem Name="btnPrint" Text="Print" />
                <dxxr:ReportToolbarItem Name="btnTemp" Text="Print in black and white" />
            </Items>
        </dxxr:ReportToolbar>
        <dxxr:ReportViewer ID="rptViewer" runat="server" />
        <dxxr:ReportToolbar ID="rptToolbarBottom" runat="server" ReportViewerID="rptViewer">
            <Items>
                <dxxr:ReportToolbarItem Name="btnPrint" Text="Print" />
                <dxxr:ReportToolbarItem Name="btnTemp" Text="Print in black and white" />
            </Items>
        </dxxr:ReportToolbar>
        <input type="hidden" id="hdnPrintInfo" runat="server" />
    </form>
</body>
</html>
