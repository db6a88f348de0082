Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports welveTor
Imports WMPLib

''' <summary>Play from URLs, through the vendor site's stand-in reached as the program's proxy.</summary>
<TestFixture>
Public Class InternetTests
    ''' <summary>
    ''' Holds the framework Process that StartProcess returns as Object, so HasExited and Kill below
    ''' are late-bound calls.
    ''' </summary>
    Private Site As Object
    Private Form As FormInternet

    <OneTimeSetUp>
    Public Sub StartVendorSite()
        Dim folder As String = Path.Combine(Media, "site")
        Directory.CreateDirectory(folder)
        ' Binding port 0 lets the system pick a free port; it is read and released for the
        ' vendor-site process to listen on.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        ' StartProcess reaches the framework's Process by reflection, because the program's own
        ' Process class hides it by name.
        Site = StartProcess(New ProcessStartInfo("mono", "vendorsite.exe " & port & " """ & folder & """") With {.UseShellExecute = False})
        ' Polls the site's root directly, bypassing any proxy, up to 100 times 100 ms apart (about
        ' 10 seconds); each WebException means it is not listening yet.
        For i As Integer = 1 To 100
            Try
                Using client As New WebClient With {.Proxy = Nothing}
                    client.DownloadString("http://127.0.0.1:" & port & "/")
                End Using
                Exit For
            Catch ex As WebException
                Threading.Thread.Sleep(100)
            End Try
        Next
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
        Main.Show()
        ' Opens the internet form through the main window's menu, then takes that same instance
        ' from My.Forms for the tests to drive.
        Main.MainkanDariInternetToolStripMenuItem.PerformClick()
        Form = welveTor.My.MyProject.Forms.FormInternet
    End Sub

    <OneTimeTearDown>
    Public Sub StopVendorSite()
        If Not Site.HasExited Then Site.Kill()
        Form.Close()
    End Sub

    ''' <summary>
    ''' Sets the URL box, clicks TPLAY, and returns the texts of any message boxes that Messages saw
    ''' and closed; an empty list means none.
    ''' </summary>
    Private Function PlayClick(ByVal url As String) As List(Of String)
        Form.TURL.Text = url
        Return Messages(Sub() Form.TPLAY.PerformClick())
    End Function

    <Test>
    Public Sub PlaysTheUrlInTheMainPlayer_StopAndPauseResume()
        Dim player = Main.AxWindowsMediaPlayer1
        Assert.That(PlayClick("http://vendor.example/song.mp3"), [Is].Empty)
        Assert.That(Form.TPLAY.Text, [Is].EqualTo("Stop"))
        Assert.That(player.URL, [Is].EqualTo("http://vendor.example/song.mp3"))
        Assert.That(player.playState, [Is].EqualTo(WMPPlayState.wmppsPlaying))
        ' TPAUSE toggles: the first click pauses and labels it Resume, the second resumes and
        ' labels it Pause.
        Form.TPAUSE.PerformClick()
        Assert.That(Form.TPAUSE.Text, [Is].EqualTo("Resume"))
        Assert.That(player.playState, [Is].EqualTo(WMPPlayState.wmppsPaused))
        Form.TPAUSE.PerformClick()
        Assert.That(Form.TPAUSE.Text, [Is].EqualTo("Pause"))
        Assert.That(player.playState, [Is].EqualTo(WMPPlayState.wmppsPlaying))
        ' From the Stop state, a click stops even with an empty URL and shows no message, whereas
        ' the same empty click from Play gives the format message.
        Assert.That(PlayClick(""), [Is].Empty)
        Assert.That(Form.TPLAY.Text, [Is].EqualTo("Play"))
        ' Passes if the player either holds another URL or is no longer playing.
        Assert.That(player.URL = "http://vendor.example/song.mp3" And player.playState = WMPPlayState.wmppsPlaying, [Is].False)
    End Sub

    <Test>
    Public Sub ExtensionCheck_TakesFourAndFiveCharacterTypes_RefusesOthers()
        Const refused As String = "Format is not supported !!" & vbCrLf & "Example of song URLs:" & vbCrLf & "http://vendor.example/yoursong.mp3"
        ' The dot counts: ".wma" has four characters, ".mpeg" and ".3gp2" five; each is loaded
        ' into the main player.
        For Each url As String In {"http://vendor.example/a.wma", "http://vendor.example/a.mpeg", "http://vendor.example/a.3gp2"}
            Assert.That(PlayClick(url), [Is].Empty, url)
            Assert.That(Main.AxWindowsMediaPlayer1.URL, [Is].EqualTo(url))
            ' The second click stops again, so each URL starts from the Play state.
            PlayClick(url)
        Next
        Assert.That(PlayClick("http://vendor.example/a.txt"), [Is].EqualTo({refused}))
        Assert.That(PlayClick(""), [Is].EqualTo({refused}))
        ' Text with a leading "Ex: " gets the invalid-URL message rather than the format one.
        Assert.That(PlayClick("Ex: http://vendor.example/yoursong.mp3"),
                    [Is].EqualTo({"Input your valid URLs !!" & vbCrLf & "Example of song URLs:" & vbCrLf & "http://vendor.example/yoursong.mp3"}))
        Assert.That(Form.TPLAY.Text, [Is].EqualTo("Play"))
    End Sub

    <Test>
    Public Sub NoConnection_SaysSo()
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        ' The listener is stopped before the click, so the proxy points at a port nothing listens
        ' on and the connection fails.
        Dim dead As New TcpListener(IPAddress.Loopback, 0)
        dead.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(dead.LocalEndpoint, IPEndPoint).Port)
        dead.Stop()
        Try
            Assert.That(PlayClick("http://vendor.example/song.mp3"),
                        [Is].EqualTo({"No internet connection !!" & vbCrLf & "Please check your internet connection and try again !!"}))
        Finally
            WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub
End Class

''' <summary>Help / About.</summary>
<TestFixture>
Public Class HelpTests

    <Test>
    Public Sub Credits_Scroll_PauseRedWithBalloonOnHover_ResumeOnLeave_ClickOpensTheVendorsPage()
        Main.Show()
        Main.HelpToolStripMenuItem.PerformClick()
        Dim help As FormHelp = welveTor.My.MyProject.Forms.FormHelp
        Assert.That(help.ListBox1.Items, Has.Member("Send us feedback to: me@vendor.example"))
        Dim top As Integer = help.Label7.Top
        ' After 500 ms of pumped timers Label7 has moved up: the credits scroll.
        Pump(500)
        Assert.That(help.Label7.Top, [Is].LessThan(top))
        ' Hovering disables TCONTRIBUTE, turns the label red and opens exactly one Balloon; Single
        ' throws on none or several.
        Raise(help.Label7, "OnMouseHover")
        Assert.That(help.TCONTRIBUTE.Enabled, [Is].False)
        Assert.That(help.Label7.ForeColor, [Is].EqualTo(Color.Red))
        Dim balloon = Application.OpenForms.OfType(Of DevComponents.DotNetBar.Balloon).Single()
        Assert.That(balloon.CaptionText, [Is].EqualTo("Tips and Information :)"))
        Assert.That(balloon.Visible, [Is].True)
        top = help.Label7.Top
        ' While hovered, the label holds still for 300 ms: scrolling is paused.
        Pump(300)
        Assert.That(help.Label7.Top, [Is].EqualTo(top))
        Raise(help.Label7, "OnMouseLeave")
        Assert.That(help.TCONTRIBUTE.Enabled, [Is].True)
        Assert.That(help.Label7.ForeColor, [Is].EqualTo(Color.Black))
        ' Clicking the label hands the vendor's root address to xdg-open, which Browsed replaces
        ' with a recording script.
        Assert.That(Browsed(Sub() Click(help.Label7)), [Is].EqualTo("http://vendor.example/"))
        ' The balloon is an open form of its own, so it is closed separately from the help window.
        balloon.Close()
        help.Close()
    End Sub
End Class
