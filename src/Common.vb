Public Class Common
    ' The site's CSS styling: its theme colour (appSettings BaseColor) on the page classes that carry it.
    Public Shared Function ReturnCSSStyling() As String
        Dim baseColor As String = ConfigurationManager.AppSettings("BaseColor")
        Return "<style type=""text/css"">" & Environment.NewLine &
            ".BaseColor { background-color: " & baseColor & "; }" & Environment.NewLine &
            ".panelTitle, .title, .stLink2 { color: " & baseColor & "; }" & Environment.NewLine &
            ".stLink2_Disabled { color: grey; }" & Environment.NewLine &
            "</style>"
    End Function
End Class
