Imports System.IO
Imports welveTor
Imports tests.Started
Imports WMPLib

''' <summary>The jobs of the main window, through the default-instance PlayeriNaVB as the program shows it.</summary>
<TestFixture>
Public Class PlayerTests
    ''' <summary>
    ''' Selecting the row first matters because the double-click handler plays whichever entry is
    ''' selected, so Play(n) follows the same path as a user double-clicking row n.
    ''' </summary>
    Private Sub Play(ByVal index As Integer)
        Main.PlayList.SelectedIndex = index
        Raise(Main.PlayList, "OnDoubleClick")
    End Sub

    ''' <summary>
    ''' StartNames, StartCount and StartStored hold what the window showed at startup. gone.wav is
    ''' still among the stored paths but has no row, so rows are skipped for missing files while the
    ''' table keeps them. The count label reads "4" because it counts the rows shown.
    ''' </summary>
    <Test>
    Public Sub Start_LoadsThePlaylistWithTagsSkippingGoneFiles()
        Assert.That(StartNames, [Is].EqualTo({"1. Alpha >> First Song®00:03", "2. Beta >> Second Song®00:04",
                                             "3. No Artist >> three®00:05", "4. No Artist >> tiny®00:00"}))
        Assert.That(StartCount, [Is].EqualTo("4"))
        Assert.That(StartStored, Has.Member(Path.Combine(Media, "gone.wav")))
        Assert.That(Main.CZWARNA.Text, [Is].EqualTo(Environment.MachineName))
        Assert.That(CType(Field(Main, "_Timer"), Timer).Enabled, [Is].True)
        Dim clock As String = Main.LBLJam.Text
        ' Waiting 1.1 s lets the enabled timer tick at least once, so the clock label must have
        ' changed and must keep the "hh : mm : ss" layout.
        Pump(1100)
        Assert.That(Main.LBLJam.Text, Does.Match("^\d\d : \d\d : \d\d$").And.Not.EqualTo(clock))
    End Sub

    <Test>
    Public Sub AddSongs_StoresEveryFilePickedInTheDialog()
        Playlist()
        WhenDialog(Sub(f)
                       ' Putting each path in its own quotes in the file-name box is how the
                       ' dialog accepts several files at once, so both One and Two reach the
                       ' handler in one pick.
                       CType(Field(Main.import, "fileNameComboBox"), ComboBox).Text = """" & One & """ """ & Two & """"
                       CType(Field(Main.import, "openSaveButton"), Button).PerformClick()
                   End Sub)
        Click(Main.BTFile)
        Assert.That(Stored(), [Is].EquivalentTo({One, Two}))
        Assert.That(Main.PlayList.Items.Count, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub AddFolder_StoresTheKnownTypesBelowIt()
        Playlist()
        Dim folder As String = Path.Combine(Media, "folder")
        ' The wav and 3gp files sit in a nested "deep" folder, so the search must descend into
        ' subfolders. e.txt is created but left out of the expected set to show that unknown
        ' extensions are ignored.
        Dim files As String() = {Song(Path.Combine("folder", "a.mp3"), 1), Song(Path.Combine("folder", "deep", "b.wav"), 1),
                                 Song(Path.Combine("folder", "deep", "c.3gp"), 1), Song(Path.Combine("folder", "d.avi"), 1)}
        Song(Path.Combine("folder", "e.txt"), 1)
        Main.FolderBdialog.SelectedPath = folder
        WhenDialog(Sub(f) CType(Field(Main.FolderBdialog, "okButton"), Button).PerformClick())
        Main.AddFolderStripMenuItem.PerformClick()
        Assert.That(Stored(), [Is].EquivalentTo(files))
        ' LJMITEM shows the number of entries added, here the four known-type files.
        Assert.That(Main.LJMITEM.Text, [Is].EqualTo("4"))
    End Sub

    ''' <summary>
    ''' UPPER.MP3 passes the extension check like lower.mp3, so the check ignores case. notes.txt is
    ''' dropped, and the two kept files stay in drop order.
    ''' </summary>
    <Test>
    Public Sub Drop_TakesKnownExtensionsOnly_InAnyCase()
        Playlist()
        Dim upper As String = Song("UPPER.MP3", 1)
        Dim lower As String = Song("lower.mp3", 1)
        Dim text As String = Song("notes.txt", 1)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {upper, lower, text})
        Raise(Main.PlayList, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
        Assert.That(Stored(), [Is].EqualTo({upper, lower}))
        ' Untagged files get "No Artist" and the file name without extension as the title.
        Assert.That(Names(), [Is].EqualTo({"1. No Artist >> UPPER®00:00", "2. No Artist >> lower®00:00"}))
    End Sub

    ''' <summary>
    ''' Deleting row 0 removes One from the table and rebuilds the list, so the remaining rows are
    ''' numbered again from 1.
    ''' </summary>
    <Test>
    Public Sub DeleteSong_RemovesTheSelectedPathAndRenumbers()
        Playlist(One, Two, Three)
        Main.PlayList.SelectedIndex = 0
        Main.HapusLaguToolStripMenuItem.PerformClick()
        Assert.That(Stored(), [Is].EqualTo({Two, Three}))
        Assert.That(Names(), [Is].EqualTo({"1. Beta >> Second Song®00:04", "2. No Artist >> three®00:05"}))
    End Sub

    ''' <summary>
    ''' Row 2 is the second copy of One. Both copies go, because deletion is by path, not by row.
    ''' </summary>
    <Test>
    Public Sub DeleteSong_RemovesEveryRowOfThatPath()
        Playlist(One, Two, One)
        Main.PlayList.SelectedIndex = 2
        Main.HapusLaguToolStripMenuItem.PerformClick()
        Assert.That(Stored(), [Is].EqualTo({Two}))
    End Sub

    <Test>
    Public Sub DeleteAll_EmptiesTableAndList()
        Playlist(One, Two)
        Main.Striphapusemua.PerformClick()
        Assert.That(Stored(), [Is].Empty)
        Assert.That(Main.PlayList.Items.Count, [Is].EqualTo(0))
    End Sub

    ''' <summary>
    ''' "two | " is six characters. After 2.1 s the title differs but is still six long, so it keeps
    ''' changing at a fixed width. The pattern 00:01 or 00:02 allows for timer jitter. The bar
    ''' maximum of 4 matches the 00:04 length of Two.
    ''' </summary>
    <Test>
    Public Sub PlayItem_ByDoubleClickOrEnter()
        Playlist(One, Two, Three)
        Play(1)
        Assert.That(Main.AxWindowsMediaPlayer1.URL, [Is].EqualTo(Two))
        Assert.That(Main.AxWindowsMediaPlayer1.playState, [Is].EqualTo(WMPPlayState.wmppsPlaying))
        Assert.That(Main.Text, [Is].EqualTo("two | "))
        Pump(2100)
        Assert.That(Main.Text, [Is].Not.EqualTo("two | ").And.Length.EqualTo(6))
        Assert.That(Main.LBLDURASI.Text, [Is].EqualTo("00:04"))
        Assert.That(Main.LBLPOSISI.Visible And Main.LBLDURASI.Visible, [Is].True)
        Assert.That(Main.LBLPOSISI.Text, Does.Match("^00:0[12]$"))
        Assert.That(Main.PCURRENTPOSISI.Maximum, [Is].EqualTo(4))
        Assert.That(Main.PCURRENTPOSISI.Value, [Is].GreaterThan(0))
        Assert.That(Main.PictureBox1.Image, [Is].Not.Null)
        Main.PlayList.SelectedIndex = 2
        ' Chr(13) is the Enter key, so pressing Enter plays the selected row just as a
        ' double-click does.
        Raise(Main.PlayList, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
        Assert.That(Main.AxWindowsMediaPlayer1.URL, [Is].EqualTo(Three))
    End Sub

    ''' <summary>
    ''' BTPlay and the tray item Pausenfi toggle between paused and playing, and BTStop leaves the
    ''' player paused rather than stopped.
    ''' </summary>
    <Test>
    Public Sub PlayPauseStopSeek_ActOnThePlayer()
        Playlist(One, Two, Three)
        Play(2)
        Dim player = Main.AxWindowsMediaPlayer1
        Click(Main.BTPlay)
        Assert.That(player.playState, [Is].EqualTo(WMPPlayState.wmppsPaused))
        Main.Pausenfi.PerformClick()
        Assert.That(player.playState, [Is].EqualTo(WMPPlayState.wmppsPlaying))
        Click(Main.BTStop)
        Assert.That(player.playState, [Is].EqualTo(WMPPlayState.wmppsPaused))
        Dim at As Double = player.Ctlcontrols.currentPosition
        Click(Main.BTPause)
        ' Only 400 ms pass, yet the position must rise by more than 1.5 s. Playback alone can't do
        ' that, so BTPause has to move the position forward.
        Pump(400)
        Assert.That(player.Ctlcontrols.currentPosition - at, [Is].GreaterThan(1.5))
    End Sub

    <Test>
    Public Sub NextAndBack_StepThroughTheList_AndSayWhenPastTheEnd()
        Playlist(One, Two, Three)
        Play(0)
        Click(Main.BTNext)
        Assert.That(Main.AxWindowsMediaPlayer1.URL, [Is].EqualTo(Two))
        Main.NextToolStripMenuItem.PerformClick()
        Assert.That(Main.AxWindowsMediaPlayer1.URL, [Is].EqualTo(Three))
        Click(Main.BTBack)
        Assert.That(Main.AxWindowsMediaPlayer1.URL, [Is].EqualTo(Two))
        Main.BackToolStripMenuItem.PerformClick()
        Assert.That(Main.AxWindowsMediaPlayer1.URL, [Is].EqualTo(One))
        ' At the last row the two Next controls differ. The menu item only reports "Last song !!",
        ' while the button reports "Back to first song !!" and wraps the selection to row 0.
        Play(2)
        Assert.That(Messages(Sub() Main.NextToolStripMenuItem.PerformClick()), [Is].EqualTo({"Last song !!"}))
        Play(2)
        Assert.That(Messages(Sub() Click(Main.BTNext)), [Is].EqualTo({"Back to first song !!"}))
        Assert.That(Main.PlayList.SelectedIndex, [Is].EqualTo(0))
    End Sub

    ''' <summary>
    ''' In "R" mode, moving the 4-second Two to 3.9 s and waiting 400 ms runs it past its end. The
    ''' same song then restarts below 1 s. In "F" mode the same end moves on to Three at row 2.
    ''' </summary>
    <Test>
    Public Sub PlaylistMode_ForwardWrapsToTheFirst_ReplayPlaysTheSameAgain()
        Playlist(One, Two, Three)
        Main.UlangToolStripMenuItem.PerformClick()
        Assert.That(Main.LURUT.Text, [Is].EqualTo("R"))
        Play(1)
        Dim player = Main.AxWindowsMediaPlayer1
        player.Ctlcontrols.currentPosition = 3.9
        Pump(400)
        Assert.That(player.URL, [Is].EqualTo(Two))
        Assert.That(player.playState, [Is].EqualTo(WMPPlayState.wmppsPlaying))
        Assert.That(player.Ctlcontrols.currentPosition, [Is].LessThan(1))
        Click(Main.BTURUT)
        Assert.That(Main.LURUT.Text, [Is].EqualTo("F"))
        player.Ctlcontrols.currentPosition = 3.9
        Pump(400)
        Assert.That(player.URL, [Is].EqualTo(Three))
        Assert.That(Main.PlayList.SelectedIndex, [Is].EqualTo(2))
        ' The selection is moved to row 1 while Three, the 5-second last song, is still playing.
        ' Its end at 4.9 + 0.4 s still wraps to One at row 0.
        Main.PlayList.SelectedIndex = 1
        player.Ctlcontrols.currentPosition = 4.9
        Pump(400)
        Assert.That(player.URL, [Is].EqualTo(One))
        Assert.That(Main.PlayList.SelectedIndex, [Is].EqualTo(0))
        ' BTULANGLAGU sets "R" and UrutToolStripMenuItem sets "F". Together with the first menu
        ' item and BTURUT, this checks every control that switches the mode.
        Click(Main.BTULANGLAGU)
        Assert.That(Main.LURUT.Text, [Is].EqualTo("R"))
        Main.UrutToolStripMenuItem.PerformClick()
        Assert.That(Main.LURUT.Text, [Is].EqualTo("F"))
    End Sub

    ''' <summary>
    ''' Three is 5 seconds long, so the bar maximum is 5. The click lands four fifths of the way
    ''' across, for example x = 240 on a 300-pixel bar. That maps to value 4 and a seek to about 4
    ''' s, and playback keeps going.
    ''' </summary>
    <Test>
    Public Sub PositionBarClick_SeeksInProportion()
        Playlist(One, Two, Three)
        Play(2)
        Pump(1100)
        Dim bar As ProgressBar = Main.PCURRENTPOSISI
        Assert.That(bar.Maximum, [Is].EqualTo(5))
        Cursor.Position = bar.PointToScreen(New Point(bar.Width * 4 \ 5, 3))
        Click(bar)
        Assert.That(bar.Value, [Is].EqualTo(4))
        Assert.That(Main.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition, [Is].InRange(4, 4.5))
        Assert.That(Main.AxWindowsMediaPlayer1.playState, [Is].EqualTo(WMPPlayState.wmppsPlaying))
    End Sub

    <Test>
    Public Sub Search_ListsMatchingPaths_IncludingFolderNames_AndPlaysOne()
        Playlist(One, Two, Three)
        ' Only Three's path contains "sub", which shows that folder parts of the path are searched
        ' as well as file names. "wav" then matches all three paths.
        Main.TCARI.Text = "sub"
        Assert.That(Main.LISTCARI.Visible, [Is].True)
        Assert.That(Main.LISTCARI.Items.Cast(Of PlayeriNaVB.Mp3Song).Select(Function(s) s.FullName), [Is].EqualTo({Three}))
        Main.TCARI.Text = "wav"
        Assert.That(Main.LISTCARI.Items.Count, [Is].EqualTo(3))
        Main.LISTCARI.SelectedIndex = 1
        ' Playing from the results uses the selected result's FullName, here Two. It then puts the
        ' placeholder text back and hides the results.
        Raise(Main.LISTCARI, "OnDoubleClick")
        Assert.That(Main.AxWindowsMediaPlayer1.URL, [Is].EqualTo(Two))
        Assert.That(Main.TCARI.Text, [Is].EqualTo("Search ..."))
        Assert.That(Main.LISTCARI.Visible, [Is].False)
        Main.TCARI.Text = "one"
        ' Clicking the box clears the text, and the results list stays hidden.
        Raise(Main.TCARI, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.That(Main.TCARI.Text, [Is].Empty)
        Assert.That(Main.LISTCARI.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub Volume_ButtonsAndMenuChangeTheSystemVolume_SliderIsKept()
        Dim audio = Main.AudioAPI
        Dim level As Single = audio.OUT_MasterScalar
        Dim shown As Boolean = Main.TrackbarVolumeku.Visible
        ' BTPLUS raises the system master level and flips the slider's visibility.
        ' KurangToolStripMenuItem lowers it by the same step and flips it back.
        Click(Main.BTPLUS)
        Assert.That(audio.OUT_MasterScalar, [Is].GreaterThan(level))
        Assert.That(Main.TrackbarVolumeku.Visible, [Is].Not.EqualTo(shown))
        Main.KurangToolStripMenuItem.PerformClick()
        Assert.That(audio.OUT_MasterScalar, [Is].EqualTo(level))
        Assert.That(Main.TrackbarVolumeku.Visible, [Is].EqualTo(shown))
        ' Mute sets the level to 0, and the tray item Mutenfi brings back the level saved before.
        Click(Main.BTMUTE)
        Assert.That(audio.OUT_MasterScalar, [Is].EqualTo(0))
        Main.Mutenfi.PerformClick()
        Assert.That(audio.OUT_MasterScalar, [Is].EqualTo(level))
        Main.TrackbarVolumeku.Value = 30
        Raise(Main.TrackbarVolumeku, "OnScroll")
        Assert.That(Main.AxWindowsMediaPlayer1.settings.volume, [Is].EqualTo(30))
        ' Save followed by Reload proves that the slider value 30 was written to the TRBRVOLME
        ' setting, not just held in memory.
        welveTor.My.MySettings.Default.Save()
        welveTor.My.MySettings.Default.Reload()
        Assert.That(welveTor.My.MySettings.Default.TRBRVOLME, [Is].EqualTo(30))
    End Sub

    <Test>
    Public Sub LevelMeters_ShowWhilePlaying()
        Playlist(One, Two, Three)
        Play(2)
        Pump(800)
        ' The three level meters show only while audio plays. After stopping and waiting 800 ms
        ' the first one is hidden again.
        Assert.That(Main.LedLevelMeter1.Visible And Main.LedLevelMeter2.Visible And Main.LedLevelMeter3.Visible, [Is].True)
        Click(Main.BTStop)
        Pump(800)
        Assert.That(Main.LedLevelMeter1.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub Tooltips_HighlightOnHover_ClearOnLeave()
        For Each button As Control In {Main.BTPlay, Main.BTStop, Main.BTPause, Main.BTBack, Main.BTFile, Main.BTNext,
                                       Main.BTPLUS, Main.BTMUTE, Main.BTMINS, Main.BTURUT, Main.BTULANGLAGU}
            Raise(button, "OnMouseHover")
            Assert.That(button.BackColor, [Is].EqualTo(Color.Yellow), button.Name)
            Raise(button, "OnMouseLeave")
            Assert.That(button.BackColor, [Is].Not.EqualTo(Color.Yellow), button.Name)
        Next
        ' The mode label's hover colour depends on its text: green for "R" and yellow for "F".
        ' Leaving clears the yellow.
        Main.LURUT.Text = "R"
        Raise(Main.LURUT, "OnMouseHover")
        Assert.That(Main.LURUT.BackColor, [Is].EqualTo(Color.Green))
        Main.LURUT.Text = "F"
        Raise(Main.LURUT, "OnMouseHover")
        Assert.That(Main.LURUT.BackColor, [Is].EqualTo(Color.Yellow))
        Raise(Main.LURUT, "OnMouseLeave")
        Assert.That(Main.LURUT.BackColor, [Is].Not.EqualTo(Color.Yellow))
    End Sub

    <Test>
    Public Sub Tray_ClosingHidesToTheTray_OpenRestores_HelpShows_ShutdownIsNotCancelled()
        ' A closing event caused by a system shutdown must not be cancelled. An ordinary Close
        ' only hides the window and gives the tray icon an image.
        Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        Raise(Main, "OnFormClosing", shutdown)
        Assert.That(shutdown.Cancel, [Is].False)
        Main.Close()
        Pump(100)
        Assert.That(Main.Visible, [Is].False)
        Assert.That(Main.Nfi.Icon, [Is].Not.Null)
        ' Opennfi shows the window again and clears the tray icon. The help form is closed at the
        ' end so it doesn't carry over into later tests.
        Main.Opennfi.PerformClick()
        Pump(100)
        Assert.That(Main.Visible, [Is].True)
        Assert.That(Main.Nfi.Icon, [Is].Null)
        Main.Helpnfi.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of FormHelp).Count, [Is].EqualTo(1))
        welveTor.My.MyProject.Forms.FormHelp.Close()
    End Sub

    <Test>
    Public Sub Exit_EndsTheProgram()
        ' Exiting ends the whole program, so it runs in a separate mono process instead of inside
        ' the test runner.
        Dim program = StartProcess(New ProcessStartInfo("mono", "welveTor.exe") With {.UseShellExecute = False})
        Try
            Dim window As String = ""
            ' This polls at most 100 times, 200 ms apart, about 20 s in all, for a window with
            ' that name. The extra second gives the window time to finish drawing before input is
            ' sent.
            For i As Integer = 1 To 100
                window = Run("xdotool", "search --name galviZo")
                If window <> "" Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Threading.Thread.Sleep(1000)
            ' xdotool prints one window id per line, and the first one is used.
            Dim id As String = window.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).First()
            ' "click 3" is a right click at 200,300 inside the window, which opens its context
            ' menu. Up then Return picks the item the Up key lands on first, and the test expects
            ' that to end the process within 10 s.
            Run("xdotool", "mousemove --window " & id & " 200 300 click 3")
            Threading.Thread.Sleep(500)
            Run("xdotool", "key Up Return")
            Assert.That(program.WaitForExit(10000), [Is].True)
        Finally
            ' The kill makes sure a failed exit doesn't leave the process running.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Test>
    Public Sub Picture_OpensTheMakersPageInTheBrowser()
        ' Browsed returns the address the click handed to the browser, so nothing is opened for
        ' real.
        Assert.That(Browsed(Sub() Click(Main.PictureBox1)), [Is].EqualTo("http://galvizo.example/"))
    End Sub

    <Test>
    Public Sub Settings_OpensFormSettingOnTheSavedSettings()
        Main.ToolStripSettings.PerformClick()
        Dim form As FormSetting = Application.OpenForms.OfType(Of FormSetting).Single()
        ' SameAs checks that the property grid edits the live default settings object itself, so
        ' changes made in the grid are the saved settings.
        Assert.That(form.PGSETTING.SelectedObject, [Is].SameAs(welveTor.My.MySettings.Default))
        form.Close()
    End Sub

    <Test>
    Public Sub Mp3SongName_TrimsPaddingAndMarksTheDuration()
        ' Name trims trailing spaces and null characters but keeps the leading space of the title.
        ' That gives "1. Alpha", then " >> ", then " Title", then Panjang appended unchanged.
        Dim tagged As New PlayeriNaVB.Mp3Song With {.Artist = " 1. Alpha" & Chr(0) & Chr(0), .SongName = " Title  " & Chr(0), .Panjang = "®03:15"}
        Assert.That(tagged.Name, [Is].EqualTo("1. Alpha >>  Title®03:15"))
        ' With an empty Artist and no Panjang, Name puts in no "No Artist" and adds no duration
        ' mark. That text comes from elsewhere when rows are built.
        Dim found As New PlayeriNaVB.Mp3Song With {.Artist = "", .SongName = "three"}
        Assert.That(found.Name, [Is].EqualTo(" >> three"))
    End Sub
End Class
