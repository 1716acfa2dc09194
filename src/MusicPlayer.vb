Imports WMPLib
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Imports System.Collections.ObjectModel
Imports System.Media
Imports System.Speech.Synthesis
Imports System.Speech.Recognition
Public Class MusicPlayer
    Inherits System.Windows.Forms.Form
    Dim CurrentTrackColor As Color = Color.Red
    Private ReadOnly Property Player As New WindowsMediaPlayer
    Private MusicFiles As ReadOnlyCollection(Of String)
    Dim titles As New List(Of String)
    ''' <summary>
    ''' Indexes both MusicFiles and ListView1.Items; they stay aligned only because GetMusicFiles
    ''' adds one list item per file, in the same order.
    ''' </summary>
    Dim CurrentPlaying As Integer = 0
    Dim PreviouslyPlaying As Integer = 0
    Dim MusicSynth As New SpeechSynthesizer


#Region "Media Code"

    Private Sub ClickedOnPlayButton(sender As Object, e As EventArgs) Handles btnPlay.Click ' Clicked on the play button.
        Try
            GUIMode("Play") ' Calls the GUIMode with the mode to change the view to 'Play', as it starts playing.
            UpdatePlayer() ' Calls the UpdatePlayer function:
            Player.controls.play() ' Tells the player to play.
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ClickedOnStopButton(sender As Object, e As EventArgs) Handles btnStop.Click ' Clicked on the stop button.
        Try
            Player.controls.stop() ' Tells the player to stop.
            GUIMode("Stopped") ' Calls the GUIMode with the mode to change the view to 'Stopped', as it started.
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ClickedOnPauseButton(sender As Object, e As EventArgs) Handles btnPause.Click ' Clicked on the pause button' pauses the player
        Try
            ' The same handler both pauses and resumes.
            If (Player.playState = WMPPlayState.wmppsPaused) Then
                GUIMode("Play")
            Else
                GUIMode("Paused")
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only Play and Paused act on the player; Stopped only resets the buttons, so callers stop the
    ''' player first. Unknown modes do nothing.
    ''' </summary>
    Private Sub GUIMode(ByRef Mode As String)
        Try
            Select Case Mode
                Case "Play"
                    Player.controls.play() 'play it.
                    btnPause.Enabled = True 'Enable the pause button
                    btnStop.Enabled = True 'Enable the stop button
                    btnPlay.Enabled = False 'Disable the play button
                Case "Paused"
                    Player.controls.pause()
                    btnPause.Enabled = False
                    btnStop.Enabled = False
                    btnPlay.Enabled = True
                Case "Stopped"
                    btnPause.Enabled = False
                    btnStop.Enabled = False
                    btnPlay.Enabled = True
            End Select
        Catch ex As Exception
        End Try
    End Sub
    Sub GetMusicFiles() 'Gets all the mp3 files from the music directory of user
        Try
            TrackCol.Width = ListView1.Width - 20
            btnStop.Enabled = False
            btnPause.Enabled = False
            btnPlay.Enabled = True
            MusicFiles = FileIO.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.MyMusic, FileIO.SearchOption.SearchAllSubDirectories, "*.mp3") ' Searches the music directory
            For Each Item In MusicFiles

                ListView1.Items.Add(FileIO.FileSystem.GetName(Item)) ' Gets the music files name.
            Next
            ' The trackbar minimum is 1, so a player volume of 0 makes this throw, which skips
            ' loading the first track and starting the timer.
            trckVolume.Value = Player.settings.volume ' Set the trackbar value to be equal to the player's volume.
            txtSongName.Text = Player.URL ' shows the URL of the player
            Player.settings.autoStart = False ' Disable autostart so that once it has loaded it won't play.
            ' With no MP3 files this throws, the Catch swallows it, and the timer is never
            ' started. autoStart must already be False here, or assigning the URL starts playback.
            Player.URL = MusicFiles.Item(0)
            Player.enableContextMenu = False ' Disable context menu

            ' Refreshes the position, progress text and highlight every 500 ms.
            With Timer1
                .Interval = 500
                .Start()
                .Enabled = True
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MusicPlayer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            AddHandler Player.PlayStateChange, AddressOf Player_PlayStateChange
            AddHandler Player.MediaError, AddressOf Player_MediaError
            GetMusicFiles()
        Catch ex As Exception
            MsgBox("Error:" & ex.Message, MsgBoxStyle.Critical)
        End Try

#Region "other"

        Try


            ' Throws when there is no audio input device; the Catch then leaves voice control off
            ' while the player still works.
            Reco.SetInputToDefaultAudioDevice()

            Dim srgsdoc As New System.Speech.Recognition.SrgsGrammar.SrgsDocument() 'Started creating the options for the XML code
            Dim musicRules = New System.Speech.Recognition.SrgsGrammar.SrgsRule("music")
            ' Each phrase must match a Case in Reco_SpeechRecognized exactly; the tree view labels
            ' are for display only.
            musicRules.Add(New System.Speech.Recognition.SrgsGrammar.SrgsOneOf("Stop", "Pause", "Play", "Decrease volume", "Increase volume", "Exit"))

            srgsdoc.Rules.Add(musicRules)
            srgsdoc.Root = musicRules

            Reco.LoadGrammar(New System.Speech.Recognition.Grammar(srgsdoc))
            Reco.RecognizeAsync()
        Catch ex As Exception

        End Try

        Try
            TreeView1.ExpandAll()
        Catch ex As Exception

        End Try

