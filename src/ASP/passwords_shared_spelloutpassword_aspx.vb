' Builds the server-side control tree for the "Spell Out Password" popup page and feeds it to the
' ASP.NET page pipeline. FrameworkInitialize calls __BuildControlTree, which assembles the page
' top-down: each __BuildControl* helper creates one control or one markup literal, and its parent
' adds it with AddParsedSubObject in document order. Named controls are stored in fields inherited
' from the base page, so that page's code can fill in the password and spelt-out text before
' rendering. Every helper passes its new control to __PageInspector_SetTraceData. That call only
' does something when the tracing helper type can be loaded. The shared file-dependency list is
' computed once, in the first constructor call, and reused by each later request.
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    ''' <summary>
    ''' The page class the runtime instantiates per request; it inherits the page's own logic and
    ''' requests session state through IRequiresSessionState.
    ''' </summary>
    <CompilerGlobalScope()>
    Public Class passwords_shared_spelloutpassword_aspx
        Inherits Global.passwords_shared_spelloutpassword
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Set once the first instance has computed __fileDependencies, so later constructions skip
        ''' that work.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Holds the wrapped dependency list for the markup and its code file; FrameworkInitialize
        ''' attaches it to each page instance.
        ''' </summary>
        Private Shared __fileDependencies As Object
        ''' <summary>
        ''' Resolved once when the type initializes; Nothing when the tracing assembly is absent,
        ''' which makes every trace call a no-op.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        ''' <summary>
        ''' Sets the app-relative path, prepares the shared file dependencies on first use, and
        ''' raises the script timeout for this request.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/passwords/shared/spelloutpassword.aspx"
            ' Only the first construction in the app domain builds the dependency array; later
            ' instances reuse the shared result.
            If Not __initialized Then
                Dim dependencies(1) As String
                dependencies(0) = "~/passwords/shared/spelloutpassword.aspx"
                dependencies(1) = "~/passwords/shared/spelloutpassword.aspx.vb"
                ' The two paths are wrapped into one dependency object, which is cached in the
                ' shared field for AddWrappedFileDependencies.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' Server.ScriptTimeout is measured in seconds, so this gives the request a very long
            ' execution limit.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False means Page_Load-style handlers are not wired up by method name; handlers
        ''' must be attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Opening markup up to the html tag, emitted as fixed text before the head control.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 222, 68, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Loads a named static method from the tracing helper type by reflection and returns
        ''' Nothing if the type cannot be found.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
            ' Both Boolean arguments are False, so a missing assembly or type yields Nothing
            ' instead of an exception, and the name match is case-sensitive.
            Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Forwards a control and its trace arguments to the loaded helper as a static call;
        ''' without the helper it does nothing.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            ' This guard keeps pages working on servers where the tracing helper is not installed.
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Stylesheet link for the page theme; it is added first inside the head.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ' The "~/" prefix is resolved against the application root when HtmlLink renders, so
            ' the link works under any virtual directory.
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            ' rel and type are set as raw attributes through IAttributeAccessor, so they render
            ' exactly as given.
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 317, 81, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Script includes for jQuery and the shared library, placed after the stylesheet. The
        ''' inline resize script depends on them, since it uses $ and changecss.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8000.min.js""></script>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 398, 171, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Empty title element; the page can set the title through it because it sits inside a
        ''' server-side head.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTitle
            Dim ctrl As HtmlTitle = New HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 569, 15, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Literal slot in the head, stored in the litHead field so the page can inject extra head
        ''' markup at run time.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Literal
            Dim ctrl As Literal = New Literal()
            ' The field is assigned before the ID is set and before the control is returned, so
            ' the page can reach it once the tree is built.
            litHead = ctrl
            ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 586, 43, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Inline script that sizes and centers the enclosing RadWindow when the document is ready.
        ''' It measures innerPageContainer and adds 100 for the footer. If that needed height
        ''' exceeds the screen height, it turns on overflow and caps the window at the screen height
        ''' minus 20. Example: content 500 on a 768 screen gives a window of 600. Content 700 needs
        ''' 800, so the window becomes 748 and scrolls.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As LiteralControl
            ' GetRadWindow looks first at window.radWindow and then at the frame element's
            ' radWindow, so the script finds its window both as a dialog and inside an iframe.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "        <script type=""text/javascript"">" & vbCrLf &
                vbCrLf &
                "            $(document).ready(function () {" & vbCrLf &
                "                ResizeWindow();" & vbCrLf &
                "            });" & vbCrLf &
                vbCrLf &
                "            //Automatically resize the window based on the different browser types" & vbCrLf &
                "            function ResizeWindow() {" & vbCrLf &
                "                //Get the Rad Window" & vbCrLf &
                "                var oWindow = GetRadWindow();" & vbCrLf &
                "                var BrowserHeight = screen.height;" & vbCrLf &
                "                var x = $('#innerPageContainer').outerHeight();" & vbCrLf &
                "                var requiredHeight = x + 100; //Add extra height for the footer" & vbCrLf &
                vbCrLf &
                "                if (requiredHeight > BrowserHeight) {" & vbCrLf &
                "                    //Since the RadWindow is higher than the browser window, we need to allow overflow to occur" & vbCrLf &
                "                    changecss('html', 'overflow', 'auto')" & vbCrLf &
                "                    changecss('body', 'overflow', 'auto')" & vbCrLf &
                "                    changecss('form', 'overflow', 'auto')" & vbCrLf &
                "                    $('#innerPageContainer').height(requiredHeight); //Give the innerpage a little more height so we can see the entire page when scrolling occurs" & vbCrLf &
                "                    oWindow.set_height(BrowserHeight - 20);" & vbCrLf &
                "                }" & vbCrLf &
                "                else {" & vbCrLf &
                "                    oWindow.set_height(requiredHeight);" & vbCrLf &
                "                }" & vbCrLf &
                vbCrLf &
                "                oWindow.center();" & vbCrLf &
                "            }" & vbCrLf &
                vbCrLf &
                "            function GetRadWindow() {" & vbCrLf &
                "                var oWindow = null;" & vbCrLf &
                "                if (window.radWindow) oWindow = window.radWindow; //Will work in Moz in all cases, including clasic dialog  " & vbCrLf &
                "                else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow; //IE (and Moz as well)  " & vbCrLf &
                vbCrLf &
                "                return oWindow;" & vbCrLf &
                "            }" & vbCrLf &
                vbCrLf &
                "            function Close_Window() {" & vbCrLf &
                "                GetRadWindow().close();" & vbCrLf &
                "            }" & vbCrLf &
                vbCrLf &
                "        </script>" & vbCrLf &
                "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 691, 1790, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Wraps the inline script in a RadCodeBlock, stored in RadCodeBlock1, so the script is
        ''' written into the head without being evaluated as a server code block.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            Dim ctrl As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
            RadCodeBlock1 = ctrl
            ctrl.ID = "RadCodeBlock1"
            ' The script literal becomes the code block's only child, so it renders inside the
            ' block.
            Dim script As LiteralControl = __BuildControl__control7()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(script)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 635, 1869, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the server-side head from its children in this order: stylesheet, script
        ''' includes, title, injectable literal and resize script. That is the order they render in,
        ''' and the resize script relies on the includes coming before it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlHead
            Dim ctrl As HtmlHead = New HtmlHead("head")
            Dim link As HtmlLink = __BuildControl__control4()
            Dim scripts As LiteralControl
            Dim title As HtmlTitle
            Dim headLiteral As Literal
            Dim codeBlock As Telerik.Web.UI.RadCodeBlock
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(link)
            scripts = __BuildControl__control5()
            parser.AddParsedSubObject(scripts)
            title = __BuildControl__control6()
            parser.AddParsedSubObject(title)
            headLiteral = __BuildControllitHead()
            parser.AddParsedSubObject(headLiteral)
            codeBlock = __BuildControlRadCodeBlock1()
            parser.AddParsedSubObject(codeBlock)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 290, 2223, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes the head markup and opens the body before the form control.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2513, 14, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2559, 10, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Script manager for the form, stored in RadScriptManager1; it has to precede the AJAX
        ''' panel in the form because the panel relies on it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim ctrl As Telerik.Web.UI.RadScriptManager = New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = ctrl
            ctrl.ID = "RadScriptManager1"
            ' AsyncPostBackTimeout is in seconds, so partial-page postbacks may run for up to an
            ' hour.
            ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2569, 119, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Opens the outer container div that wraps the AJAX panel.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2688, 80, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Opens the inner container, padding container and title div. innerPageContainer is the
        ''' element the resize script measures.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf &
                "                    <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                "                        <!-- Beginning of Content Area -->" & vbCrLf &
                "                              " & vbCrLf &
                "                        <div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2878, 312, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Title icon, stored in Image1 and placed inside the title div before the heading text.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlImage1() As System.Web.UI.WebControls.Image
            Dim ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
            Image1 = ctrl
            ' ApplyStyleSheetSkin applies the page's stylesheet theme skin before the explicit
            ' properties below, so those values win over the skin.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image1"
            ' The app-relative URL is resolved when the image renders.
            ctrl.ImageUrl = "~/images/nav-osc.png"
            ctrl.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3190, 94, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Finishes the title text and writes the PASSWORD heading that sits above the password
        ''' div.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl("&nbsp;Spell Out Password</div>" & vbCrLf &
                "                        <div class=""line"" style=""width: 210px; margin-bottom: 0px !important;""></div>" & vbCrLf &
                "                        " & vbCrLf &
                "                        <br />" & vbCrLf &
                "                        <strong>PASSWORD</strong>" & vbCrLf &
                "                        <br />" & vbCrLf &
                "                        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3284, 300, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Empty div stored in PasswordLabel; as markup it carries only its ID, and the page fills
        ''' it with the password before rendering.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlPasswordLabel() As HtmlGenericControl
            ' Built as a generic html div rather than a Label, so the page sets its content as
            ' inner markup or text.
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            PasswordLabel = ctrl
            ctrl.ID = "PasswordLabel"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3584, 45, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Heading markup for the spelt-out section, written between the two value controls.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                        <br /><br />" & vbCrLf &
                "                        <strong>SPELT OUT</strong>" & vbCrLf &
                "                        <br />" & vbCrLf &
                "                        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3629, 148, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Label stored in SpeltOutLabel to show the spelt-out form of the password; its text is
        ''' set on the field before rendering.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlSpeltOutLabel() As Label
            Dim ctrl As Label = New Label()
            SpeltOutLabel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "SpeltOutLabel"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3777, 57, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes the padding and inner containers at the end of the content area.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                        " & vbCrLf &
                "                        <!-- End of Content Area -->" & vbCrLf &
                "                    </div>" & vbCrLf &
                "                </div>" & vbCrLf &
                "            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3834, 146, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the RadAjaxPanel, stored in MainPanel, and fills it with the whole content area,
        ''' so postbacks inside it can refresh that area without a full page reload.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            Dim ctrl As Telerik.Web.UI.RadAjaxPanel = New Telerik.Web.UI.RadAjaxPanel()
            MainPanel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "MainPanel"
            Dim contentStart As LiteralControl
            Dim image As System.Web.UI.WebControls.Image
            Dim passwordHeading As LiteralControl
            Dim passwordDiv As HtmlGenericControl
            Dim speltOutHeading As LiteralControl
            Dim speltOut As Label
            Dim contentEnd As LiteralControl
            Dim parser As IParserAccessor
            ' Full width, set as a percentage Unit so the panel scales with the popup.
            ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            ctrl.CssClass = "mainPanel"
            ' The attribute name is "Style" with a capital S and is added as a raw attribute next
            ' to CssClass.
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "overflow: auto;")
            contentStart = __BuildControl__control11()
            ' Children are added in document order: opening markup, icon, password heading,
            ' password div, spelt-out heading, spelt-out label, closing markup.
            parser = ctrl
            parser.AddParsedSubObject(contentStart)
            image = __BuildControlImage1()
            parser.AddParsedSubObject(image)
            passwordHeading = __BuildControl__control12()
            parser.AddParsedSubObject(passwordHeading)
            passwordDiv = __BuildControlPasswordLabel()
            parser.AddParsedSubObject(passwordDiv)
            speltOutHeading = __BuildControl__control13()
            parser.AddParsedSubObject(speltOutHeading)
            speltOut = __BuildControlSpeltOutLabel()
            parser.AddParsedSubObject(speltOut)
            contentEnd = __BuildControl__control14()
            parser.AddParsedSubObject(contentEnd)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2768, 1235, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes the outer container and opens the popup footer that holds the close link.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        </div>" & vbCrLf & vbCrLf & "        <div class=""popupFooter"">" & vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4003, 67, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Close link, stored in CloseButton, that calls Close_Window() from the head script on the
        ''' client.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlCloseButton() As LinkButton
            Dim ctrl As LinkButton = New LinkButton()
            CloseButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CloseButton"
            ctrl.CssClass = "stLink2"
            ctrl.Text = "Close"
            ' The client script does not return false, so it does not cancel the LinkButton's own
            ' postback.
            ctrl.OnClientClick = "Close_Window()"
            ' The margin is set as a raw style attribute, alongside the stLink2 class.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 25px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4070, 156, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes the footer div before the form ends.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4226, 22, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the server form, stored in form1, holding the script manager, outer container,
        ''' AJAX panel and footer.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            ' Leading whitespace literal; it and the script manager come before any AJAX content
            ' in the form.
            Dim formStart As LiteralControl = __BuildControl__control9()
            Dim scriptManager As Telerik.Web.UI.RadScriptManager
            Dim outerStart As LiteralControl
            Dim panel As Telerik.Web.UI.RadAjaxPanel
            Dim footerStart As LiteralControl
            Dim closeLink As LinkButton
            Dim footerEnd As LiteralControl
            ' Adding through IParserAccessor appends each child in sequence, so the order of these
            ' calls is the render order of the form.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(formStart)
            scriptManager = __BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            outerStart = __BuildControl__control10()
            parser.AddParsedSubObject(outerStart)
            panel = __BuildControlMainPanel()
            parser.AddParsedSubObject(panel)
            footerStart = __BuildControl__control15()
            parser.AddParsedSubObject(footerStart)
            closeLink = __BuildControlCloseButton()
            parser.AddParsedSubObject(closeLink)
            footerEnd = __BuildControl__control16()
            parser.AddParsedSubObject(footerEnd)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2527, 1728, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Closes the body and html elements after the form.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4255, 22, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Assembles the page itself: opening markup, head, body start, form and closing markup, in
        ''' that order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As passwords_shared_spelloutpassword_aspx)
            ' View state is always encrypted for this page, whatever the controls request.
            __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            ' Culture is set before any child control is built, so controls created below start
            ' with the request's culture.
            Me.InitializeCulture()
            Dim pageStart As LiteralControl = __BuildControl__control2()
            Dim head As HtmlHead
            Dim bodyStart As LiteralControl
            Dim form As HtmlForm
            Dim pageEnd As LiteralControl
            ' The page is its own parser target, so the top-level pieces become direct children of
            ' the page in this order.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(pageStart)
            head = __BuildControl__control3()
            parser.AddParsedSubObject(head)
            bodyStart = __BuildControl__control8()
            parser.AddParsedSubObject(bodyStart)
            form = __BuildControlform1()
            parser.AddParsedSubObject(form)
            pageEnd = __BuildControl__control17()
            parser.AddParsedSubObject(pageEnd)
        End Sub

        ''' <summary>
        ''' Runs early in the page life cycle, so the tree exists before init, view state and
        ''' postback data are processed.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The base initialization runs first and the controls are built after it.
            MyBase.FrameworkInitialize()
            ' Builds every control and assigns the named fields before any page event handler can
            ' read them.
            Me.__BuildControlTree(Me)
            ' Registers the markup and code file as this page's file dependencies, using the list
            ' cached by the first constructor.
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' Switches on request validation, so reading form, query string or cookie values with
            ' dangerous markup raises an error instead of returning them.
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' Returns a fixed number for this page type instead of computing one.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 21906905
        End Function

        ''' <summary>
        ''' Passes the request straight to the base page, which runs the full life cycle, including
        ''' FrameworkInitialize above.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
