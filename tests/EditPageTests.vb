Imports Xunit

''' <summary>
''' The jobs of the Edit Active Directory Domain page, run against the served page on a fresh
''' database filled from stubs/sample-data.sql. Save changes domain 2 only; the other tests read
''' domain 1.
''' </summary>
Public Class EditPageTests

    <Fact>
    Public Sub OpeningADomainShowsItsValuesAndLists()
        Dim page As New Browser("admin")
        page.Open("1")

        Assert.Equal(200, page.Status)
        Assert.Equal("CORP", page.Field("ADDomainNetBIOS"))
        Assert.Equal("corp.example.com", page.Field("FQDN"))
        Assert.Equal("DC=corp,DC=example,DC=com", page.Field("ADDomainLDAP"))
        ' An option is {value, text, title}, so Take(2) checks that the first site option has
        ' value 0 and text Internal.
        Assert.Equal({"0", "Internal"}, page.Options("Sites")(0).Take(2))
        Assert.Equal("1", page.Selected("Sites"))
        ' Enabled accounts only, sorted by description, with the user name as tooltip.
        Assert.Equal({"Directory Lookup", "Service Account Reader"}, page.Options("PrivilegedAccountRead").Select(Function(o) o(1)))
        ' (1)(2) is the title of the second option, i.e. the tooltip of Service Account Reader.
        Assert.Equal("UserName = CORP\svc-read", page.Options("PrivilegedAccountRead")(1)(2))
        Assert.Equal("1", page.Selected("PrivilegedAccountRead"))
        Assert.Equal("/images/yes.png", page.Element("StatusImage")("src"))
        Assert.Contains(">Default Domain</span>", page.Html)
        Assert.Equal("True", page.Checked("UsedForAuthentication"))
        Assert.Equal("True", page.Checked("LDAP"))
        ' An href means the Save link can post back; the locked-site test expects it to be absent.
        Assert.True(page.Element("SaveButton").ContainsKey("href"))
    End Sub

    <Fact>
    Public Sub SaveWritesTheChangedFieldsAndReturnsToTheList()
        Dim page As New Browser("admin")
        page.Open("2")
        ' These starting values (site 0, no.png, Non-Default, LDAP False) let the reads after the
        ' save prove what changed.
        Assert.Equal("0", page.Selected("Sites"))
        Assert.Equal("/images/no.png", page.Element("StatusImage")("src"))
        Assert.Contains(">Non-Default Domain</span>", page.Html)
        Assert.Equal("False", page.Checked("LDAP"))

        ' Every scraped field is posted, with these pairs replacing the values shown. A successful
        ' save answers with a redirect, not the page again.
        page.Click("SaveButton", "ADDomainNetBIOS", "LAB2", "FQDN", "lab2.example.com", "ADDomainLDAP", "DC=lab2,DC=example,DC=com",
                   "Sites", "2", "PrivilegedAccountRead", "1", "UsedForAuthentication", "True", "LDAP", "True")
        Assert.Equal(302, page.Status)
        Assert.Equal("/admin/addomains/default.aspx", page.Location)

        page.Open("2")
        Assert.Equal("LAB2", page.Field("ADDomainNetBIOS"))
        Assert.Equal("lab2.example.com", page.Field("FQDN"))
        Assert.Equal("DC=lab2,DC=example,DC=com", page.Field("ADDomainLDAP"))
        Assert.Equal("2", page.Selected("Sites"))
        Assert.Equal("1", page.Selected("PrivilegedAccountRead"))
        Assert.Equal("True", page.Checked("UsedForAuthentication"))
        Assert.Equal("True", page.Checked("LDAP"))
        ' The status image stays no.png even with UsedForAuthentication and LDAP now True, so no
        ' field posted here sets it.
        Assert.Equal("/images/no.png", page.Element("StatusImage")("src"))
    End Sub

    <Fact>
    Public Sub CancelReturnsToTheListWithoutSavingOrValidating()
        Dim page As New Browser("admin")
        page.Open("1")
        ' An empty NetBIOS name would fail RequiredFieldValidator1 on Save. Cancel still
        ' redirects, and the reads below show nothing was written.
        page.Click("CancelButton", "ADDomainNetBIOS", "", "FQDN", "changed.example.com", "Sites", "2")
        Assert.Equal(302, page.Status)
        Assert.Equal("/admin/addomains/default.aspx", page.Location)

        page.Open("1")
        Assert.Equal("CORP", page.Field("ADDomainNetBIOS"))
        Assert.Equal("corp.example.com", page.Field("FQDN"))
        Assert.Equal("1", page.Selected("Sites"))
    End Sub

    <Fact>
    Public Sub TheRequiredFieldsAreValidatedInTheBrowserOnSave()
        Dim page As New Browser("admin")
        page.Open("1")
        Assert.Matches("RequiredFieldValidator1.controltovalidate = ""ADDomainNetBIOS"";", page.Html)
        Assert.Matches("RequiredFieldValidator2.controltovalidate = ""ADDomainLDAP"";", page.Html)
        ' This is compared as an exact string, so the spacing must match the script the page
        ' emits.
        Assert.Contains("Page_Validators =  new Array(document.getElementById ('RequiredFieldValidator1'), document.getElementById ('RequiredFieldValidator2'))", page.Html)
        ' Save posts back through validation; Cancel does not.
        Assert.Matches("WebForm_DoPostback\(""SaveButton"",""""[^)]*,true,", page.Element("SaveButton")("href"))
        Assert.Equal("javascript:__doPostBack('CancelButton','')", page.Element("CancelButton")("href"))
    End Sub

    <Fact>
    Public Sub AnAccountWithoutTheRoleOrAnIDWithNoRecordIsSentToItsErrorPage()
        Dim page As New Browser("user")
        page.Open("1")
        Assert.Equal(302, page.Status)
        ' A signed-in account without the role is sent away from domain 1 even though that record
        ' exists.
        Assert.Equal("/error/nonsecurityadmin.aspx", page.Location)

        page = New Browser("admin")
        page.Open("99")
        Assert.Equal(302, page.Status)
        ' An admin asking for an ID with no record gets the not-found page.
        Assert.Equal("/error/recordnotfound.aspx", page.Location)
    End Sub

    <Fact>
    Public Sub AFormsBasedPassiveNodeLocksAuthenticationAndSave()
        ' The same domain 1 that shows UsedForAuthentication True on the main site must show False
        ' here, with the radio disabled.
        Dim page As New Browser("admin", "LOCKED_SITE_URL")
        page.Open("1")
        Assert.Equal(200, page.Status)
        Assert.Equal("False", page.Checked("UsedForAuthentication"))
        Assert.True(page.Element("UsedForAuthentication_0").ContainsKey("disabled"))
        Assert.False(page.Element("SaveButton").ContainsKey("href"))
        ' With no href and the stLink2_Disabled class, the Save link cannot post back.
        Assert.Contains("stLink2_Disabled", page.Element("SaveButton")("class"))
    End Sub

End Class
