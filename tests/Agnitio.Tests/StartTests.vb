Imports Agnitio.My

Public Class StartTests
    <Fact>
    Sub MainWindowOpensEveryWindow()
        Window.Run(
            Sub(heard, spoken)
                Dim main = MyProject.Forms.Form1
                main.Show()
                main.Button1.PerformClick()
                main.btnMusic.PerformClick()
                main.btnNews.PerformClick()
                main.btnMaps.PerformClick()
                ' Four clicks open four windows, which together with the main one make five open
                ' forms. The wait allows for windows that finish showing later.
                Assert.True(PumpUntil(Function() Application.OpenForms.Count = 5))
                Assert.True(MyProject.Forms.Settings.Visible)
                ' Settings is expected to carry a picture in PictureBox1, and every opened window
                ' an icon.
                Assert.NotNull(MyProject.Forms.Settings.PictureBox1.Image)
                For Each window As Form In {MyProject.Forms.Settings, MyProject.Forms.MusicPlayer, MyProject.Forms.NewsHeadlines, MyProject.Forms.MapsForm}
                    Assert.True(window.Visible)
                    Assert.NotNull(window.Icon)
                Next
            End Sub)
    End Sub
End Class
