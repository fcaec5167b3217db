' Stand-in for the SFUpdate.exe updater, which cannot be had here. It takes the arguments that
' frmMain's checkforupdate passes (base URL, application path, assembly name, four-part version,
' version-file URL), reads the one version number in the version file and shows the result.
Imports System.Windows.Forms

Module SFUpdate

    Sub Main(args As String())
        Dim baseUrl = args(0), appName = args(2), version = args(3), versionUrl = args(4)
        Dim result As String
        Try
            Dim latest As String
            Using client As New Net.WebClient()
                latest = client.DownloadString(versionUrl).Trim()
            End Using
            If New Version(latest) > New Version(version) Then
                result = "A newer version of " & appName & " is available: " & latest & " (you have " & version & ")." & vbCrLf & "Get it from " & baseUrl
            Else
                result = appName & " " & version & " is up to date."
            End If
        Catch ex As Exception
            result = "Could not read the version file " & versionUrl & ":" & vbCrLf & ex.Message
        End Try
        MessageBox.Show(result, appName & " Update")
    End Sub

End Module
