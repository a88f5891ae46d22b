' Builds the server control tree for a post-upgrade notice page: a head with icon, stylesheet,
' scripts and inline CSS, then a form holding a header, a banner, one hidden div of notes per
' build number, an acknowledgement checkbox and Print and Start links. FrameworkInitialize drives
' it by calling __BuildControlTree, which calls one builder per control in markup order. Each
' builder creates its control, stores it in the matching page field where there is one, attaches
' its children through IParserAccessor and returns it to its parent, so the call order decides the
' render order. Every note div starts hidden, so which notes appear depends on page code setting
' Visible. A page-inspector trace helper is looked up once by reflection and, when found, receives
' most built controls; when it is absent those calls do nothing.
Namespace ASP

    ''' <summary>
    ''' Concrete page type for ~/upgrades/upgradenotification.aspx. It inherits the page's
    ''' code-behind class, and the fields the builders assign, such as Build7000, IAgreeCheckbox and
    ''' StartButton, come from that base class, since none is declared here. Markup structure lives
    ''' in this class; any event handling or visibility logic has to come from the base.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScopeAttribute()>
    Public Class upgrades_upgradenotification_aspx
        Inherits Global.upgrades_upgradenotification

        ''' <summary>
        ''' Set by the first instance built in the application domain after it fills
        ''' __fileDependencies, so later instances reuse the shared list instead of building it
        ''' again.
        ''' </summary>
        Private Shared __initialized As Boolean

        ''' <summary>
        ''' Wrapped form of the two paths listed in the constructor, shared by all instances;
        ''' FrameworkInitialize adds it to each request's page as its file dependencies.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Resolved once, when the class is first used, through __PageInspector_LoadHelper. It
        ''' holds Nothing when the helper assembly or its SetTraceData method cannot be found, and
        ''' then every __PageInspector_SetTraceData call becomes a no-op.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        ''' <summary>
        ''' Sets the page's app-relative path, fills the shared dependency list on the first
        ''' construction only, and raises the script timeout for this request.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New()
            ' The page derives its template directory from this path, and that directory is what
            ' relative and "~/" URLs on the page are resolved against.
            Me.AppRelativeVirtualPath = "~/upgrades/upgradenotification.aspx"
            If (upgrades_upgradenotification_aspx.__initialized = False) Then
                ' Upper bound 1 gives a two-element array: slot 0 for the markup file and slot 1
                ' for its code file.
                Dim dependencies(1) As String
                dependencies(0) = "~/upgrades/upgradenotification.aspx"
                dependencies(1) = "~/upgrades/upgradenotification.aspx.vb"
                ' GetWrappedFileDependencies turns the virtual paths into the form that
                ' AddWrappedFileDependencies expects later in FrameworkInitialize.
                upgrades_upgradenotification_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                upgrades_upgradenotification_aspx.__initialized = True
            End If
            ' ScriptTimeout is in seconds: 30,000,000 s divided by 86,400 s per day is about 347
            ' days, so in practice a request to this page is never ended by the script timeout.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False stops the framework from binding methods such as Page_Load to page
        ''' events by name, so any handler for this page has to be wired explicitly, for example
        ''' with a Handles clause.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Text before the head: two blank lines, the HTML5 doctype and the opening html tag with
        ''' the XHTML namespace. The html element is closed only by __BuildControl__control52, so
        ''' the two literals must be edited together.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control2() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            ' Sends the control, Nothing, two integers and a flag to the trace helper. Checked
            ' across every call in this class, the flag is True exactly for LiteralControl
            ' instances and False for every other control type, including the Literal web control
            ' litHead.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 220, 68, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Looks the helper type up by its assembly-qualified name and returns the named public
        ''' method, or Nothing. It is called only from the shared field initializer, with
        ''' "SetTraceData", so it runs once per application domain.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
            ' With throwOnError and ignoreCase both False, a missing assembly or type returns
            ' Nothing instead of throwing, and the type name must match exactly.
            Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                ' GetMethod also returns Nothing when the type has no public method of that name,
                ' which the caller treats the same as a missing type.
                Return helperType.GetMethod(helperName)
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Hands the parameter array to the shared MethodInfo as a static call, with Nothing as the
        ''' target. The Nothing check skips the call entirely when the helper was not found, so page
        ''' construction runs the same with or without the helper.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Favicon link for the head. When it renders, HtmlLink resolves the "~/" in Href against
        ''' the application root, while rel and type go through IAttributeAccessor into the
        ''' attribute bag and are written out as given.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control3() As System.Web.UI.HtmlControls.HtmlLink
            Dim ctrl As System.Web.UI.HtmlControls.HtmlLink = New System.Web.UI.HtmlControls.HtmlLink()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "image/x-icon")
            ctrl.Href = "~/images/favicon.ico"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 322, 76, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Site stylesheet link, added right after the favicon. It comes before the inline style
        ''' block from __BuildControl__control7, so for rules of equal specificity the later inline
        ''' rules win in the cascade.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control4() As System.Web.UI.HtmlControls.HtmlLink
            Dim ctrl As System.Web.UI.HtmlControls.HtmlLink = New System.Web.UI.HtmlControls.HtmlLink()
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 400, 81, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Raw script tags for jQuery and a site script library. Unlike the HtmlLink hrefs, these
        ''' src paths are plain literal text, so no "~" resolution happens and they are taken from
        ''' the site root. Browsers run them in document order, so jQuery is loaded before the
        ''' library that follows it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control5() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/cs_library-8537.min.js""></script>" & vbCrLf &
                "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 481, 172, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Server title element with no content set here, so any title text has to come from page
        ''' code, for example through the page's Title property.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control6() As System.Web.UI.HtmlControls.HtmlTitle
            Dim ctrl As System.Web.UI.HtmlControls.HtmlTitle = New System.Web.UI.HtmlControls.HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 653, 15, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Literal web control placed inside the head with no Text set. It renders nothing unless
        ''' page code fills it, which gives that code a slot for extra head markup; storing it in
        ''' litHead lets the code reach it directly.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControllitHead() As System.Web.UI.WebControls.Literal
            Dim ctrl As System.Web.UI.WebControls.Literal = New System.Web.UI.WebControls.Literal()
            Me.litHead = ctrl
            ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 670, 43, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Inline CSS plus the print script. html, body and form are held at full height with
        ''' overflow hidden, so only #content scrolls. #content is placed absolutely 74px from the
        ''' top and 40px from the bottom, so on an 800px-high window it is 800 - 74 - 40 = 686px
        ''' tall. #header is 72px, leaving a 2px gap above #content, so a change to the header
        ''' height needs a matching change to #content's top.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control7() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "<style type=""text/css"">" & vbCrLf &
                "html, body, form " & vbCrLf &
                "{" & vbCrLf &
                "height:100%;" & vbCrLf &
                "margin:0;" & vbCrLf &
                "padding:0;" & vbCrLf &
                "overflow:hidden;" & vbCrLf &
                "}" & vbCrLf &
                vbCrLf &
                "#wrapper {" & vbCrLf &
                "width: 100%;" & vbCrLf &
                "height: 100%;" & vbCrLf &
                "margin: auto;" & vbCrLf &
                "position: relative;" & vbCrLf &
                "}" & vbCrLf &
                vbCrLf &
                "#header {" & vbCrLf &
                "height: 72px !important;" & vbCrLf &
                "}" & vbCrLf &
                vbCrLf &
                "#headerTable {" & vbCrLf &
                "    height: 36px !important; /* 36 pixels less than #header  */" & vbCrLf &
                "}" & vbCrLf &
                vbCrLf &
                "#content {" & vbCrLf &
                "position:absolute;" & vbCrLf &
                "top: 74px !important;" & vbCrLf &
                "bottom: 40px !important;" & vbCrLf &
                "width:100%;" & vbCrLf &
                "overflow: auto;" & vbCrLf &
                "}" & vbCrLf &
                vbCrLf &
                "#footer {" & vbCrLf &
                "height: 40px !important;" & vbCrLf &
                "width:100%;" & vbCrLf &
                "position:absolute;" & vbCrLf &
                "bottom:0;" & vbCrLf &
                "color: #fff;" & vbCrLf &
                "}        " & vbCrLf &
                "</style>" & vbCrLf &
                vbCrLf &
                "<script type=""text/javascript"">" & vbCrLf &
                vbCrLf &
                "    function Print_Window() {" & vbCrLf &
                "        window.print();" & vbCrLf &
                "        return false;" & vbCrLf &
                "    }" & vbCrLf &
                "</script>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 713, 685, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Server-side head holding, in order: favicon link, stylesheet link, script tags, title,
        ''' litHead, and the inline style and script block. Because it is an HtmlHead with an ID,
        ''' the page exposes it as its Header, which the framework uses to add theme stylesheets and
        ''' to manage the title.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlHead1() As System.Web.UI.HtmlControls.HtmlHead
            Dim ctrl As System.Web.UI.HtmlControls.HtmlHead = New System.Web.UI.HtmlControls.HtmlHead("head")
            Me.Head1 = ctrl
            ctrl.ID = "Head1"
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            ' These calls set the order of the rendered head, so moving a call moves that element,
            ' and with it which stylesheet rules come later in the cascade.
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControllitHead())
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 288, 1117, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Opens body between the server head and the form; the matching close tag is in
        ''' __BuildControl__control52.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control8() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1405, 10, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Indentation inside the form before the script manager. This and the other whitespace
        ''' literals only keep the output laid out like the source; browsers collapse them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control9() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1447, 6, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Script manager that the AJAX manager relies on; it is added to the form ahead of
        ''' RadAjaxManager1. AsyncPostBackTimeout is in seconds, so 3600 allows a partial postback
        ''' up to one hour before the client-side request times out.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim ctrl As Telerik.Web.UI.RadScriptManager = New Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = ctrl
            ctrl.ID = "RadScriptManager1"
            ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1453, 119, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Whitespace between the two managers; it renders as plain text and has no behavior.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control10() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1572, 7, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' First target of the AJAX rule: after its own partial postback, the checkbox itself is
        ''' re-rendered. Like the other AJAX-setting builders, this one does not call the trace
        ''' helper.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control14() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "IAgreeCheckbox"
            Return ctrl
        End Function

        ''' <summary>
        ''' Second target: the Start link. Inline render mode wraps the updated control in a span
        ''' rather than a div, so it can stay on the same line as the Print link before it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control15() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "StartButton"
            ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills the rule's UpdatedControls collection. Both targets are named by ID string, so
        ''' renaming IAgreeCheckbox or StartButton means changing these strings as well, or the rule
        ''' stops finding them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control13(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control14())
            __ctrl.Add(Me.__BuildControl__control15())
        End Sub

        ''' <summary>
        ''' The single AJAX rule: a postback started by the control with ID IAgreeCheckbox becomes a
        ''' partial update that refreshes the controls added by __BuildControl__control13.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxSetting
            Dim ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
            ctrl.AjaxControlID = "IAgreeCheckbox"
            Me.__BuildControl__control13(ctrl.UpdatedControls)
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the one rule to the manager's AjaxSettings; any further initiator and target pairs
        ''' would be added to this collection the same way.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
            __ctrl.Add(Me.__BuildControl__control12())
        End Sub

        ''' <summary>
        ''' Page-level AJAX manager configured by __BuildControl__control11. Together with the
        ''' checkbox's AutoPostBack, it lets a tick or untick go to the server as a partial request,
        ''' with only the listed targets re-rendered and no full page reload.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim ctrl As Telerik.Web.UI.RadAjaxManager = New Telerik.Web.UI.RadAjaxManager()
            Me.RadAjaxManager1 = ctrl
            ' Applies the page's stylesheet-theme skin before any property below is set, so values
            ' assigned afterwards override the skin. The same order is used for Image1, the
            ' checkbox and both links.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadAjaxManager1"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Me.__BuildControl__control11(ctrl.AjaxSettings)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1579, 532, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' The anchor opened here links to "/", the site root, not the application root, because
        ''' text inside a literal is never URL-resolved. It is left open so the logo image built
        ''' next becomes its content.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control16() As System.Web.UI.LiteralControl
            ' Opens three divs (outer, wrapper and header; the next literal opens content and page
            ' container) plus the header table and the home link. The literal after the logo and
            ' the closing literal at the end of the form must keep these balanced.
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "    <div style=""height: 100%;"">" & vbCrLf &
                "        <div id=""wrapper"">" & vbCrLf &
                "            <!-- Header -->" & vbCrLf &
                "            <div id=""header"" class=""BaseColor"">" & vbCrLf &
                "                <table style=""width: 100%; border-style: none;"">" & vbCrLf &
                "                    <tr>" & vbCrLf &
                "                        <td style=""padding-top: 3px; vertical-align: top;"">" & vbCrLf &
                "                            <a href=""/"" title=""Passwordstate Home Page"">" & vbCrLf &
                "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2111, 416, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Logo image that forms the clickable content of the home link, stored in its page field.
        ''' The inline style floats it left with a -3px left margin and 10px of right padding; Src
        ''' is a site-root path, and the alt text also serves as the link's text for screen readers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlPasswordstateLogo() As System.Web.UI.HtmlControls.HtmlImage
            Dim ctrl As System.Web.UI.HtmlControls.HtmlImage = New System.Web.UI.HtmlControls.HtmlImage()
            Me.PasswordstateLogo = ctrl
            ctrl.ID = "PasswordstateLogo"
            ctrl.Src = "/images/logos/passwordstate_logo.png"
            ctrl.Alt = "Passwordstate Home Page"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "float: left; border-style: none; margin-left: -3px; padding-right: 10px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2527, 199, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes the home link, cell, row and table, then adds a 35px grey bar with a fixed
        ''' heading inside the header. It then closes the header div and opens the content and
        ''' page-container divs that hold the banner, notes, checkbox and links.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control17() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                            </a>" & vbCrLf &
                "                        </td>" & vbCrLf &
                "                    </tr>" & vbCrLf &
                "                </table>" & vbCrLf &
                "                <div style=""height: 35px; background-color: #f5f6f7; padding-top: 7px;"">" & vbCrLf &
                "                    <div id=""NavTitle"" class=""panelTitle"" style=""float: left; width: 270px; margin-left: 7px;"">Important Update Information</div>" & vbCrLf &
                "                </div>" & vbCrLf &
                "            </div>" & vbCrLf &
                vbCrLf &
                "            <!-- Content -->" & vbCrLf &
                "            <div id=""content"">" & vbCrLf &
                "                <div id=""pageContainer"" class=""pageContainer"" style=""height: 100%"">" & vbCrLf &
                "                    <br /><br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2726, 604, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Banner image above the notes, stored in Image1. ImageUrl's "~/" is resolved against the
        ''' application root when it renders, and Baseline sets the image's alignment attribute.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlImage1() As System.Web.UI.WebControls.Image
            Dim ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
            Me.Image1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image1"
            ctrl.ImageUrl = "~/images/importantchanges.png"
            ctrl.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3330, 103, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Begins with a line break directly after the banner image, then the lead-in sentence and
        ''' the spacing that comes before the first note div.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control18() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("<br />" & vbCrLf &
                "                    As part of the upgrade just performed, it's important you read the following information as it may require some action from you." & vbCrLf &
                "                    <br /><br />" & vbCrLf &
                "                    " & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3433, 234, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Body of the Build 7000 note: a bold heading, a lead-in and a bulleted list. Like every
        ''' note literal, it ends with a break and fresh indentation so the next note starts on its
        ''' own line.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control19() As System.Web.UI.LiteralControl
            ' All note text is written into the page as raw markup, with no encoding. Any new note
            ' that needs a literal "<" must write it as "&lt;".
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 7000 Information</strong><br />" & vbCrLf &
                "                        Version 7 is a major upgrade of Passwordstate, with several architectural changes you may need to be aware of. Prior to allowing your users access to Passwordstate after this upgrade, please be aware of the following:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>If using the Active Directory integrated version, go to the screen Administration -> Passwordstate Administration -> Privileged Account Credentials, and ensure a domain account is specified for at least the 'Read Active Directory Security Groups and User Accounts' account. Also review other accounts here as appropriate</li>" & vbCrLf &
                "                            <li>If you were previously synchronizing password changes with local accounts on Windows Servers, then the architecture for this feature has now changed. Please refer to the User Manual for full instructions, but you will now be required to add/import/discover Hosts, and link these password records to these Hosts and the appropriate Password Synchronization Script. Also, before linking to the relevant Hosts, you <strong>must remove the host name prefix from the UserName field i.e. change myhost\Administrator to Administrator</strong></li>" & vbCrLf &
                "                            <li>If you were previously synchronizing password changes with Active Directory accounts, you will now need to select the Account Type of 'Active Directory' for your password records, instead of 'Windows'. This has been done for you as part of the upgrade - but mentioned here for future reference</li>" & vbCrLf &
                "                            <li>If you want to use the feature to synchronize passwords with other systems (Windows/Linux/Unix/Network Hosts & database servers, you will need to have PowerShell 4.0 or higher installed on your web server. Also refer to the document 'Password Reset Requirements.pdf' for Host requirements</li>" & vbCrLf &
                "                            <li>The old Horizontal Menu at the bottom of the screen is still available to you, and this can be set either on the System Settings page, User Preferences page, or a User Account Policy can be used</li>" & vbCrLf &
                "                            <li>Some customers may not wish to use some of the new Password Reset, Discovery and Remote Session Launcher features. If this is the case, go to the screen Administration -> Passwordstate Administration -> Menu Access, and disable/hide menu items as appropriate for your users.</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3718, 2607, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Wrapper div for the Build 7000 note, held in Build7000. With Visible False, neither the
        ''' div nor its literal child produces any output; the note appears only if page code sets
        ''' Visible to True before rendering.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild7000() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build7000 = ctrl
            ctrl.ID = "Build7000"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3667, 2664, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Spacer between note divs. It always renders, even when the divs on both sides are
        ''' hidden, but it holds only newlines and spaces, so browsers collapse it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control20() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6331, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 7223 note: heading, one-line lead-in and a single bullet. Every note uses the same
        ''' bold heading and a ul with 10px bottom padding, so a new note should copy that shape to
        ''' match the others.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control21() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 7223 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 7223:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>With the upgrading of ZeroClipboard for improved security, you may need to clear your browser cache for the 'Copy to Clipboard' feature to work - either clear it through the browser menus, or hold the Shift key while you refresh the screen in Passwordstate</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6406, 602, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 7223 note. Each note div holds exactly one literal, so a single
        ''' Visible change shows or hides the whole note.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild7223() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build7223 = ctrl
            ctrl.ID = "Build7223"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control21())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6355, 659, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control22() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7014, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 7243 note, again one bullet. Like every note, its text is fixed here and no page
        ''' data is merged into it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control23() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 7243 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 7243:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>With the changes in the performance of the AD Synchronization process, please ensure the LDAP Querystring for any domains on the screen Administration -> Passwordstate Administration -> Active Directory Domains are pointing to the root of your domain so User Accounts and Security Groups can be found</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7089, 646, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 7243 note. Notes render in the order their divs are added to form1,
        ''' ascending by build number, whatever order page code makes them visible in.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild7243() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build7243 = ctrl
            ctrl.ID = "Build7243"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control23())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7038, 703, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control24() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7741, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 7393 note, the longest list. Two of its bullets contain anchors with target
        ''' _blank, so those links open a new browsing context and leave this page where it is.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control25() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 7393 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 7393:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li><strong>You must now have PowerShell 4.0 or above installed on your web server, otherwise your will experience a Server 500 error</strong>. Download from <a href=""https://www.microsoft.com/en-au/download/details.aspx?id=40855"" target=""_blank"">https://www.microsoft.com/en-au/download/details.aspx?id=40855</a></li>" & vbCrLf &
                "                            <li>If you are using the Linux Password Reset script at all, you now need to have Microsoft's Visual C++ 2013 Runtime library installed on your Passwordstate web server - <a href=""https://www.microsoft.com/en-au/download/details.aspx?id=40784"" target=""_blank"">https://www.microsoft.com/en-au/download/details.aspx?id=40784</a></li>" & vbCrLf &
                "                            <li>Host Types and Operating Systems have been set back to their default values. If you have added any of your own custom records here, you will need to do so again on the screen Administration -> Passwordstate Administration -> Host Types & Operating Systems</li>" & vbCrLf &
                "                            <li>Password Reset Scripts no longer need a Privileged Account Credential associated with them - this is applied at the password record level now if required</li>" & vbCrLf &
                "                            <li>If you have modified any of the Password Reset or Validation Scripts provided by CybeNex, majority of these scripts have been set back to defaults in this build. It is now recommended that you create your own scripts for this purpose, and clone the contents from the default scripts we provide</li>" & vbCrLf &
                "                            <li>If you have modified any of the Discovery Scripts provided by CybeNex, these scripts have been set back to defaults in this build. There are now options for the Discovery Jobs to include/exclude cetain accounts from the Local Administrators Discovery Job</li>" & vbCrLf &
                "                            <li>If you have Host records currently added in Passwordstate, please review the new settings on the screen Administration -> Passwordstate Administration -> System Settings -> Hosts tab</li>" & vbCrLf &
                "                            <li>If performing Password Resets, please refer to the new KB Articles in the User Manual, found in the Help Menu</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7816, 2508, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 7393 note, stored in Build7393. The field and the ID string are set
        ''' separately, so any lookup by ID depends on the string staying "Build7393".
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild7393() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build7393 = ctrl
            ctrl.ID = "Build7393"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control25())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7765, 2565, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control26() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10330, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 7580 note. Several items are wrapped in red bold spans because they name steps the
        ''' text says to take before the Start link is used, such as a database backup and stopping
        ''' a service.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control27() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 7580 Information</strong><br />" & vbCrLf &
                "                        <span style=""color: Red;""><strong>Please be aware Build 7580 introduces some major changes to how encryption functions in Passwordstate. Please read the detail below to understand the upgrade process.</strong></span><br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>Due to the encryption changes, when you click on the 'Start Passwordstate' button below, you will be directed to a page where all relevant data will be re-encrypted</li>" & vbCrLf &
                "                            <li><span style=""color: Red;""><strong>Prior to performing this re-encryption, please ensure you have taken a backup of your database</strong></span></li>" & vbCrLf &
                "                            <li><span style=""color: Red;""><strong>Prior to clicking on the 'Start Passwordstate' button below, please stop the Passwordstate Windows Service - this can be restarted after the re-encryption is complete</strong></span></li>" & vbCrLf &
                "                            <li>Note: Depending on what build you are upgrading from and to, Step 2 which upgrades your database may need to be executed twice - once to upgrade to build 7580, and then again for any other builds after this</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10405, 1354, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 7580 note. Since the note text points the reader at the Start link,
        ''' showing this div and enabling that link are separate steps left to page code.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild7580() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build7580 = ctrl
            ctrl.ID = "Build7580"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control27())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10354, 1411, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control28() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11765, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 7721 note with four bullets on API parameter and host permission changes. The
        ''' bullets are plain list items with no links or emphasis.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control29() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 7721 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 7721:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>The API Method for adding Host records has now changed, as permissions on Hosts is no longer required. Please review any related API Scripts you may be using</li>" & vbCrLf &
                "                            <li>The API Method for adding a new Password record has changed the parameter called ScriptID to ValidationScriptID. Please review any related API Scripts you may be using</li>" & vbCrLf &
                "                            <li>The previous One-To-Many relationships for Password records to Hosts has now been deprecated. If using this feature, additional password records would have been added during the upgrade to provide the One-To-One relationship which is now supported</li>" & vbCrLf &
                "                            <li>Host records no longer require permissions to be applied to each of the individual records. If you wish to control who is allowed to add/edit/delete Host records, this can be done on thee screen Administration -> Passwordstate Administration -> Feature Access</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11840, 1293, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 7721 note, stored in Build7721 and built the same way as every other
        ''' note div.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild7721() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build7721 = ctrl
            ctrl.ID = "Build7721"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control29())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11789, 1350, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Spacer after the 7721 div; like the others, it holds two line breaks and indentation
        ''' only.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control30() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13139, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 8000 note with five bullets. Apostrophes and quoted menu names are plain text;
        ''' because the content is written raw, any markup-significant character added here is taken
        ''' as markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control31() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 8000 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 8000:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>For Password Resets for Cisco devices, the account being used to perform the Reset must be of Privilege Level 15</li>" & vbCrLf &
                "                            <li>Resetting Enable accounts for Cisco devices has now changed. You must use a Privileged Account Credential to SSH to the Cisco device, and the UserName field for the password record itself must be named as 'enable'</li>" & vbCrLf &
                "                            <li>Scheduled Reports - As Build 8000 introduces a range of new Reports for Security Administrators, any existing Security Administrator's Scheduled Reports will need to be recreated</li>" & vbCrLf &
                "                            <li>New Windows Integrated API - If you are wanting to use the new Windows Integrated API, you will need to follow the KB Article titled 'Configure WinAPI After Version 8 Upgrade' which can be found in the Help -> User Manual menu</li>" & vbCrLf &
                "                            <li>With the changes to the Remote Session Launcher utility, you will need to reinstall this utility and re-configure your browser - please see User Manual for more details</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13214, 1399, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 8000 note. Visible False is set here at build time, so page code that
        ''' wants the note must change it on every request that renders it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild8000() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build8000 = ctrl
            ctrl.ID = "Build8000"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control31())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13163, 1456, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control32() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14619, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 8165 note, a single bullet about reinstalling a launcher utility.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control33() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 8165 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 8165:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>Due to changes in the Remote Session Launcher utility, you will need to re-install the Launcher if you use this feature</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14694, 465, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 8165 note, stored in Build8165.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild8165() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build8165 = ctrl
            ctrl.ID = "Build8165"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control33())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14643, 522, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control34() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15165, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 8256 note, one bullet about naming trusted devices so forwarded client addresses
        ''' are reported. Within this literal, HTTP_X_FORWARDED_FOR is only text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control35() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 8256 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 8256:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>For HTTP_X_FORWARDED_FOR support for reporting correct IP Addresses of clients behind Proxy Servers, Firewalls and Load Balancers, you now need to specify these trusted devices on the screen Administration -> System Settings -> Proxy & Syslog Servers</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15240, 596, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 8256 note; it follows the same one-div, one-literal pattern as the
        ''' rest.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild8256() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build8256 = ctrl
            ctrl.ID = "Build8256"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control35())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15189, 653, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control36() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15842, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 8275 note, one bullet pointing to a manual article for a browser-based launcher
        ''' gateway.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control37() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 8275 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 8275:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>We've introduced a new Browser Based version of our Remote Session Launcher. To configure the Gateway for this feature, please follow the instructions in the Help Menu -> User Manual -> KB Articles -> Configure Browser Based Remote Session Launcher Gateway, for what's required.</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15917, 624, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 8275 note, stored in Build8275.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild8275() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build8275 = ctrl
            ctrl.ID = "Build8275"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control37())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15866, 681, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Spacer before the 8411 div; it has one more space of indentation than most spacers,
        ''' which makes no visible difference.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control38() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16547, 25, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 8411 note with two bullets about a list wizard and one-time password codes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control39() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 8411 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 8411:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>We've introduced a new 'Add Password List Wizard' in this build, and if not required, it can be disabled on the screen Administration -> Feature Access -> Password List Options tab</li>" & vbCrLf &
                "                            <li>A new 'One-Time Password Generation option can now be selected on Password Lists, to generate One-Time Password codes based off scanned QR Codes</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16623, 709, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 8411 note, stored in Build8411.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild8411() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build8411 = ctrl
            ctrl.ID = "Build8411"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control39())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16572, 766, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control40() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17338, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 8449 note, one bullet about an auditing archive table and where its rules are set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control41() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 8449 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 8449:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>We've introduced a new Auditing archive table to help with UI Performance when there are millions or rows of data in the Auditing table. The archive rules for this can now be set on the screen Administration -> System Settings -> Auditing Data tab.</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17413, 594, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 8449 note, stored in Build8449.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild8449() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build8449 = ctrl
            ctrl.ID = "Build8449"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control41())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17362, 651, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control42() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18013, 25, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 8488 note. Unlike the others, it has a paragraph of SAML guidance before the list.
        ''' Its second bullet shows two SQL statements as text separated by a break tag; they are
        ''' displayed for the reader and nothing here runs them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control43() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 8488 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 8488:<br />" & vbCrLf &
                vbCrLf &
                "                         <br />" & vbCrLf &
                "                        <strong>Important SAML Information</strong> A new .NET Component is now being used for SAML Authentication, and various SAML Providers like Azure Active Directory and ADFS enforce the 'AudienceRestriction' attribute - Azure AD will report 'Invalid SAML 2 Message'. This means you must specify the same 'AudienceRestriction' value in Passwordstate, as you have in your SAML provider (generally your Passwordstate URL)." & vbCrLf &
                "                        <br /><br />" & vbCrLf &
                "                        " & vbCrLf &
                "                         If you are not able to authenticate to your SAML Provider after clicking the 'Start Passwordstate' button below, there are two things you can do:" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>Login with your Emergency Access login account, by appending /emergency to your URL. The go to the screen Administration -> System Settings -> Authentication Options tab, and specify the relevant 'Audience Restricton' value</li>" & vbCrLf &
                "                            <li>It is also possibly to revert back to the legacy code being used for SAML Authentication, and this can be achieved by execute the SQL Commands you see below using SQL Server Management Studio (then restart your browser)<br /><br />" & vbCrLf &
                "                                USE Passwordstate<br />" & vbCrLf &
                "                                UPDATE [SystemSettings] SET SAMLLegacyCode = 1" & vbCrLf &
                "                            </li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18089, 1718, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 8488 note, stored in Build8488.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild8488() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build8488 = ctrl
            ctrl.ID = "Build8488"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control43())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18038, 1775, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control44() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19813, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Build 8491 note, one bullet about an IIS application setting a feature needs.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control45() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                        <strong>Build 8491 Information</strong><br />" & vbCrLf &
                "                        Please be aware of the following changes in Build 8491:<br />" & vbCrLf &
                vbCrLf &
                "                        <ul style=""padding-bottom: 10px;"">" & vbCrLf &
                "                            <li>With the new Self Destruct Message feature, it's possible the SelfDestruct folder for the Passwordstate site in IIS is not configured as an Application in IIS - this would only be the case if you have had Passwordstate installed for multiple years. If you want to use the new Self Destruct Message feature, please refer to the KB Article section called 'Configure Self Destruct IIS Application' in the User Manual in the Help Menu, to ensure this is configured correctly.</li>" & vbCrLf &
                "                        </ul>" & vbCrLf &
                vbCrLf &
                "                        <br />" & vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19888, 817, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden div for the 8491 note, the last of the fourteen. A new note goes after this div
        ''' and its spacer, which keeps the ascending order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBuild8491() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.Build8491 = ctrl
            ctrl.ID = "Build8491"
            ctrl.Visible = False
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control45())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19837, 874, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Whitespace between the last note spacer and the checkbox.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control46() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20711, 23, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Acknowledgement checkbox, stored in IAgreeCheckbox. AutoPostBack posts back on every
        ''' change of its checked state, and the AJAX rule on RadAjaxManager1 turns that postback
        ''' into a partial request that re-renders this checkbox and the Start link. The rule names
        ''' it by the ID set here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlIAgreeCheckbox() As System.Web.UI.WebControls.CheckBox
            Dim ctrl As System.Web.UI.WebControls.CheckBox = New System.Web.UI.WebControls.CheckBox()
            Me.IAgreeCheckbox = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "IAgreeCheckbox"
            ctrl.AutoPostBack = True
            ctrl.Text = "I have read the Notifications above and understand some action may be required from me after the upgrade"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20734, 196, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Two line breaks after the checkbox so the Print and Start links sit on their own line
        ''' below it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control47() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("<br /><br />" & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20930, 34, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Text child of PrintButton; as a child literal it renders inside the link's anchor rather
        ''' than through the Text property.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control48() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Print")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21087, 5, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Print link, stored in PrintButton. OnClientClick runs Print_Window from the inline
        ''' script block, which calls window.print and returns false. CausesValidation False means a
        ''' click runs no validators.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlPrintButton() As System.Web.UI.WebControls.LinkButton
            Dim ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.PrintButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PrintButton"
            ctrl.CssClass = "stLink2"
            ctrl.CausesValidation = False
            ctrl.OnClientClick = "Print_Window()"
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control48())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20964, 145, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Whitespace between the Print and Start links; browsers render it as a single space
        ''' between them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control49() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21109, 22, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Text child of StartButton, rendered inside its anchor.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control50() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("Start Passwordstate")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21251, 19, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Start link, stored in StartButton, placed after Print on the same line. It has no client
        ''' script and no validation, so what a click does is up to the page's server handlers. As
        ''' an AJAX target, it is re-rendered whenever the checkbox posts back.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlStartButton() As System.Web.UI.WebControls.LinkButton
            Dim ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            Me.StartButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "StartButton"
            ctrl.CssClass = "stLink2"
            ctrl.CausesValidation = False
            ' Right margin after the Start link, which follows the Print link on the same line.
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-right: 20px;")
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control50())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21131, 156, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Five breaks of bottom space, then four closing divs for the page container, content,
        ''' wrapper and the outer full-height div, in reverse of the order __BuildControl__control16
        ''' and __BuildControl__control17 opened them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control51() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
                "                    <br /><br /><br /><br /><br />" & vbCrLf &
                "                </div>" & vbCrLf &
                "            </div>" & vbCrLf &
                "        </div>" & vbCrLf &
                "    </div>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21287, 126, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Server form holding every postback control on the page; the checkbox, the links and both
        ''' managers need an enclosing server form. Children render in the order added: managers,
        ''' header, banner, lead-in, then fourteen note divs each followed by a spacer, then
        ''' checkbox, Print, Start and the closing markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
            Dim ctrl As System.Web.UI.HtmlControls.HtmlForm = New System.Web.UI.HtmlControls.HtmlForm()
            Me.form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control9())
            ' Kept ahead of RadAjaxManager1, which depends on a script manager being on the page.
            parser.AddParsedSubObject(Me.__BuildControlRadScriptManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control10())
            parser.AddParsedSubObject(Me.__BuildControlRadAjaxManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control16())
            parser.AddParsedSubObject(Me.__BuildControlPasswordstateLogo())
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(Me.__BuildControlImage1())
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            ' Note divs are added in ascending build order; a new note div and its spacer belong
            ' after the Build8491 pair to keep that order.
            parser.AddParsedSubObject(Me.__BuildControlBuild7000())
            parser.AddParsedSubObject(Me.__BuildControl__control20())
            parser.AddParsedSubObject(Me.__BuildControlBuild7223())
            parser.AddParsedSubObject(Me.__BuildControl__control22())
            parser.AddParsedSubObject(Me.__BuildControlBuild7243())
            parser.AddParsedSubObject(Me.__BuildControl__control24())
            parser.AddParsedSubObject(Me.__BuildControlBuild7393())
            parser.AddParsedSubObject(Me.__BuildControl__control26())
            parser.AddParsedSubObject(Me.__BuildControlBuild7580())
            parser.AddParsedSubObject(Me.__BuildControl__control28())
            parser.AddParsedSubObject(Me.__BuildControlBuild7721())
            parser.AddParsedSubObject(Me.__BuildControl__control30())
            parser.AddParsedSubObject(Me.__BuildControlBuild8000())
            parser.AddParsedSubObject(Me.__BuildControl__control32())
            parser.AddParsedSubObject(Me.__BuildControlBuild8165())
            parser.AddParsedSubObject(Me.__BuildControl__control34())
            parser.AddParsedSubObject(Me.__BuildControlBuild8256())
            parser.AddParsedSubObject(Me.__BuildControl__control36())
            parser.AddParsedSubObject(Me.__BuildControlBuild8275())
            parser.AddParsedSubObject(Me.__BuildControl__control38())
            parser.AddParsedSubObject(Me.__BuildControlBuild8411())
            parser.AddParsedSubObject(Me.__BuildControl__control40())
            parser.AddParsedSubObject(Me.__BuildControlBuild8449())
            parser.AddParsedSubObject(Me.__BuildControl__control42())
            parser.AddParsedSubObject(Me.__BuildControlBuild8488())
            parser.AddParsedSubObject(Me.__BuildControl__control44())
            parser.AddParsedSubObject(Me.__BuildControlBuild8491())
            parser.AddParsedSubObject(Me.__BuildControl__control46())
            ' Checkbox and links come after every note, so all notes that are shown render above
            ' the acknowledgement.
            parser.AddParsedSubObject(Me.__BuildControlIAgreeCheckbox())
            parser.AddParsedSubObject(Me.__BuildControl__control47())
            parser.AddParsedSubObject(Me.__BuildControlPrintButton())
            parser.AddParsedSubObject(Me.__BuildControl__control49())
            parser.AddParsedSubObject(Me.__BuildControlStartButton())
            parser.AddParsedSubObject(Me.__BuildControl__control51())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1415, 20005, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes body and html, matching __BuildControl__control8 and __BuildControl__control2.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control52() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("            " & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21420, 34, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the whole page: sets view-state encryption, initializes culture, then adds the
        ''' five top-level pieces in render order: doctype and html open, head, body open, form, and
        ''' body and html close.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControlTree(ByVal __ctrl As upgrades_upgradenotification_aspx)
            ' Always encrypts this page's view state, whatever individual controls request.
            __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
            ' Runs culture initialization before any child control is built, so controls created
            ' afterwards see the page's culture settings.
            Me.InitializeCulture()
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(Me.__BuildControlHead1())
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            parser.AddParsedSubObject(Me.__BuildControlform1())
            parser.AddParsedSubObject(Me.__BuildControl__control52())
        End Sub

        ''' <summary>
        ''' Called by the page framework early in each request. Base initialization runs first, then
        ''' the control tree is built, the shared file dependencies are attached, and request
        ''' validation is switched on.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
            ' Uses the shared list prepared in the constructor; it relies on the constructor
            ' having already run, which the framework ensures before calling FrameworkInitialize.
            Me.AddWrappedFileDependencies(upgrades_upgradenotification_aspx.__fileDependencies)
            ' Turns on request validation: form, query string and cookie values are checked when
            ' first read, and markup-like input raises HttpRequestValidationException instead of
            ' reaching page code.
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' Returns a fixed constant that the page framework uses to identify this page type.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -502351351
        End Function

        ''' <summary>
        ''' Runs the standard page lifecycle through the base class and adds no behavior of its own.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
