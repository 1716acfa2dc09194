Imports System.Net
Imports System.Reflection
Imports System.Net.Sockets
Imports Agnitio.My
Imports Microsoft.Win32

Public Class SettingsTests
    ''' <summary>
    ''' Opens Settings the way a user does, through the main window's Button1, and returns the
    ''' default instance that it showed.
    ''' </summary>
    Private Shared Function OpenSettings() As Settings
        MyProject.Forms.Form1.Show()
        MyProject.Forms.Form1.Button1.PerformClick()
        Return MyProject.Forms.Settings
    End Function

    ''' <summary>What the settings file holds now, not what the program has in memory.</summary>
    Private Shared Function Saved() As MySettings
        ' Reload drops unsaved values and rereads the settings file, so a passing assertion shows
        ' the change was written, not just held in memory.
        MySettings.Default.Reload()
        Return MySettings.Default
    End Function

    Private Const RunPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"

    ''' <summary>
    ''' The key is opened read-only on each call, so every check sees the Run key as it is now.
    ''' </summary>
    Private Shared Function RunKey() As RegistryKey
        Return Registry.LocalMachine.OpenSubKey(RunPath)
    End Function

    <Fact>
    Sub GeneralOptionsAreSavedAsEachBoxChanges()
        Window.Run(
            Sub(heard, spoken)
                Dim settings = OpenSettings()
                settings.ckbStartup.Checked = True
                Assert.True(Saved().WinStart)
                ' Checking the startup box saves WinStart and writes the program's path as the
                ' value Agnitio under the machine's Run key. Unchecking the box removes that
                ' value.
                Assert.Equal(Windows.Forms.Application.ExecutablePath, RunKey().GetValue("Agnitio"))
                settings.ckbStartup.Checked = False
                Assert.False(Saved().WinStart)
                Assert.Null(RunKey().GetValue("Agnitio"))
                settings.ckbStartup.Checked = True
                ' The value is removed from outside the program, so unchecking meets a Run key
                ' without it. The setting is still expected to be saved as false.
                Registry.LocalMachine.OpenSubKey(RunPath, True).DeleteValue("Agnitio")
                settings.ckbStartup.Checked = False
                Assert.False(Saved().WinStart)
                ' With the Run key itself gone, checking the box cannot register the program, so
                ' the box is expected to spring back to unchecked and WinStart to stay false. The
                ' Finally block puts the key back so later tests find it.
                Registry.LocalMachine.DeleteSubKey(RunPath)
                Try
                    settings.ckbStartup.Checked = True
                    Assert.False(settings.ckbStartup.Checked)
                    Assert.False(Saved().WinStart)
                Finally
                    Registry.LocalMachine.CreateSubKey(RunPath)
                End Try
                ' Each of these boxes is paired with the setting of the same name and flipped from
                ' whatever it holds now, so the check passes whatever the saved starting values
                ' were.
                For Each box In {(settings.ckbTray, "SystemTray"), (settings.ckbTraining, "TrainingMode"), (settings.ckbUsage, "UsageReports"), (settings.ckbCrash, "CrashReports")}
                    box.Item1.Checked = Not box.Item1.Checked
                    Assert.Equal(box.Item1.Checked, Saved()(box.Item2))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub DarkThemeRecoloursBothTitleBarsAndUncheckingItChecksLight()
        Window.Run(
            Sub(heard, spoken)
                Dim main = MyProject.Forms.Form1
                Dim settings = OpenSettings()
                ' Dark and light are exclusive: checking Dark clears Light, unchecking Dark checks
                ' Light, and both settings are saved each time.
                settings.ckbDark.Checked = True
                Assert.False(settings.ckbLight.Checked)
                Assert.True(Saved().DarkTheme)
                Assert.False(Saved().LightTheme)
                Dim dark = Color.FromArgb(40, 40, 40)
                ' The title-bar panels of both open windows, the main one and Settings, change
                ' colour at once. Their captions and title buttons turn light on the dark
                ' background.
                Assert.Equal({dark, dark}, {main.Panel1.BackColor, settings.Panel1.BackColor})
                For Each text As Control In {main.Label1, main.Button1, main.Button2, main.Button3, settings.Label1, settings.btnMinimize, settings.btnClose}
                    Assert.Equal(SystemColors.ControlLightLight, text.ForeColor)
                Next
                settings.ckbDark.Checked = False
                Assert.True(settings.ckbLight.Checked)
                Assert.Equal({Color.GhostWhite, Color.GhostWhite}, {main.Panel1.BackColor, settings.Panel1.BackColor})
                Assert.Equal(Color.Black, main.Label1.ForeColor)
                Assert.False(Saved().DarkTheme)
                Assert.True(Saved().LightTheme)
            End Sub)
    End Sub

    <Fact>
    Sub MaleVoiceReplacesFemaleAndSpeaksWithoutAnUpdateServer()
        ' This is set before the window opens and points update checks at port 1 on the local
        ' machine, where these tests serve nothing. The check therefore fails, and its error is
        ' spoken in the newly chosen male voice.
        MySettings.Default("UpdateServer") = "http://127.0.0.1:1/"
        Window.Run(
            Sub(heard, spoken)
                Dim settings = OpenSettings()
                settings.ckbMale.Checked = True
                Assert.False(settings.ckbFemale.Checked)
                Assert.True(Saved().MaleVoice)
                Assert.False(Saved().FemaleVoice)
                settings.btnUpdate.PerformClick()
                Assert.True(PumpUntil(Function() Lines(spoken).Length > 0))
                Assert.Equal({"Male: An error occured while checking for updates."}, Lines(spoken))
            End Sub)
    End Sub

    <Fact>
    Sub CheckForUpdatesComparesTheServedVersion()
        Window.Run(
            Sub(heard, spoken)
                Dim settings = OpenSettings()
                ' The served version equals the program's own informational version. The button is
                ' clicked twice without waiting, yet only one answer is expected, since the second
                ' click comes while the first check is still busy.
                Using server = Serve(GetType(Settings).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion)
                    settings.btnUpdate.PerformClick()
                    settings.btnUpdate.PerformClick()
                    Assert.True(PumpUntil(Function() Lines(spoken).Length > 0 AndAlso Not settings.UpdateManager.IsBusy))
                End Using
                Assert.Equal({"Female: You have the latest version."}, Lines(spoken))
                Using server = Serve("99.0.0.0")
                    ' Any check still running is awaited before the newer version is served, so
                    ' the click below starts a fresh check.
                    Assert.True(PumpUntil(Function() Not settings.UpdateManager.IsBusy))
                    settings.btnUpdate.PerformClick()
                    Dim question As Form = Nothing
                    Assert.True(PumpUntil(Function()
                                              ' A newer version opens a question window with this
                                              ' title. The test searches the open forms for it
                                              ' because the window appears while the check is
                                              ' running.
                                              question = Windows.Forms.Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(form) form.Text = "Agnitio - New version available")
                                              Return question IsNot Nothing
                                          End Function))
                    ' The answer is set on the question window's own thread. Setting DialogResult
                    ' on a modal window closes it, and No lets the check finish and speak its
                    ' verdict.
                    question.Invoke(Sub() question.DialogResult = DialogResult.No)
                    Assert.True(PumpUntil(Function() Not settings.UpdateManager.IsBusy))
                End Using
                Assert.Equal("Female: You don't have the latest version.", Lines(spoken).Last())
            End Sub)
    End Sub

    <Fact>
    Sub EveryCheckForUpdatesInARowIsAnswered()
        Window.Run(
            Sub(heard, spoken)
                Dim settings = OpenSettings()
                Using server = Serve(GetType(Settings).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion)
                    ' Waiting between clicks until the check is no longer busy is what gives each
                    ' of the three clicks its own answer.
                    For check = 1 To 3
                        settings.btnUpdate.PerformClick()
                        Assert.True(PumpUntil(Function() Not settings.UpdateManager.IsBusy))
                    Next
                End Using
                Assert.Equal(Enumerable.Repeat("Female: You have the latest version.", 3), Lines(spoken))
            End Sub)
    End Sub

    ''' <summary>Serves version.txt on this machine, to every request with its length as a file server does, and points the update setting at it.</summary>
    Private Shared Function Serve(version As String) As HttpListener
        ' Port 0 makes the system pick a free port. The probe is stopped again so the HTTP
        ' listener can take that port.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim address = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Dim server As New HttpListener()
        server.Prefixes.Add(address)
        server.Start()
        MySettings.Default("UpdateServer") = address
        Dim answer As AsyncCallback = Nothing
        answer = Sub(result)
                     ' Returns once the listener has stopped, because closing it completes the
                     ' pending callback. Otherwise the next request is awaited before this one is
                     ' answered, so several checks can be served in a row.
                     If Not server.IsListening Then Return
                     Dim context = server.EndGetContext(result)
                     server.BeginGetContext(answer, Nothing)
                     Assert.Equal("/version.txt", context.Request.Url.AbsolutePath)
                     Dim body = Text.Encoding.UTF8.GetBytes(version)
                     ' Setting the length makes the response carry a Content-Length header instead
                     ' of chunked encoding, as a file server's response does.
                     context.Response.ContentLength64 = body.Length
                     context.Response.OutputStream.Write(body, 0, body.Length)
                     context.Response.Close()
                 End Sub
        server.BeginGetContext(answer, Nothing)
        Return server
    End Function

    <Fact>
    Sub NameIsSavedOnCloseAndShownOnOpen()
        Window.Run(
            Sub(heard, spoken)
                Dim settings = OpenSettings()
                settings.txtDefinedName.Text = "Ada"
                ' Closing through the title button disposes the window and saves the name. The
                ' reopened window is a new instance that shows the saved name.
                settings.btnClose.PerformClick()
                Assert.True(settings.IsDisposed)
                Assert.Equal("Ada", Saved().UsersName)
                Assert.Equal("Ada", OpenSettings().txtDefinedName.Text)
            End Sub)
    End Sub
End Class
