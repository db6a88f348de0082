' Stand-in for SimplifiedAudioAPI, a wrapper over Windows' Core Audio that isn't here. The output device
' is the user32 stand-in (user32.c): its master level, 0 while muted. Nothing renders sound here, so
' the peaks are those of silence.
Public Class SimplifiedAudioAPI

    Public Enum AudioChannels
        GET_OUT_MasterPeak
        GET_OUT_LeftPeak
        GET_OUT_RightPeak
    End Enum

    Private Declare Function MasterLevel Lib "user32.dll" () As Integer

    ''' <summary>The master volume, 0 to 1.</summary>
    Public ReadOnly Property OUT_MasterScalar As Single
        Get
            Return MasterLevel() / 100.0F
        End Get
    End Property

    Public Function GetPeakValue(ByVal channel As AudioChannels) As Integer
        Return 0
    End Function
End Class
