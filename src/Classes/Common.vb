Imports System.Configuration
Imports System.Web

Namespace Passwordstate

    Public Class Common

        ''' <summary>
        ''' Starts the session for the signed-in account when it has no UserID yet, with the
        ''' install's settings. A request with no signed-in account goes to the session-expired
        ''' page, which is told the page it came from.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal PagePath As String)
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserID") Is Nothing OrElse context.Session("UserID").ToString() = "" Then
                Dim userID As String = context.Request.ServerVariables("REMOTE_USER")
                If String.IsNullOrEmpty(userID) Then
                    context.Response.Redirect("/error/sessionexpired.aspx?Page=" & HttpUtility.UrlEncode(PagePath), True)
                End If
                context.Session("UserID") = userID
                context.Session("FormsBasedAuthentication") = CBool(ConfigurationManager.AppSettings("FormsBasedAuthentication"))
                context.Session("PassiveNode") = CBool(ConfigurationManager.AppSettings("PassiveNode"))
            End If
        End Sub

        ''' <summary>The install's own CSS from the CSSStyling setting, as a style element.</summary>
        Public Shared Function ReturnCSSStyling() As String
            Dim css As String = ConfigurationManager.AppSettings("CSSStyling")
            If String.IsNullOrEmpty(css) Then Return ""
            Return "<style type=""text/css"">" & css & "</style>"
        End Function

    End Class

End Namespace
