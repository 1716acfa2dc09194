' Settings window whose check box handlers write each option to My.Settings and save it at once.
' The theme boxes and the voice boxes form pairs: checking one unchecks its partner, and
' unchecking one checks its partner, whose handler then does the work. Theme changes recolour both
' this form and the default Form1 instance. A background worker reads a version file from the
' configured update server and reports the result by speech. The user's name is loaded on Load and
' written back on FormClosing.
Imports Microsoft.Win32
Imports System.IO
Imports System.Net
Imports Agnitio.Form1
Imports System.Security.Cryptography
Imports System.Speech.Synthesis
''' <summary>
''' Each option is saved the moment its check box changes, including changes made from code. Any
''' exception in a handler is swallowed; Run at startup then returns its box to the saved value.
''' </summary>
Public Class Settings
    ''' <summary>
    ''' Each Settings form has its own synthesizer. The voice boxes set its voice and the update
    ''' check speaks through it, so a voice chosen here is the one used for the update messages.
    ''' </summary>
    Private SettingsSynth As New System.Speech.Synthesis.SpeechSynthesizer

    ''' <summary>
    ''' Writing under LocalMachine normally needs administrator rights. If OpenSubKey throws, or
    ''' returns Nothing so the call on RunKey throws, the catch resets the box, which runs this
    ''' handler once more. For example, a failed enable sets the box back to False and takes the
    ''' delete branch. If that fails as well, the box is already False, so no further event follows.
    ''' </summary>
    Private Sub ckbStartup_CheckedChanged(sender As Object, e As EventArgs) Handles ckbStartup.CheckedChanged
        Try
            If ckbStartup.Checked Then
                ' The registry write comes before the save, so if opening or writing the
                ' machine-wide Run key fails, WinStart keeps its old value and the box returns to it.
                Using RunKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                    ' The entry is named after ProductName and holds the current executable's full
                    ' path.
                    RunKey.SetValue(Application.ProductName, Application.ExecutablePath)
                End Using
                My.Settings.WinStart = ckbStartup.Checked
                My.Settings.Save()
            ElseIf Not ckbStartup.Checked Then
                ' With no entry under ProductName there is nothing to delete, and WinStart is saved.
                Using RunKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                    RunKey.DeleteValue(Application.ProductName, False)
                End Using
                My.Settings.WinStart = ckbStartup.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception
            ckbStartup.Checked = My.Settings.WinStart
        End Try
    End Sub

    ''' <summary>
    ''' Both branches store Checked, so SystemTray always mirrors the box. The training, usage and
    ''' crash handlers below have the same shape.
    ''' </summary>
    Private Sub ckbTray_CheckedChanged(sender As Object, e As EventArgs) Handles ckbTray.CheckedChanged
        Try
            If ckbTray.Checked Then
                My.Settings.SystemTray = ckbTray.Checked
                My.Settings.Save()
            ElseIf Not ckbTray.Checked Then
                My.Settings.SystemTray = ckbTray.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ckbTraining_CheckedChanged(sender As Object, e As EventArgs) Handles ckbTraining.CheckedChanged
        Try
            If ckbTraining.Checked Then
                My.Settings.TrainingMode = ckbTraining.Checked
                My.Settings.Save()
            ElseIf Not ckbTraining.Checked Then
                My.Settings.TrainingMode = ckbTraining.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ckbUsage_CheckedChanged(sender As Object, e As EventArgs) Handles ckbUsage.CheckedChanged
        Try
            If ckbUsage.Checked Then
                My.Settings.UsageReports = ckbUsage.Checked
                My.Settings.Save()
            ElseIf Not ckbUsage.Checked Then
                My.Settings.UsageReports = ckbUsage.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ckbCrash_CheckedChanged(sender As Object, e As EventArgs) Handles ckbCrash.CheckedChanged
        Try
            If ckbCrash.Checked Then
                My.Settings.CrashReports = ckbCrash.Checked
                My.Settings.Save()
            ElseIf Not ckbCrash.Checked Then
                My.Settings.CrashReports = ckbCrash.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Dark and Light behave as one toggle with exactly one box checked. Checking Dark sets Light
    ''' to False, and Light's handler saves LightTheme False; its attempt to recheck Dark changes
    ''' nothing, so no event loop follows. Unchecking Dark checks Light, whose handler applies the
    ''' light colours and saves LightTheme True before this handler saves DarkTheme False.
    ''' </summary>
    Private Sub ckbDark_CheckedChanged(sender As Object, e As EventArgs) Handles ckbDark.CheckedChanged
        Try
            If ckbDark.Checked Then
                ckbLight.Checked = False
                ' Form1 here is the default instance, so the main window is recoloured together
                ' with this form.
                Form1.Panel1.BackColor = Color.FromArgb(40, 40, 40)
                Form1.Label1.ForeColor = SystemColors.ControlLightLight
                Form1.Button1.ForeColor = SystemColors.ControlLightLight
                Form1.Button2.ForeColor = SystemColors.ControlLightLight
                Form1.Button3.ForeColor = SystemColors.ControlLightLight
                Panel1.BackColor = Color.FromArgb(40, 40, 40)
                Label1.ForeColor = SystemColors.ControlLightLight
                btnMinimize.ForeColor = SystemColors.ControlLightLight
                btnClose.ForeColor = SystemColors.ControlLightLight
                My.Settings.DarkTheme = ckbDark.Checked
                My.Settings.Save()
            ElseIf Not ckbDark.Checked Then
                ckbLight.Checked = True
                My.Settings.DarkTheme = ckbDark.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the dark handler: unchecking Light checks Dark, whose handler applies the dark
    ''' colours.
    ''' </summary>
    Private Sub ckbLight_CheckedChanged(sender As Object, e As EventArgs) Handles ckbLight.CheckedChanged
        Try
            If ckbLight.Checked Then
                ckbDark.Checked = False
                Form1.Panel1.BackColor = Color.GhostWhite
                Form1.Label1.ForeColor = Color.Black
                Form1.Button1.ForeColor = Color.Black
                Form1.Button2.ForeColor = Color.Black
                Form1.Button3.ForeColor = Color.Black
                Panel1.BackColor = Color.GhostWhite
                Label1.ForeColor = Color.Black
                btnMinimize.ForeColor = Color.Black
                btnClose.ForeColor = Color.Black
                My.Settings.LightTheme = ckbLight.Checked
                My.Settings.Save()
            ElseIf Not ckbLight.Checked Then
                ckbDark.Checked = True
                My.Settings.LightTheme = ckbLight.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the branch for a newly checked box calls SelectVoiceByHints. Unchecking Female checks
    ''' Male, whose handler selects the male voice, so the voice always follows whichever box ends
    ''' up checked.
    ''' </summary>
    Private Sub ckbFemale_CheckedChanged(sender As Object, e As EventArgs) Handles ckbFemale.CheckedChanged
        Try
            If ckbFemale.Checked Then
                ckbMale.Checked = False
                SettingsSynth.SelectVoiceByHints(VoiceGender.Female)
                My.Settings.FemaleVoice = ckbFemale.Checked
                My.Settings.Save()
            ElseIf Not ckbFemale.Checked Then
                ckbMale.Checked = True
                My.Settings.FemaleVoice = ckbFemale.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ckbMale_CheckedChanged(sender As Object, e As EventArgs) Handles ckbMale.CheckedChanged
        Try
            If ckbMale.Checked Then
                ckbFemale.Checked = False
                SettingsSynth.SelectVoiceByHints(VoiceGender.Male)
                My.Settings.MaleVoice = ckbMale.Checked
                My.Settings.Save()
            ElseIf Not ckbMale.Checked Then
                ckbFemale.Checked = True
                My.Settings.MaleVoice = ckbMale.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub BtnMinimize_Click(sender As Object, e As EventArgs) Handles btnMinimize.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        ' RunWorkerAsync needs an idle worker, so a click while a check is still running does nothing.
        If Not UpdateManager.IsBusy Then UpdateManager.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker's thread. version.txt is appended directly to UpdateServer, so
    ''' UpdateServer must end with a separator. The same prefix builds the Agnitio.zip download
    ''' address.
    ''' </summary>
    Private Sub UpdateManager_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles UpdateManager.DoWork
        Try
            Dim request As HttpWebRequest = HttpWebRequest.Create(My.Settings.UpdateServer & "version.txt")
            ' GetResponse throws a WebException for connection failures and for error statuses
            ' such as 404, and the catch turns that into the spoken error message.
            Dim response As HttpWebResponse = request.GetResponse()
            Dim reader As StreamReader = New StreamReader(response.GetResponseStream)
            Dim Version As String = reader.ReadToEnd()
            response.Close()
            ' This is an exact string match after trimming. A file holding the running version
            ' followed by a line break still matches, but any other text, including an older
            ' number, counts as not the latest.
            If Version.Trim() = Application.ProductVersion Then
                SettingsSynth.SpeakAsync("You have the latest version.")
            Else
                SettingsSynth.SpeakAsync("You don't have the latest version.")
                ' Only a Yes answer passes the archive URL to Process.Start, which opens it with
                ' the system's default handler.
                If MsgBox("Would you like to download the latest version?", MsgBoxStyle.YesNo, "Agnitio - New version available") = MsgBoxResult.Yes Then
                    Process.Start(My.Settings.UpdateServer & "Agnitio.zip")
                End If
            End If
        Catch ex As Exception
            SettingsSynth.SpeakAsync("An error occured while checking for updates.")
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://vendor.example")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("https://vendor.example/contact/contact.html")
    End Sub

    ''' <summary>
    ''' The name box is saved only here, so edits reach My.Settings when the form closes, and a
    ''' failing Save is ignored.
    ''' </summary>
    Private Sub Settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            My.Settings.UsersName = txtDefinedName.Text
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Focus goes to btnLoseFocus2 first, so the name box does not start with the focus.
            btnLoseFocus2.Select()
            txtDefinedName.Text = My.Settings.UsersName
        Catch ex As Exception

        End Try
    End Sub
End Class
