' Stand-in for the host program's sign-in, which is not part of this module: it signs the browser's session in to the
' store that its address names, with no password, so that the note print page can be run here.
Imports System.Web
Imports System.Web.SessionState

Namespace HostSignIn

    ''' <summary>SignIn.axd?StoreCode=N keeps store N as the session's StoreCode, which ShowCDPrint checks.</summary>
    Public Class SignIn
        Implements IHttpHandler, IRequiresSessionState

        Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
            Get
                Return True
            End Get
        End Property

        Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
            context.Session("StoreCode") = CInt(context.Request.QueryString("StoreCode"))
            context.Response.Write("Signed in to store " & context.Session("StoreCode"))
        End Sub
    End Class

End Namespace
