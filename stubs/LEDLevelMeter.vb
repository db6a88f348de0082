' A small working replacement for AudioLibrary.LEDLevelMeter, a level meter control that can't be had
' here. It paints three runs of LEDs and lights the share of them that Level is of LevelMax.
Namespace AudioLibrary

    Public Enum MeterScale
        Linear
    End Enum

    Public Class LEDLevelMeter
        Inherits Control

        Private _level As Integer
        Private _peak As Integer
        Private _peakTime As DateTime

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Property Led1ColorOn As Color = Color.LimeGreen
        Public Property Led1ColorOff As Color = Color.DarkGreen
        Public Property Led1Count As Integer = 8
        Public Property Led2ColorOn As Color = Color.Yellow
        Public Property Led2ColorOff As Color = Color.Olive
        Public Property Led2Count As Integer = 6
        Public Property Led3ColorOn As Color = Color.Red
        Public Property Led3ColorOff As Color = Color.Maroon
        Public Property Led3Count As Integer = 4
        Public Property LedSize As Size = New Size(6, 14)
        Public Property LedSpace As Integer = 3
        Public Property LevelMax As Integer = 100
        Public Property MeterScale As MeterScale
        Public Property PeakHold As Boolean
        Public Property Peakms As Integer = 1000
        Public Property VerticalBar As Boolean

        Public Property Level As Integer
            Get
                Return _level
            End Get
            Set(ByVal value As Integer)
                _level = value
                Dim lit As Integer = LitCount()
                If lit >= _peak OrElse (DateTime.UtcNow - _peakTime).TotalMilliseconds > Peakms Then
                    _peak = lit
                    _peakTime = DateTime.UtcNow
                End If
                Invalidate()
            End Set
        End Property

        ''' <summary>How many LEDs the level lights, on the linear scale.</summary>
        Private Function LitCount() As Integer
            Dim total As Integer = Led1Count + Led2Count + Led3Count
            If LevelMax <= 0 Then Return 0
            Return Math.Max(0, Math.Min(total, CInt(Math.Round(total * _level / LevelMax))))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim lit As Integer = LitCount()
            For i As Integer = 0 To Led1Count + Led2Count + Led3Count - 1
                Dim isOn As Boolean = i < lit OrElse (PeakHold AndAlso i = _peak - 1)
                Dim color As Color
                If i < Led1Count Then
                    color = If(isOn, Led1ColorOn, Led1ColorOff)
                ElseIf i < Led1Count + Led2Count Then
                    color = If(isOn, Led2ColorOn, Led2ColorOff)
                Else
                    color = If(isOn, Led3ColorOn, Led3ColorOff)
                End If
                Dim box As Rectangle
                If VerticalBar Then
                    box = New Rectangle(0, Height - (i + 1) * (LedSize.Height + LedSpace), LedSize.Width, LedSize.Height)
                Else
                    box = New Rectangle(i * (LedSize.Width + LedSpace), 0, LedSize.Width, LedSize.Height)
                End If
                Using brush As New SolidBrush(color)
                    e.Graphics.FillRectangle(brush, box)
                End Using
            Next
        End Sub
    End Class

End Namespace
