''' <summary>
''' Reads the newest published version from the address in My.Settings.UpdateUrl and compares it
''' with this program's version. A relative address is taken from the program's folder.
''' </summary>
Public Class updater

    Private Sub updater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelUpdate.Text = CheckForUpdate(My.Settings.UpdateUrl)
    End Sub

    ''' <summary>
    ''' Returns the text the window shows; a failed read is reported in it, not thrown.
    ''' </summary>
    Friend Function CheckForUpdate(ByVal address As String) As String
        Try
            Dim baseUri As New Uri(Application.StartupPath & IO.Path.DirectorySeparatorChar)
            Dim client As New System.Net.WebClient
            Dim published As String = client.DownloadString(New Uri(baseUri, address))
            client.Dispose()
            Dim newest As New Version(published.Trim())
            If newest > My.Application.Info.Version Then
                Return "A newer version " & newest.ToString() & " is available."
            End If
            Return "This version is up to date."
        Catch ex As Exception
            Return "Update check failed: " & ex.Message
        End Try
    End Function

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

End Class
