''' <summary>
''' Opens a web address in the user's browser. Where no browser can be started (Process.Start of a
''' URL throws under Mono when none is installed), the address is shown so the user can open it.
''' </summary>
Friend Module modBrowser
    Friend Sub openURL(ByVal strURL As String)
        Try
            Process.Start(strURL)
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("No web browser could be started. Open this address in a browser:" & vbCrLf & vbCrLf & strURL, "GaldaLor Synergy", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Module
