Imports System.IO
Imports System.Reflection
Imports welveTor

''' <summary>Starts the program once for all tests: the media files, the stored playlist, the main window.</summary>
<SetUpFixture>
Public Class Started
    Friend Shared One, Two, Three As String
    Friend Shared StartCount As String
    Friend Shared StartNames, StartStored As List(Of String)

    <OneTimeSetUp>
    Public Sub ShowMainWindow()
        If Directory.Exists(Media) Then Directory.Delete(Media, True)
        One = Song("one.wav", 3, "First Song", "Alpha")
        Two = Song("two.wav", 4, "Second Song", "Beta")
        Three = Song(Path.Combine("sub", "three.wav"), 5)
        Dim tiny As String = Path.Combine(Media, "tiny.mp3")
        IO.File.WriteAllBytes(tiny, New Byte(99) {})
        Main.hapussemualagu()
        Store(One, Path.Combine(Media, "gone.wav"), Two, Three, tiny)
        Main.Show()
        Pump(300)
        StartCount = Main.LJMITEM.Text
        StartNames = Names()
        StartStored = Stored()
    End Sub
End Class

''' <summary>Drives the program as its user does: events raised on its controls, its timers pumped.</summary>
Friend Module Helpers

    Friend ReadOnly Property Main As PlayeriNaVB
        Get
            Return welveTor.My.MyProject.Forms.PlayeriNaVB
        End Get
    End Property

    Friend ReadOnly Media As String = Path.Combine(Path.GetTempPath(), "welveTor-tests")

    ''' <summary>Lets the forms and their timers run for a while.</summary>
    Friend Sub Pump(ByVal ms As Integer)
        Dim until As DateTime = DateTime.UtcNow.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While DateTime.UtcNow < until
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as a click or key does.</summary>
    Friend Sub Raise(ByVal target As Control, ByVal method As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Friend Sub Click(ByVal target As Control)
        Raise(target, "OnClick")
    End Sub

    ''' <summary>Starts a process through the framework's Process, which the program's own replacement hides by name.</summary>
    Friend Function StartProcess(ByVal info As ProcessStartInfo) As Object
        Return GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process").GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {info})
    End Function

    ''' <summary>Runs a command and returns what it printed.</summary>
    Friend Function Run(ByVal command As String, ByVal arguments As String) As String
        Dim p = StartProcess(New ProcessStartInfo(command, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        p.Dispose()
        Return output.Trim()
    End Function

    ''' <summary>Runs an action with a recording xdg-open first on PATH; returns the address it was asked to open.</summary>
    Friend Function Browsed(ByVal action As Action) As String
        Dim folder As String = Path.Combine(Media, "browser")
        Dim script As String = Path.Combine(folder, "xdg-open")
        Dim opened As String = Path.Combine(folder, "opened")
        Directory.CreateDirectory(folder)
        IO.File.Delete(opened)
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        Run("chmod", "+x """ & script & """")
        Dim searched As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & Path.PathSeparator & searched)
        Try
            action()
            For i As Integer = 1 To 100
                If IO.File.Exists(opened) AndAlso New FileInfo(opened).Length > 0 Then Exit For
                Pump(50)
            Next
            Return If(IO.File.Exists(opened), IO.File.ReadAllText(opened).Trim(), "")
        Finally
            Environment.SetEnvironmentVariable("PATH", searched)
        End Try
    End Function

    ''' <summary>Writes a WAV file of so many seconds, with an ID3v1 tag when a title is given.</summary>
    Friend Function Song(ByVal name As String, ByVal seconds As Integer, Optional ByVal title As String = Nothing, Optional ByVal artist As String = "") As String
        Dim file As String = Path.Combine(Media, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Dim rate As Integer = 8000
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + rate * seconds)
            w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt ")) : w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1))
            w.Write(rate) : w.Write(rate) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(rate * seconds) : w.Write(New Byte(rate * seconds - 1) {})
            If title IsNot Nothing Then
                w.Write(Text.Encoding.ASCII.GetBytes("TAG" & title.PadRight(30, Chr(0)) & artist.PadRight(30, Chr(0))))
                w.Write(New Byte(64) {})
            End If
        End Using
        Return file
    End Function

    ''' <summary>Empties tbplaylist, stores the paths and rebuilds the list, as the program does.</summary>
    Friend Sub Playlist(ByVal ParamArray paths As String())
        Main.hapussemualagu()
        Store(paths)
        Main.tambahplaylistdaridb()
    End Sub

    Friend Sub Store(ByVal ParamArray paths As String())
        Dim connection = sonikoneksi.koneksi()
        connection.Open()
        For Each p As String In paths
            Dim command = connection.CreateCommand()
            command.CommandText = "insert into tbplaylist (path) values(?)"
            command.Parameters.AddWithValue("@path", p)
            command.ExecuteNonQuery()
        Next
        connection.Close()
    End Sub

    Friend Function Stored() As List(Of String)
        Dim rows As New List(Of String)
        Dim connection = sonikoneksi.koneksi()
        connection.Open()
        Dim command = connection.CreateCommand()
        command.CommandText = "select * from tbplaylist"
        Dim reader = command.ExecuteReader()
        Do While reader.Read()
            rows.Add(reader("path").ToString())
        Loop
        connection.Close()
        Return rows
    End Function

    Friend Function Names() As List(Of String)
        Return Main.PlayList.Items.Cast(Of PlayeriNaVB.Mp3Song).Select(Function(s) CStr(s.Name)).ToList()
    End Function

    ''' <summary>Once a new modal window (a dialog or a message box) opens, hands it to act.</summary>
    Friend Sub WhenDialog(ByVal act As Action(Of Form))
        Dim known As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim opened As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not known.Contains(f) AndAlso f.Modal AndAlso f.Visible)
                                   If opened Is Nothing Then Return
                                   timer.Dispose()
                                   act(opened)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Runs an action that may show message boxes, closes each, and returns their texts.</summary>
    Friend Function Messages(ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                           shown.Add(CStr(Field(f, "msgbox_text")))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
            Pump(100)
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>A private field, declared by the object's class or a base class.</summary>
    Friend Function Field(ByVal target As Object, ByVal name As String) As Object
        Dim type As Type = target.GetType()
        Do While type.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic) Is Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function
End Module
