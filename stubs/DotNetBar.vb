' A small working replacement for the parts of DevComponents.DotNetBar that FormHelp uses (Balloon,
' BalloonTip, TabItem). The library can't be had here: no registry serves it.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Enum eBallonStyle
        Balloon
        Alert
    End Enum

    Public Enum eAlertAnimation
        None
        TopToBottom
    End Enum

    Public Enum eTabItemColor
        [Default]
        Yellow
    End Enum

    ''' <summary>A borderless window that shows a caption image, a bold caption and a text.</summary>
    Public Class Balloon
        Inherits Form

        Private Const Pad As Integer = 8
        Private ReadOnly _closer As New Timer
        Private ReadOnly CaptionFont As Font
        Private _activate As Boolean

        Public Property CaptionImage As Image
        Public Property CaptionText As String = ""
        ''' <summary>
        ''' Style and AlertAnimation are kept but change nothing here: the window is always a plain
        ''' framed rectangle, shown at once, whereas DotNetBar draws a pointing tip for the balloon
        ''' style and can slide an alert in.
        ''' </summary>
        Public Property Style As eBallonStyle
        Public Property AlertAnimation As eAlertAnimation
        Public Property AutoClose As Boolean
        Public Property AutoCloseTimeOut As Integer
        Public Property TipOffset As Integer = 20
        Public Property TipLength As Integer = 10

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            BackColor = SystemColors.Info
            ForeColor = SystemColors.InfoText
            AddHandler _closer.Tick, Sub() Close()
            CaptionFont = New Font(Font, FontStyle.Bold)
        End Sub


        ''' <summary>Sizes the balloon to its caption and text.</summary>
        Public Sub AutoResize()
            Dim imageWidth As Integer = If(CaptionImage Is Nothing, 0, CaptionImage.Width + Pad)
            Dim caption As Size = TextRenderer.MeasureText(CaptionText, CaptionFont)
            Dim body As Size = TextRenderer.MeasureText(Text, Font, New Size(300, 0), TextFormatFlags.WordBreak)
            ClientSize = New Size(Math.Max(imageWidth + caption.Width, body.Width) + 2 * Pad, caption.Height + body.Height + 3 * Pad)
        End Sub

        ''' <summary>Shows the balloon by the pointer over the control; activate: whether it takes the focus.</summary>
        Public Overloads Sub Show(ByVal control As Control, ByVal activate As Boolean)
            _activate = activate
            Location = New Point(Cursor.Position.X - TipOffset, Cursor.Position.Y + TipLength)
            If AutoClose AndAlso AutoCloseTimeOut > 0 Then
                _closer.Interval = AutoCloseTimeOut * 1000
                _closer.Start()
            End If
            MyBase.Show()
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return Not _activate
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = Pad
            If CaptionImage IsNot Nothing Then
                e.Graphics.DrawImage(CaptionImage, Pad, Pad)
                x += CaptionImage.Width + Pad
            End If
            Dim caption As Size = TextRenderer.MeasureText(CaptionText, CaptionFont)
            TextRenderer.DrawText(e.Graphics, CaptionText, CaptionFont, New Point(x, Pad), ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(Pad, caption.Height + 2 * Pad, ClientSize.Width - 2 * Pad, ClientSize.Height), ForeColor, TextFormatFlags.WordBreak)
            e.Graphics.DrawRectangle(SystemPens.WindowFrame, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                _closer.Dispose()
                CaptionFont.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Shows a Balloon for the controls it is given; the program gives it none.</summary>
    Public Class BalloonTip
        Inherits Component

        Public Property AutoCloseTimeOut As Integer
        Public Property CaptionImage As Image
        Public Property Enabled As Boolean = True
        Public Property ShowBalloonOnFocus As Boolean
        ''' <summary>
        ''' BalloonControl is never set, so it stays Nothing, and BalloonDisplaying is never raised;
        ''' DotNetBar's BalloonTip shows a balloon for each control it is given.
        ''' </summary>
        Public ReadOnly Property BalloonControl As Balloon

        Public Event BalloonDisplaying(ByVal sender As Object, ByVal e As EventArgs)
    End Class

    Public Class TabItem
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property TextColor As Color
        Public Property Name As String
        Public Property Text As String
        Public Property PredefinedColor As eTabItemColor
    End Class

End Namespace
