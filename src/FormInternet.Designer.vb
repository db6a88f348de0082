<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInternet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInternet))
Me.TURL = New System.Windows.Forms.TextBox()
Me.TPLAY = New System.Windows.Forms.Button()
Me.TPAUSE = New System.Windows.Forms.Button()
Me.LK = New System.Windows.Forms.Label()
Me.SuspendLayout()
'
'TURL
'
Me.TURL.Location = New System.Drawing.Point(2, 4)
Me.TURL.Name = "TURL"
Me.TURL.Size = New System.Drawing.Size(408, 20)
Me.TURL.TabIndex = 0
Me.TURL.Text = "Ex: http://vendor.example/yoursong.mp3"
'
'TPLAY
'
Me.TPLAY.Location = New System.Drawing.Point(415, 2)
Me.TPLAY.Name = "TPLAY"
Me.TPLAY.Size = New System.Drawing.Size(75, 23)
Me.TPLAY.TabIndex = 1
Me.TPLAY.Text = "Play"
Me.TPLAY.UseVisualStyleBackColor = true
'
'TPAUSE
'
Me.TPAUSE.Location = New System.Drawing.Point(490, 2)
Me.TPAUSE.Name = "TPAUSE"
Me.TPAUSE.Size = New System.Drawing.Size(75, 23)
Me.TPAUSE.TabIndex = 2
Me.TPAUSE.Text = "Pause"
Me.TPAUSE.UseVisualStyleBackColor = true
'
'LK
'
Me.LK.AutoSize = true
Me.LK.Location = New System.Drawing.Point(329, 32)
Me.LK.Name = "LK"
Me.LK.Size = New System.Drawing.Size(68, 13)
Me.LK.TabIndex = 3
Me.LK.Text = "LKONVERSI"
Me.LK.Visible = false
'
'FormInternet
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(567, 27)
Me.Controls.Add(Me.LK)
Me.Controls.Add(Me.TPAUSE)
Me.Controls.Add(Me.TPLAY)
Me.Controls.Add(Me.TURL)
Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
Me.MaximizeBox = false
Me.Name = "FormInternet"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Play from URLs"
Me.ResumeLayout(false)
Me.PerformLayout

End Sub
    Friend WithEvents TURL As System.Windows.Forms.TextBox
    Friend WithEvents TPLAY As System.Windows.Forms.Button
    Friend WithEvents TPAUSE As System.Windows.Forms.Button
    Friend WithEvents LK As System.Windows.Forms.Label
End Class
