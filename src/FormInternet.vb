' Plays a song from a web address typed into TURL on the media player hosted by PlayeriNaVB.
' TPLAY_Click stops playback straight away when its caption reads "Stop". Otherwise it checks
' connectivity, rejects the placeholder text and tests the address ending against a list of media
' extensions, then hands off to mainkanhabis, which flips the caption and calls main or berhenti.
' TPAUSE flips its own caption and calls hentaks, which pauses or resumes the player together with
' PlayeriNaVB.Timer2. Most exceptions in these paths are caught and ignored.
Imports System.Net

Public Class FormInternet
    ''' <summary>
    ''' Chooses by the player's actual playState rather than by any caption: while playing it pauses
    ''' and stops Timer2, and in any other state it plays and starts Timer2.
    ''' </summary>
    Sub hentaks()
        Try
            If PlayeriNaVB.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                PlayeriNaVB.AxWindowsMediaPlayer1.Ctlcontrols.pause()
                PlayeriNaVB.Timer2.Stop()
            Else
                PlayeriNaVB.AxWindowsMediaPlayer1.Ctlcontrols.play()
                PlayeriNaVB.Timer2.Start()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub main()
        Try
            ' Assigning URL loads the media, and play then starts it.
            PlayeriNaVB.AxWindowsMediaPlayer1.URL = TURL.Text
            PlayeriNaVB.AxWindowsMediaPlayer1.Ctlcontrols.play()
        Catch ex As Exception

        End Try
    End Sub

    Sub berhenti()
        PlayeriNaVB.AxWindowsMediaPlayer1.Ctlcontrols.stop()
    End Sub

    Sub mainkanhabis()
        Try
            If (TURL.Text = "") Then
                MsgBox("Insert your song URLs, Ex: http://vendor.example/yoursong.mp3 !!", MsgBoxStyle.Critical, "Notice !!")
            Else
                If TURL.Text <> "" And TPLAY.Text = "Play" Then
                    TPLAY.Text = "Stop"
                    main()
                Else
                    TPLAY.Text = "Play"
                    berhenti()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Synchronous: returns True only when a response to the fixed address arrives, and any
    ''' exception yields False.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean
        Dim objUrl As New System.Uri("http://vendor.example")
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            objResp = objWebReq.GetResponse
            objResp.Close()
            objResp = Nothing
            Return True
        Catch ex As Exception
            ' An HTTP error status comes with a response, which is closed here.
            Dim wex As WebException = TryCast(ex, WebException)
            If wex IsNot Nothing AndAlso wex.Response IsNot Nothing Then wex.Response.Close()
            objWebReq = Nothing
            Return False
        End Try
    End Function

    Private Sub TPLAY_Click(sender As Object, e As EventArgs) Handles TPLAY.Click
        ' Stopping needs neither the connection nor a valid address.
        If TPLAY.Text = "Stop" Then
            TPLAY.Text = "Play"
            berhenti()
        ElseIf (IsConnectionAvailable() = True) Then
            Try
                If (TURL.Text = "Ex: http://vendor.example/yoursong.mp3") Then
                    MsgBox("Input your valid URLs !!" & vbCrLf & "Example of song URLs:" & vbCrLf & "http://vendor.example/yoursong.mp3", MsgBoxStyle.Critical, "Notice !!")
                Else
                    ' Reversing puts the extension first, so the first four characters are the
                    ' last four reversed. Example: "x/song.mp3" gives "3pm.", which matches. The
                    ' label LK serves as scratch storage here.
                    LK.Text = StrReverse(TURL.Text)

                    Dim b As String = Mid(LK.Text, 1, 4)
                    ' Five characters cover longer endings, e.g. ".mpeg" reversed is "gepm.".
                    Dim b5 As String = Mid(LK.Text, 1, 5)
                    LK.Text = b
                    ' String comparison is case-sensitive, so an ending such as ".MP3" (reversed
                    ' "3PM.") falls to the unsupported-format message.
                    If (LK.Text = "3pm." Or LK.Text = "vaw." Or LK.Text = "4pm." Or LK.Text = "pg3." Or LK.Text = "vmw." Or LK.Text = "iva." Or LK.Text = "gpm." Or LK.Text = "amw." Or b5 = "gepm." Or b5 = "2pg3." Or LK.Text = "2g3." Or LK.Text = "e4m." Or LK.Text = "smw.") And (TPLAY.Text = "Play" Or TPLAY.Text = "Stop") Then
                        mainkanhabis()
                    Else
                        MsgBox("Format is not supported !!" & vbCrLf & "Example of song URLs:" & vbCrLf & "http://vendor.example/yoursong.mp3", MsgBoxStyle.Critical, "Notice !!")
                    End If
                End If
            Catch ex As Exception

            End Try
        Else
            MsgBox("No internet connection !!" + vbCrLf + "Please check your internet connection and try again !!", MsgBoxStyle.Information, "Notice !!")
        End If
    End Sub

    Private Sub TPAUSE_Click(sender As Object, e As EventArgs) Handles TPAUSE.Click
        Try
            ' Both branches call the same toggle, and only the caption differs.
            If (TPAUSE.Text = "Pause") Then
                TPAUSE.Text = "Resume"
                hentaks()
            Else
                TPAUSE.Text = "Pause"
                hentaks()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
