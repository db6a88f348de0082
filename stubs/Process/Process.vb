' A replacement for System.Diagnostics.Process.Start(url), the one member the program calls. Mono's
' shell-execute on Linux never starts a URL handler: once the address itself can't be run, it finds
' xdg-open and then returns the first attempt's failure. This hands the address to xdg-open, the
' desktop's way of opening the default browser. It is compiled into the program's own assembly, where
' Visual Basic takes it over the framework's type.
Namespace Global.System.Diagnostics

    Public Class Process

        Public Shared Sub Start(ByVal fileName As String)
            Shell("xdg-open """ & fileName & """", AppWinStyle.NormalFocus)
        End Sub
    End Class
End Namespace
