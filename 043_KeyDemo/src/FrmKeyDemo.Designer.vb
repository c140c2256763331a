<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKeyDemo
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
        Me.lblKeyInfo = New System.Windows.Forms.Label
        Me.lblChar = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblKeyInfo
        '
        Me.lblKeyInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeyInfo.Location = New System.Drawing.Point(16, 51)
        Me.lblKeyInfo.Name = "lblKeyInfo"
        Me.lblKeyInfo.Size = New System.Drawing.Size(168, 151)
        Me.lblKeyInfo.TabIndex = 3
        Me.lblKeyInfo.Text = "A Key..."
        '
        'lblChar
        '
        Me.lblChar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChar.Location = New System.Drawing.Point(16, 14)
        Me.lblChar.Name = "lblChar"
        Me.lblChar.Size = New System.Drawing.Size(168, 20)
        Me.lblChar.TabIndex = 2
        Me.lblChar.Text = "Just Press"
        '
        'FrmKeyDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(200, 217)
        Me.Controls.Add(Me.lblKeyInfo)
        Me.Controls.Add(Me.lblChar)
        Me.Name = "FrmKeyDemo"
        Me.Text = "KeyDemo"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblKeyInfo As System.Windows.Forms.Label
    Friend WithEvents lblChar As System.Windows.Forms.Label

End Class