#End Region

    End Sub
    Private WithEvents Reco As New System.Speech.Recognition.SpeechRecognitionEngine
    Private Sub Reco_RecognizeCompleted(ByVal sender As Object, ByVal e As System.Speech.Recognition.RecognizeCompletedEventArgs) Handles Reco.RecognizeCompleted
        ' RecognizeAsync without arguments stops after one phrase, so it is restarted here to keep
        ' listening.
        Reco.RecognizeAsync()
    End Sub
    Private Sub Reco_SpeechRecognized(ByVal sender As Object, ByVal e As System.Speech.Recognition.RecognitionEventArgs) Handles Reco.SpeechRecognized
        Select Case e.Result.Text
            Case "Stop"
                Try

                    Player.controls.stop() ' Tells the player to stop.
                    GUIMode("Stopped") ' Calls the GUIMode with the mode to change the view to 'Stopped', as it started.
                Catch ex As Exception
                End Try
            Case "Pause"
                Try
                    If (Player.playState = WMPPlayState.wmppsPaused) Then
                        GUIMode("Play")
                    Else
                        GUIMode("Paused")
                    End If
                Catch ex As Exception

                End Try
            Case "Play"
                Try
                    GUIMode("Play") ' Calls the GUIMode with the mode to change the view to 'Play', as it starts playing.
                    UpdatePlayer() ' Calls the UpdatePlayer function:
                    Player.controls.play() ' Tells the player to play.
                Catch ex As Exception
                End Try
            Case "Decrease volume"
                Try
                    ' Based on the trackbar, not the player; the trackbar catches up on the next
                    ' timer tick.
                    Player.settings.volume = Math.Max(trckVolume.Minimum, trckVolume.Value - 10)
                Catch ex As Exception
                End Try

            Case "Increase volume"
                Try
                    Player.settings.volume = trckVolume.Value + 10
                Catch ex As Exception
                End Try

            Case "Exit"
                Try
                    Me.Close()
                Catch ex As Exception
                End Try
        End Select
    End Sub

    Private Sub ScrollingVolume(sender As Object, e As EventArgs) Handles trckVolume.Scroll 'Scrolling with the trckVolume (volume trackbar)
        Try
            Player.settings.volume = trckVolume.Value ' sets the player's volume to be equal to the value on the trackbar.
        Catch ex As Exception


        End Try
    End Sub
    Private Sub Player_MediaError(ByVal pMediaObject As Object)
        MessageBox.Show("An error occured. Shutting down.", "Agnitio") 'Saying error message and closing it
        Application.Exit()
    End Sub
    Private Sub Player_PlayStateChange(ByVal NewState As Integer)
        Try
            Select Case NewState
                Case WMPPlayState.wmppsMediaEnded
                    ' Saved before CurrentPlaying changes so UpdatePlayer can reset the old row's
                    ' colour.
                    PreviouslyPlaying = CurrentPlaying
                    ' Wraps to the first track after the last one; with 5 files, index 4 becomes
                    ' (4 + 1) Mod 5 = 0. With no files the Mod divides by zero and the Catch ends
                    ' the handler.
                    CurrentPlaying = (CurrentPlaying + 1) Mod MusicFiles.Count
                    Player.URL = MusicFiles(CurrentPlaying)
                    Player.controls.play()
                    UpdatePlayer()
                Case WMPPlayState.wmppsReady
                    Player.controls.play()

            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub UpdatePlayer()
        Try
            txtSongName.Text = String.Format("Currently playing: {0}", Player.currentMedia.name) ' returns the currently playing media to the textbox.


            With trckDuration ' if with trckDuration..
                .Minimum = 0 ' at the minimum
                ' duration is in seconds as a Double and is rounded to an Integer; 215.6 s gives a
                ' Maximum of 216.
                .Maximum = Player.currentMedia.duration ' sets the maximum value of the track (the current media's duration)
                .Value = Player.controls.currentPosition ' then sets the position to be equal to the value at that second in the player.
            End With
            txtProgress.Text = String.Format("Song Progress: {0} - {1}", Player.controls.currentPositionString, Player.currentMedia.durationString) ' sets text to be equal to the song progress
            ' The trackbar minimum is 1, so a player volume of 0 makes this throw and the Catch
            ' skips the row highlighting below.
            trckVolume.Value = Player.settings.volume

            'highlighting the selected colour to be red
            If (CurrentPlaying <> PreviouslyPlaying) Then ' highlights the previous selected song to return to black.
                ' Skipped when the index is unchanged, so the current row keeps its colour.
                ListView1.Items.Item(PreviouslyPlaying).ForeColor = Drawing.SystemColors.ControlText
            End If

            ListView1.Items(CurrentPlaying).ForeColor = CurrentTrackColor

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Tracks_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        Try
            GUIMode("Play")
            PreviouslyPlaying = CurrentPlaying
            ' MultiSelect is False, so there is at most one selected index; with none this throws
            ' after GUIMode has already started playback.
            CurrentPlaying = ListView1.SelectedIndices(0)
            Player.URL = MusicFiles.Item(CurrentPlaying)
            UpdatePlayer()
            Player.controls.play()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ScrollingTrackPosition(sender As Object, e As EventArgs) Handles trckDuration.Scroll
        Try
            Player.controls.pause() ' pauses the player
            Player.controls.currentPosition = trckDuration.Value 'sets the currentPosition to be equal to the position in the player to be equal to that of the value.
            Player.controls.play() ' plays the player
            UpdatePlayer()
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub UpdatePlayerTimer(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            UpdatePlayer()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub MusicPlayer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Player.controls.stop()
        Reco.Dispose()
    End Sub

#End Region


End Class
