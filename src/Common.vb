Imports System.Configuration
Imports System.Web

Namespace Passwordstate

    Public Class Common

        ' Keeps the signed-in user in the session: the web server's REMOTE_USER, lower-cased.
        Public Shared Sub QuerySessionStatus(ByVal PagePath As String)

            Dim context As HttpContext = HttpContext.Current

            ' A session value that has not been set yet is Nothing, which VB compares equal to "".
            ' So the user is read from the server only on the first request of each session, and a
            ' later change to REMOTE_USER is not seen until the session ends.
            If context.Session("UserID") = "" Then
                context.Session("UserID") = LCase(context.Request.ServerVariables("REMOTE_USER"))
                context.Session("FormsBasedAuthentication") = CBool(ConfigurationManager.AppSettings("FormsBasedAuthentication"))
            End If

            ' An empty value here means the server reported no signed-in user. Redirect with True
            ' ends the response, so the calling page's code does not run on. The encoded PagePath
            ' lets the error page send the user back.
            If context.Session("UserID") = "" Then
                context.Response.Redirect("/error/sessionexpired.aspx?ReturnUrl=" & context.Server.UrlEncode(PagePath), True)
            End If

        End Sub


        ''' <summary>
        ''' Returns a whole &lt;style&gt; element, ready to write into a page as is. Its class names
        ''' must match the ones the markup uses.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String

            Return "<style type=""text/css"">" & Environment.NewLine &
                ".title { font-size: 18px; font-weight: bold; }" & Environment.NewLine &
                ".line { border-bottom: 2px solid #86929e; margin: 4px 0 12px 0; }" & Environment.NewLine &
                ".requiredField { color: red; }" & Environment.NewLine &
                ".stLink2 { padding: 4px 10px; border: 1px solid #86929e; text-decoration: none; }" & Environment.NewLine &
                ".multiPage { border: 1px solid #86929e; }" & Environment.NewLine &
                ".mainPanel { padding: 10px; }" & Environment.NewLine &
                "</style>"

        End Function

    End Class

End Namespace
