' Builds the server control tree for a static maintenance-mode page. The tree has an HTML head
' with an icon, a stylesheet, scripts and inline CSS, and a body whose form holds a script
' manager, an ajax manager and a content block with two groups of three labels. The constructor
' fills type-wide shared state once: a string resource and a file dependency list.
' FrameworkInitialize then points the page at that resource, builds the tree through
' __BuildControlTree and registers the dependencies. Each builder creates one control and hands it
' to its parent's AddParsedSubObject, so the call order is the order of the rendered markup.
Imports System.Reflection
Imports System.Web.UI

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class help_maintenancemode_aspx
        Inherits Global.help_maintenancemode

        ''' <summary>
        ''' Shared across all instances of this page type; set once by the first constructor so
        ''' later requests skip reading the resource and building the dependency list again.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Holds the page's string resource after the first construction; FrameworkInitialize
        ''' passes it to SetStringResourcePointer, and __Render__control7 writes slices of it.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Wrapped dependency list for the .aspx and .vb paths, built once and attached to every
        ''' instance in FrameworkInitialize.
        ''' </summary>
        Private Shared __fileDependencies As Object
        ''' <summary>
        ''' These three shared initializers run once per type and each try to resolve a method on
        ''' the tracing helper type; any of them may be Nothing, and the wrapper subs below then do
        ''' nothing.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")
        Private Shared __PageInspector_BeginRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
        Private Shared __PageInspector_EndRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            ' Sets the app-relative path before the shared initialization, since reading the
            ' string resource and resolving dependencies happen on this instance.
            Me.AppRelativeVirtualPath = "~/help/maintenancemode.aspx"
            ' Only the first instance loads shared state; every later instance reuses the cached
            ' resource and dependency objects.
            If Not help_maintenancemode_aspx.__initialized Then
                help_maintenancemode_aspx.__stringResource = Me.ReadStringResource()
                ' A VB array declared with upper bound 1 has two slots, one for each path below.
                Dim dependencies(1) As String
                dependencies(0) = "~/help/maintenancemode.aspx"
                dependencies(1) = "~/help/maintenancemode.aspx.vb"
                help_maintenancemode_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' Set last, so an exception in ReadStringResource or GetWrappedFileDependencies
                ' leaves the flag False and the next construction tries again.
                help_maintenancemode_aspx.__initialized = True
            End If
            ' ScriptTimeout is in seconds and applies through the server utility of the current
            ' request; it is set on every construction, not just the first.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False means Page_Load-style methods are not wired up by name, so any page
        ''' event handlers must be attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            ' The doctype and opening html tag go out as fixed text; the head control that follows
            ' renders its own head element.
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            ' Each builder reports its new control to the tracing helper; with no helper loaded
            ' this call has no effect and the control is returned unchanged.
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 208, 68, True})
            Return literal
        End Function

        ''' <summary>
        ''' Looks the helper type up by its full assembly-qualified name with throwOnError False, so
        ''' a missing assembly gives Nothing instead of an exception; GetMethod then finds the named
        ''' public method, or returns Nothing too.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(helperName As String) As MethodInfo
            Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            End If
            Return Nothing
        End Function

        Private Sub __PageInspector_SetTraceData(parameters As Object())
            ' The helper methods are static, so Invoke gets Nothing as its target and the
            ' parameter array as arguments.
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Opens a tracing span around one write in __Render__control7; it is always paired with
        ''' __PageInspector_EndRenderTracing.
        ''' </summary>
        Private Sub __PageInspector_BeginRenderTracing(parameters As Object())
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Closes the span opened by the last __PageInspector_BeginRenderTracing call, passing only
        ''' the writer.
        ''' </summary>
        Private Sub __PageInspector_EndRenderTracing(parameters As Object())
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlControls.HtmlLink
            Dim link As New HtmlControls.HtmlLink()
            ' rel and type have no typed properties on HtmlLink, so they are set as raw attributes
            ' through IAttributeAccessor and rendered as written.
            CType(link, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            CType(link, IAttributeAccessor).SetAttribute("type", "image/x-icon")
            ' The leading "~/" is resolved against the application root when the link renders,
            ' unlike the root-absolute script paths in __BuildControl__control5.
            link.Href = "~/images/favicon.ico"
            Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 312, 76, False})
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlControls.HtmlLink
            Dim link As New HtmlControls.HtmlLink()
            ' Same pattern as the icon link: Href is app-relative and resolved at render time,
            ' while rel and type are passed as raw attributes.
            link.Href = "~/App_Themes/stylesheet-8000.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 390, 81, False})
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As LiteralControl
            ' These script src values start with "/", so they bypass "~/" resolution and always
            ' point at the site root whatever the application path.
            Dim literal As New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/cs_library-8136.min.js""></script>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 471, 171, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlControls.HtmlTitle
            ' Left empty; the head sets no title text here, so any title must be set on this
            ' control before render.
            Dim title As New HtmlControls.HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {title, Nothing, 642, 15, False})
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As WebControls.Literal
            ' An empty Literal placed in the head so page code can add markup to the head through
            ' litHead.
            Dim headLiteral As New WebControls.Literal()
            ' Storing the control in the inherited field gives page code typed access to it after
            ' the tree is built.
            Me.litHead = headLiteral
            headLiteral.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {headLiteral, Nothing, 659, 43, False})
            Return headLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As Telerik.Web.UI.RadCodeBlock
            Dim codeBlock As New Telerik.Web.UI.RadCodeBlock()
            ' The code block gets no child controls; the delegate replaces its child rendering, so
            ' its whole output comes from __Render__control7.
            codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control7))
            Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 704, 980, False})
            Return codeBlock
        End Function

        ''' <summary>
        ''' Writes three pieces in order, each inside its own tracing span: a slice of the string
        ''' resource, a web resource URL, then the next slice of the resource.
        ''' </summary>
        Private Sub __Render__control7(__w As HtmlTextWriter, parameterContainer As Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/help/maintenancemode.aspx", 741, 349, True})
            ' Writes 349 characters from offset 0 of the resource set by SetStringResourcePointer;
            ' that pointer must be in place before render or this call has nothing to read.
            Me.WriteUTF8ResourceString(__w, 0, 349, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/help/maintenancemode.aspx", 1090, 131, False})
            ' Writes a runtime URL for a Metro skin image embedded with the RadGrid assembly, so
            ' the address reflects the current page rather than a fixed path.
            __w.Write(Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(Telerik.Web.UI.RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/help/maintenancemode.aspx", 1221, 440, True})
            ' Continues the resource from offset 349, exactly where the first slice (0 plus 349)
            ' stopped, so the two slices form one contiguous block around the URL.
            Me.WriteUTF8ResourceString(__w, 349, 440, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            ' Inline CSS that fills the viewport and hides overflow; content is absolutely
            ' positioned 40px above the bottom, matching the 40px footer height.
            Dim literal As New LiteralControl(vbCrLf & "<style type=""text/css"">" & vbCrLf &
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
                "#content {" & vbCrLf &
                "position:absolute;" & vbCrLf &
                "bottom: 40px !important;" & vbCrLf &
                "width:100%;" & vbCrLf &
                "overflow: none;" & vbCrLf &
                "}" & vbCrLf &
                vbCrLf &
                "#footer {" & vbCrLf &
                "height: 40px !important;" & vbCrLf &
                "width:100%;" & vbCrLf &
                "position:absolute;" & vbCrLf &
                "bottom:0;" & vbCrLf &
                "color: #fff;" & vbCrLf &
                "}       " & vbCrLf &
                "</style>" & vbCrLf &
                vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1684, 401, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            ' pageLoad is the client hook that ASP.NET AJAX calls after each load. It calls
            ' resizeHeader, which moves #content down to the header's computed height and sizes
            ' #logoTD to the logo's width. initiatePurge returns the confirm result.
            Dim literal As New LiteralControl(vbCrLf & "<script type=""text/javascript"">" & vbCrLf &
                "    function pageLoad() {" & vbCrLf &
                vbCrLf &
                "        //Resize the header based on logo size" & vbCrLf &
                "        resizeHeader();" & vbCrLf &
                "    }" & vbCrLf &
                vbCrLf &
                "    //The following function will resize the height of the header based on the logo size, and also position the various text items at the bottom of the logo" & vbCrLf &
                "    function resizeHeader() {" & vbCrLf &
                vbCrLf &
                "        //Set the css top property for Content to be the same as the header height" & vbCrLf &
                "        var contentTop = parseInt($(""#header"").css(""height""));" & vbCrLf &
                "        $(""#content"").css(""top"", contentTop);" & vbCrLf &
                vbCrLf &
                "        //Set the width of the TD the logo sits in, so that the following TD is left aligned to it" & vbCrLf &
                "        $(""#logoTD"").css(""width"", $(""#PasswordstateLogo"").width());" & vbCrLf &
                "    }" & vbCrLf &
                vbCrLf &
                "    function initiatePurge() {" & vbCrLf &
                "        var alertMessage = ""Are you sure you want to delete all the Queued Emails?"";" & vbCrLf &
                "        var proceed = confirm(alertMessage);" & vbCrLf &
                "        if (!proceed)" & vbCrLf &
                "            return false;" & vbCrLf &
                "        else" & vbCrLf &
                "            return true;" & vbCrLf &
                "    }" & vbCrLf &
                vbCrLf &
                "    function displayMessage(message) {" & vbCrLf &
                "        displayPopupMessage(message);" & vbCrLf &
                "    }" & vbCrLf &
                "</script>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2141, 1072, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            Dim codeBlock As New Telerik.Web.UI.RadCodeBlock()
            Me.RadCodeBlock1 = codeBlock
            codeBlock.ID = "RadCodeBlock1"
            ' The script literal is the only child of this code block, so it is built first and
            ' added once.
            Dim script As LiteralControl = Me.__BuildControl__control9()
            Dim parser As IParserAccessor = codeBlock
            parser.AddParsedSubObject(script)
            Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 2085, 1151, False})
            Return codeBlock
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlControls.HtmlHead
            ' The tag name "head" is passed in so the control renders a head element and registers
            ' itself as the page header.
            Dim head As New HtmlControls.HtmlHead("head")
            Me.Head1 = head
            head.ID = "Head1"
            Dim iconLink As HtmlControls.HtmlLink = Me.__BuildControl__control3()
            Dim styleLink As HtmlControls.HtmlLink
            Dim scripts As LiteralControl
            Dim title As HtmlControls.HtmlTitle
            Dim headLiteral As WebControls.Literal
            Dim resourceBlock As Telerik.Web.UI.RadCodeBlock
            Dim styles As LiteralControl
            Dim scriptBlock As Telerik.Web.UI.RadCodeBlock
            ' All head children are added through this one accessor in markup order: icon,
            ' stylesheet, scripts, title, litHead, the resource block, styles, and then the script
            ' block.
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(iconLink)
            styleLink = Me.__BuildControl__control4()
            parser.AddParsedSubObject(styleLink)
            scripts = Me.__BuildControl__control5()
            parser.AddParsedSubObject(scripts)
            title = Me.__BuildControl__control6()
            parser.AddParsedSubObject(title)
            headLiteral = Me.__BuildControllitHead()
            parser.AddParsedSubObject(headLiteral)
            resourceBlock = Me.__BuildControl__control7()
            parser.AddParsedSubObject(resourceBlock)
            styles = Me.__BuildControl__control8()
            parser.AddParsedSubObject(styles)
            scriptBlock = Me.__BuildControlRadCodeBlock1()
            parser.AddParsedSubObject(scriptBlock)
            ' The head is reported only after all its children are added, so the helper sees the
            ' complete subtree.
            Me.__PageInspector_SetTraceData(New Object() {head, Nothing, 276, 2969, False})
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            ' Fixed text that opens the body element; the form control follows it as a sibling,
            ' and __BuildControl__control34 closes the body.
            Dim literal As New LiteralControl(vbCrLf & "<body class=""PageBackground"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3245, 33, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3310, 6, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            ' A script manager is needed in the form before any ajax-enabled controls such as
            ' RadAjaxManager1, which is added after it.
            Dim scriptManager As New Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            ' AsyncPostBackTimeout is in seconds and set as a typed property here, while the ajax
            ' manager gets the same value as a plain string attribute.
            scriptManager.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {scriptManager, Nothing, 3316, 119, False})
            Return scriptManager
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3435, 6, True})
            Return literal
        End Function

        ''' <summary>
        ''' Each AjaxUpdatedControl names by ID the control to refresh; control16, control19 and
        ''' control22 all name RadGrid1.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As Telerik.Web.UI.AjaxUpdatedControl
            Dim updatedControl As New Telerik.Web.UI.AjaxUpdatedControl()
            updatedControl.ControlID = "RadGrid1"
            Return updatedControl
        End Function

        ''' <summary>
        ''' Fills the UpdatedControls collection of the grid setting built in
        ''' __BuildControl__control14.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control16())
        End Sub

        ''' <summary>
        ''' Makes async requests started by RadGrid1 refresh RadGrid1 itself; the setting refers to
        ''' controls by ID string only.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As Telerik.Web.UI.AjaxSetting
            Dim setting As New Telerik.Web.UI.AjaxSetting()
            setting.AjaxControlID = "RadGrid1"
            Me.__BuildControl__control15(setting.UpdatedControls)
            Return setting
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As Telerik.Web.UI.AjaxUpdatedControl
            Dim updatedControl As New Telerik.Web.UI.AjaxUpdatedControl()
            updatedControl.ControlID = "RadGrid1"
            Return updatedControl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control19())
        End Sub

        ''' <summary>
        ''' Makes async requests started by RefreshGridButton refresh RadGrid1.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As Telerik.Web.UI.AjaxSetting
            Dim setting As New Telerik.Web.UI.AjaxSetting()
            setting.AjaxControlID = "RefreshGridButton"
            Me.__BuildControl__control18(setting.UpdatedControls)
            Return setting
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As Telerik.Web.UI.AjaxUpdatedControl
            Dim updatedControl As New Telerik.Web.UI.AjaxUpdatedControl()
            updatedControl.ControlID = "RadGrid1"
            Return updatedControl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control22())
        End Sub

        ''' <summary>
        ''' Makes async requests started by PurgeButton refresh RadGrid1.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As Telerik.Web.UI.AjaxSetting
            Dim setting As New Telerik.Web.UI.AjaxSetting()
            setting.AjaxControlID = "PurgeButton"
            Me.__BuildControl__control21(setting.UpdatedControls)
            Return setting
        End Function

        ''' <summary>
        ''' Adds three settings in order (grid, refresh button, purge button), each pairing an
        ''' initiating control ID with RadGrid1 as the one to update.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(__ctrl As Telerik.Web.UI.AjaxSettingsCollection)
            Dim gridSetting As Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control14()
            __ctrl.Add(gridSetting)
            Dim refreshSetting As Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control17()
            __ctrl.Add(refreshSetting)
            Dim purgeSetting As Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control20()
            __ctrl.Add(purgeSetting)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            ' Ajax settings and their nested controls are not reported to the tracing helper; only
            ' the manager itself is, once its settings are filled.
            Dim ajaxManager As New Telerik.Web.UI.RadAjaxManager()
            Me.RadAjaxManager1 = ajaxManager
            ' Applies the page's theme skin before the ID and settings are set.
            ajaxManager.ApplyStyleSheetSkin(Me)
            ajaxManager.ID = "RadAjaxManager1"
            ' This value is written as a raw attribute string rather than through a typed
            ' property.
            CType(ajaxManager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            ' Fills the manager's own AjaxSettings collection in place rather than building a
            ' separate list.
            Me.__BuildControl__control13(ajaxManager.AjaxSettings)
            Me.__PageInspector_SetTraceData(New Object() {ajaxManager, Nothing, 3441, 916, False})
            Return ajaxManager
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & " ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4357, 5, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            ' Opens the page wrapper, the header div and the logo cell; the text ends inside an
            ' open anchor, so the logo image added next sits inside the link.
            Dim literal As New LiteralControl(vbCrLf & "                <div style=""height: 100%;"" class=""PageBackground"">" & vbCrLf &
                "                    <div id=""wrapper"">" & vbCrLf &
                "                        <!-- Header -->" & vbCrLf &
                "                        <div id=""header"" class=""BaseColor"">" & vbCrLf &
                "                            <table style=""width: 100%; border-style: none;"">" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td id=""logoTD"" style=""padding-top: 3px; vertical-align: bottom; width: 192px;"">" & vbCrLf &
                "                                        <a href=""/"" title=""Passwordstate Home Page"">" & vbCrLf &
                "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4418, 576, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPasswordstateLogo() As HtmlControls.HtmlImage
            ' A server-side img with an ID so resizeHeader can read #PasswordstateLogo's width and
            ' page code can reach it through the inherited field.
            Dim logo As New HtmlControls.HtmlImage()
            Me.PasswordstateLogo = logo
            logo.ID = "PasswordstateLogo"
            ' Src is root-absolute and the style is a raw attribute; the float and negative margin
            ' are part of the markup and are not computed.
            logo.Src = "/images/logos/passwordstate_logo.png"
            logo.Alt = "Passwordstate Home Page"
            CType(logo, IAttributeAccessor).SetAttribute("style", "float: left; border-style: none; margin-left: -3px; padding-right: 10px;")
            Me.__PageInspector_SetTraceData(New Object() {logo, Nothing, 4994, 199, False})
            Return logo
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As LiteralControl
            ' Closes the anchor, cell, row, table and header, then opens the content area and the
            ' title div that the title image and text go into.
            Dim literal As New LiteralControl(vbCrLf & "                                        </a>" & vbCrLf &
                "                                    </td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                            </table>" & vbCrLf &
                "                            <div style=""height: 20px; background-color: #f5f6f7; padding-top: 7px;"">" & vbCrLf &
                "                            </div>" & vbCrLf &
                "                        </div>" & vbCrLf &
                "                        " & vbCrLf &
                "                        <!-- Content -->" & vbCrLf &
                "                        <div id=""content"">                            " & vbCrLf &
                "                         <div id=""pageContainer"" class=""pageContainer"" style=""height: 100%"">" & vbCrLf &
                "                                    <div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5193, 627, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As WebControls.Image
            Dim titleImage As New WebControls.Image()
            Me.Image2 = titleImage
            ' Like the labels below, the image takes the page theme's skin before its properties
            ' are set, so the values set here win over skin values.
            titleImage.ApplyStyleSheetSkin(Me)
            titleImage.ID = "Image2"
            ' The "~/" URL is resolved against the application root when the image renders.
            titleImage.ImageUrl = "~/images/black-upgrade-16.png"
            titleImage.ImageAlign = WebControls.ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {titleImage, Nothing, 5820, 103, False})
            Return titleImage
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As LiteralControl
            ' Finishes the title, adds the maintenance message and heading, and leaves the markup
            ' open right before the first label.
            Dim literal As New LiteralControl("&nbsp;Passwordstate Maintenance Mode</div> " & vbCrLf &
                "                                    <div class=""line"" style=""width: 320px;""></div>" & vbCrLf &
                "                                    Passwordstate is currently configured for Maintenance Mode, preventing you from accessing the site.<br /><br />" & vbCrLf &
                "                                    Please speak with the Security Administrator listed below to find out when the site will be available.<br /><br />" & vbCrLf &
                "                                    <strong>Maintenance Mode Security Administrator</strong><br />" & vbCrLf &
                "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5923, 566, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlUserID() As WebControls.Label
            ' The three labels under the administrator heading (UserID, FirstName, Surname) follow
            ' one pattern: store in the inherited field, apply the skin, set ID and default text.
            Dim label As New WebControls.Label()
            Me.UserID = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "UserID"
            ' Default text only; it renders as is unless page code changes it before render.
            label.Text = "UserID: "
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 6489, 66, False})
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As LiteralControl
            ' The literals between labels add a line break and indentation so each label shows on
            ' its own line.
            Dim literal As New LiteralControl("<br />" & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6555, 44, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlFirstName() As WebControls.Label
            Dim label As New WebControls.Label()
            Me.FirstName = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "FirstName"
            label.Text = "FirstName: "
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 6599, 72, False})
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As LiteralControl
            Dim literal As New LiteralControl("<br />" & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6671, 44, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSurname() As WebControls.Label
            Dim label As New WebControls.Label()
            Me.Surname = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "Surname"
            label.Text = "Surname: "
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 6715, 68, False})
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            ' Ends the administrator group and opens the current-user group, whose three labels
            ' follow the same pattern as the first group.
            Dim literal As New LiteralControl("<br />" & vbCrLf &
                vbCrLf &
                "                                <br /><br />" & vbCrLf &
                "                                You are currently access Passwordstate with the following account:<br /><br />" & vbCrLf &
                "                                <strong>Current Logged In User</strong><br />" & vbCrLf &
                "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6783, 283, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCurrentUserID() As WebControls.Label
            ' Starts with the same default text as UserID; the two groups differ only by ID until
            ' page code sets their values.
            Dim label As New WebControls.Label()
            Me.CurrentUserID = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "CurrentUserID"
            label.Text = "UserID: "
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 7066, 73, False})
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As LiteralControl
            Dim literal As New LiteralControl("<br />" & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7139, 44, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCurrentFirstName() As WebControls.Label
            Dim label As New WebControls.Label()
            Me.CurrentFirstName = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "CurrentFirstName"
            label.Text = "FirstName: "
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 7183, 79, False})
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As LiteralControl
            Dim literal As New LiteralControl("<br />" & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7262, 44, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCurrentSurname() As WebControls.Label
            Dim label As New WebControls.Label()
            Me.CurrentSurname = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "CurrentSurname"
            label.Text = "Surname: "
            Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 7306, 75, False})
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As LiteralControl
            ' Closes the content, page container, wrapper and background divs that
            ' __BuildControl__control24 and __BuildControl__control25 opened.
            Dim literal As New LiteralControl("<br />" & vbCrLf &
                "                                </div>" & vbCrLf &
                "                        </div>" & vbCrLf &
                "                    </div>" & vbCrLf &
                "                </div>" & vbCrLf &
                "            ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7381, 144, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock2() As Telerik.Web.UI.RadCodeBlock
            ' Everything in the visible body is nested in this code block, so the order of
            ' AddParsedSubObject calls below is the exact render order of the header, title,
            ' message and both label groups.
            Dim codeBlock As New Telerik.Web.UI.RadCodeBlock()
            Me.RadCodeBlock2 = codeBlock
            codeBlock.ID = "RadCodeBlock2"
            ' Locals are declared up front but built and added one at a time, so each builder runs
            ' just before its control is attached.
            Dim headerStart As LiteralControl = Me.__BuildControl__control24()
            Dim surnameLabel As WebControls.Label
            Dim currentUserHeading As LiteralControl
            Dim currentUserIdLabel As WebControls.Label
            Dim afterCurrentUserId As LiteralControl
            Dim currentFirstNameLabel As WebControls.Label
            Dim afterCurrentFirstName As LiteralControl
            Dim currentSurnameLabel As WebControls.Label
            Dim pageEnd As LiteralControl
            Dim logo As HtmlControls.HtmlImage
            Dim headerEnd As LiteralControl
            Dim titleImage As WebControls.Image
            Dim message As LiteralControl
            Dim userIdLabel As WebControls.Label
            Dim afterUserId As LiteralControl
            Dim firstNameLabel As WebControls.Label
            Dim afterFirstName As LiteralControl
            Dim parser As IParserAccessor = codeBlock
            parser.AddParsedSubObject(headerStart)
            logo = Me.__BuildControlPasswordstateLogo()
            parser.AddParsedSubObject(logo)
            headerEnd = Me.__BuildControl__control25()
            parser.AddParsedSubObject(headerEnd)
            titleImage = Me.__BuildControlImage2()
            parser.AddParsedSubObject(titleImage)
            message = Me.__BuildControl__control26()
            parser.AddParsedSubObject(message)
            userIdLabel = Me.__BuildControlUserID()
            parser.AddParsedSubObject(userIdLabel)
            afterUserId = Me.__BuildControl__control27()
            parser.AddParsedSubObject(afterUserId)
            firstNameLabel = Me.__BuildControlFirstName()
            parser.AddParsedSubObject(firstNameLabel)
            afterFirstName = Me.__BuildControl__control28()
            parser.AddParsedSubObject(afterFirstName)
            surnameLabel = Me.__BuildControlSurname()
            parser.AddParsedSubObject(surnameLabel)
            currentUserHeading = Me.__BuildControl__control29()
            parser.AddParsedSubObject(currentUserHeading)
            currentUserIdLabel = Me.__BuildControlCurrentUserID()
            parser.AddParsedSubObject(currentUserIdLabel)
            afterCurrentUserId = Me.__BuildControl__control30()
            parser.AddParsedSubObject(afterCurrentUserId)
            currentFirstNameLabel = Me.__BuildControlCurrentFirstName()
            parser.AddParsedSubObject(currentFirstNameLabel)
            afterCurrentFirstName = Me.__BuildControl__control31()
            parser.AddParsedSubObject(afterCurrentFirstName)
            currentSurnameLabel = Me.__BuildControlCurrentSurname()
            parser.AddParsedSubObject(currentSurnameLabel)
            pageEnd = Me.__BuildControl__control32()
            parser.AddParsedSubObject(pageEnd)
            ' Reported after all children are attached, as with the head and the form.
            Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 4362, 3186, False})
            Return codeBlock
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7548, 6, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlControls.HtmlForm
            ' The form is the parent of the script manager, ajax manager and content block; the
            ' script manager is added first so it precedes the ajax manager.
            Dim form As New HtmlControls.HtmlForm()
            Me.form1 = form
            form.ID = "form1"
            Dim formStart As LiteralControl = Me.__BuildControl__control11()
            Dim scriptManager As Telerik.Web.UI.RadScriptManager
            Dim afterScriptManager As LiteralControl
            Dim ajaxManager As Telerik.Web.UI.RadAjaxManager
            Dim afterAjaxManager As LiteralControl
            Dim contentBlock As Telerik.Web.UI.RadCodeBlock
            Dim formEnd As LiteralControl
            ' Whitespace literals sit between the server controls so the markup keeps its layout.
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(formStart)
            scriptManager = Me.__BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            afterScriptManager = Me.__BuildControl__control12()
            parser.AddParsedSubObject(afterScriptManager)
            ajaxManager = Me.__BuildControlRadAjaxManager1()
            parser.AddParsedSubObject(ajaxManager)
            afterAjaxManager = Me.__BuildControl__control23()
            parser.AddParsedSubObject(afterAjaxManager)
            contentBlock = Me.__BuildControlRadCodeBlock2()
            parser.AddParsedSubObject(contentBlock)
            formEnd = Me.__BuildControl__control33()
            parser.AddParsedSubObject(formEnd)
            Me.__PageInspector_SetTraceData(New Object() {form, Nothing, 3278, 4283, False})
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As LiteralControl
            ' Closes the body and html elements opened by the literals in
            ' __BuildControl__control10 and __BuildControl__control2.
            Dim literal As New LiteralControl("            " & vbCrLf & "</body>" & vbCrLf & "</html>")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7561, 30, True})
            Return literal
        End Function

        ''' <summary>
        ''' Builds the root level: doctype literal, head, body opening, form and closing literal,
        ''' appended to the page in that order; the page itself is not reported to the tracing
        ''' helper.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(__ctrl As help_maintenancemode_aspx)
            ' Set before any children are built, so view state for this page is always encrypted
            ' whatever the controls request.
            __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            ' Culture is set before any control is created, so culture-dependent formatting during
            ' the build already uses it.
            Me.InitializeCulture()
            Dim documentStart As LiteralControl = Me.__BuildControl__control2()
            Dim head As HtmlControls.HtmlHead
            Dim bodyStart As LiteralControl
            Dim form As HtmlControls.HtmlForm
            Dim documentEnd As LiteralControl
            Dim parser As IParserAccessor = __ctrl
            ' Each child goes through IParserAccessor on the page, the same path used for nested
            ' children everywhere else in this class.
            parser.AddParsedSubObject(documentStart)
            head = Me.__BuildControlHead1()
            parser.AddParsedSubObject(head)
            bodyStart = Me.__BuildControl__control10()
            parser.AddParsedSubObject(bodyStart)
            form = Me.__BuildControlform1()
            parser.AddParsedSubObject(form)
            documentEnd = Me.__BuildControl__control34()
            parser.AddParsedSubObject(documentEnd)
        End Sub

        ''' <summary>
        ''' Order matters: the base call runs first, then the string resource pointer is set before
        ''' the tree is built and rendered, and dependencies and input validation follow.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' Points this instance at the shared resource at offset 0; __Render__control7 reads
            ' its slices relative to this pointer.
            Me.SetStringResourcePointer(help_maintenancemode_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            ' Attaches the dependency list cached by the constructor, so both paths are tracked
            ' for this instance.
            Me.AddWrappedFileDependencies(help_maintenancemode_aspx.__fileDependencies)
            ' Turns on validation of request input collections for this request; the checks run
            ' when those collections are read.
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' Returns a fixed constant, so every instance of this page type reports the same type
        ''' hash.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1930960392
        End Function

        ''' <summary>
        ''' Adds nothing of its own; request processing is done entirely by the base page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
