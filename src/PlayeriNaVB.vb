''' <summary>
''' Drives a Windows Forms media player built on the Windows Media Player control and keeps its
''' playlist as file paths in an OLE DB table named tbplaylist. Files enter the table from the file
''' dialog, a folder scan or drag and drop. After each change, TambahValleLioDB rebuilds the
''' PlayList box from the table: it reads ID3v1 tags where present and builds Mp3Song items, which
''' PlayList_DrawItem splits into a name column and a duration column. main starts the selected item
''' and stores its index as text in LINURUT, and the back, next and auto-advance code counts from
''' that value. Several timers poll the player: Timer3 replays or advances once playback stops,
''' depending on whether LURUT holds "R" or "F", and the others update the position bar, the clock,
''' the labels and the peak meters. Database methods call myconnection.close before opening it again
''' and afterwards.
''' </summary>
Public Class PlayeriNaVB

    Public Sub tampilkanwarna()
    End Sub
    Public Sub pilihwarna()

    End Sub

    ''' <summary>
    ''' Win32 SendMessage, used to send WM_APPCOMMAND volume commands to this form's own window.
    ''' Windows acts on them as system volume keys, so they change the speaker level and not the
    ''' player's settings.volume.
    ''' </summary>
    Public Declare Function SendMessageW Lib "user32.dll" (ByVal hWnd As System.IntPtr, ByVal Msg As Integer, ByVal wParam As System.IntPtr, ByVal lParam As System.IntPtr) As System.IntPtr
    ''' <summary>
    ''' Source of the master volume scalar and the master, left and right peak levels that mainled,
    ''' tChecker_Tick and RefreshProgressbarValues poll.
    ''' </summary>
    Public AudioAPI As New SimplifiedAudioAPI
    Private OUT_Muted As Boolean
    ''' <summary>
    ''' WM_APPCOMMAND puts the command code in the high word of lParam, so the mute, volume down and
    ''' volume up codes 8, 9 and 10 appear here shifted left by 16 bits.
    ''' </summary>
    Const APPCOMMAND_VOLUME_MUTE As Integer = &H80000
    Const APPCOMMAND_VOLUME_UP As Integer = &HA0000
    Const APPCOMMAND_VOLUME_DOWN As Integer = &H90000
    Const WM_APPCOMMAND As Integer = &H319

    ''' <summary>
    ''' Raises the system volume one step, then toggles the volume trackbar: the first press shows
    ''' it and the next press hides it. The trackbar sets the player's own volume, which is separate
    ''' from the system level changed here.
    ''' </summary>
    Private Sub BTPLUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTPLUS.Click
        SendMessageW(Me.Handle, WM_APPCOMMAND, Me.Handle, CType(APPCOMMAND_VOLUME_UP, System.IntPtr))
        If TrackbarVolumeku.Visible = True Then
            TrackbarVolumeku.Visible = False

        Else
            TrackbarVolumeku.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Mirror of BTPLUS_Click that lowers the system volume one step; the trackbar visibility
    ''' toggles in the same way.
    ''' </summary>
    Private Sub BTMINS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTMINS.Click
        SendMessageW(Me.Handle, WM_APPCOMMAND, Me.Handle, CType(APPCOMMAND_VOLUME_DOWN, System.IntPtr))
        If TrackbarVolumeku.Visible = True Then
            TrackbarVolumeku.Visible = False

        Else
            TrackbarVolumeku.Visible = True

        End If
    End Sub


    ''' <summary>
    ''' Toggles system mute through Windows. The form keeps no record of whether sound is muted, so
    ''' each press flips whatever state Windows is in.
    ''' </summary>
    Private Sub BTMUTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTMUTE.Click
        SendMessageW(Me.Handle, WM_APPCOMMAND, Me.Handle, CType(APPCOMMAND_VOLUME_MUTE, System.IntPtr))

    End Sub

    ''' <summary>
    ''' Copies the trackbar value straight into the player's volume. main applies the same value
    ''' again each time an item starts, so the level carries over to the next file.
    ''' </summary>
    Private Sub TrackbarVolumeku_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackbarVolumeku.Scroll
        Me.AxWindowsMediaPlayer1.settings.volume = TrackbarVolumeku.Value

    End Sub

    ''' <summary>
    ''' Connection helper shared by every table read and write in this class: open returns the
    ''' connection that a command runs on, and close is called before and after the database work.
    ''' </summary>
    Private myconnection As New accessdata.koneksidata

    Private objconnection As OleDb.OleDbConnection
    ''' <summary>
    ''' Command object shared between methods. TambahValleLioDB and caridata replace it with a fresh
    ''' one from open.CreateCommand, while hapussatulagu and hapussemualagu rewrite its text and
    ''' connection in place.
    ''' </summary>
    Private mycmd As New OleDb.OleDbCommand
    Private objdataadapter As OleDb.OleDbDataAdapter
    Private objdatareader As OleDb.OleDbDataReader
    Private objdataset As New DataSet
    Private objdatatable As New DataTable


    ''' <summary>
    ''' Inserts one tbplaylist row for each file chosen in the import dialog, opening the connection
    ''' for each insert and closing it afterwards. An exception closes the connection and abandons
    ''' the remaining files, so a failure on the third of five files leaves the first two stored.
    ''' masukkandanbuka reloads the list straight after this call.
    ''' </summary>
    Public Sub simpanini()

        Try
            myconnection.close()
            For Each file As String In import.FileNames
                ' OLE DB binds parameters by position, not by name. The one placeholder therefore
                ' takes the first parameter added, which is the path of the current file.
                Using cmds As New OleDb.OleDbCommand("insert into tbplaylist (path) values(?)", myconnection.open())
                    cmds.Parameters.AddWithValue("@path", file)
                    If (Not (import.FileName = vbNullString)) Then

                        For Each file2 As String In import.FileNames
                            cmds.Parameters.Add(New OleDb.OleDbParameter("'" & Replace(file, "'", "''") & "'", OleDb.OleDbType.LongVarChar)).Value = Replace(file2, "'", "''")
                        Next
                    End If
                    cmds.ExecuteNonQuery()
                    myconnection.close()
                End Using
                myconnection.close()
            Next

        Catch ex As Exception
            myconnection.close()
            Exit Sub
        End Try
        myconnection.close()

    End Sub


    ''' <summary>
    ''' Rebuilds PlayList from every row of tbplaylist. Rows whose file still exists become Mp3Song
    ''' items, numbered in reading order. The last 128 bytes of each file are checked for an ID3v1
    ''' block. When one is found, title and artist come from the tag; otherwise the file name is the
    ''' title and "No Artist" the artist. The duration always comes from the player control.
    ''' </summary>
    Private Sub TambahValleLioDB(ByVal Mp3FilePathsValleLio As String())


        Try
            ' Clearing first means that repeated reloads after each insert or delete replace the
            ' entries instead of adding to them.
            PlayList.Items.Clear()
            myconnection.close()
            mycmd = myconnection.open.CreateCommand
            mycmd.CommandText = "select * from tbplaylist"

            objdatareader = mycmd.ExecuteReader
            Do While objdatareader.Read
                Dim path As String = objdatareader("path").ToString()

                ' A missing file is skipped, but its row stays in the table, so the entry comes
                ' back if the file reappears at the same path.
                If My.Computer.FileSystem.FileExists(path) = True Then

                    Dim mp3file As New System.IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
                    ' A file of 128 bytes or less cannot end in a 128-byte ID3v1 block, so it goes
                    ' to the file-name fallback in the outer Else.
                    If mp3file.Length > 128 Then

                        ' ID3v1 fills the final 128 bytes of the file: a 3-byte "TAG" marker, then
                        ' 30 bytes of title and 30 bytes of artist. The three reads that follow
                        ' take them in that order.
                        mp3file.Position = mp3file.Length - 128
                        Dim ID3Identifier As Byte() = New Byte(2) {}
                        mp3file.Read(ID3Identifier, 0, 3)

                        ' Encoding.Default decodes with the system code page. The marker is
                        ' upper-cased before the comparison, so a lower-case "tag" also counts as
                        ' a tag here.
                        If System.Text.Encoding.Default.GetString(ID3Identifier).ToUpper().Equals("TAG") Then

                            ' New Byte(30) allocates 31 bytes but Read fills 30, so the last byte
                            ' stays zero. Null padding like this, and trailing spaces, are trimmed
                            ' later when Mp3Song.Name is read.
                            Dim SongName As Byte() = New Byte(30) {}
                            mp3file.Read(SongName, 0, 30)
                            Dim Title As String = System.Text.Encoding.Default.GetString(SongName)
                            Dim ArtistName As Byte() = New Byte(30) {}
                            mp3file.Read(ArtistName, 0, 30)
                            Dim Artist As String = System.Text.Encoding.Default.GetString(ArtistName)
                            Dim Songmp3 As New Mp3Song
                            ' newMedia builds a media object for the path without changing what
                            ' the player is playing. Its durationString becomes the text after the
                            ' ® separator.
                            Dim durasimp3 As String = AxWindowsMediaPlayer1.newMedia(path).durationString
                            ' Each pass overwrites the same fields, so only the last pass counts.
                            ' With 4 items already listed, i ends at 5 and the artist text becomes
                            ' "5. Artist", the position this song takes once it is added.
                            For i As Integer = 1 To PlayList.Items.Count + 1

                                Songmp3.FullName = path
                                Songmp3.Artist = i & ". " & Artist

                                Songmp3.SongName = Title
                                ' The ® mark separates the display name from the duration.
                                ' PlayList_DrawItem splits on it and draws the duration
                                ' right-aligned.
                                Songmp3.Panjang = "®" & durasimp3
                            Next
                            ' Owner-draw mode makes the list raise DrawItem, which is where the
                            ' two-column layout is drawn.
                            PlayList.DrawMode = DrawMode.OwnerDrawFixed
                            PlayList.Items.Add(Songmp3)
                            PlayList.ValueMember = "FullName"
                            PlayList.DisplayMember = "Name"
                        Else

                            ' Tagless file: the file name without its extension becomes the title
                            ' and "No Artist" the artist, numbered the same way as tagged files.
                            Dim Songmp3 As New Mp3Song
                            Dim durasimp3 As String = AxWindowsMediaPlayer1.newMedia(path).durationString

                            For i As Integer = 1 To PlayList.Items.Count + 1

                                Songmp3.FullName = path
                                Songmp3.Artist = i & ". No Artist"
                                Songmp3.SongName = System.IO.Path.GetFileNameWithoutExtension(path)
                                Songmp3.Panjang = "®" & durasimp3


                            Next
                            PlayList.DrawMode = DrawMode.OwnerDrawFixed
                            PlayList.Items.Add(Songmp3)
                            PlayList.ValueMember = "FullName"

                            PlayList.DisplayMember = "Name"
                        End If

                        mp3file.Close()
                    Else
                        ' Files too short to hold a tag take the same file-name fallback as
                        ' tagless ones.
                        Dim Songmp3 As New Mp3Song
                        Dim durasimp3 As String = AxWindowsMediaPlayer1.newMedia(path).durationString
                        For i As Integer = 1 To PlayList.Items.Count + 1
                            Songmp3.FullName = path
                            Songmp3.Artist = i & ". No Artist"
                            Songmp3.SongName = System.IO.Path.GetFileNameWithoutExtension(path)
                            Songmp3.Panjang = "®" & durasimp3
                        Next
                        PlayList.DrawMode = DrawMode.OwnerDrawFixed
                        PlayList.Items.Add(Songmp3)
                        PlayList.ValueMember = "FullName"

                        PlayList.DisplayMember = "Name"
                    End If

                    mp3file.Close()
                End If

            Loop
            myconnection.close()
            ' Runs after the loop so that the count label matches the rebuilt list.
            Me.jmlhitemp()

        Catch ex As Exception
            myconnection.close()
            Exit Sub
        End Try
        '
        'We are done: close the connection
        '
        myconnection.close()

    End Sub

    ''' <summary>
    ''' Fills LISTCARI with the rows whose path contains the TCARI text anywhere, using the LIKE
    ''' pattern %text%; for example, "rock" matches "D:\music\rock on.mp3". A first query through
    ''' sonikoneksi fills a DataTable only to count the matches. A second query with the same
    ''' pattern on myconnection then builds the items.
    ''' </summary>
    Public Sub caridata()
        Try
            myconnection.close()
            sonikoneksi.koneksi.Close()
            ' With no matching rows, the list is just cleared and the second query is skipped.
            Dim data As New OleDb.OleDbDataAdapter("select * from tbplaylist where path like ?", sonikoneksi.koneksi())
            data.SelectCommand.Parameters.AddWithValue("@path", "%" & TCARI.Text & "%")
            Dim table As New DataTable
            data.Fill(table)
            If table.Rows.Count = 0 Then
                LISTCARI.Items.Clear()

            Else
                LISTCARI.Items.Clear()
                ' Second pass over the same pattern; each row becomes a bare Mp3Song with path and
                ' title and no duration.
                mycmd = myconnection.open.CreateCommand
                mycmd.CommandText = "select * from tbplaylist where path like ?"
                mycmd.Parameters.AddWithValue("@path", "%" & TCARI.Text & "%")
                objdatareader = mycmd.ExecuteReader
                Do While objdatareader.Read
                    Dim path As String = objdatareader("path").ToString()


                    Dim Songmp3 As New Mp3Song
                    Songmp3.FullName = path
                    Songmp3.SongName = System.IO.Path.GetFileNameWithoutExtension(path)
                    ' The empty artist string keeps the Trim inside Mp3Song.Name from failing on
                    ' Nothing. Because Panjang is never set here, each result shows as " >> "
                    ' followed by the title.
                    Songmp3.Artist = ""

                    LISTCARI.Items.Add(Songmp3)
                    LISTCARI.ValueMember = "FullName"
                    LISTCARI.DisplayMember = "Name"

                Loop

                myconnection.close()
                sonikoneksi.koneksi.Close()
            End If

            myconnection.close()
            sonikoneksi.koneksi.Close()
        Catch ex As Exception

            myconnection.close()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes every tbplaylist row whose path equals the path of the selected PlayList item, so
    ''' duplicate rows for that file go too. With nothing selected, DirectCast yields Nothing and
    ''' reading FullName throws; the catch takes it and nothing is deleted.
    ''' </summary>
    Public Sub hapussatulagu()
        Try
            Dim path As String = DirectCast(PlayList.SelectedItem, Mp3Song).FullName
            myconnection.close()
            mycmd.CommandText = "delete from tbplaylist where path = ?"
            ' mycmd is shared, so parameters left from an earlier command are cleared first.
            ' Otherwise the positional binding could pick up a stale value.
            mycmd.Parameters.Clear()
            mycmd.Parameters.AddWithValue("@path", path)
            mycmd.Connection = myconnection.open
            mycmd.ExecuteNonQuery()
            myconnection.close()
        Catch ex As Exception

            myconnection.close()
        End Try

    End Sub
    ''' <summary>
    ''' Removes all rows of tbplaylist with one unfiltered delete; Striphapusemua_Click then clears
    ''' the box and reloads it.
    ''' </summary>
    Public Sub hapussemualagu()

        Try
            myconnection.close()
            mycmd.CommandText = "delete from tbplaylist"
            mycmd.Connection = myconnection.open
            mycmd.ExecuteNonQuery()
            myconnection.close()
        Catch ex As Exception

            myconnection.close()
        End Try


    End Sub


    ''' <summary>
    ''' Reload entry point used after each insert or delete. It rebuilds PlayList from the table and
    ''' sets the bound member names again.
    ''' </summary>
    Public Sub tambahplaylistdaridb()

        TambahValleLioDB(import.FileNames)
        PlayList.ValueMember = "FullName"
        PlayList.DisplayMember = "Name"


    End Sub

    ''' <summary>
    ''' Scans the chosen folder and all its subfolders for six extensions in turn (mp3, wav, wmv,
    ''' mp4, 3gp, avi), inserts a row for each match, then reloads PlayList once. The patterns end
    ''' in "*", so "*.mp3*" also matches names such as "a.mp3.bak". An exception stops the scan and
    ''' keeps the rows already inserted, but the reload is skipped.
    ''' </summary>
    Public Sub tambahconfolders()
        If FolderBdialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Try
                Dim folder As New System.IO.DirectoryInfo(FolderBdialog.SelectedPath)
                Dim filea As System.IO.FileInfo
                Dim fileb As System.IO.FileInfo


                ' Each match gets its own open, insert and close round. A folder with 300 matching
                ' files therefore makes 300 connection rounds before the single reload.
                For Each filea In folder.GetFiles("*.mp3*", System.IO.SearchOption.AllDirectories)
                    myconnection.close()
                    PlayList.ValueMember = "FullName"
                    PlayList.DisplayMember = "Name"

                    Using cmdadd As New OleDb.OleDbCommand("insert into tbplaylist (path) values(?)", myconnection.open())
                        cmdadd.Parameters.AddWithValue("@path", filea.FullName)

                        cmdadd.ExecuteNonQuery()
                        myconnection.close()
                    End Using
                    myconnection.close()
                Next

                ' fileb is reused for each of the remaining extensions; the five loops that follow
                ' differ only in their search pattern.
                For Each fileb In folder.GetFiles("*.wav*", System.IO.SearchOption.AllDirectories)
                    myconnection.close()
                    PlayList.ValueMember = "FullName"
                    PlayList.DisplayMember = "Name"

                    Using cmdadd As New OleDb.OleDbCommand("insert into tbplaylist (path) values(?)", myconnection.open())
                        cmdadd.Parameters.AddWithValue("@path", fileb.FullName)

                        cmdadd.ExecuteNonQuery()
                        myconnection.close()
                    End Using
                    myconnection.close()
                Next

                For Each fileb In folder.GetFiles("*.wmv*", System.IO.SearchOption.AllDirectories)
                    myconnection.close()
                    PlayList.ValueMember = "FullName"
                    PlayList.DisplayMember = "Name"

                    Using cmdadd As New OleDb.OleDbCommand("insert into tbplaylist (path) values(?)", myconnection.open())
                        cmdadd.Parameters.AddWithValue("@path", fileb.FullName)

                        cmdadd.ExecuteNonQuery()
                        myconnection.close()
                    End Using
                    myconnection.close()
                Next


                For Each fileb In folder.GetFiles("*.mp4*", System.IO.SearchOption.AllDirectories)
                    myconnection.close()
                    PlayList.ValueMember = "FullName"
                    PlayList.DisplayMember = "Name"

                    Using cmdadd As New OleDb.OleDbCommand("insert into tbplaylist (path) values(?)", myconnection.open())
                        cmdadd.Parameters.AddWithValue("@path", fileb.FullName)

                        cmdadd.ExecuteNonQuery()
                        myconnection.close()
                    End Using
                    myconnection.close()
                Next

                For Each fileb In folder.GetFiles("*.3gp*", System.IO.SearchOption.AllDirectories)
                    myconnection.close()
                    PlayList.ValueMember = "FullName"
                    PlayList.DisplayMember = "Name"

                    Using cmdadd As New OleDb.OleDbCommand("insert into tbplaylist (path) values(?)", myconnection.open())
                        cmdadd.Parameters.AddWithValue("@path", fileb.FullName)

                        cmdadd.ExecuteNonQuery()
                        myconnection.close()
                    End Using
                    myconnection.close()
                Next

                For Each fileb In folder.GetFiles("*.avi*", System.IO.SearchOption.AllDirectories)
                    myconnection.close()
                    PlayList.ValueMember = "FullName"
                    PlayList.DisplayMember = "Name"

                    Using cmdadd As New OleDb.OleDbCommand("insert into tbplaylist (path) values(?)", myconnection.open())
                        cmdadd.Parameters.AddWithValue("@path", fileb.FullName)

                        cmdadd.ExecuteNonQuery()
                        myconnection.close()
                    End Using
                    myconnection.close()
                Next

                ' The reload runs once, after all six passes. Drag and drop, by contrast, reloads
                ' after every file.
                tambahplaylistdaridb()

            Catch ex As Exception
                myconnection.close()

            End Try

        End If
        myconnection.close()

    End Sub
    ''' <summary>
    ''' Accepts files dropped from the shell. Entries whose extension is not in _KnownExtensions,
    ''' such as a dropped .txt file, are passed over without a message.
    ''' </summary>
    Private Sub PlayList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PlayList.DragDrop

        Dim array As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
        For Each filename As String In array
            ' The set ignores case, so ".MP3" is accepted as ".mp3" is.
            ' Each accepted file is inserted and the whole list reloaded before the next file.
            If _KnownExtensions.Contains(IO.Path.GetExtension(filename)) Then
                Try
                    myconnection.close()
                    Dim files As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop, True), String())

                    PlayList.ValueMember = "FullName"
                    PlayList.DisplayMember = "Name"
                    Using cmdadd As New OleDb.OleDbCommand("insert into tbplaylist (path) values(?)", myconnection.open())
                        cmdadd.Parameters.AddWithValue("@path", filename)
                        cmdadd.ExecuteNonQuery()
                        myconnection.close()

                    End Using
                    myconnection.close()
                    tambahplaylistdaridb()

                Catch ex As Exception
                    ' A failure on one file stops the drop at that file. Files before it stay
                    ' inserted and listed, and the files after it are not processed.
                    myconnection.close()
                    Return
                End Try
            End If
        Next

    End Sub
    ''' <summary>
    ''' Split with no arguments breaks the string on whitespace, giving one entry per extension,
    ''' each with its leading dot, which is the form that Path.GetExtension returns.
    ''' </summary>
    Private _KnownExtensions As HashSet(Of String) = New HashSet(Of String)(".wav .mp3 .asf .wma .wmv .wm .asx .wax .wvx .wmx .wpl .dvr-ms .wmd .avi .mpg .mpeg .m1v .mp2 .mpa .mpe .m3u .mid .midi .rmi .aif .aifc .aiff .au .snd .cda .ivf .wmz .wms .mov .m4a .mp4 .m4v .mp4v .3g2 .3gp2 .3gp .3gpp .aac .adt .adts .m2ts".Split(), StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Shows the number of items; VB's implicit conversion turns the Integer count into label text.
    ''' </summary>
    Public Sub jmlhitemp()
        LJMITEM.Text = PlayList.Items.Count

    End Sub

    ''' <summary>
    ''' Puts the position bar back at zero; callers run it whenever a new item is started.
    ''' </summary>
    Public Sub padaposisi()
        PCURRENTPOSISI.Value = 0
    End Sub

    ''' <summary>
    ''' Stops playback and clears the animation picture. kembali and terus call this first so that
    ''' the playState they test afterwards can read wmppsStopped.
    ''' </summary>
    Public Sub berhenti()
        Me.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        PictureBox1.Image = Nothing
    End Sub

    ''' <summary>
    ''' Selects the item before the one last started by main. If nothing is selected, it shows a
    ''' notice and then carries on anyway. With LINURUT at "0" the index becomes -1, which clears
    ''' the selection; main then finds no item and returns through its own catch. If LINURUT holds
    ''' no number, the subtraction throws and the caller's catch reports it.
    ''' </summary>
    Public Sub kembali()
        If Me.PlayList.SelectedIndex < 0 Then
            MsgBox("No song above or selected !!" & vbCrLf & "Please select first song or others !!", MsgBoxStyle.Information, "No song selected :)")
        End If
        berhenti()
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
            Me.PlayList.SelectedIndex = LINURUT.Text - 1

        End If
    End Sub
    ''' <summary>
    ''' Selects the item after the one last started; for example, LINURUT "2" selects index 3. Past
    ''' the last item the list rejects the index and throws, and the callers handle that.
    ''' </summary>
    Public Sub terus()

        berhenti()
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
            Me.PlayList.SelectedIndex = LINURUT.Text + 1
        End If
    End Sub

    ''' <summary>
    ''' Rescales the position bar to the current item's length in seconds and moves it to the
    ''' playback position. The Double values are converted to Integer for the bar, and a value
    ''' outside its range is absorbed by the catch.
    ''' </summary>
    Public Sub updateplayer()
        Try

            If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then

                With PCURRENTPOSISI
                    .Minimum = 0
                    .Maximum = Me.AxWindowsMediaPlayer1.currentMedia.duration
                    .Value = Me.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
                End With
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the duration and position labels while the player is playing or paused, and hides them
    ''' in every other state, such as stopped or buffering.
    ''' </summary>
    Public Sub updateplayersebelum()
        Try

            If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then

                LBLDURASI.Visible = True
                LBLPOSISI.Visible = True
            ElseIf Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then

                LBLDURASI.Visible = True
                LBLPOSISI.Visible = True
            Else

                LBLDURASI.Visible = False
                LBLPOSISI.Visible = False
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Cancelling the dialog changes nothing. OK stores the chosen files and then reloads the list
    ''' so they appear.
    ''' </summary>
    Public Sub masukkandanbuka()
        If import.ShowDialog() = Windows.Forms.DialogResult.OK Then
            simpanini()
            tambahplaylistdaridb()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Sets the window title to the file name followed by " | ". Timer4 rotates this text while
    ''' playing, and the trailing separator spaces out the wrap-around.
    ''' </summary>
    Public Sub judulsdgmain()
            Dim title As String
            title = System.IO.Path.GetFileNameWithoutExtension(DirectCast(PlayList.SelectedItem, Mp3Song).FullName)
            Text = title & " | "

    End Sub


    Public Sub judulsdgmaincari()

        Dim title As String = System.IO.Path.GetFileNameWithoutExtension(DirectCast(Me.LISTCARI.SelectedItem, Mp3Song).FullName)
        Text = title & " | "
    End Sub


    ''' <summary>
    ''' Starts the selected PlayList item: it loads the file, applies the trackbar volume, stores
    ''' the index in LINURUT and sets the title. With nothing selected, reading FullName throws and
    ''' the method returns quietly before LINURUT changes, so next and back keep counting from the
    ''' previous item.
    ''' </summary>
    Public Sub main()
        Try


            Me.padaposisi()
            Timer2.Start()
            ' Assigning URL loads the file into the player; urutlagu also calls play straight
            ' after main.
            Me.AxWindowsMediaPlayer1.URL = DirectCast(PlayList.SelectedItem, Mp3Song).FullName


            Me.AxWindowsMediaPlayer1.settings.volume = TrackbarVolumeku.Value
            ' Stored as text. urutlagu, kembali and terus read it back through implicit
            ' conversion, so it must stay a plain index such as "3".
            LINURUT.Text = PlayList.SelectedIndex
            judulsdgmain()
        Catch ex As Exception

            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Plays the selected search result. It leaves LINURUT and the volume untouched, so next and
    ''' back still count from the last item started through main.
    ''' </summary>
    Public Sub maincari()
        Try
            Me.padaposisi()
            Timer2.Start()
            Me.AxWindowsMediaPlayer1.URL = DirectCast(Me.LISTCARI.SelectedItem, Mp3Song).FullName
            judulsdgmaincari()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Forward mode, driven by Timer3: once playback has stopped it starts the next item and wraps
    ''' to the first after the last. With 5 items and LINURUT "4", the test 4 &lt; 4 fails and index
    ''' 0 plays; with "2", index 3 plays. While playing or paused it does nothing.
    ''' </summary>
    Public Sub urutlagu()

        If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then

            If LINURUT.Text < PlayList.Items.Count - 1 Then
                Me.PlayList.SelectedIndex = LINURUT.Text + 1
                Me.main()
                Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
                Me.padaposisi()
            Else
                Me.PlayList.SelectedIndex = 0
                Me.main()
                Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
                Me.padaposisi()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Replay mode: once playback has stopped it reloads the current media's own source URL and
    ''' plays it again from the start.
    ''' </summary>
    Public Sub ulanglagu()
        If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
            Me.AxWindowsMediaPlayer1.URL = Me.AxWindowsMediaPlayer1.currentMedia.sourceURL
            Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
            Me.padaposisi()
        End If

    End Sub

    ''' <summary>
    ''' Meter timer built in mainled, ticking every 10 ms to refresh the LED meters and check the
    ''' master volume.
    ''' </summary>
    Private _Timer As Timer
    ''' <summary>
    ''' Last master volume scalar seen. tChecker_Tick compares against it so that
    ''' OutVolumeScalarChanged is raised once per change rather than on every tick.
    ''' </summary>
    Private OUTvScalarValue As Single
    Private Event OutVolumeScalarChanged(value As Single)
    ''' <summary>
    ''' On each tick: refresh the three meters first, then raise the change event if the master
    ''' scalar differs from the stored value.
    ''' </summary>
    Private Sub tChecker_Tick()
        RefreshProgressbarValues()

        If OUTvScalarValue <> AudioAPI.OUT_MasterScalar Then
            OUTvScalarValue = AudioAPI.OUT_MasterScalar
            RaiseEvent OutVolumeScalarChanged(OUTvScalarValue)
        End If
    End Sub

    ''' <summary>
    ''' Feeds the master, left and right peak values to the three LED meters. If a read fails, the
    ''' meters keep their last level.
    ''' </summary>
    Private Sub RefreshProgressbarValues()
        Try
            Me.LedLevelMeter3.Level = AudioAPI.GetPeakValue(SimplifiedAudioAPI.AudioChannels.GET_OUT_MasterPeak)
            Me.LedLevelMeter1.Level = AudioAPI.GetPeakValue(SimplifiedAudioAPI.AudioChannels.GET_OUT_LeftPeak)
            Me.LedLevelMeter2.Level = AudioAPI.GetPeakValue(SimplifiedAudioAPI.AudioChannels.GET_OUT_RightPeak)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Stores the starting volume scalar and raises the change event once with it, then creates and
    ''' starts the 10 ms meter timer. The form's Load handler calls it.
    ''' </summary>
    Public Sub mainled()

        OUTvScalarValue = AudioAPI.OUT_MasterScalar
        RaiseEvent OutVolumeScalarChanged(OUTvScalarValue)
        ' _Timer is not declared WithEvents, so its Tick handler is attached here with AddHandler.
        _Timer = New Timer(New System.ComponentModel.Container)
        _Timer.Interval = 10
        AddHandler _Timer.Tick, AddressOf tChecker_Tick
        _Timer.Enabled = True
    End Sub
    ''' <summary>
    ''' Highlights the button and sets up a balloon tooltip. Static keeps one ToolTip per handler
    ''' across hovers, so later hovers reconfigure the same instance instead of creating a new one.
    ''' The matching MouseLeave handler clears the highlight.
    ''' </summary>
    Private Sub BTPlay_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTPlay.MouseHover
        BTPlay.BackColor = Color.Yellow


        Static tooltip1 As New ToolTip
        tooltip1.ToolTipTitle = "[Play/Pause Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True
        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        ' These delays are in milliseconds: the balloon appears after 1 s, stays for 5 s, and
        ' reappears after 0.5 s when the pointer moves between controls.
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500
        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTPlay, "Click here to play/pause your song !!")

    End Sub

    ''' <summary>
    ''' Same highlight and tooltip pattern as BTPlay_MouseHover; BTStop_Click pauses rather than
    ''' stops.
    ''' </summary>
    Private Sub BTStop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTStop.MouseHover
        BTStop.BackColor = Color.Yellow

        Static tooltip1 As New ToolTip
        tooltip1.ToolTipTitle = "[Stop Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTStop, "Click here to stop your current playing song !!")
    End Sub


    ''' <summary>
    ''' Same pattern, with the tooltip describing the fast-forward action that BTPause_Click runs.
    ''' </summary>
    Private Sub BTPause_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTPause.MouseHover
        BTPause.BackColor = Color.Yellow

        Static tooltip1 As New ToolTip

        tooltip1.ToolTipTitle = "[Seeking Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTPause, "Click here to seeking your current playing song !!")

    End Sub

    Private Sub BTBack_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTBack.MouseHover
        BTBack.BackColor = Color.Yellow

        Static tooltip1 As New ToolTip

        tooltip1.ToolTipTitle = "[Back Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTBack, "Click here to play previous song !!")

    End Sub
    Private Sub BTFile_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTFile.MouseHover
        BTFile.BackColor = Color.Yellow

        Static tooltip1 As New ToolTip

        tooltip1.ToolTipTitle = "[Add Song Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTFile, "Click here to add your playlist !!")

    End Sub
    Private Sub BTNext_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNext.MouseHover
        BTNext.BackColor = Color.Yellow

        Static tooltip1 As New ToolTip

        tooltip1.ToolTipTitle = "[Next Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTNext, "Click here to play next song !!")
    End Sub

    Private Sub BTPLUS_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTPLUS.MouseHover
        BTPLUS.BackColor = Color.Yellow
        Static tooltip1 As New ToolTip


        tooltip1.ToolTipTitle = "[Volume Up Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTPLUS, "Click here to increase speaker volume !!")
    End Sub

    Private Sub BTMUTE_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTMUTE.MouseHover
        BTMUTE.BackColor = Color.Yellow
        Static tooltip1 As New ToolTip


        tooltip1.ToolTipTitle = "[Mute Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTMUTE, "Click here to mute speaker volume !!")
    End Sub
    Private Sub BTMINS_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTMINS.MouseHover
        BTMINS.BackColor = Color.Yellow
        Static tooltip1 As New ToolTip

        tooltip1.ToolTipTitle = "[Volume Down Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTMINS, "Click here to reduce speaker volume !!")
    End Sub

    Private Sub BTURUT_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTURUT.MouseHover
        BTURUT.BackColor = Color.Yellow
        Static tooltip1 As New ToolTip

        tooltip1.ToolTipTitle = "[Forward Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTURUT, "Click here to forward your playing song !!")
    End Sub
    Private Sub BTULANGLAGU_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTULANGLAGU.MouseHover
        BTULANGLAGU.BackColor = Color.Yellow

        Static tooltip1 As New ToolTip


        tooltip1.ToolTipTitle = "[Replay Button]"
        tooltip1.UseFading = True
        tooltip1.UseAnimation = True
        tooltip1.IsBalloon = True
        tooltip1.ShowAlways = True

        ' Set up the delays for the ToolTip.
        tooltip1.AutoPopDelay = 5000
        tooltip1.InitialDelay = 1000
        tooltip1.ReshowDelay = 500

        ' Set up the ToolTip text for the object.
        tooltip1.SetToolTip(BTULANGLAGU, "Click here to replay your current playing song !!")
    End Sub

    ''' <summary>
    ''' Colours and explains LURUT according to its text: "F" gives yellow and the play-all tip, and
    ''' any other text, such as "R", gives green and the replay tip. The Static tooltip is shared by
    ''' both branches.
    ''' </summary>
    Private Sub LURUT_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LURUT.MouseHover
        Static tooltip1 As New ToolTip
        If LURUT.Text = "F" Then
            LURUT.BackColor = Color.Yellow


            tooltip1.ToolTipTitle = "[Playlist Status on Forward]"
            tooltip1.UseFading = True
            tooltip1.UseAnimation = True
            tooltip1.IsBalloon = True
            tooltip1.ShowAlways = True

            ' Set up the delays for the ToolTip.
            tooltip1.AutoPopDelay = 5000
            tooltip1.InitialDelay = 1000
            tooltip1.ReshowDelay = 500
            tooltip1.SetToolTip(Me.LURUT, "Your playlist will be play all !!")
        Else
            LURUT.BackColor = Color.Green
            tooltip1.ToolTipTitle = "[Playlist Status on Replay]"
            tooltip1.UseFading = True
            tooltip1.UseAnimation = True
            tooltip1.IsBalloon = True
            tooltip1.ShowAlways = True

            ' Set up the delays for the ToolTip.
            tooltip1.AutoPopDelay = 5000
            tooltip1.InitialDelay = 1000
            tooltip1.ReshowDelay = 500
            tooltip1.SetToolTip(Me.LURUT, "Your playlist will be play on current song !!")
        End If
    End Sub
    ''' <summary>
    ''' Dims the form to 90% opacity while the pointer is over the picture; MouseLeave restores full
    ''' opacity.
    ''' </summary>
    Private Sub PictureBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
        Me.Opacity = 0.9
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.Opacity = 1
    End Sub
    ''' <summary>
    ''' Nothing converts to Color.Empty, which returns the button to its default background after
    ''' the hover highlight.
    ''' </summary>
    Private Sub BTStop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTStop.MouseLeave
        BTStop.BackColor = Nothing
    End Sub
    Private Sub BTPlay_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTPlay.MouseLeave
        BTPlay.BackColor = Nothing
    End Sub

    Private Sub BTPause_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTPause.MouseLeave
        BTPause.BackColor = Nothing
    End Sub
    Private Sub BTBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTBack.MouseLeave
        BTBack.BackColor = Nothing
    End Sub
    Private Sub BTFile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTFile.MouseLeave
        BTFile.BackColor = Nothing
    End Sub
    Private Sub BTNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNext.MouseLeave
        BTNext.BackColor = Nothing
    End Sub
    Private Sub BTPLUS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTPLUS.MouseLeave
        BTPLUS.BackColor = Nothing
    End Sub
    Private Sub BTMUTE_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTMUTE.MouseLeave
        BTMUTE.BackColor = Nothing
    End Sub
    Private Sub BTMINS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTMINS.MouseLeave
        BTMINS.BackColor = Nothing
    End Sub
    Private Sub BTURUT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTURUT.MouseLeave
        BTURUT.BackColor = Nothing
    End Sub
    Private Sub BTULANGLAGU_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTULANGLAGU.MouseLeave
        BTULANGLAGU.BackColor = Nothing
    End Sub
    Private Sub LURUT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LURUT.MouseLeave
        LURUT.BackColor = Nothing
    End Sub

    Private Sub BTFile_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTFile.Click
        masukkandanbuka()
    End Sub

    ''' <summary>
    ''' Toggles between pause and play. Timer2, which moves the position bar, runs only while
    ''' playing. Any state other than playing, including stopped, leads to play.
    ''' </summary>
    Private Sub BTPlay_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTPlay.Click
        Try


            If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                Me.AxWindowsMediaPlayer1.Ctlcontrols.pause()
                Timer2.Stop()
            Else
                Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
                Timer2.Start()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pauses rather than stops, so the position is kept and play resumes from it. Timer3's
    ''' auto-advance, which waits for wmppsStopped, does not fire after this.
    ''' </summary>
    Private Sub BTStop_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTStop.Click

        Me.AxWindowsMediaPlayer1.Ctlcontrols.pause()
        Timer2.Stop()

    End Sub

    ''' <summary>
    ''' Any error from fastForward, for example on media that cannot be fast-forwarded, is absorbed
    ''' without a message.
    ''' </summary>
    Private Sub BTPause_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTPause.Click
        Try
            Me.AxWindowsMediaPlayer1.Ctlcontrols.fastForward()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' kembali moves the selection and main starts it. The message appears when kembali throws, for
    ''' example when LINURUT holds no number yet.
    ''' </summary>
    Private Sub BTBack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTBack.Click
        Try
            kembali()
            main()
        Catch ex As Exception
            MsgBox("First song !!", MsgBoxStyle.Information, "Message :)")

        End Try

    End Sub

    ''' <summary>
    ''' Past the last item terus throws; the catch shows a message and selects index 0 without
    ''' starting it.
    ''' </summary>
    Private Sub BTNext_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNext.Click
        Try
            terus()
            main()
        Catch ex As Exception
            MsgBox("Back to first song !!", MsgBoxStyle.Information, "Message :)")
            PlayList.SelectedIndex = 0
        End Try

    End Sub

    ''' <summary>
    ''' LURUT's text is the play-mode flag read by Timer3: "F" advances through the list and "R"
    ''' repeats the current item.
    ''' </summary>
    Private Sub BTURUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTURUT.Click
        LURUT.Text = "F"
    End Sub
    Private Sub BTULANGLAGU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTULANGLAGU.Click
        LURUT.Text = "R"
    End Sub

    ''' <summary>
    ''' Updates the clock and position text. "hh" is the 12-hour hour, so 14:05:09 shows as 02 : 05
    ''' : 09.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Call updateplayersebelum()
        LBLJam.Text = Format(Now, "hh : mm : ss")
        LBLPOSISI.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
    End Sub
    ''' <summary>
    ''' Moves the position bar to the current playback second. The duration and position pass
    ''' through ToString and are converted back to Integer on assignment, and a value outside the
    ''' bar's range throws into the empty catch. The Increment is overridden by the Value assignment
    ''' that follows, and the interval is set to 1000 ms on every tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try


            PCURRENTPOSISI.Maximum = AxWindowsMediaPlayer1.Ctlcontrols.currentItem.duration.ToString

            PCURRENTPOSISI.Increment(1)
            PCURRENTPOSISI.Maximum = AxWindowsMediaPlayer1.Ctlcontrols.currentItem.duration.ToString
            PCURRENTPOSISI.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition.ToString
            Timer2.Interval = 1000
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks for auto-continue, then refreshes the play button icons. With LURUT "R" the current
    ''' item replays once stopped; any other text advances. Both do nothing until playState reads
    ''' wmppsStopped. If that step throws, the method exits before the icon refresh.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Try


            If LURUT.Text = "R" Then
                Me.ulanglagu()
            Else
                Me.urutlagu()

            End If
        Catch ex As Exception

            Exit Sub
        End Try
        Try


            ' The play button and the tray menu item show the pause icon while playing and the
            ' play icon in every other state.
            If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                Me.BTPlay.BackgroundImage = My.Resources.pause
                Pausenfi.Image = My.Resources.pause_16
            Else
                Me.BTPlay.BackgroundImage = My.Resources.play
                Pausenfi.Image = My.Resources.play_16
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' While playing, shows the animation, turns on the meters and scrolls the title one character
    ''' to the left, so "Song | " becomes "ong | S". Stopped or paused hides both, and other states
    ''' such as buffering leave them as they are. An empty title makes Substring(1) throw, which the
    ''' catch absorbs.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick


        Try

            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                PictureBox1.Image = My.Resources.shock
                Text = Text.Substring(1) & Text.Substring(0, 1)
                LedLevelMeter1.Visible = True
                LedLevelMeter2.Visible = True
                LedLevelMeter3.Visible = True
            ElseIf AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
                PictureBox1.Image = Nothing
                LedLevelMeter1.Visible = False
                LedLevelMeter2.Visible = False
                LedLevelMeter3.Visible = False

            ElseIf AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
                PictureBox1.Image = Nothing
                LedLevelMeter1.Visible = False
                LedLevelMeter2.Visible = False
                LedLevelMeter3.Visible = False

            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Opens a fixed web address in the default browser through the shell.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        System.Diagnostics.Process.Start("http://galvizo.example/")
    End Sub

    Private Sub TambahLaguToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TambahLaguToolStripMenuItem.Click
        masukkandanbuka()
    End Sub

    Private Sub AddFolderStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFolderStripMenuItem.Click
        tambahconfolders()
    End Sub

    ''' <summary>
    ''' Deletes the selected path from the table, removes it from the box, then reloads from the
    ''' table. The box therefore ends up matching the table whatever the removal step did.
    ''' </summary>
    Private Sub HapusLaguToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HapusLaguToolStripMenuItem.Click
        hapussatulagu()

        PlayList.Items.Remove(PlayList.SelectedItem)
        tambahplaylistdaridb()

    End Sub
    ''' <summary>
    ''' Empties the table and the box, then reloads; the reload shows rows only if the delete did
    ''' not take effect.
    ''' </summary>
    Private Sub Striphapusemua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Striphapusemua.Click
        hapussemualagu()
        PlayList.Items.Clear()
        tambahplaylistdaridb()


    End Sub

    ''' <summary>
    ''' Menu equivalent of BTPLUS_Click: system volume up plus the trackbar toggle.
    ''' </summary>
    Private Sub TambahToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TambahToolStripMenuItem.Click
        SendMessageW(Me.Handle, WM_APPCOMMAND, Me.Handle, CType(APPCOMMAND_VOLUME_UP, System.IntPtr))
        If TrackbarVolumeku.Visible = True Then
            TrackbarVolumeku.Visible = False

        Else
            TrackbarVolumeku.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Menu equivalent of BTMINS_Click: system volume down plus the trackbar toggle.
    ''' </summary>
    Private Sub KurangToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KurangToolStripMenuItem.Click
        SendMessageW(Me.Handle, WM_APPCOMMAND, Me.Handle, CType(APPCOMMAND_VOLUME_DOWN, System.IntPtr))
        If TrackbarVolumeku.Visible = True Then
            TrackbarVolumeku.Visible = False

        Else
            TrackbarVolumeku.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Menu equivalent of BTMUTE_Click.
    ''' </summary>
    Private Sub MuteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuteToolStripMenuItem.Click
        SendMessageW(Me.Handle, WM_APPCOMMAND, Me.Handle, CType(APPCOMMAND_VOLUME_MUTE, System.IntPtr))
    End Sub

    Private Sub UrutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrutToolStripMenuItem.Click
        LURUT.Text = "F"
    End Sub

    Private Sub UlangToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UlangToolStripMenuItem.Click
        LURUT.Text = "R"
    End Sub

    ''' <summary>
    ''' Same path as BTNext_Click plus a position reset. Past the end, it shows the last-song
    ''' message and leaves the selection unchanged, with playback already stopped by berhenti.
    ''' </summary>
    Private Sub NextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextToolStripMenuItem.Click
        Try
            terus()
            main()
            Me.padaposisi()

        Catch ex As Exception
            MsgBox("Last song !!", MsgBoxStyle.Information, "Pesan :)")
        End Try
    End Sub

    ''' <summary>
    ''' Same path as BTBack_Click plus a position reset, with the first-song message when kembali
    ''' throws.
    ''' </summary>
    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem.Click
        Try
            kembali()
            main()
            Me.padaposisi()

        Catch ex As Exception
            MsgBox("First song !!", MsgBoxStyle.Information, "Pesan :)")
        End Try
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        FormHelp.Show()
    End Sub

    ''' <summary>
    ''' Saves user settings and ends the process with End as soon as the form is disposed.
    ''' </summary>
    Private Sub PlayeriNaVB_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try

            My.Settings.Save()
            End
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs the same pause/play toggle as BTPlay_Click when the form becomes the active control.
    ''' </summary>
    Private Sub PlayerSkyNet_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        Try


            If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                Me.AxWindowsMediaPlayer1.Ctlcontrols.pause()
                Timer2.Stop()
            Else
                Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
                Timer2.Start()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Closing the window only hides it in the tray. The process ends through the Exit menu items,
    ''' which call End, or when Windows logs off or shuts down.
    ''' </summary>
    Private Sub PlayeriNaVB_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.WindowsShutDown Then Exit Sub

        ' Gives the tray icon its image so it appears while the window is hidden; double-clicking
        ' it or choosing Open clears the image again and shows the window.
        Nfi.Icon = My.Resources.ikonku
        e.Cancel = True
        Me.Hide()
        Nfi.ShowBalloonTip(8000)
    End Sub

    ''' <summary>
    ''' Loads the playlist from the table, puts the computer name into CZWARNA and starts the meter
    ''' timer. An exception stops the remaining steps, including mainled.
    ''' </summary>
    Private Sub PlayerSkyNet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            tambahplaylistdaridb()
            myconnection.close()
            CZWARNA.Text = My.Computer.Name
            mainled()
        Catch ex As Exception
            myconnection.close()
        End Try
    End Sub


    Private Sub CZWARNA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CZWARNA.KeyPress
        ' Replacing every typed character with ControlChars.NullChar keeps keyboard input out of the box.
        e.KeyChar = ControlChars.NullChar
    End Sub

    Private Sub CZWARNA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CZWARNA.SelectedIndexChanged
        pilihwarna()
    End Sub

    ''' <summary>
    ''' Shows the new item's length; if currentItem cannot be read, the label is emptied instead.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_MediaChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_MediaChangeEvent) Handles AxWindowsMediaPlayer1.MediaChange
        Try

            LBLDURASI.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentItem.durationString
        Catch ex As Exception
            LBLDURASI.Text = ""
        End Try
    End Sub


    Private Sub MainkanDariInternetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainkanDariInternetToolStripMenuItem.Click
        FormInternet.Show()
    End Sub

    ''' <summary>
    ''' Polls updateplayer so that the bar follows the position while playing.
    ''' </summary>
    Private Sub WaktuSeek_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaktuSeek.Tick
        updateplayer()
    End Sub


    ''' <summary>
    ''' Clicking the search box clears it, which raises TextChanged with empty text and hides
    ''' LISTCARI.
    ''' </summary>
    Private Sub TCARI_MouseClick(sender As Object, e As MouseEventArgs) Handles TCARI.MouseClick
        TCARI.Text = ""
    End Sub

    ''' <summary>
    ''' Empty text hides the results. The placeholder "Search ..." leaves LISTCARI as it is. Any
    ''' other text shows the list and runs caridata, which queries the table twice on every change
    ''' of text.
    ''' </summary>
    Private Sub TCARI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCARI.TextChanged
        If TCARI.Text = "" Then
            LISTCARI.Visible = False
        ElseIf TCARI.Text <> "" And TCARI.Text <> "Search ..." Then
            LISTCARI.Visible = True
            caridata()
        End If

    End Sub

    ''' <summary>
    ''' Plays the selected item, resets the bar and puts the search box back to its placeholder.
    ''' </summary>
    Private Sub PlayList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayList.DoubleClick
        Try
            Me.main()
            Me.padaposisi()
            ' TextChanged leaves LISTCARI as it is for the placeholder text, so it is hidden here.
            If TCARI.Text <> "Search ..." Then
                TCARI.Text = "Search ..."
                LISTCARI.Visible = False
            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Offers every drop effect for file drops and none for other data; DragDrop fires only when
    ''' the effect is not None.
    ''' </summary>
    Private Sub PlayList_DragEnter(sender As Object, e As DragEventArgs) Handles PlayList.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Repeats the DragEnter check while the pointer moves over the list.
    ''' </summary>
    Private Sub PlayList_DragOver(sender As Object, e As DragEventArgs) Handles PlayList.DragOver

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Enter in the playlist acts like a double-click: play the selection and reset the search box.
    ''' </summary>
    Private Sub PlayList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PlayList.KeyPress
        Try


            If e.KeyChar = ControlChars.Cr Then
                Me.main()
                Me.padaposisi()
                If TCARI.Text <> "Search ..." Then
                    TCARI.Text = "Search ..."
                    LISTCARI.Visible = False
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Plays the chosen search result through maincari and hides the result list.
    ''' </summary>
    Private Sub LISTCARI_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LISTCARI.DoubleClick
        Try
            maincari()
            padaposisi()
            ' TextChanged leaves LISTCARI as it is for the placeholder text, so it is hidden here.
            TCARI.Text = "Search ..."
            LISTCARI.Visible = False
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Enter in the result list acts like a double-click. The placeholder is set before playing, so
    ''' TextChanged does not query again.
    ''' </summary>
    Private Sub LISTCARI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LISTCARI.KeyPress

        If e.KeyChar = ControlChars.Cr Then
            TCARI.Text = "Search ..."
            maincari()
            padaposisi()
            LISTCARI.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Maps the click's X position linearly onto the bar's range. With Minimum 0, Maximum 240
    ''' seconds, Width 480 and a click at X 120, Value = 0 + 240 * 120 / 480 = 60, and the player
    ''' seeks to second 60. The range in seconds comes from updateplayer and Timer2.
    ''' </summary>
    Private Sub PCURRENTPOSISI_Click(sender As Object, e As EventArgs) Handles PCURRENTPOSISI.Click
        Dim p As Point
        p = PCURRENTPOSISI.PointToClient(Cursor.Position)
        PCURRENTPOSISI.Value = Me.PCURRENTPOSISI.Minimum + (Me.PCURRENTPOSISI.Maximum - Me.PCURRENTPOSISI.Minimum) * p.X / PCURRENTPOSISI.Width

        Try

            ' Pause, seek, then play. DoEvents lets the form repaint the bar before the handler
            ' returns.
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = PCURRENTPOSISI.Value
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            updateplayer()
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws each PlayList item as two columns split on the ® in Mp3Song.Name. For "5. Artist
    ''' &gt;&gt; Title®03:42", parts(0) "5. Artist &gt;&gt; Title" goes on the left and parts(1)
    ''' "03:42" is drawn right-aligned in the right half. Selected rows draw in white and let the
    ''' left text span the full width; other rows draw in lime. Items without ® get only their
    ''' background.
    ''' </summary>
    Private Sub PlayList_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles PlayList.DrawItem
        e.DrawBackground()


        If e.Index > -1 Then
            Using drawFormat = New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Far, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}

                Using drawbrushku = New SolidBrush(Color.Lime)


                    With e.Graphics

                        ' Name is read on every repaint, and each read also trims the stored
                        ' artist and title.
                        If DirectCast(PlayList.Items(e.Index), Mp3Song).Name.ToString.Contains("®") Then
                            If (e.State And DrawItemState.Selected) <> 0 Then
                                Dim parts() As String = DirectCast(PlayList.Items(e.Index), Mp3Song).Name.ToString.Split("®")
                                .DrawString(parts(0),
                                            e.Font, Brushes.White,
                                            New Rectangle(0, e.Bounds.Y,
                                                          e.Bounds.Width, e.Bounds.Height),
                                                          drawFormat)
                                ' The duration is drawn right-aligned. The StringFormat is created
                                ' afresh on each DrawItem call, so this change does not carry over
                                ' to the next item.
                                drawFormat.Alignment = StringAlignment.Far
                                .DrawString(parts(1),
                                            e.Font, Brushes.White,
                                            New Rectangle(e.Bounds.Width \ 2, e.Bounds.Y,
                                                          e.Bounds.Width \ 2, e.Bounds.Height),
                                                          drawFormat)
                            Else

                                Dim parts() As String = DirectCast(PlayList.Items(e.Index), Mp3Song).Name.ToString.Split("®")
                                .DrawString(parts(0),
                                            e.Font, drawbrushku, New Rectangle(0, e.Bounds.Y,
                                                          e.Bounds.Width \ 2, e.Bounds.Height),
                                                          drawFormat)
                                drawFormat.Alignment = StringAlignment.Far
                                .DrawString(parts(1),
                                            e.Font, drawbrushku, New Rectangle(e.Bounds.Width \ 2, e.Bounds.Y,
                                                          e.Bounds.Width \ 2, e.Bounds.Height),
                                                          drawFormat)

                            End If
                        End If
                    End With
                End Using
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Restores the hidden window from the tray and removes the tray icon image.
    ''' </summary>
    Private Sub Nfi_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Nfi.MouseDoubleClick
        Nfi.Icon = Nothing
        Me.Show()
    End Sub

    ''' <summary>
    ''' Hides the window, saves settings and ends the process; End also runs if saving fails.
    ''' </summary>
    Private Sub ExitandOut_Click(sender As Object, e As EventArgs) Handles ExitandOut.Click

        Try
            Me.Hide()
            My.Settings.Save()
            End
        Catch ex As Exception
            End
        End Try

    End Sub

    Private Sub Opennfi_Click(sender As Object, e As EventArgs) Handles Opennfi.Click
        Nfi.Icon = Nothing
        Me.Show()
    End Sub

    Private Sub Helpnfi_Click(sender As Object, e As EventArgs) Handles Helpnfi.Click
        FormHelp.Show()
    End Sub

    ''' <summary>
    ''' Clears the tray icon, stops playback and closes both connections, then saves and ends; End
    ''' also runs if any step fails.
    ''' </summary>
    Private Sub Exitnfi_Click(sender As Object, e As EventArgs) Handles Exitnfi.Click
        Try
            Nfi.Icon = Nothing
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
            myconnection.close()
            sonikoneksi.koneksi.Close()
            My.Settings.Save()
            End
        Catch ex As Exception
            End
        End Try

    End Sub

    ''' <summary>
    ''' Tray equivalent of BTPlay_Click: pause when playing, play otherwise, with Timer2 following.
    ''' </summary>
    Private Sub Pausenfi_Click(sender As Object, e As EventArgs) Handles Pausenfi.Click
        Try


            If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                Me.AxWindowsMediaPlayer1.Ctlcontrols.pause()
                Timer2.Stop()
            Else
                Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
                Timer2.Start()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Tray equivalent of BTMUTE_Click.
    ''' </summary>
    Private Sub Mutenfi_Click(sender As Object, e As EventArgs) Handles Mutenfi.Click
        SendMessageW(Me.Handle, WM_APPCOMMAND, Me.Handle, CType(APPCOMMAND_VOLUME_MUTE, System.IntPtr))

    End Sub

    Private Sub ToolStripSettings_Click(sender As Object, e As EventArgs) Handles ToolStripSettings.Click
        FormSetting.Show()
    End Sub

    ''' <summary>
    ''' Playlist entry. FullName holds the path that main and maincari play, Artist carries the
    ''' list-number prefix, and Panjang holds the ®-prefixed duration that DrawItem splits off.
    ''' </summary>
    Public Class Mp3Song


        Public Property Artist() As String
            Get
                Return _artist

            End Get
            Set(ByVal value As String)
                _artist = value

            End Set
        End Property
        Private _artist As String


        Public Property SongName() As String
            Get
                Return _songName

            End Get
            Set(ByVal value As String)
                _songName = value

            End Set
        End Property
        Private _songName As String

        Public Property FullName() As String
            Get
                Return _path

            End Get
            Set(ByVal value As String)
                _path = value

            End Set
        End Property
        Private _path As String
        Public Property Panjang() As String
            Get
                Return _panjang
            End Get
            Set(ByVal value As String)
                _panjang = value


            End Set
        End Property
        Private _panjang As String
        ''' <summary>
        ''' Display text built as artist, " &gt;&gt; ", title and Panjang. Artist "2. Band  " and
        ''' title "Song" followed by null padding give "2. Band &gt;&gt; Song®03:10". Reading it
        ''' rewrites the stored fields: the artist is trimmed of spaces and null characters at both
        ''' ends, the title at its end only. It throws if Artist or SongName is Nothing.
        ''' </summary>
        Public ReadOnly Property Name() As Object
            Get
                Dim removeChars As Char() =
                {
                 " "c,
                 ControlChars.NullChar
                }
                _artist = _artist.Trim(removeChars)
                _songName = _songName.TrimEnd(removeChars)
                Return _artist & " >> " & _songName & Panjang

            End Get
        End Property
    End Class

End Class
