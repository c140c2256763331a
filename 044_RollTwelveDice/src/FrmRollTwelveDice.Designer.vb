<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRollTwelveDice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnRoll = New System.Windows.Forms.Button()
        Me.txtDisplay = New System.Windows.Forms.TextBox()
        Me.picDie1 = New System.Windows.Forms.PictureBox()
        Me.picDie2 = New System.Windows.Forms.PictureBox()
        Me.picDie12 = New System.Windows.Forms.PictureBox()
        Me.picDie11 = New System.Windows.Forms.PictureBox()
        Me.picDie10 = New System.Windows.Forms.PictureBox()
        Me.picDie9 = New System.Windows.Forms.PictureBox()
        Me.picDie8 = New System.Windows.Forms.PictureBox()
        Me.picDie7 = New System.Windows.Forms.PictureBox()
        Me.picDie6 = New System.Windows.Forms.PictureBox()
        Me.picDie5 = New System.Windows.Forms.PictureBox()
        Me.picDie4 = New System.Windows.Forms.PictureBox()
        Me.picDie3 = New System.Windows.Forms.PictureBox()
        CType(Me.picDie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRoll
        '
        Me.btnRoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.btnRoll.Location = New System.Drawing.Point(130, 277)
        Me.btnRoll.Name = "btnRoll"
        Me.btnRoll.Size = New System.Drawing.Size(125, 40)
        Me.btnRoll.TabIndex = 12
        Me.btnRoll.Text = "Roll"
        '
        'txtDisplay
        '
        Me.txtDisplay.AutoSize = False
        Me.txtDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisplay.Location = New System.Drawing.Point(20, 333)
        Me.txtDisplay.Multiline = True
        Me.txtDisplay.Name = "txtDisplay"
        Me.txtDisplay.Size = New System.Drawing.Size(337, 125)
        Me.txtDisplay.TabIndex = 13
        '
        'picDie1
        '
        Me.picDie1.Location = New System.Drawing.Point(28, 30)
        Me.picDie1.Name = "picDie1"
        Me.picDie1.Size = New System.Drawing.Size(53, 53)
        Me.picDie1.TabIndex = 14
        Me.picDie1.TabStop = False
        '
        'picDie2
        '
        Me.picDie2.Location = New System.Drawing.Point(119, 30)
        Me.picDie2.Name = "picDie2"
        Me.picDie2.Size = New System.Drawing.Size(53, 53)
        Me.picDie2.TabIndex = 15
        Me.picDie2.TabStop = False
        '
        'picDie12
        '
        Me.picDie12.Location = New System.Drawing.Point(301, 190)
        Me.picDie12.Name = "picDie12"
        Me.picDie12.Size = New System.Drawing.Size(53, 53)
        Me.picDie12.TabIndex = 16
        Me.picDie12.TabStop = False
        '
        'picDie11
        '
        Me.picDie11.Location = New System.Drawing.Point(210, 190)
        Me.picDie11.Name = "picDie11"
        Me.picDie11.Size = New System.Drawing.Size(53, 53)
        Me.picDie11.TabIndex = 17
        Me.picDie11.TabStop = False
        '
        'picDie10
        '
        Me.picDie10.Location = New System.Drawing.Point(119, 190)
        Me.picDie10.Name = "picDie10"
        Me.picDie10.Size = New System.Drawing.Size(53, 53)
        Me.picDie10.TabIndex = 18
        Me.picDie10.TabStop = False
        '
        'picDie9
        '
        Me.picDie9.Location = New System.Drawing.Point(28, 190)
        Me.picDie9.Name = "picDie9"
        Me.picDie9.Size = New System.Drawing.Size(53, 53)
        Me.picDie9.TabIndex = 19
        Me.picDie9.TabStop = False
        '
        'picDie8
        '
        Me.picDie8.Location = New System.Drawing.Point(301, 111)
        Me.picDie8.Name = "picDie8"
        Me.picDie8.Size = New System.Drawing.Size(53, 53)
        Me.picDie8.TabIndex = 20
        Me.picDie8.TabStop = False
        '
        'picDie7
        '
        Me.picDie7.Location = New System.Drawing.Point(210, 111)
        Me.picDie7.Name = "picDie7"
        Me.picDie7.Size = New System.Drawing.Size(53, 53)
        Me.picDie7.TabIndex = 21
        Me.picDie7.TabStop = False
        '
        'picDie6
        '
        Me.picDie6.Location = New System.Drawing.Point(119, 111)
        Me.picDie6.Name = "picDie6"
        Me.picDie6.Size = New System.Drawing.Size(53, 53)
        Me.picDie6.TabIndex = 22
        Me.picDie6.TabStop = False
        '
        'picDie5
        '
        Me.picDie5.Location = New System.Drawing.Point(28, 111)
        Me.picDie5.Name = "picDie5"
        Me.picDie5.Size = New System.Drawing.Size(53, 53)
        Me.picDie5.TabIndex = 23
        Me.picDie5.TabStop = False
        '
        'picDie4
        '
        Me.picDie4.Location = New System.Drawing.Point(301, 30)
        Me.picDie4.Name = "picDie4"
        Me.picDie4.Size = New System.Drawing.Size(53, 53)
        Me.picDie4.TabIndex = 24
        Me.picDie4.TabStop = False
        '
        'picDie3
        '
        Me.picDie3.Location = New System.Drawing.Point(210, 30)
        Me.picDie3.Name = "picDie3"
        Me.picDie3.Size = New System.Drawing.Size(53, 53)
        Me.picDie3.TabIndex = 25
        Me.picDie3.TabStop = False
        '
        'FrmRollTwelveDice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(382, 472)
        Me.Controls.Add(Me.picDie3)
        Me.Controls.Add(Me.picDie4)
        Me.Controls.Add(Me.picDie5)
        Me.Controls.Add(Me.picDie6)
        Me.Controls.Add(Me.picDie7)
        Me.Controls.Add(Me.picDie8)
        Me.Controls.Add(Me.picDie9)
        Me.Controls.Add(Me.picDie10)
        Me.Controls.Add(Me.picDie11)
        Me.Controls.Add(Me.picDie12)
        Me.Controls.Add(Me.picDie2)
        Me.Controls.Add(Me.picDie1)
        Me.Controls.Add(Me.txtDisplay)
        Me.Controls.Add(Me.btnRoll)
        Me.Name = "FrmRollTwelveDice"
        Me.Text = "Roll Twelve Dice"
        CType(Me.picDie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRoll As System.Windows.Forms.Button
    Friend WithEvents txtDisplay As System.Windows.Forms.TextBox
    Friend WithEvents picDie1 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie2 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie12 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie11 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie10 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie9 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie8 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie7 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie6 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie5 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie4 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie3 As System.Windows.Forms.PictureBox

End Class
