''' <summary>
''' The main window: its title bar opens Settings, and its buttons open the other windows.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Settings.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub

    Private Sub BtnMusic_Click(sender As Object, e As EventArgs) Handles btnMusic.Click
        MusicPlayer.Show()
    End Sub

    Private Sub BtnNews_Click(sender As Object, e As EventArgs) Handles btnNews.Click
        NewsHeadlines.Show()
    End Sub

    Private Sub BtnMaps_Click(sender As Object, e As EventArgs) Handles btnMaps.Click
        MapsForm.Show()
    End Sub
End Class
