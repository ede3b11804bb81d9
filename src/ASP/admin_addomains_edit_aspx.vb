' Builds the control tree for an edit form for one Active Directory domain, then passes each
' request to the base page. FrameworkInitialize calls __BuildControlTree, which adds five pieces
' to the page in render order: the doctype literal, the head, the body literal, the form and the
' closing literal. Each __BuildControl function creates one control, sets its properties, stores
' it in the same-named field where one exists, and returns it for its parent to add. Two shared
' fields are set up once: the file dependency list on first construction, and the reflected trace
' method when the type initializes. Every builder then hands its control to
' __PageInspector_SetTraceData, which does nothing if that method is absent.
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    ''' <summary>
    ''' Implementing IRequiresSessionState, a marker interface with no members, tells ASP.NET to
    ''' give requests for this page read-write access to session state.
    ''' </summary>
    <CompilerGlobalScope()>
    Public Class admin_addomains_edit_aspx
        Inherits Global.admin_addomains_edit
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Set to True by the first constructor call and never reset, so the dependency list is
        ''' built once per application domain rather than once per request.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Filled by the constructor on first construction and read by every later
        ''' FrameworkInitialize through AddWrappedFileDependencies. ProcessRequest calls
        ''' FrameworkInitialize only after the object exists, so the list is always set by then.
        ''' </summary>
        Private Shared __fileDependencies As Object
        ''' <summary>
        ''' Resolved once when the shared fields initialize. It stays Nothing when the tracing type
        ''' or its SetTraceData method cannot be found, and then every trace call below becomes a
        ''' no-op.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        ''' <summary>
        ''' Each instance records its app-relative path. Only the first instance also registers the
        ''' markup file and its code-behind file as dependencies of the page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/admin/addomains/edit.aspx"
            If Not __initialized Then
                ' The VB bound 1 is an upper index, so this array has two slots, 0 and 1, one for
                ' each file listed below.
                Dim dependencies(1) As String
                dependencies(0) = "~/admin/addomains/edit.aspx"
                dependencies(1) = "~/admin/addomains/edit.aspx.vb"
                ' The wrapped list is kept in the shared field, so later instances reuse it
                ' instead of wrapping the same two paths again.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' ScriptTimeout is in seconds, so 30000000 lets a request run about 347 days (30000000
            ' / 86400 ≈ 347.2) before ASP.NET stops it. This line runs on every construction, not
            ' just inside the first-time block.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off wiring of page events by method name, such as Page_Load. Page
        ''' event handlers therefore run only if they are attached explicitly, for example with
        ''' Handles clauses.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Emits everything before the head: two blank lines, the HTML5 doctype and the opening
        ''' html tag. Being a LiteralControl, its text renders exactly as written.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            ' The array goes to the reflected method exactly as built here. When that method was
            ' not found, the call returns without doing anything.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 197, 68, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Looks up the tracing helper type by its assembly-qualified name. Type.GetType is called
        ''' with throwOnError False, so a missing assembly yields Nothing instead of an exception.
        ''' ignoreCase False keeps the name match exact. GetMethod then returns Nothing when no
        ''' public method has the given name, and both outcomes leave the shared field empty.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
            Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Forwards one control's trace array to the reflected method, passing Nothing as the
        ''' target because the method is invoked without an instance. Any exception the method
        ''' throws reaches the builder wrapped in a TargetInvocationException, so a faulty helper
        ''' would stop the tree from being built.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Stylesheet link for the head. The leading "~/" in Href is resolved against the
        ''' application root at render time, so the link still works when the site runs under a
        ''' virtual directory. rel and type are set through IAttributeAccessor because HtmlLink
        ''' exposes only Href as a typed property.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 301, 81, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Script tags emitted as raw text. Their src paths start at the host root and are never
        ''' passed through "~/" resolution. The browser loads them in the order they appear in this
        ''' string.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8537.min.js""></script>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 382, 172, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' The HtmlTitle gets no text here, so it renders an empty title element unless the page
        ''' title is assigned before rendering.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlTitle
            Dim ctrl As New HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 554, 15, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' litHead has no Text here, so it renders nothing until code assigns some. It is added
        ''' last in the head, so anything written into it follows the stylesheet and the scripts.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Literal
            Dim ctrl As New Literal()
            litHead = ctrl
            ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 571, 43, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the server-side head that Page.Header returns, with its tag name fixed to "head".
        ''' Children are added in the order link, scripts, title, litHead, which is the order they
        ''' render. Themes and code that add to the header need this element to exist.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim ctrl As New HtmlHead("head")
            Head1 = ctrl
            ctrl.ID = "Head1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControllitHead())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 265, 358, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As LiteralControl
            ' Opens the body. The form built next is the body's only server control, and the body
            ' is closed by the final literal after it.
            Dim ctrl As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 623, 14, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 669, 6, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' The script manager is placed first inside the form, ahead of RadAjaxManager1, because
        ''' the AJAX manager needs a script manager on the page. AsyncPostBackTimeout is in seconds,
        ''' so 3600 lets a partial postback run one hour before the client gives up waiting.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim ctrl As New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = ctrl
            ctrl.ID = "RadScriptManager1"
            ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 675, 119, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 794, 6, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Names SaveButton as a control the AJAX response refreshes. Inline render mode wraps it
        ''' in a span instead of a div, so refreshing it does not insert a block break into the
        ''' right-aligned button cell.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "SaveButton"
            ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        ''' <summary>
        ''' Names PrivilegedAccountWrite as a second control to refresh after a SaveButton postback.
        ''' The ID is only a string here and is matched against controls when the AJAX manager runs.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "PrivilegedAccountWrite"
            ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the updated controls in order, SaveButton first and PrivilegedAccountWrite second.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control12())
            __ctrl.Add(Me.__BuildControl__control13())
        End Sub

        ''' <summary>
        ''' Binds the setting to SaveButton. A postback from that button goes through AJAX, and only
        ''' the controls in UpdatedControls are re-rendered rather than the whole page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As Telerik.Web.UI.AjaxSetting
            Dim ctrl As New Telerik.Web.UI.AjaxSetting()
            ctrl.AjaxControlID = "SaveButton"
            Me.__BuildControl__control11(ctrl.UpdatedControls)
            Return ctrl
        End Function

        ''' <summary>
        ''' Only one setting is added, so SaveButton is the sole initiator listed with the AJAX
        ''' manager.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
            __ctrl.Add(Me.__BuildControl__control10())
        End Sub

        ''' <summary>
        ''' ApplyStyleSheetSkin runs before the other assignments, so properties set afterwards take
        ''' precedence over values from the style sheet theme skin. The timeout is passed as the
        ''' attribute string "3600" through IAttributeAccessor rather than as a typed property. The
        ''' settings collection is filled last.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim ctrl As New Telerik.Web.UI.RadAjaxManager()
            RadAjaxManager1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadAjaxManager1"
            CType(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Me.__BuildControl__control9(ctrl.AjaxSettings)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 800, 561, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As LiteralControl
            ' Opens the page container div and the title div. The title div is closed by the text
            ' at the start of __BuildControl__control15, and Image2 renders between the two.
            Dim ctrl As New LiteralControl(vbCrLf & "    <br />" & vbCrLf & "    <div id=""pageContainer"" class=""pageContainer"" style=""height: 100%"">" & vbCrLf & "         <div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1361, 115, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Icon inside the title div. ImageAlign.Baseline is rendered as the image's align
        ''' attribute, and "~/" in ImageUrl resolves against the application root.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As Image
            Dim ctrl As New Image()
            Image2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image2"
            ctrl.ImageUrl = "~/images/black-active-directory-16.png"
            ctrl.ImageAlign = ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1476, 112, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes the title div, draws a 280 px line, prints the instruction row and opens three
        ''' nested tables, ending inside the first label cell. From here on, each form row is split
        ''' across several literals and controls, so a row's tags only balance once every piece has
        ''' rendered in sequence.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As LiteralControl
            Dim ctrl As New LiteralControl("&nbsp;Edit Active Directory Domain</div> " & vbCrLf & "    <div class=""line"" style=""width: 280px;""></div>  " & vbCrLf & "        <table>" & vbCrLf & "             <tr>" & vbCrLf & "                <td>To edit the selected Active Directory Domain, please fill in the details below.<br /><br /><br />" & vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "            <tr>" & vbCrLf & "                <td>" & vbCrLf & "                <table>" & vbCrLf & "                <tr><td>" & vbCrLf & "                <table>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1588, 508, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Labels here have no AssociatedControlID, so they render as span elements rather than
        ''' label tags, and clicking them does not focus a field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel5() As Label
            Dim ctrl As New Label()
            Label5 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label5"
            ctrl.Text = "AD Domain NetBIOS Name"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2096, 80, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' The asterisk only marks the field. The emptiness check for ADDomainNetBIOS is done by
        ''' RequiredFieldValidator1.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As LiteralControl
            Dim ctrl As New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2176, 127, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' MaxLength 50 is rendered as the maxlength attribute, which limits typing in the browser.
        ''' The server receives whatever text is posted. The 416 px width matches the other two text
        ''' boxes.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlADDomainNetBIOS() As TextBox
            Dim ctrl As New TextBox()
            ADDomainNetBIOS = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ADDomainNetBIOS"
            ctrl.Width = New Unit(416.0R, UnitType.Pixel)
            ctrl.MaxLength = 50
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2303, 92, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            ' Ends the NetBIOS row and opens the FQDN row's label cell. The same closing and
            ' opening pattern repeats between every pair of rows.
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2395, 166, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel2() As Label
            Dim ctrl As New Label()
            Label2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label2"
            ctrl.Text = "FQDN"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2561, 62, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2623, 125, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' FQDN has no asterisk and no validator points at it, so an empty value passes validation.
        ''' Its maxlength is 100 characters.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlFQDN() As TextBox
            Dim ctrl As New TextBox()
            FQDN = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "FQDN"
            ctrl.Width = New Unit(416.0R, UnitType.Pixel)
            ctrl.MaxLength = 100
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2748, 82, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2830, 166, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As Label
            Dim ctrl As New Label()
            Label1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            ctrl.Text = "AD Domain LDAP Query String"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2996, 85, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As LiteralControl
            ' Required marker for the LDAP query string. It is backed by RequiredFieldValidator2,
            ' which targets ADDomainLDAP.
            Dim ctrl As New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3081, 127, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' LDAP query string box, limited in the browser to 100 characters through maxlength.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlADDomainLDAP() As TextBox
            Dim ctrl As New TextBox()
            ADDomainLDAP = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ADDomainLDAP"
            ctrl.Width = New Unit(416.0R, UnitType.Pixel)
            ctrl.MaxLength = 100
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3208, 90, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3298, 166, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel7() As Label
            Dim ctrl As New Label()
            Label7 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label7"
            ctrl.Text = "Site Location"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3464, 71, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">" & vbCrLf & "                                 ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3535, 126, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Filter Contains matches typed text anywhere in an item's text rather than only at its
        ''' start. AllowCustomText False keeps the box from holding text that is not an item.
        ''' MarkFirstMatch False stops automatic highlighting of the first match. The input is 420
        ''' px wide, while the dropdown is 380 px wide and scrolls once it reaches 300 px tall.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlSites() As Telerik.Web.UI.RadComboBox
            Dim ctrl As New Telerik.Web.UI.RadComboBox()
            Sites = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Sites"
            ctrl.Skin = "Metro"
            ctrl.Width = New Unit(420.0R, UnitType.Pixel)
            ctrl.MaxHeight = New Unit(300.0R, UnitType.Pixel)
            ctrl.DropDownWidth = New Unit(380.0R, UnitType.Pixel)
            ctrl.NoWrap = True
            ctrl.Filter = Telerik.Web.UI.RadComboBoxFilter.Contains
            ctrl.AllowCustomText = False
            ctrl.MarkFirstMatch = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3661, 334, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3995, 166, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel6() As Label
            Dim ctrl As New Label()
            Label6 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label6"
            ctrl.Text = "Account with Read Access"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4161, 82, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">" & vbCrLf & "                                 ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4243, 126, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Same skin and sizes as Sites. Filter, AllowCustomText and MarkFirstMatch are not set, so
        ''' this combo keeps the RadComboBox defaults for all three.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlPrivilegedAccountRead() As Telerik.Web.UI.RadComboBox
            Dim ctrl As New Telerik.Web.UI.RadComboBox()
            PrivilegedAccountRead = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PrivilegedAccountRead"
            ctrl.Skin = "Metro"
            ctrl.Width = New Unit(420.0R, UnitType.Pixel)
            ctrl.MaxHeight = New Unit(300.0R, UnitType.Pixel)
            ctrl.DropDownWidth = New Unit(380.0R, UnitType.Pixel)
            ctrl.NoWrap = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4369, 285, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4654, 166, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel3() As Label
            Dim ctrl As New Label()
            Label3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label3"
            ctrl.Text = "Default Domain"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4820, 72, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">" & vbCrLf & "                                 ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4892, 126, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' StatusImage and StatusLabel share the Default Domain cell. The inline vertical-align:
        ''' middle centres the image against the label's text line. Both controls also inherit any
        ''' skin from the style sheet theme.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlStatusImage() As Image
            Dim ctrl As New Image()
            StatusImage = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "StatusImage"
            ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
            ctrl.ImageUrl = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5018, 117, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5135, 34, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' StatusLabel gets no Text here, so it renders an empty span until its Text is set.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlStatusLabel() As Label
            Dim ctrl As New Label()
            StatusLabel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "StatusLabel"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5169, 55, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As LiteralControl
            ' This row's cells are top-aligned, unlike the rows above, so the floated radio list
            ' and its hint line up at the top.
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr> " & vbCrLf & "                    <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5224, 184, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel4() As Label
            Dim ctrl As New Label()
            Label4 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label4"
            ctrl.Text = "Used For Authentication"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5408, 81, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px; vertical-align: top;"">" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5489, 146, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' "Yes" carries the value "True" and is marked Selected, so the list shows Yes checked
        ''' when first rendered.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As ListItem
            Dim item As New ListItem()
            item.Value = "True"
            item.Selected = True
            item.Text = "Yes"
            Return item
        End Function

        ''' <summary>
        ''' "No" carries the value "False" and is not preselected.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As ListItem
            Dim item As New ListItem()
            item.Value = "False"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control30(ByVal __ctrl As ListItemCollection)
            __ctrl.Add(Me.__BuildControl__control31())
            __ctrl.Add(Me.__BuildControl__control32())
        End Sub

        ''' <summary>
        ''' Horizontal layout puts Yes and No side by side. The inline float: left lets Label13's
        ''' hint sit on the same line instead of wrapping below.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlUsedForAuthentication() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            UsedForAuthentication = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "UsedForAuthentication"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Me.__BuildControl__control30(ctrl.Items)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5635, 351, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5986, 34, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hint text floated beside the radio list, in grey italics with 5 px padding on the left
        ''' and top.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel13() As Label
            Dim ctrl As New Label()
            Label13 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label13"
            ctrl.Text = "(Show domain in dropdown list on Authentication Screens)"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-style: italic; color: #777777; float:left; padding-left: 5px; padding-top: 5px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6020, 208, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr> " & vbCrLf & "                    <tr>" & vbCrLf & "                        <td style=""height: 25px; width: 200px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6228, 180, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel8() As Label
            Dim ctrl As New Label()
            Label8 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label8"
            ctrl.Text = "Protocol"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6408, 66, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td style=""height: 25px; vertical-align: top;"">" & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6474, 134, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' "LDAP (Port 389)" has the value "True", and the next item "LDAPS (Port 636)" has
        ''' "False". The selected value is therefore a Boolean string, not a port number.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As ListItem
            Dim item As New ListItem()
            item.Value = "True"
            item.Text = "LDAP (Port 389)"
            Return item
        End Function

        ''' <summary>
        ''' Neither LDAP item sets Selected, so the list renders with no choice checked unless one
        ''' is selected before rendering.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As ListItem
            Dim item As New ListItem()
            item.Value = "False"
            item.Text = "LDAPS (Port 636)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As ListItemCollection)
            __ctrl.Add(Me.__BuildControl__control37())
            __ctrl.Add(Me.__BuildControl__control38())
        End Sub

        ''' <summary>
        ''' Same horizontal, left-floated layout as UsedForAuthentication, with the two protocol
        ''' items added in order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlLDAP() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            LDAP = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LDAP"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            Me.__BuildControl__control36(ctrl.Items)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6608, 332, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As LiteralControl
            ' Closes the last field row and the inner table, draws a separator line, and opens the
            ' right-aligned cell holding Save and Cancel.
            Dim ctrl As New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                    </tr>                      " & vbCrLf & "                    </table>" & vbCrLf & "                </td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr><td><div class=""line""></div></td></tr>" & vbCrLf & "                <tr><td align=""right"">" & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6940, 278, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As LiteralControl
            ' SaveButton's text is added as a child literal so that it renders inside the anchor.
            Dim ctrl As New LiteralControl("Save")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7284, 4, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' CausesValidation keeps its default of True, so both required-field validators run in the
        ''' browser before this button posts back. Its postback is partial because of the
        ''' AjaxSetting on RadAjaxManager1.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlSaveButton() As LinkButton
            Dim ctrl As New LinkButton()
            SaveButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "SaveButton"
            ctrl.CssClass = "stLink2"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control40())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7218, 87, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As LiteralControl
            ' The line break and spaces here are what separate Save from Cancel in the rendered
            ' cell.
            Dim ctrl As New LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7305, 22, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As LiteralControl
            Dim ctrl As New LiteralControl("Cancel")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7420, 6, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' CausesValidation False lets Cancel post back even when the required fields are empty or
        ''' invalid.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlCancelButton() As LinkButton
            Dim ctrl As New LinkButton()
            CancelButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CancelButton"
            ctrl.CssClass = "stLink2"
            ctrl.CausesValidation = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control42())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7327, 116, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As LiteralControl
            ' Closes the remaining tables. The validators and summary that follow sit outside the
            ' table inside pageContainer and show nothing inline.
            Dim ctrl As New LiteralControl(vbCrLf & "                    </td></tr>" & vbCrLf & "                </table>" & vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7443, 128, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Display None hides this validator's own text, so its ErrorMessage appears only through
        ''' ValidationSummary1. ControlToValidate must equal ADDomainNetBIOS's ID exactly. The
        ''' validator trims the value before comparing it with its InitialValue, so input made only
        ''' of spaces counts as empty.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            RequiredFieldValidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator1"
            ctrl.ControlToValidate = "ADDomainNetBIOS"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "AD Domain NetBIOS Name is a required field"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7571, 210, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7781, 10, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Same pattern for ADDomainLDAP. For example, if both boxes are left empty, the summary
        ''' alert lists this message after the NetBIOS one, in the order the validators were added.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            RequiredFieldValidator2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator2"
            ctrl.ControlToValidate = "ADDomainLDAP"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "AD Domain LDAP Query String is a required field"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7791, 212, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8003, 10, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' ShowMessageBox True with ShowSummary False shows the collected ErrorMessages in a
        ''' browser alert and renders no list on the page. With both required boxes empty, the alert
        ''' shows two lines.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlValidationSummary1() As ValidationSummary
            Dim ctrl As New ValidationSummary()
            ValidationSummary1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ValidationSummary1"
            ctrl.Height = New Unit(67.0R, UnitType.Pixel)
            ctrl.ShowMessageBox = True
            ctrl.ShowSummary = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8013, 120, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8133, 22, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the server form and appends its children in the exact order the markup renders:
        ''' the script manager, the AJAX manager, then alternating literal text and controls.
        ''' Because the literals carry the opening and closing tags of table rows and divs,
        ''' inserting, removing or reordering any single call here breaks the HTML nesting. Every
        ''' control that posts back lives inside this form.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            parser.AddParsedSubObject(Me.__BuildControlRadScriptManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            parser.AddParsedSubObject(Me.__BuildControlRadAjaxManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control14())
            parser.AddParsedSubObject(Me.__BuildControlImage2())
            parser.AddParsedSubObject(Me.__BuildControl__control15())
            parser.AddParsedSubObject(Me.__BuildControlLabel5())
            parser.AddParsedSubObject(Me.__BuildControl__control16())
            parser.AddParsedSubObject(Me.__BuildControlADDomainNetBIOS())
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(Me.__BuildControlLabel2())
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            parser.AddParsedSubObject(Me.__BuildControlFQDN())
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            parser.AddParsedSubObject(Me.__BuildControlLabel1())
            parser.AddParsedSubObject(Me.__BuildControl__control20())
            parser.AddParsedSubObject(Me.__BuildControlADDomainLDAP())
            parser.AddParsedSubObject(Me.__BuildControl__control21())
            parser.AddParsedSubObject(Me.__BuildControlLabel7())
            parser.AddParsedSubObject(Me.__BuildControl__control22())
            parser.AddParsedSubObject(Me.__BuildControlSites())
            parser.AddParsedSubObject(Me.__BuildControl__control23())
            parser.AddParsedSubObject(Me.__BuildControlLabel6())
            parser.AddParsedSubObject(Me.__BuildControl__control24())
            parser.AddParsedSubObject(Me.__BuildControlPrivilegedAccountRead())
            parser.AddParsedSubObject(Me.__BuildControl__control25())
            parser.AddParsedSubObject(Me.__BuildControlLabel3())
            parser.AddParsedSubObject(Me.__BuildControl__control26())
            parser.AddParsedSubObject(Me.__BuildControlStatusImage())
            parser.AddParsedSubObject(Me.__BuildControl__control27())
            parser.AddParsedSubObject(Me.__BuildControlStatusLabel())
            parser.AddParsedSubObject(Me.__BuildControl__control28())
            parser.AddParsedSubObject(Me.__BuildControlLabel4())
            parser.AddParsedSubObject(Me.__BuildControl__control29())
            parser.AddParsedSubObject(Me.__BuildControlUsedForAuthentication())
            parser.AddParsedSubObject(Me.__BuildControl__control33())
            parser.AddParsedSubObject(Me.__BuildControlLabel13())
            parser.AddParsedSubObject(Me.__BuildControl__control34())
            parser.AddParsedSubObject(Me.__BuildControlLabel8())
            parser.AddParsedSubObject(Me.__BuildControl__control35())
            parser.AddParsedSubObject(Me.__BuildControlLDAP())
            parser.AddParsedSubObject(Me.__BuildControl__control39())
            parser.AddParsedSubObject(Me.__BuildControlSaveButton())
            parser.AddParsedSubObject(Me.__BuildControl__control41())
            parser.AddParsedSubObject(Me.__BuildControlCancelButton())
            parser.AddParsedSubObject(Me.__BuildControl__control43())
            parser.AddParsedSubObject(Me.__BuildControlRequiredFieldValidator1())
            parser.AddParsedSubObject(Me.__BuildControl__control44())
            parser.AddParsedSubObject(Me.__BuildControlRequiredFieldValidator2())
            parser.AddParsedSubObject(Me.__BuildControl__control45())
            parser.AddParsedSubObject(Me.__BuildControlValidationSummary1())
            parser.AddParsedSubObject(Me.__BuildControl__control46())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 637, 7525, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As LiteralControl
            ' Closes body and html after the form, ending the document.
            Dim ctrl As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8162, 18, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Always makes ASP.NET encrypt this page's view state on every response. InitializeCulture
        ''' runs before any child control is created. The five top-level pieces are then added to
        ''' the page in render order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As admin_addomains_edit_aspx)
            __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            Me.InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(Me.__BuildControlHead1())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControlform1())
            parser.AddParsedSubObject(Me.__BuildControl__control47())
        End Sub

        ''' <summary>
        ''' Runs the base initialization, builds the tree, attaches the shared file dependencies,
        ''' then calls ValidateInput. ValidateInput marks Form, QueryString and Cookies for request
        ''' validation, and the check takes place when those collections are next read rather than
        ''' at this call.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' Returns a fixed integer instead of computing one. ASP.NET mixes this value into the
        ''' page's view state validation, so changing it causes view state from earlier responses to
        ''' fail validation on postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 410003391
        End Function

        ''' <summary>
        ''' Passes the request to the base page unchanged. The page life cycle, including the call
        ''' to FrameworkInitialize above, starts inside that call.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
