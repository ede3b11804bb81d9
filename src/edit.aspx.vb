' Edit page for one stored Active Directory domain record, chosen by the ADDomainID query string.
' On the first request it checks the session and the caller's security-admin rights, fills the
' privileged-account and site combo boxes, and then loads the record into the form. Both lists are
' filled before the record is loaded, so the stored IDs can match items that already exist. Save
' writes the form values back through ActiveDirectory.UpdateADDomain and returns to default.aspx.
' Cancel returns without writing, and two session flags can lock the authentication choice or
' disable saving.
Imports Telerik.Web.UI
Imports Passwordstate

Public Class admin_addomains_edit
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Receives the CSS markup from Common.ReturnCSSStyling on the first load.
    ''' </summary>
    Protected WithEvents litHead As System.Web.UI.WebControls.Literal
    Protected WithEvents Head1 As System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents RadScriptManager1 As Telerik.Web.UI.RadScriptManager
    Protected WithEvents RadAjaxManager1 As Telerik.Web.UI.RadAjaxManager
    Protected WithEvents Image2 As System.Web.UI.WebControls.Image
    Protected WithEvents Label5 As System.Web.UI.WebControls.Label
    Protected WithEvents ADDomainNetBIOS As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label2 As System.Web.UI.WebControls.Label
    Protected WithEvents FQDN As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label1 As System.Web.UI.WebControls.Label
    Protected WithEvents ADDomainLDAP As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label7 As System.Web.UI.WebControls.Label
    Protected WithEvents Sites As Telerik.Web.UI.RadComboBox
    Protected WithEvents Label6 As System.Web.UI.WebControls.Label
    Protected WithEvents PrivilegedAccountRead As Telerik.Web.UI.RadComboBox
    Protected WithEvents Label3 As System.Web.UI.WebControls.Label
    Protected WithEvents StatusImage As System.Web.UI.WebControls.Image
    Protected WithEvents StatusLabel As System.Web.UI.WebControls.Label
    Protected WithEvents Label4 As System.Web.UI.WebControls.Label
    Protected WithEvents UsedForAuthentication As System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents Label13 As System.Web.UI.WebControls.Label
    Protected WithEvents Label8 As System.Web.UI.WebControls.Label
    Protected WithEvents LDAP As System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents SaveButton As System.Web.UI.WebControls.LinkButton
    Protected WithEvents CancelButton As System.Web.UI.WebControls.LinkButton
    Protected WithEvents RequiredFieldValidator1 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents RequiredFieldValidator2 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents ValidationSummary1 As System.Web.UI.WebControls.ValidationSummary
    Protected WithEvents form1 As System.Web.UI.HtmlControls.HtmlForm

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Setup runs only on the initial request. Page_Load fires before SaveButton_Click, so
        ' repeating it on a postback would insert the list items again and replace the user's
        ' edits with the stored values.
        If Not Page.IsPostBack Then
            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = System.Environment.NewLine & Common.ReturnCSSStyling()

            If SecurityAdmin.QueryIfSecurityAdminRole("PS Active Directory Domains") = False Then
                ' Passing True ends the response here, so none of the setup below runs for a
                ' caller without the domain role.
                Response.Redirect("/error/nonsecurityadmin.aspx", True)
            End If

            QueryPrivilegedAccounts()
            QuerySites()
            PopulateFields()

            ADDomainNetBIOS.Focus()

            ' This runs after PopulateFields, so it overrides the stored value with the second
            ' item (No) and locks the choice.
            If System.Web.HttpContext.Current.Session("FormsBasedAuthentication") = True Then
                UsedForAuthentication.Items(1).Selected = True
                UsedForAuthentication.Enabled = False
                UsedForAuthentication.ToolTip = "Domain authentication is not possible when you have installed the Forms Based Authentication version of Passwordstate."
            End If

            ' Let's handle these checks here to shield all the code from this
            If Session("PassiveNode") = True Then
                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"
            End If

        End If

    End Sub

    Sub PopulateFields()

        ' The ID is lower-cased for this lookup, while SaveButton_Click passes the raw
        ' query-string value.
        Dim dt As DataTable = ActiveDirectory.QueryADDomains(LCase(Request.QueryString("ADDomainID")), "", "")

        If dt.Rows.Count = 0 Then
            ' Records where the failure happened, for example "Page = /admin/addomains/edit.aspx,
            ' Method = PopulateFields", before redirecting.
            System.Web.HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodBase.GetCurrentMethod().Name
            ' With False the response is not ended, so dt.Dispose and the rest of Page_Load still
            ' run after this.
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else

            ' Each row overwrites the fields, so if the query returned several rows the last one
            ' wins.
            For Each dr As DataRow In dt.Rows
                ADDomainNetBIOS.Text = dr("ADDomainNetBIOS").ToString()
                ADDomainLDAP.Text = dr("ADDomainLDAP").ToString()
                FQDN.Text = dr("FQDN").ToString()
                ' Selecting by value only works because QueryPrivilegedAccounts and QuerySites
                ' already added the items.
                PrivilegedAccountRead.SelectedValue = dr("PAReadID")
                Sites.SelectedValue = dr("SiteID")
                UsedForAuthentication.SelectedValue = dr("UsedForAuthentication")
                LDAP.SelectedValue = dr("LDAP")

                ' The flag is compared against the string "True", and any other value shows the
                ' non-default status.
                If dr("DefaultDomain") = "True" Then
                    StatusImage.ImageUrl = "/images/yes.png"
                    StatusLabel.Text = "Default Domain"
                Else
                    StatusImage.ImageUrl = "/images/no.png"
                    StatusLabel.Text = "Non-Default Domain"
                End If
            Next

        End If
        dt.Dispose()

    End Sub

    Sub QueryPrivilegedAccounts()

        Dim dt As DataTable
        dt = PrivilegedAccount.QueryPrivilegedAccount("", "", True)

        Dim cnt As Integer = 0

        For Each dr As DataRow In dt.Rows
            Dim item As New RadComboBoxItem()
            item.Text = dr("Description").ToString()
            item.Value = dr("PrivilegedAccountID")
            item.ToolTip = "UserName = " & dr("UserName").ToString()
            ' Inserting at the running count appends items in query order, for example three
            ' accounts at indexes 0, 1 and 2, before they are sorted by text.
            PrivilegedAccountRead.Items.Insert(cnt, item)
            cnt = cnt + 1
        Next

        ' Sorting is skipped when the query returned no accounts.
        If cnt > 0 Then
            PrivilegedAccountRead.DataBind()
            PrivilegedAccountRead.Sort = RadComboBoxSort.Ascending
            PrivilegedAccountRead.SortItems()
        End If

    End Sub

    Sub QuerySites()

        ' Passes a one-element array holding an empty string as the field list.
        Dim saFieldsToGet(0) As String
        saFieldsToGet(0) = ""

        Dim dt As DataTable = SiteLocation.QuerySiteLocations(saFieldsToGet)

        Dim iCount As Integer = 0

        For Each dr As DataRow In dt.Rows
            Dim item As New RadComboBoxItem()
            item.Text = dr("SiteLocation").ToString()
            item.Value = dr("SiteID")
            Sites.Items.Insert(iCount, item)
            iCount = iCount + 1
        Next

        ' Adds "Internal" with value "0" at index 0, ahead of the queried sites, and selects it by
        ' default. A record whose SiteID is 0 therefore selects it. For example, two sites give
        ' Internal, site A, site B.
        Dim Item1 As New RadComboBoxItem
        Item1.Text = "Internal"
        Item1.Value = "0"
        Item1.Selected = True
        Sites.Items.Insert(0, Item1)

        Sites.DataBind()
        dt.Dispose()

    End Sub

    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click

        ' The selected account is converted with CInt, so an account must be selected. The two
        ' radio lists hold values that CBool converts to Boolean. The site value is passed through
        ' as text.
        ActiveDirectory.UpdateADDomain(Request.QueryString("ADDomainID"), ADDomainNetBIOS.Text, ADDomainLDAP.Text, FQDN.Text, CInt(PrivilegedAccountRead.SelectedValue), Sites.SelectedValue, CBool(UsedForAuthentication.SelectedValue), CBool(LDAP.SelectedValue))

        ' Called only after the update call returns, so the user lands on the list once the change
        ' is written.
        Response.Redirect("default.aspx")

    End Sub

    Protected Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click

        ' Leaves without calling UpdateADDomain, so form edits are discarded.
        Response.Redirect("default.aspx")

    End Sub

End Class
