' Builds the server-side control tree for a help popup page, tip 7 of 14, which explains how to
' view a masked password or copy it to the clipboard. Each builder function creates one control or
' one chunk of literal markup, reports it to an optional trace helper, and returns it. The parent
' then adds the child through IParserAccessor.AddParsedSubObject, so the order of those calls is
' the order the page renders. FrameworkInitialize drives the whole build, then registers the file
' dependencies the constructor prepared and turns on request validation. Script in the head
' defines the Previous, Next and Close actions that the link buttons call from OnClientClick.
Imports System.Reflection
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope>
Partial Public Class help_tips_tip7_aspx
    Inherits Global.help_tips_tip7

    ''' <summary>
    ''' Shared by every instance, so only the first construction in the application domain builds
    ''' the dependency list and later ones skip it.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Set in the constructor and read in FrameworkInitialize, which therefore depends on at least
    ''' one constructor having run, as it always has for the current instance.
    ''' </summary>
    Private Shared __fileDependencies As Object
    ''' <summary>
    ''' Resolved once, when the type initializes. It stays Nothing if the helper type cannot be
    ''' loaded, and then every trace call in this class does nothing.
    ''' </summary>
    Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")

    <DebuggerNonUserCode>
    Public Sub New()
        ' The virtual path is set first, so everything that runs after construction sees the
        ' page's own path.
        Me.AppRelativeVirtualPath = "~/help/tips/tip7.aspx"
        If Not __initialized Then
            ' Dim dependencies(1) gives upper bound 1, which is two slots: the markup file and its
            ' code file.
            Dim dependencies(1) As String
            dependencies(0) = "~/help/tips/tip7.aspx"
            dependencies(1) = "~/help/tips/tip7.aspx.vb"
            ' The wrapped result is cached in the shared field and reused by every later request.
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Returning False turns off name-based wiring of page events, so handlers such as Page_Load
    ''' run only if they are attached explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
        ' Because throwOnError is False, a missing assembly or type gives Nothing instead of an
        ' exception, so pages still work where the tracing library is absent.
        Dim helperType As Type = Type.GetType("Microsoft.WebTools.BrowserLink.Runtime.WebForms.TraceHelpers, Microsoft.WebTools.BrowserLink.Tracing, Version=16.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            ' GetMethod looks up a public method by exact name and returns Nothing if there is
            ' none, which leaves tracing disabled.
            Return helperType.GetMethod(helperName)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Every builder calls this wrapper. Guarding it here keeps the builders free of null checks.
    ''' </summary>
    Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            ' A Nothing target means a shared method is called. The array elements become its
            ' arguments, so the array's shape must match the helper's parameters.
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControl__control2() As LiteralControl
        ' The doctype and opening html tag are added before the head, so this literal must stay
        ' the first child of the page.
        Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
        ' Across this file, the fifth value is True exactly for LiteralControl chunks and False
        ' for every server control. The two integers are passed on unchanged.
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 191, 68, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control3() As HtmlLink
        Dim link As New HtmlLink()
        ' The "~/" path is resolved against the application root when the link renders, so it
        ' works from this nested help folder.
        link.Href = "~/App_Themes/stylesheet-8000.css"
        ' rel and type go through the attribute accessor, so they render as plain attributes on
        ' the link tag.
        DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 295, 81, False})
        Return link
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control4() As LiteralControl
        ' The script source starts with "/" and not "~/", so it renders exactly as written, with
        ' no application-root resolution.
        Dim literal As New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-3.4.1.min.js""></script>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 376, 87, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control5() As HtmlTitle
        ' The title element is empty unless its text is set elsewhere before rendering.
        Dim title As New HtmlTitle()
        Me.__PageInspector_SetTraceData(New Object() {title, Nothing, 463, 15, False})
        Return title
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControllitHead() As Literal
        Dim headLiteral As New Literal()
        ' The instance is exposed through the litHead member so other page code can write into the
        ' head. The ID must match that name.
        litHead = headLiteral
        headLiteral.ID = "litHead"
        Me.__PageInspector_SetTraceData(New Object() {headLiteral, Nothing, 480, 43, False})
        Return headLiteral
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control6() As LiteralControl
        ' This inline style follows the stylesheet link in the head, so its html/body/form rules
        ' come later in the cascade. The CSS comment inside it is sent to the browser as part of
        ' the page.
        Dim literal As New LiteralControl(vbCrLf & "<style type=""text/css"">" & vbCrLf & "    html,body,form " & vbCrLf & "    { " & vbCrLf & "    /* We need to change the autoflow here compare to stylesheet-7000.css as we are using a table to wrap all content so the Password Strength image will scroll with the page. " & vbCrLf & "        To ensure the image scrolls we need 'position: absolute' on the wrapping table */" & vbCrLf & "    overflow: auto; " & vbCrLf & "    padding: 0;" & vbCrLf & "    margin: 0;" & vbCrLf & "    height: 100%; " & vbCrLf & "} " & vbCrLf & "</style>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 523, 418, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control7() As LiteralControl
        ' GetRadWindow checks window.radWindow first, then the hosting frame element. Tip
        ' navigation uses fixed relative file names, tip8 and tip6, so adding or reordering tips
        ' means editing both functions and the "7 of 14" header text.
        Dim literal As New LiteralControl(vbCrLf & "<script type=""text/javascript"">" & vbCrLf & vbCrLf &
            "    //This code is used to provide a reference to the radwindow ""wrapper""" & vbCrLf &
            "    function GetRadWindow() {" & vbCrLf &
            "        var oWindow = null;" & vbCrLf &
            "        if (window.radWindow) oWindow = window.radWindow;" & vbCrLf &
            "        else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow;" & vbCrLf &
            "        return oWindow;" & vbCrLf &
            "    }" & vbCrLf & vbCrLf &
            "    function Close_Window() {" & vbCrLf &
            "        var oWindow = GetRadWindow();" & vbCrLf &
            "        oWindow.close(""Confirmed"");" & vbCrLf &
            "    }" & vbCrLf & vbCrLf &
            "    function NavNextTip() {" & vbCrLf &
            "        document.location.href = 'tip8.aspx';" & vbCrLf &
            "    }" & vbCrLf & vbCrLf &
            "    function NavPreviousTip() {" & vbCrLf &
            "        document.location.href = 'tip6.aspx';" & vbCrLf &
            "    }" & vbCrLf & vbCrLf &
            "</script>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 997, 656, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
        Dim codeBlock As New Telerik.Web.UI.RadCodeBlock()
        RadCodeBlock1 = codeBlock
        codeBlock.ID = "RadCodeBlock1"
        ' The script literal is built here and becomes the code block's only child.
        Dim script As LiteralControl = __BuildControl__control7()
        Dim parser As IParserAccessor = codeBlock
        parser.AddParsedSubObject(script)
        Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 941, 735, False})
        Return codeBlock
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlHead1() As HtmlHead
        ' The constructor argument sets the rendered tag name to head.
        Dim head As New HtmlHead("head")
        Head1 = head
        head.ID = "Head1"
        Dim link As HtmlLink = __BuildControl__control3()
        Dim scripts As LiteralControl
        Dim title As HtmlTitle
        Dim headLiteral As Literal
        Dim styles As LiteralControl
        Dim codeBlock As Telerik.Web.UI.RadCodeBlock
        ' Children render in the order they are added: stylesheet link, jQuery script, title,
        ' litHead, inline style, code block. The link is built before the parser variable is set
        ' but is still added first.
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(link)
        scripts = __BuildControl__control4()
        parser.AddParsedSubObject(scripts)
        title = __BuildControl__control5()
        parser.AddParsedSubObject(title)
        headLiteral = __BuildControllitHead()
        parser.AddParsedSubObject(headLiteral)
        styles = __BuildControl__control6()
        parser.AddParsedSubObject(styles)
        codeBlock = __BuildControlRadCodeBlock1()
        parser.AddParsedSubObject(codeBlock)
        Me.__PageInspector_SetTraceData(New Object() {head, Nothing, 259, 1426, False})
        Return head
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control8() As LiteralControl
        ' This opens the body. It is closed only by the final literal, with the form rendered in
        ' between.
        Dim literal As New LiteralControl(vbCrLf & "<body class=""helpBody"">" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1685, 31, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control9() As LiteralControl
        ' This chunk is whitespace only and keeps the markup's formatting. Dropping it changes
        ' spacing and nothing else.
        Dim literal As New LiteralControl(vbCrLf & "     ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1748, 7, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
        Dim scriptManager As New Telerik.Web.UI.RadScriptManager()
        RadScriptManager1 = scriptManager
        scriptManager.ID = "RadScriptManager1"
        ' ScriptManager timeouts are in seconds, so 3600 lets an asynchronous postback run for up
        ' to an hour.
        scriptManager.AsyncPostBackTimeout = 3600
        Me.__PageInspector_SetTraceData(New Object() {scriptManager, Nothing, 1755, 119, False})
        Return scriptManager
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control10() As LiteralControl
        ' This whitespace separates the script manager from the ajax manager in the output.
        Dim literal As New LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1874, 6, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
        Dim ajaxManager As New Telerik.Web.UI.RadAjaxManager()
        RadAjaxManager1 = ajaxManager
        ' The page's stylesheet theme is applied before any property is set, so the explicit
        ' settings below override skin values.
        ajaxManager.ApplyStyleSheetSkin(Me)
        ajaxManager.ID = "RadAjaxManager1"
        ' The timeout is passed through the attribute accessor as text, and the value matches the
        ' script manager's 3600.
        DirectCast(ajaxManager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        Me.__PageInspector_SetTraceData(New Object() {ajaxManager, Nothing, 1880, 168, False})
        Return ajaxManager
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control11() As LiteralControl
        ' This opens outerPageContainer. The literal after the main panel closes it, so the panel
        ' sits inside this div.
        Dim literal As New LiteralControl(vbCrLf & "     <div id=""outerPageContainer"" class=""outerPageContainer"" style=""overflow: auto !important;"">" & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2048, 108, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control12() As LiteralControl
        ' This opens three divs: innerPageContainer, paddingContainer and title. The title div
        ' stays open so Image1 renders inside it, and the next content literal closes it.
        Dim literal As New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"">" & vbCrLf & "     <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2256, 155, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlImage1() As Image
        Dim titleImage As New Image()
        Image1 = titleImage
        ' As with the other skinned controls, the skin is applied before ID and other properties,
        ' so those properties win.
        titleImage.ApplyStyleSheetSkin(Me)
        titleImage.ID = "Image1"
        ' The "~/" URL is resolved to the application root at render time.
        titleImage.ImageUrl = "~/images/black-guided-tour-16.png"
        titleImage.ImageAlign = ImageAlign.Baseline
        Me.__PageInspector_SetTraceData(New Object() {titleImage, Nothing, 2411, 107, False})
        Return titleImage
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control13() As LiteralControl
        ' This chunk closes the title div, renders the tip text and images, closes
        ' paddingContainer and innerPageContainer, and opens popupFooter. The footer literal
        ' closes popupFooter after the three buttons. The inline image paths start with "/" and
        ' are not resolved through "~".
        Dim literal As New LiteralControl("&nbsp;Passwordstate - Hints & Tips 7 of 14</div> " & vbCrLf &
            "    <div class=""line"" style=""width: 330px;""></div>  " & vbCrLf &
            "        <!-- Beginning of Content Area -->" & vbCrLf &
            "         " & vbCrLf &
            "        <br />" & vbCrLf & vbCrLf &
            "        <div class=""helpHeader"">View or Copy Password to Clipboard</div>" & vbCrLf &
            vbTab & vbTab & "<br />" & vbCrLf &
            "        Within each of the Password Grids, you can quickly view a Password by clicking on the masked password (******), or you can copy to the clipboard by clicking on the <img src=""/images/clipboard.png"" alt="""" style=""vertical-align: middle;""/> icon." & vbCrLf & vbCrLf &
            "        <br /><br />" & vbCrLf &
            "        Both of these actions will add an audit event record." & vbCrLf &
            "        <br /><br />" & vbCrLf &
            "        " & vbCrLf &
            vbTab & vbTab & "<img src=""/images/clipboard1.png"" alt="""" style=""float: left; vertical-align: middle; border: 1px; border-color: Silver; border-style:solid; margin-left: 60px; margin-bottom: 20px;""/>" & vbCrLf &
            vbTab & vbTab & vbCrLf &
            "        <!-- End of Content Area -->" & vbCrLf &
            "       <br /><br />" & vbCrLf &
            "        </div>" & vbCrLf &
            "                </div>" & vbCrLf &
            "         <div id=""popupFooter"" class=""popupFooter"">" & vbCrLf &
            "            ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2518, 988, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlPreviousButton() As LinkButton
        Dim button As New LinkButton()
        PreviousButton = button
        ' The skin is applied before CssClass and Text, so the explicit values override the theme.
        button.ApplyStyleSheetSkin(Me)
        button.ID = "PreviousButton"
        button.CssClass = "stLink2"
        button.Text = "Previous"
        ' The function named here is defined in the RadCodeBlock script. Renaming either side
        ' breaks the Previous button.
        button.OnClientClick = "NavPreviousTip();"
        Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 3506, 137, False})
        Return button
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control14() As LiteralControl
        ' This spacer sits between Previous and Next so the two links do not run together.
        Dim literal As New LiteralControl(vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3643, 14, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlNextButton() As LinkButton
        Dim button As New LinkButton()
        NextButton = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "NextButton"
        button.CssClass = "stLink2"
        button.Text = "Next"
        ' This must match NavNextTip in the head script.
        button.OnClientClick = "NavNextTip();"
        Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 3657, 125, False})
        Return button
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control15() As LiteralControl
        ' This spacer separates Next from Close.
        Dim literal As New LiteralControl(vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3782, 14, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlCloseButton() As LinkButton
        Dim button As New LinkButton()
        CloseButton = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "CloseButton"
        button.CssClass = "stLink2"
        button.Text = "Close"
        ' Close_Window closes the enclosing RadWindow, passing the string "Confirmed" as its
        ' argument.
        button.OnClientClick = "Close_Window();"
        ' The margin goes on as a raw style attribute and renders alongside the CssClass styling.
        DirectCast(button, IAttributeAccessor).SetAttribute("style", "margin-right: 20px;")
        Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 3796, 157, False})
        Return button
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control16() As LiteralControl
        ' This closes the popupFooter div that the content literal opened.
        Dim literal As New LiteralControl(vbCrLf & "        </div> " & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3953, 27, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim panel As New Telerik.Web.UI.RadAjaxPanel()
        MainPanel = panel
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "MainPanel"
        Dim header As LiteralControl
        Dim titleImage As Image
        Dim content As LiteralControl
        Dim previous As LinkButton
        Dim spacer1 As LiteralControl
        Dim nextLink As LinkButton
        Dim spacer2 As LiteralControl
        Dim closeLink As LinkButton
        Dim footer As LiteralControl
        Dim parser As IParserAccessor
        ' Width and height are percentages, 100 each, so the panel's size follows its container.
        panel.Width = New Unit(100.0R, UnitType.Percentage)
        panel.Height = New Unit(100.0R, UnitType.Percentage)
        panel.CssClass = "mainPanel"
        header = __BuildControl__control12()
        ' Children render in this order: container opening, title image, content, Previous,
        ' spacer, Next, spacer, Close, footer close. Moving a call here moves that piece in the
        ' page.
        parser = panel
        parser.AddParsedSubObject(header)
        titleImage = __BuildControlImage1()
        parser.AddParsedSubObject(titleImage)
        content = __BuildControl__control13()
        parser.AddParsedSubObject(content)
        previous = __BuildControlPreviousButton()
        parser.AddParsedSubObject(previous)
        spacer1 = __BuildControl__control14()
        parser.AddParsedSubObject(spacer1)
        nextLink = __BuildControlNextButton()
        parser.AddParsedSubObject(nextLink)
        spacer2 = __BuildControl__control15()
        parser.AddParsedSubObject(spacer2)
        closeLink = __BuildControlCloseButton()
        parser.AddParsedSubObject(closeLink)
        footer = __BuildControl__control16()
        parser.AddParsedSubObject(footer)
        ' The panel is traced after all of its children have been added.
        Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 2156, 1847, False})
        Return panel
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control17() As LiteralControl
        ' This closes outerPageContainer, which was opened before the panel.
        Dim literal As New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4003, 22, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlform1() As HtmlForm
        Dim form As New HtmlForm()
        form1 = form
        form.ID = "form1"
        ' The leading whitespace literal is built first and added as the form's first child.
        Dim leading As LiteralControl = __BuildControl__control9()
        Dim scriptManager As Telerik.Web.UI.RadScriptManager
        Dim spacer As LiteralControl
        Dim ajaxManager As Telerik.Web.UI.RadAjaxManager
        Dim outerContainer As LiteralControl
        Dim panel As Telerik.Web.UI.RadAjaxPanel
        Dim trailing As LiteralControl
        ' The form's children are added in this order: whitespace, script manager, spacer, ajax
        ' manager, outer container opening, main panel, closing div. The script manager is added
        ' before the ajax manager and the panel.
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(leading)
        scriptManager = __BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        spacer = __BuildControl__control10()
        parser.AddParsedSubObject(spacer)
        ajaxManager = __BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        outerContainer = __BuildControl__control11()
        parser.AddParsedSubObject(outerContainer)
        panel = __BuildControlMainPanel()
        parser.AddParsedSubObject(panel)
        trailing = __BuildControl__control17()
        parser.AddParsedSubObject(trailing)
        Me.__PageInspector_SetTraceData(New Object() {form, Nothing, 1716, 2316, False})
        Return form
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control18() As LiteralControl
        ' This closes body and html, ending the document the first literal began.
        Dim literal As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4032, 20, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Sub __BuildControlTree(ByVal __ctrl As help_tips_tip7_aspx)
        ' View state is always encrypted for this page, whatever the individual controls request,
        ' and this is set before any child exists.
        __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
        ' The culture is set up before any control is built, so construction runs under the
        ' request's culture.
        InitializeCulture()
        Dim docType As LiteralControl = __BuildControl__control2()
        Dim head As HtmlHead
        Dim bodyStart As LiteralControl
        Dim form As HtmlForm
        Dim bodyEnd As LiteralControl
        ' The page's own top-level order is doctype, head, body opening, form, body closing.
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(docType)
        head = __BuildControlHead1()
        parser.AddParsedSubObject(head)
        bodyStart = __BuildControl__control8()
        parser.AddParsedSubObject(bodyStart)
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        bodyEnd = __BuildControl__control18()
        parser.AddParsedSubObject(bodyEnd)
    End Sub

    <DebuggerNonUserCode>
    Protected Overrides Sub FrameworkInitialize()
        ' The base initialization runs first, then the tree is built onto this instance.
        MyBase.FrameworkInitialize()
        __BuildControlTree(Me)
        ' This registers the dependencies cached by the first constructor.
        AddWrappedFileDependencies(__fileDependencies)
        ' This turns on request validation. Reading the form, query string or cookies afterwards
        ' throws HttpRequestValidationException when potentially dangerous input is found.
        Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode>
    Public Overrides Function GetTypeHashCode() As Integer
        ' This returns a fixed constant. The page framework uses this value when checking view
        ' state, so it has to stay the same from one request to the next.
        Return -1293131522
    End Function

    <DebuggerNonUserCode>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        ' This calls the base page processing directly and adds nothing of its own.
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
