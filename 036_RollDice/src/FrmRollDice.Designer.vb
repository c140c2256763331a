<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRollDice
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
        Me.picDie1 = New System.Windows.Forms.PictureBox()
        Me.picDie2 = New System.Windows.Forms.PictureBox()
        Me.picDie3 = New System.Windows.Forms.PictureBox()
        Me.picDie4 = New System.Windows.Forms.PictureBox()
        CType(Me.picDie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDie4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRoll
        '
        Me.btnRoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRoll.Location = New System.Drawing.Point(56, 193)
        Me.btnRoll.Name = "btnRoll"
        Me.btnRoll.Size = New System.Drawing.Size(125, 40)
        Me.btnRoll.TabIndex = 4
        Me.btnRoll.Text = "Roll"
        '
        'picDie1
        '
        Me.picDie1.Location = New System.Drawing.Point(41, 26)
        Me.picDie1.Name = "picDie1"
        Me.picDie1.Size = New System.Drawing.Size(53, 53)
        Me.picDie1.TabIndex = 5
        Me.picDie1.TabStop = False
        '
        'picDie2
        '
        Me.picDie2.Location = New System.Drawing.Point(146, 26)
        Me.picDie2.Name = "picDie2"
        Me.picDie2.Size = New System.Drawing.Size(53, 53)
        Me.picDie2.TabIndex = 6
        Me.picDie2.TabStop = False
        '
        'picDie3
        '
        Me.picDie3.Location = New System.Drawing.Point(41, 106)
        Me.picDie3.Name = "picDie3"
        Me.picDie3.Size = New System.Drawing.Size(53, 53)
        Me.picDie3.TabIndex = 7
        Me.picDie3.TabStop = False
        '
        'picDie4
        '
        Me.picDie4.Location = New System.Drawing.Point(146, 106)
        Me.picDie4.Name = "picDie4"
        Me.picDie4.Size = New System.Drawing.Size(53, 53)
        Me.picDie4.TabIndex = 8
        Me.picDie4.TabStop = False
        '
        'FrmRollDice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(241, 247)
        Me.Controls.Add(Me.picDie4)
        Me.Controls.Add(Me.picDie3)
        Me.Controls.Add(Me.picDie2)
        Me.Controls.Add(Me.picDie1)
        Me.Controls.Add(Me.btnRoll)
        Me.Name = "FrmRollDice"
        Me.Text = "Roll Dice"
        CType(Me.picDie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDie4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRoll As System.Windows.Forms.Button
    Friend WithEvents picDie1 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie2 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie3 As System.Windows.Forms.PictureBox
    Friend WithEvents picDie4 As System.Windows.Forms.PictureBox

End Class
