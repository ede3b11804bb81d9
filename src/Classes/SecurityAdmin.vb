Imports System.Web

Namespace Passwordstate

    Public Class SecurityAdmin

        ''' <summary>True when the session's user holds the named security administrator role.</summary>
        Public Shared Function QueryIfSecurityAdminRole(ByVal RoleName As String) As Boolean
            Dim dt As DataTable = Database.Query("SELECT UserID FROM SecurityAdminRoles WHERE UserID = @UserID AND RoleName = @RoleName", "@UserID", HttpContext.Current.Session("UserID"), "@RoleName", RoleName)
            Return dt.Rows.Count > 0
        End Function

    End Class

End Namespace
