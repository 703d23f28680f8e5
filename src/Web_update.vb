''' <summary>
''' Checks for a newer version of the program: the address in the setting updateurl answers with the
''' latest version number.
''' </summary>
Module Web_update
    ''' <param name="auto">True when the program checks at start: only a newer version is reported.</param>
    Public Sub Main(ByVal auto As Boolean)
        Try
            Dim latest As Version
            Using client As New System.Net.WebClient
                latest = New Version(client.DownloadString(My.Settings.updateurl).Trim())
            End Using
            If latest > My.Application.Info.Version Then
                MessageBox.Show("Version " & latest.ToString() & " of The Hat is available.", "Update available", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Not auto Then
                MessageBox.Show("You have the latest version of The Hat (" & My.Application.Info.Version.ToString() & ").", "No update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If Not auto Then MessageBox.Show("Could not check for updates. The error returned was: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Module
