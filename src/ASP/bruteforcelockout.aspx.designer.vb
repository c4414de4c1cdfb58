Imports System.Reflection
Imports System.Web
Imports System.Web.UI

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class error_bruteforcelockout_aspx
        Inherits Global.error_bruteforcelockout

        Private Shared __initialized As Boolean
        Private Shared __fileDependencies As Object
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")
        Private Shared __PageInspector_BeginRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
        Private Shared __PageInspector_EndRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        Private Const PagePath As String = "/Passwordstate8/error/bruteforcelockout.aspx"

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/error/bruteforcelockout.aspx"
            If Not __initialized Then
                Dim dependencies(1) As String
                dependencies(0) = "~/error/bruteforcelockout.aspx"
                dependencies(1) = "~/error/bruteforcelockout.aspx.vb"
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 213, 68, True})
            Return ctrl
        End Function

        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
            Dim helperType As Type = Type.GetType("Microsoft.WebTools.BrowserLink.Runtime.WebForms.TraceHelpers, Microsoft.WebTools.BrowserLink.Tracing, Version=16.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_BeginRenderTracing(ByVal parameters As Object())
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_EndRenderTracing(ByVal parameters As Object())
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlControls.HtmlLink
            Dim ctrl As New HtmlControls.HtmlLink()
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "image/x-icon")
            ctrl.Href = "~/images/favicon.ico"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 315, 76, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlControls.HtmlLink
            Dim ctrl As New HtmlControls.HtmlLink()
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 393, 81, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlControls.HtmlTitle
            Dim ctrl As New HtmlControls.HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 561, 15, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As WebControls.Literal
            Dim ctrl As New WebControls.Literal()
            litHead = ctrl
            ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 578, 43, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlControls.HtmlHead
            Dim ctrl As New HtmlControls.HtmlHead("head")
            Head1 = ctrl
            ctrl.ID = "Head1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControllitHead())
            ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderHead1))
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 281, 32, False})
            Return ctrl
        End Function

        Private Sub __RenderHead1(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.__PageInspector_EndRenderTracing(New Object() {writer})
            parameterContainer.Controls(0).RenderControl(writer)
            parameterContainer.Controls(1).RenderControl(writer)
            Me.__PageInspector_BeginRenderTracing(New Object() {writer, PagePath, 474, 87, True})
            writer.Write(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-3.4.1.min.js""></script>" & vbCrLf & "    ")
            Me.__PageInspector_EndRenderTracing(New Object() {writer})
            parameterContainer.Controls(2).RenderControl(writer)
            parameterContainer.Controls(3).RenderControl(writer)
            Me.__PageInspector_BeginRenderTracing(New Object() {writer, PagePath, 621, 770, True})
            writer.Write(vbCrLf & "<script type=""text/javascript"">" & vbCrLf & vbCrLf & "    var customCaptchaTextbox;" & vbCrLf & "    var customCaptchaLable;" & vbCrLf & vbCrLf & "    function pageLoad() {" & vbCrLf & "        customCaptchaTextbox = document.getElementById(""")
            Me.__PageInspector_EndRenderTracing(New Object() {writer})
            Me.__PageInspector_BeginRenderTracing(New Object() {writer, PagePath, 1391, 28, False})
            writer.Write(txtRadCaptcha.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {writer})
            Me.__PageInspector_BeginRenderTracing(New Object() {writer, PagePath, 1419, 131, True})
            writer.Write(""");" & vbCrLf & "        if (customCaptchaTextbox)" & vbCrLf & "            customCaptchaTextbox.setAttribute(""autoComplete"", ""off"");" & vbCrLf & "    }" & vbCrLf & vbCrLf & "</script>" & vbCrLf)
            Me.__PageInspector_EndRenderTracing(New Object() {writer})
            Me.__PageInspector_BeginRenderTracing(New Object() {writer, PagePath, 1550, 7, False})
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "<body class=""PageBackground"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1557, 33, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1622, 6, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim ctrl As New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = ctrl
            ctrl.ID = "RadScriptManager1"
            ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1628, 119, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1747, 6, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTimer1() As System.Web.UI.Timer
            Dim ctrl As New System.Web.UI.Timer()
            Timer1 = ctrl
            ctrl.ID = "Timer1"
            ctrl.Interval = 15000
            ctrl.Enabled = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1753, 73, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1826, 6, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf &
                "    <div style=""height: 100%;"" class=""PageBackground"">" & vbCrLf &
                "        <div id=""wrapper"">" & vbCrLf &
                "            <!-- Header -->" & vbCrLf &
                "            <div id=""header"" class=""BaseColor"">" & vbCrLf &
                "                <table style=""width: 100%; border-style: none;"">" & vbCrLf &
                "                    <tr>" & vbCrLf &
                "                        <td style=""padding-top: 3px; vertical-align: top;"">" & vbCrLf &
                "                            <a href=""/"" title=""Passwordstate Home Page"">" & vbCrLf &
                "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1888, 439, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPasswordstateLogo() As HtmlControls.HtmlImage
            Dim ctrl As New HtmlControls.HtmlImage()
            PasswordstateLogo = ctrl
            ctrl.ID = "PasswordstateLogo"
            ctrl.Src = "/images/logos/passwordstate_logo.png"
            ctrl.Alt = "Passwordstate Home Page"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; border-style: none; margin-left: -3px; padding-right: 10px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2327, 199, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf &
                "                            </a>" & vbCrLf &
                "                        </td>" & vbCrLf &
                "                    </tr>" & vbCrLf &
                "                </table>" & vbCrLf &
                "                <div style=""height: 35px; background-color: #f5f6f7; padding-top: 7px;"">" & vbCrLf &
                "                    <div id=""NavTitle"" class=""panelTitle"" style=""float: left; width: 270px; margin-left: 7px;"">Access Blocked</div>" & vbCrLf &
                "                </div>" & vbCrLf &
                "            </div>" & vbCrLf &
                vbCrLf &
                "            <!-- Content -->" & vbCrLf &
                "            <div id=""content"">" & vbCrLf &
                "                <div id=""pageContainer"" class=""pageContainer"" style=""height: 100%"">" & vbCrLf &
                "                    <div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2526, 575, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As WebControls.Image
            Dim ctrl As New WebControls.Image()
            Image2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image2"
            ctrl.ImageUrl = "~/images/black-error-16.png"
            ctrl.ImageAlign = WebControls.ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3101, 101, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As LiteralControl
            Dim ctrl As New LiteralControl("&nbsp;Access Blocked</div> " & vbCrLf &
                "                    <div class=""line"" style=""width: 200px;""></div>" & vbCrLf &
                "                    Due to an excessive number of failed login attempts your Passwordstate session has been locked.<br /><br />" & vbCrLf &
                "                    To attempt to authenticate again, please verify the code you see below.<br /><br />" & vbCrLf &
                vbCrLf &
                "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3202, 353, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As Telerik.Web.UI.CaptchaImage)
            __ctrl.ImageCssClass = "imageClass"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCaptcha1() As Telerik.Web.UI.RadCaptcha
            Dim ctrl As New Telerik.Web.UI.RadCaptcha()
            RadCaptcha1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadCaptcha1"
            ctrl.ValidationGroup = "SubmitInfo"
            ctrl.EnableRefreshImage = True
            Me.__BuildControl__control13(ctrl.CaptchaImage)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3555, 232, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3787, 22, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRadCaptcha() As WebControls.TextBox
            Dim ctrl As New WebControls.TextBox()
            txtRadCaptcha = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtRadCaptcha"
            ctrl.Visible = True
            ctrl.MaxLength = 5
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3809, 112, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                    <br />" & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3921, 50, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As LiteralControl
            Dim ctrl As New LiteralControl("Verify Code")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4092, 11, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSubmitButton() As WebControls.LinkButton
            Dim ctrl As New WebControls.LinkButton()
            SubmitButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "SubmitButton"
            ctrl.CssClass = "stLink2"
            ctrl.ValidationGroup = "SubmitInfo"
            ctrl.CausesValidation = True
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control16())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3971, 149, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4120, 23, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCorrectCode() As WebControls.Label
            Dim ctrl As New WebControls.Label()
            lblCorrectCode = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCorrectCode"
            ctrl.ForeColor = System.Drawing.Color.Red
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4143, 74, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf &
                "                        <br />" & vbCrLf &
                "                    <br /><br /><br />" & vbCrLf &
                "                </div>" & vbCrLf &
                "            </div>" & vbCrLf &
                "        </div>" & vbCrLf &
                "    </div>" & vbCrLf &
                "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4217, 150, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            Dim ctrl As New Telerik.Web.UI.RadCodeBlock()
            RadCodeBlock1 = ctrl
            ctrl.ID = "RadCodeBlock1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control10())
            parser.AddParsedSubObject(Me.__BuildControlPasswordstateLogo())
            parser.AddParsedSubObject(Me.__BuildControl__control11())
            parser.AddParsedSubObject(Me.__BuildControlImage2())
            parser.AddParsedSubObject(Me.__BuildControl__control12())
            parser.AddParsedSubObject(Me.__BuildControlRadCaptcha1())
            parser.AddParsedSubObject(Me.__BuildControl__control14())
            parser.AddParsedSubObject(Me.__BuildControltxtRadCaptcha())
            parser.AddParsedSubObject(Me.__BuildControl__control15())
            parser.AddParsedSubObject(Me.__BuildControlSubmitButton())
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(Me.__BuildControllblCorrectCode())
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1832, 2558, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4390, 9, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlValidationSummary1() As WebControls.ValidationSummary
            Dim ctrl As New WebControls.ValidationSummary()
            ValidationSummary1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ValidationSummary1"
            ctrl.ValidationGroup = "SubmitInfo"
            ctrl.EnableClientScript = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4399, 142, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4541, 2, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlControls.HtmlForm
            Dim ctrl As New HtmlControls.HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            parser.AddParsedSubObject(Me.__BuildControlRadScriptManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            parser.AddParsedSubObject(Me.__BuildControlTimer1())
            parser.AddParsedSubObject(Me.__BuildControl__control9())
            parser.AddParsedSubObject(Me.__BuildControlRadCodeBlock1())
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            parser.AddParsedSubObject(Me.__BuildControlValidationSummary1())
            parser.AddParsedSubObject(Me.__BuildControl__control20())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1590, 2960, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As LiteralControl
            Dim ctrl As New LiteralControl("               " & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4550, 35, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As error_bruteforcelockout_aspx)
            __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
            Me.InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(Me.__BuildControlHead1())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControlform1())
            parser.AddParsedSubObject(Me.__BuildControl__control21())
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 566813472
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
