<%@ Page Language="VB" ValidateRequest="true" AutoEventWireup="false" CodeFile="edit.aspx.vb" Inherits="admin_addomains_edit" ViewStateEncryptionMode="Always" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <link href="~/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />
<script type="text/javascript" src="/App_JScript/jquery-1.12.4.min.js"></script>
<script type="text/javascript" src="/App_JScript/cs_library-8537.min.js"></script>
    <title></title>
    <asp:Literal ID="litHead" runat="server" />
</head>
<body>
    <form id="form1" runat="server">
    <telerik:RadScriptManager ID="RadScriptManager1" runat="server" AsyncPostBackTimeout="3600">
    </telerik:RadScriptManager>
    <telerik:RadAjaxManager ID="RadAjaxManager1" runat="server" AsyncPostBackTimeout="3600">
        <AjaxSettings>
            <telerik:AjaxSetting AjaxControlID="SaveButton">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="SaveButton" UpdatePanelRenderMode="Inline" />
                    <telerik:AjaxUpdatedControl ControlID="PrivilegedAccountWrite" UpdatePanelRenderMode="Inline" />
                </UpdatedControls>
            </telerik:AjaxSetting>
        </AjaxSettings>
    </telerik:RadAjaxManager>
    <br />
    <div id="pageContainer" class="pageContainer" style="height: 100%">
         <div class="title"><asp:Image ID="Image2" runat="server" ImageUrl="~/images/black-active-directory-16.png" ImageAlign="Baseline" />&nbsp;Edit Active Directory Domain</div> 
    <div class="line" style="width: 280px;"></div>  
        <table>
             <tr>
                <td>To edit the selected Active Directory Domain, please fill in the details below.<br /><br /><br />
                </td>
            </tr>
            <tr>
                <td>
                <table>
                <tr><td>
                <table>
                        <tr>
                            <td style="height: 25px; width: 200px;"><asp:Label ID="Label5" runat="server" Text="AD Domain NetBIOS Name"></asp:Label><span class="requiredField">*</span>
                            </td>
                            <td style="height: 25px;"><asp:TextBox ID="ADDomainNetBIOS" runat="server" Width="416px" MaxLength="50"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td style="height: 25px; width: 200px;"><asp:Label ID="Label2" runat="server" Text="FQDN"></asp:Label>
                            </td>
                            <td style="height: 25px;">
                                <asp:TextBox ID="FQDN" runat="server" Width="416px" MaxLength="100"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td style="height: 25px; width: 200px;"><asp:Label ID="Label1" runat="server" Text="AD Domain LDAP Query String"></asp:Label><span class="requiredField">*</span>
                            </td>
                            <td style="height: 25px;"><asp:TextBox ID="ADDomainLDAP" runat="server" Width="416px" MaxLength="100"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td style="height: 25px; width: 200px;"><asp:Label ID="Label7" runat="server" Text="Site Location"></asp:Label>
                            </td>
                            <td style="height: 25px;">
                                 <telerik:RadComboBox ID="Sites" runat="server" Skin="Metro" Width="420px" MaxHeight="300px" DropDownWidth="380px" NoWrap="true" Filter="Contains" AllowCustomText="false" MarkFirstMatch="false"></telerik:RadComboBox>
                            </td>
                        </tr>
                        <tr>
                            <td style="height: 25px; width: 200px;"><asp:Label ID="Label6" runat="server" Text="Account with Read Access"></asp:Label>
                            </td>
                            <td style="height: 25px;">
                                 <telerik:RadComboBox ID="PrivilegedAccountRead" runat="server" Skin="Metro" Width="420px" MaxHeight="300px" DropDownWidth="380px" NoWrap="true"></telerik:RadComboBox>
                            </td>
                        </tr>
                        <tr>
                            <td style="height: 25px; width: 200px;"><asp:Label ID="Label3" runat="server" Text="Default Domain"></asp:Label>
                            </td>
                            <td style="height: 25px;">
                                 <asp:Image ID="StatusImage" runat="server" BorderWidth="0" ImageUrl="" Style="vertical-align: middle;" />
                                <asp:Label ID="StatusLabel" runat="server"></asp:Label>
                            </td>
                        </tr> 
                    <tr>
                            <td style="height: 25px; width: 200px; vertical-align: top;"><asp:Label ID="Label4" runat="server" Text="Used For Authentication"></asp:Label>
                            </td>
                            <td style="height: 25px; vertical-align: top;">
                                <asp:RadioButtonList ID="UsedForAuthentication" runat="server" RepeatDirection="Horizontal" style="float: left;">
                                    <asp:ListItem Value="True" Selected="True" Text="Yes"></asp:ListItem>
                                    <asp:ListItem Value="False" Text="No"></asp:ListItem>
                                </asp:RadioButtonList>
                                <asp:Label ID="Label13" runat="server" style="font-style: italic; color: #777777; float:left; padding-left: 5px; padding-top: 5px;" Text="(Show domain in dropdown list on Authentication Screens)"></asp:Label>
                            </td>
                        </tr> 
                    <tr>
                        <td style="height: 25px; width: 200px; vertical-align: top;"><asp:Label ID="Label8" runat="server" Text="Protocol"></asp:Label>
                        </td>
                        <td style="height: 25px; vertical-align: top;">
                            <asp:RadioButtonList ID="LDAP" runat="server" RepeatDirection="Horizontal" style="float: left;">
                                <asp:ListItem Value="True" Text="LDAP (Port 389)"></asp:ListItem>
                                <asp:ListItem Value="False" Text="LDAPS (Port 636)"></asp:ListItem>
                            </asp:RadioButtonList>
                        </td>
                    </tr>                      
                    </table>
                </td>
                </tr>
                <tr><td><div class="line"></div></td></tr>
                <tr><td align="right">
                    <asp:LinkButton ID="SaveButton" runat="server" CssClass="stLink2">Save</asp:LinkButton>
                    <asp:LinkButton ID="CancelButton" runat="server" CssClass="stLink2" CausesValidation="false">Cancel</asp:LinkButton>
                    </td></tr>
                </table>
                </td>
            </tr>
        </table>
        <asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ControlToValidate="ADDomainNetBIOS" Display="None" ErrorMessage="AD Domain NetBIOS Name is a required field"></asp:RequiredFieldValidator>
        <asp:RequiredFieldValidator ID="RequiredFieldValidator2" runat="server" ControlToValidate="ADDomainLDAP" Display="None" ErrorMessage="AD Domain LDAP Query String is a required field"></asp:RequiredFieldValidator>
        <asp:ValidationSummary ID="ValidationSummary1" runat="server" Height="67px" ShowMessageBox="True" ShowSummary="False" />
        </div>
    </form>
</body>
</html>
