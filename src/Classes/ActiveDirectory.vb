Namespace Passwordstate

    Public Class ActiveDirectory

        ''' <summary>The domains matching each argument that is not empty; empty matches all.</summary>
        Public Shared Function QueryADDomains(ByVal ADDomainID As String, ByVal ADDomainNetBIOS As String, ByVal FQDN As String) As DataTable
            ' Each filter is compared with '' first, so an empty argument drops that condition,
            ' and so does Nothing, which If(x, "") turns into "". With all three empty, every
            ' domain comes back ordered by ADDomainID. DefaultDomain is read here, but
            ' UpdateADDomain never writes it.
            Return Database.Query("SELECT ADDomainID, ADDomainNetBIOS, ADDomainLDAP, FQDN, PAReadID, SiteID, UsedForAuthentication, LDAP, DefaultDomain FROM ADDomains" &
                " WHERE (@ADDomainID = '' OR ADDomainID = @ADDomainID) AND (@ADDomainNetBIOS = '' OR ADDomainNetBIOS = @ADDomainNetBIOS) AND (@FQDN = '' OR FQDN = @FQDN) ORDER BY ADDomainID",
                "@ADDomainID", If(ADDomainID, ""), "@ADDomainNetBIOS", If(ADDomainNetBIOS, ""), "@FQDN", If(FQDN, ""))
        End Function

        Public Shared Sub UpdateADDomain(ByVal ADDomainID As String, ByVal ADDomainNetBIOS As String, ByVal ADDomainLDAP As String, ByVal FQDN As String, ByVal PAReadID As Integer, ByVal SiteID As String, ByVal UsedForAuthentication As Boolean, ByVal LDAP As Boolean)
            ' Overwrites every column except DefaultDomain on the row with this ADDomainID. An ID
            ' that matches no row changes nothing, and the affected-row count from ExecuteNonQuery
            ' is dropped, so the caller cannot tell this apart from a successful update.
            Database.Execute("UPDATE ADDomains SET ADDomainNetBIOS = @ADDomainNetBIOS, ADDomainLDAP = @ADDomainLDAP, FQDN = @FQDN, PAReadID = @PAReadID, SiteID = @SiteID, UsedForAuthentication = @UsedForAuthentication, LDAP = @LDAP WHERE ADDomainID = @ADDomainID",
                "@ADDomainNetBIOS", ADDomainNetBIOS, "@ADDomainLDAP", ADDomainLDAP, "@FQDN", FQDN, "@PAReadID", PAReadID, "@SiteID", SiteID,
                "@UsedForAuthentication", UsedForAuthentication, "@LDAP", LDAP, "@ADDomainID", ADDomainID)
        End Sub

    End Class

End Namespace
