Namespace Passwordstate

    Public Class PrivilegedAccount

        ''' <summary>
        ''' The accounts matching each argument that is not empty; with EnabledOnly, disabled
        ''' accounts are left out.
        ''' </summary>
        Public Shared Function QueryPrivilegedAccount(ByVal PrivilegedAccountID As String, ByVal UserName As String, ByVal EnabledOnly As Boolean) As DataTable
            Return Database.Query("SELECT PrivilegedAccountID, Description, UserName FROM PrivilegedAccounts" &
                " WHERE (@PrivilegedAccountID = '' OR PrivilegedAccountID = @PrivilegedAccountID) AND (@UserName = '' OR UserName = @UserName) AND (@EnabledOnly = 0 OR Enabled = 1) ORDER BY PrivilegedAccountID",
                "@PrivilegedAccountID", If(PrivilegedAccountID, ""), "@UserName", If(UserName, ""), "@EnabledOnly", EnabledOnly)
        End Function

    End Class

End Namespace
