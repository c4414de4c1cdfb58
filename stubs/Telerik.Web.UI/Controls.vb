' Stand-in for the commercial Telerik UI for ASP.NET AJAX controls that the lockout page uses,
' which no registry serves: only the members that the page calls, written from its callers.

Public Class RadScriptManager
    Inherits ScriptManager
End Class

Public Class RadCodeBlock
    Inherits Control
End Class

Public Class CaptchaImage
    Public Property ImageCssClass As String
End Class

' A validator in the page's validation group: each render draws a new random code and keeps it in
' the session, and a postback is valid only when the posted answer equals that code.
Public Class RadCaptcha
    Inherits BaseValidator
    Implements IPostBackEventHandler

    Private Const CodeCharacters As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"

    Public Property EnableRefreshImage As Boolean

    Public ReadOnly Property CaptchaImage As New CaptchaImage()

    Private ReadOnly Property SessionKey As String
        Get
            Return GetType(RadCaptcha).FullName & ":" & UniqueID
        End Get
    End Property

    Private ReadOnly Property AnswerName As String
        Get
            Return UniqueID & "$Answer"
        End Get
    End Property

    Protected Overrides Function ControlPropertiesValid() As Boolean
        Return True
    End Function

    Protected Overrides Function DetermineRenderUplevel() As Boolean
        Return False
    End Function

    Protected Overrides Function EvaluateIsValid() As Boolean
        Dim answer As String = Page.Request.Form(AnswerName)
        Return Not String.IsNullOrEmpty(answer) AndAlso String.Equals(answer, CStr(Page.Session(SessionKey)), StringComparison.OrdinalIgnoreCase)
    End Function

    ' Render draws a new code for every response, so the refresh link's postback has nothing more to do.
    Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
    End Sub

    Protected Overrides Sub Render(writer As HtmlTextWriter)
        Dim code As String = NewCode()
        Page.Session(SessionKey) = code

        writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
        writer.RenderBeginTag(HtmlTextWriterTag.Div)
        writer.AddAttribute(HtmlTextWriterAttribute.Src, "data:image/png;base64," & Convert.ToBase64String(DrawCode(code)))
        writer.AddAttribute(HtmlTextWriterAttribute.Class, CaptchaImage.ImageCssClass)
        writer.AddAttribute(HtmlTextWriterAttribute.Alt, "CAPTCHA")
        writer.RenderBeginTag(HtmlTextWriterTag.Img)
        writer.RenderEndTag()
        If EnableRefreshImage Then
            writer.WriteBreak()
            writer.AddAttribute(HtmlTextWriterAttribute.Href, Page.ClientScript.GetPostBackClientHyperlink(Me, ""))
            writer.RenderBeginTag(HtmlTextWriterTag.A)
            writer.Write("Generate New Image")
            writer.RenderEndTag()
        End If
        writer.WriteBreak()
        writer.AddAttribute(HtmlTextWriterAttribute.Type, "text")
        writer.AddAttribute(HtmlTextWriterAttribute.Name, AnswerName)
        writer.AddAttribute(HtmlTextWriterAttribute.Maxlength, CStr(code.Length))
        If Not Enabled Then
            writer.AddAttribute(HtmlTextWriterAttribute.Disabled, "disabled")
        End If
        writer.RenderBeginTag(HtmlTextWriterTag.Input)
        writer.RenderEndTag()
        writer.RenderEndTag()
    End Sub

    Private Shared Function NewCode() As String
        Dim bytes(4) As Byte
        Using generator As RandomNumberGenerator = RandomNumberGenerator.Create()
            generator.GetBytes(bytes)
        End Using
        Return New String(bytes.Select(Function(b) CodeCharacters(b Mod CodeCharacters.Length)).ToArray())
    End Function

    Private Shared Function DrawCode(code As String) As Byte()
        Using image As New Bitmap(160, 50), graphics As Graphics = Graphics.FromImage(image),
              font As New Font(FontFamily.GenericSansSerif, 30, FontStyle.Bold, GraphicsUnit.Pixel), stream As New MemoryStream()
            graphics.Clear(Color.White)
            graphics.DrawString(code, font, Brushes.Black, 8, 6)
            image.Save(stream, ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function
End Class
