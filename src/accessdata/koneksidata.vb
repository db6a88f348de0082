' Holds one OleDbConnection to lgz.mdb in the startup folder through Jet 4.0. Both open and close
' act on that same instance and return it.
Imports System.Data.OleDb
Namespace accessdata
Public Class koneksidata

    Dim conect As New OleDbConnection("Provider = Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\lgz.mdb;")
    Function open() As OleDbConnection
        conect.Open()
        open = conect
    End Function

    Function close() As OleDbConnection
        conect.Close()
        close = conect
    End Function

End Class
End Namespace
