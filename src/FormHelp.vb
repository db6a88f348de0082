' Runs a help form with a scrolling credits label, Label7. A timer moves the label up one pixel
' per tick and drops it back down once it passes a threshold. Hovering pauses the scroll, turns
' the label red and shows an alert balloon, and leaving resumes the scroll and restores black.
' Clicking the label opens a web page through the imported Process.Start.
Imports System.Diagnostics.Process
Imports System.Net.Mail
Public Class FormHelp
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub FormHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TCONTRIBUTE_Tick(sender As Object, e As EventArgs) Handles TCONTRIBUTE.Tick
        ' Example: from Top -489 the label steps to -490, and on the next tick the test fails, so
        ' it jumps to 260 and scrolls up again.
        If Label7.Top > -490 Then
            Label7.Top = Label7.Top - 1
        Else
            Label7.Top = Label7.Top + 750
        End If
    End Sub

    Private Sub Label7_MouseHover(sender As Object, e As EventArgs) Handles Label7.MouseHover
        Me.balloonTipFocus.Enabled = True
        Me.BalloonTipHover.Enabled = True

        Dim balloon As New DevComponents.DotNetBar.Balloon
        balloon.Style = DevComponents.DotNetBar.eBallonStyle.Alert
        balloon.CaptionImage = Me.balloonTipFocus.CaptionImage.Clone()
        balloon.CaptionText = "Tips and Information :)"
        balloon.Text = "Do you want your name and your web/blog URL here? Make a donation and please click this link."
        balloon.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.TopToBottom
        balloon.AutoResize()
        balloon.AutoClose = True
        balloon.AutoCloseTimeOut = 7
        balloon.Owner = Me
        balloon.Show(Me.Label7, False)
        ' Stopping the scroll timer keeps the label still under the pointer, and MouseLeave
        ' restarts it.
        TCONTRIBUTE.Enabled = False
        With Label7
            .ForeColor = Color.Red
        End With
    End Sub

    Private Sub Label7_MouseLeave(sender As Object, e As EventArgs) Handles Label7.MouseLeave
        TCONTRIBUTE.Enabled = True
        With Label7
            .ForeColor = Color.Black
        End With
    End Sub

    Private Sub BalloonTipHover_BalloonDisplaying(sender As Object, e As EventArgs) Handles BalloonTipHover.BalloonDisplaying
        'we need to adjust the location probably since the first time it 
        'registers the control tip offset is different than the second time
        'after object is instantiated.
        Dim p As Point = MousePosition
        ' The balloon is placed from the current mouse position, moved left by the tip offset and
        ' down by the tip length plus 4 pixels.
        p.Offset(-BalloonTipHover.BalloonControl.TipOffset, BalloonTipHover.BalloonControl.TipLength + 4)
        BalloonTipHover.BalloonControl.Location = p
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        ' Start is Process.Start, brought in by the module-level import.
        Start("http://vendor.example/")
    End Sub
End Class
