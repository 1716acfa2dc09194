Imports Agnitio.My
Imports WMPLib

''' <summary>
''' Each test opens the music window through the main window's button and drives it by button
''' clicks, by On... handlers called through reflection and by spoken phrases. It then checks the
''' player's state, position and volume together with the window's labels, buttons and row colours.
''' </summary>
Public Class MusicPlayerTests
    ''' <summary>Fills My Music with silent MP3 files, each of the length given, and nothing else.</summary>
    Private Shared Sub MyMusic(ParamArray tracks As (Name As String, Seconds As Double)())
        ' My Music is emptied first, subfolders included, so the list holds only the tracks given
        ' here. With no tracks the folder is left deleted, not just empty.
        Dim folder = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        ' One MPEG-1 layer III frame, 128 kbit/s at 44.1 kHz, holds 1152 samples in 417 bytes.
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90 : frame(3) = &HC0
        For Each track In tracks
            Dim file = Path.Combine(folder, track.Name & ".mp3")
            ' This runs for each track, so a name with a folder part, such as Albums\Second, gets
            ' its subfolder as well as My Music itself.
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            Using stream = IO.File.Create(file)
                ' Enough whole frames to reach the given length: for 2 seconds, 2 × 44100 / 1152 =
                ' 76.56, rounded up to 77 frames of 417 bytes, which hold 88704 samples, a little
                ' over 2 seconds.
                For i = 1 To Math.Ceiling(track.Seconds * 44100 / 1152)
                    stream.Write(frame, 0, frame.Length)
                Next
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Shows the main window and clicks its music button, as a user would, then returns the default
    ''' instance that the button opened.
    ''' </summary>
    Private Shared Function OpenPlayer() As MusicPlayer
        MyProject.Forms.Form1.Show()
        MyProject.Forms.Form1.btnMusic.PerformClick()
        Return MyProject.Forms.MusicPlayer
    End Function

    Private Shared Function Player(music As MusicPlayer) As WindowsMediaPlayer
        Return Member(music, "Player")
    End Function

    ''' <summary>The tracks listed, in the order the folder gives them, without ".mp3".</summary>
    Private Shared Function Rows(music As MusicPlayer) As String()
        ' The order is whatever the list shows, so a test that needs a fixed order sorts these
        ' names itself or refers to rows by index rather than by name.
        Return music.ListView1.Items.Cast(Of ListViewItem)().Select(Function(row) Path.GetFileNameWithoutExtension(row.Text)).ToArray()
    End Function

    ''' <summary>
    ''' Calls a protected On... method by name so the control raises its event as if the user had
    ''' acted. A misspelt name makes GetMethod return Nothing, and the Invoke call then fails with
    ''' NullReferenceException.
    ''' </summary>
    Private Shared Sub Raise(control As Control, handler As String, e As EventArgs)
        control.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    Private Shared Sub Play(music As MusicPlayer)
        music.btnPlay.PerformClick()
    End Sub

    <Fact>
    Sub OpeningListsEveryTrackAndLoadsTheFirstWithoutPlaying()
        MyMusic(("First", 2), ("Albums\Second", 2))
        Window.Run(
            Sub(heard, spoken)
                Dim music = OpenPlayer()
                ' The names are sorted before comparing because the folder's order is not fixed.
                ' Second lies in the Albums subfolder, so the window must search below the top
                ' folder.
                Assert.Equal({"First", "Second"}, Rows(music).OrderBy(Function(name) name))
                Assert.Equal(Rows(music)(0), Player(music).currentMedia.name)
                Pump(1)
                ' The stub starts playing on a new URL whenever settings.autoStart is true, so
                ' Ready after a second of pumping shows that the first row was loaded without
                ' being started.
                Assert.Equal(WMPPlayState.wmppsReady, Player(music).playState)
                Assert.Equal("Currently playing: " & Rows(music)(0), music.txtSongName.Text)
            End Sub)
    End Sub

    <Fact>
    Sub WithNoTracksTheWindowOpensEmpty()
        MyMusic()
        Window.Run(
            Sub(heard, spoken)
                Dim music = OpenPlayer()
                Assert.True(music.Visible)
                Assert.Empty(Rows(music))
            End Sub)
    End Sub

    <Fact>
    Sub PlayPauseAndStopDriveThePlayerAndTheButtons()
        MyMusic(("First", 3))
        Window.Run(
            Sub(heard, spoken)
                Dim music = OpenPlayer()
                Play(music)
                Assert.Equal(WMPPlayState.wmppsPlaying, Player(music).playState)
                ' While playing, only Pause and Stop are enabled; these arrays list Play, Pause
                ' and Stop in that order.
                Assert.Equal({False, True, True}, {music.btnPlay.Enabled, music.btnPause.Enabled, music.btnStop.Enabled})
                Pump(1)
                music.btnPause.PerformClick()
                Dim heldAt = Player(music).controls.currentPosition
                Assert.Equal(WMPPlayState.wmppsPaused, Player(music).playState)
                Assert.Equal({True, False, False}, {music.btnPlay.Enabled, music.btnPause.Enabled, music.btnStop.Enabled})
                Pump(0.5)
                music.btnPlay.PerformClick()
                ' Resuming continues from the held position, so the half second pumped while
                ' paused is not counted. The 0.2 seconds allows for time passing between the click
                ' and the read.
                Assert.InRange(Player(music).controls.currentPosition, heldAt, heldAt + 0.2)
                music.btnStop.PerformClick()
                Assert.Equal(WMPPlayState.wmppsStopped, Player(music).playState)
                ' Stop rewinds to zero and, as pause does, leaves only Play enabled.
                Assert.Equal(0, Player(music).controls.currentPosition)
                Assert.Equal({True, False, False}, {music.btnPlay.Enabled, music.btnPause.Enabled, music.btnStop.Enabled})
            End Sub)
    End Sub

    <Fact>
    Sub DoubleClickingATrackPlaysItInRed()
        MyMusic(("First", 3), ("Second", 3))
        Window.Run(
            Sub(heard, spoken)
                Dim music = OpenPlayer()
                ' Waits for the first row to turn red, which marks the loaded track, before
                ' double-clicking the second.
                Assert.True(PumpUntil(Function() music.ListView1.Items(0).ForeColor = Color.Red))
                music.ListView1.Items(1).Selected = True
                ' ListView has no PerformClick for a double-click, so the selected second row is
                ' opened by raising OnMouseDoubleClick directly. The test expects it to play at
                ' once and to take the red mark from the first row.
                Raise(music.ListView1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 25, 0))
                Assert.Equal(WMPPlayState.wmppsPlaying, Player(music).playState)
                Assert.Equal("Currently playing: " & Rows(music)(1), music.txtSongName.Text)
                Assert.Equal(Color.Red, music.ListView1.Items(1).ForeColor)
                Assert.Equal(SystemColors.ControlText, music.ListView1.Items(0).ForeColor)
            End Sub)
    End Sub

    <Fact>
    Sub TrackBarsSetTheVolumeAndThePosition()
        MyMusic(("First", 3))
        Window.Run(
            Sub(heard, spoken)
                Dim music = OpenPlayer()
                music.trckVolume.Value = 30
                ' Setting Value does not raise Scroll, because a TrackBar raises that event only
                ' when the user moves it, so OnScroll is called to make the window pass the value
                ' to the player.
                Raise(music.trckVolume, "OnScroll", EventArgs.Empty)
                Assert.Equal(30, Player(music).settings.volume)
                Play(music)
                ' The position bar's maximum is expected to become the track length in seconds, 3
                ' here, once playback starts, so the test waits for that update.
                Assert.True(PumpUntil(Function() music.trckDuration.Maximum = 3))
                music.trckDuration.Value = 2
                Raise(music.trckDuration, "OnScroll", EventArgs.Empty)
                ' Scrolling to 2 moves the player to 2 seconds and keeps it playing. The upper
                ' bound allows for clock time passed since the move.
                Assert.InRange(Player(music).controls.currentPosition, 2, 2.2)
                Assert.Equal(WMPPlayState.wmppsPlaying, Player(music).playState)
            End Sub)
    End Sub

    <Fact>
    Sub AtTheEndOfATrackTheNextPlaysAndAfterTheLastTheFirst()
        MyMusic(("First", 2), ("Second", 2))
        Window.Run(
            Sub(heard, spoken)
                Dim music = OpenPlayer()
                Play(music)
                ' With a track of about 2.01 seconds, a position of 1.x shows as 00:01 and the
                ' length as 00:02, because MinutesAndSeconds floors to whole seconds before
                ' splitting into minutes and seconds.
                Assert.True(PumpUntil(Function() music.txtProgress.Text = "Song Progress: 00:01 - 00:02"))
                ' When the first track ends, the window moves on to the second by itself and keeps
                ' playing, and the red mark follows it.
                Assert.True(PumpUntil(Function() music.txtSongName.Text = "Currently playing: " & Rows(music)(1)))
                Assert.Equal(WMPPlayState.wmppsPlaying, Player(music).playState)
                Assert.True(PumpUntil(Function() music.ListView1.Items(1).ForeColor = Color.Red))
                Assert.Equal(SystemColors.ControlText, music.ListView1.Items(0).ForeColor)
                ' After the last track, playback wraps around to the first row.
                Assert.True(PumpUntil(Function() music.txtSongName.Text = "Currently playing: " & Rows(music)(0)))
                Assert.True(PumpUntil(Function() music.ListView1.Items(0).ForeColor = Color.Red))
                Assert.Equal(SystemColors.ControlText, music.ListView1.Items(1).ForeColor)
            End Sub)
    End Sub

    <Fact>
    Sub VoiceCommandsDriveThePlayer()
        ' A track of 5 seconds cannot end and move on while the commands below run.
        MyMusic(("First", 5))
        Window.Run(
            Sub(heard, spoken)
                Dim music = OpenPlayer()
                Dim player = MusicPlayerTests.Player(music)
                heard.Say("Play")
                Assert.True(PumpUntil(Function() player.playState = WMPPlayState.wmppsPlaying))
                heard.Say("Pause")
                Assert.True(PumpUntil(Function() player.playState = WMPPlayState.wmppsPaused))
                ' A second Pause while paused is expected to resume, so the same phrase switches
                ' between the two states.
                heard.Say("Pause")
                Assert.True(PumpUntil(Function() player.playState = WMPPlayState.wmppsPlaying))
                heard.Say("Stop")
                Assert.True(PumpUntil(Function() player.playState = WMPPlayState.wmppsStopped))
                heard.Say("Increase volume")
                ' Each volume phrase is expected to move the volume by 10 from the stub's default
                ' of 50, and the volume bar follows the player.
                Assert.True(PumpUntil(Function() player.settings.volume = 60 AndAlso music.trckVolume.Value = 60))
                heard.Say("Decrease volume")
                Assert.True(PumpUntil(Function() player.settings.volume = 50))
                heard.Say("Exit")
                ' Exit closes the music window, which leaves it disposed.
                Assert.True(PumpUntil(Function() music.IsDisposed))
            End Sub)
    End Sub

    <Fact>
    Sub ClosingTheWindowStopsThePlayer()
        MyMusic(("First", 3))
        Window.Run(
            Sub(heard, spoken)
                Dim music = OpenPlayer()
                Play(music)
                music.Close()
                ' Closing stops playback, and the phrase Play afterwards must not restart it: the
                ' state is still Stopped half a second later.
                Assert.Equal(WMPPlayState.wmppsStopped, Player(music).playState)
                heard.Say("Play")
                Pump(0.5)
                Assert.Equal(WMPPlayState.wmppsStopped, Player(music).playState)
            End Sub)
    End Sub
End Class
