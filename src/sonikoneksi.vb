' Each call returns a new, unopened connection to that same lgz.mdb.
Imports System.Data.OleDb

Module sonikoneksi
    Function koneksi() As OleDbConnection
        koneksi = New OleDbConnection("Provider = Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\lgz.mdb;")
    End Function

End Module
