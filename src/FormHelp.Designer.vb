<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHelp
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
Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHelp))
Me.Label7 = New System.Windows.Forms.Label()
Me.TCONTRIBUTE = New System.Windows.Forms.Timer(Me.components)
Me.TextBox1 = New System.Windows.Forms.TextBox()
Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
Me.balloonTipFocus = New DevComponents.DotNetBar.BalloonTip()
Me.BalloonTipHover = New DevComponents.DotNetBar.BalloonTip()
Me.ListBox1 = New System.Windows.Forms.ListBox()
Me.SuspendLayout()
'
'Label7
'
Me.Label7.AutoSize = true
Me.Label7.BackColor = System.Drawing.Color.White
Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.Label7.Location = New System.Drawing.Point(716, 260)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(168, 481)
Me.Label7.TabIndex = 9
Me.Label7.Text = resources.GetString("Label7.Text")
Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
'
'TCONTRIBUTE
'
Me.TCONTRIBUTE.Enabled = true
'
'TextBox1
'
Me.TextBox1.Enabled = false
Me.TextBox1.Location = New System.Drawing.Point(687,-2)
Me.TextBox1.Multiline = true
Me.TextBox1.Name = "TextBox1"
Me.TextBox1.Size = New System.Drawing.Size(221, 267)
Me.TextBox1.TabIndex = 10
'
'TabItem2
'
Me.TabItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(244,Byte),Integer), CType(CType(213,Byte),Integer))
Me.TabItem2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(216,Byte),Integer), CType(CType(105,Byte),Integer))
Me.TabItem2.Name = "TabItem2"
Me.TabItem2.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Yellow
Me.TabItem2.Text = "&Help"
Me.TabItem2.TextColor = System.Drawing.Color.Black
'
'TabItem1
'
Me.TabItem1.Name = "TabItem1"
Me.TabItem1.Text = "A&bout"
'
'balloonTipFocus
'
Me.balloonTipFocus.AutoCloseTimeOut = 7
Me.balloonTipFocus.CaptionImage = CType(resources.GetObject("balloonTipFocus.CaptionImage"),System.Drawing.Image)
Me.balloonTipFocus.Enabled = false
Me.balloonTipFocus.ShowBalloonOnFocus = true
'
'BalloonTipHover
'
Me.BalloonTipHover.AutoCloseTimeOut = 7
'
'ListBox1
'
Me.ListBox1.FormattingEnabled = true
Me.ListBox1.Items.AddRange(New Object() {"", "Check for update: http://vendor.example/mp3-player", "For more product: http://vendor.example/product", "", "1. Want to be partner?", "2. Want to be sponsor?", "3. Want to make donation?", "4. Report a bug?", "", "Send us feedback to: me@vendor.example", "For better program in the future :)", "", "", ">>", "", "", "Warning: This computer program is protected by copyright law and international t"& _ 
        "reaties.", "Unauthorized reproduction or distribution of this program, or any port"& _ 
        "ion of it,", "may result in severe civil and criminal penalties, and will be prosecu"& _ 
        "ted to the maximum extent possible under the law.", "", "", "Copyright (c) 2014-2016 galviZo Inc.", "Jln. Example No. 1, RT/RW 000/000, Kec. Example, Kab. Example", "Indonesia (00000)", "Contact: +620000000000"})
Me.ListBox1.Location = New System.Drawing.Point(2, -2)
Me.ListBox1.Name = "ListBox1"
Me.ListBox1.Size = New System.Drawing.Size(679, 264)
Me.ListBox1.TabIndex = 11
'
'FormHelp
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(910, 262)
Me.Controls.Add(Me.ListBox1)
Me.Controls.Add(Me.Label7)
Me.Controls.Add(Me.TextBox1)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
Me.MaximizeBox = false
Me.Name = "FormHelp"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "[About galviZo Mp3 Player]"
Me.ResumeLayout(false)
Me.PerformLayout

End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TCONTRIBUTE As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents balloonTipFocus As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents BalloonTipHover As DevComponents.DotNetBar.BalloonTip
    Private WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Private WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class
