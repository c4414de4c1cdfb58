Public Class Authenticate
    ' Sends a failed login to the SIEM server (appSettings SIEMServer and SIEMPort) as one syslog
    ' message over UDP, facility auth and severity warning.
    Public Shared Sub SendFailedLoginAttemptAlert(ByVal userID As String, ByVal reason As String)
        Dim now As DateTime = DateTime.Now
        Dim message As String = String.Format(CultureInfo.InvariantCulture, "<36>{0:MMM} {1,2} {0:HH:mm:ss} {2} Failed login attempt for user ID '{3}' from {4}: {5}",
            now, now.Day, Environment.MachineName, userID, HttpContext.Current.Request.UserHostAddress, reason)
        Dim data As Byte() = Encoding.UTF8.GetBytes(message)
        Using client As New UdpClient()
            client.Send(data, data.Length, ConfigurationManager.AppSettings("SIEMServer"), CInt(ConfigurationManager.AppSettings("SIEMPort")))
        End Using
    End Sub
End Class
