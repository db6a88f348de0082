' Stand-in for SkinSoft.VisualStyler, a skin renderer that can't be had here. It lets the program's
' code run and skins nothing. The form's resources hold no licence, so License stays Nothing.
Imports System.ComponentModel

Namespace SkinSoft.VisualStyler.Licensing
    Public Class VisualStylerLicense
    End Class
End Namespace

Namespace SkinSoft.VisualStyler

    Public Class VisualStyler
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property HostForm As Form
        Public Property License As Licensing.VisualStylerLicense

        Public Sub LoadVisualStyle(ByVal source As Object, ByVal name As String)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
