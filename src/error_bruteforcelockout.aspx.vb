' Puts a CAPTCHA between the user and the site root. Passing validation resets the session's
' LoginFailureCount and redirects, while failing raises a failed-login alert for the session's
' UserID, lowers that count and disables the form. Timer1_Tick then turns the form back on.
Imports System.Web
Imports System.Web.UI

Imports Telerik.Web.UI
Imports Telerik.Web.UI.Widgets

Imports Passwordstate

Public Class error_bruteforcelockout
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            ' Runs only on the first request, so postbacks keep the styling already written into
            ' the literal.
            litHead.Text = Environment.NewLine + Common.ReturnCSSStyling
        End If
    End Sub
    
    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        If Page.IsValid Then
            Session("LoginFailureCount") = "0"

            Response.Redirect("/")
        Else
            ' If the code is incorrect, we still trigger a Failed Login so SIEM Integration of failed login attempts work
            Authenticate.SendFailedLoginAttemptAlert(CStr(Session("UserID")), "Brute Force CAPTCHA Login")

            ' Late-bound arithmetic on the session object, so a stored "0" becomes -1.
            HttpContext.Current.Session("LoginFailureCount") -= 1
            lblCorrectCode.Text = "Invalid Code - Please wait 15 seconds before trying again."

            RadCaptcha1.Enabled = false
            SubmitButton.Enabled = false
            SubmitButton.OnClientClick = Nothing
            SubmitButton.CssClass = "stLink2_Disabled"

            ' Timer1_Tick reverses each of the four control changes above and then stops the
            ' timer.
            Timer1.Enabled = true
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lblCorrectCode.Text = ""

        RadCaptcha1.Enabled = true
        SubmitButton.Enabled = True
        SubmitButton.OnClientClick = ""
        SubmitButton.CssClass = "stLink2"

        Timer1.Enabled = false
    End Sub
End Class
