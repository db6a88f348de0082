''' <summary>
''' On load, points PGSETTING at the application's default settings object.
''' </summary>
Public Class FormSetting

    Private Sub FormSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PGSETTING.SelectedObject = My.MySettings.Default
    End Sub
End Class
