<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmShowColorsComplex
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
        Me.btnTextColor = New System.Windows.Forms.Button()
        Me.btnBackgroundColor = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnTextColor
        '
        Me.btnTextColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTextColor.Location = New System.Drawing.Point(43, 100)
        Me.btnTextColor.Name = "btnTextColor"
        Me.btnTextColor.Size = New System.Drawing.Size(252, 38)
        Me.btnTextColor.TabIndex = 3
        Me.btnTextColor.Text = "Change Text Color"
        '
        'btnBackgroundColor
        '
        Me.btnBackgroundColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackgroundColor.Location = New System.Drawing.Point(43, 37)
        Me.btnBackgroundColor.Name = "btnBackgroundColor"
        Me.btnBackgroundColor.Size = New System.Drawing.Size(252, 41)
        Me.btnBackgroundColor.TabIndex = 2
        Me.btnBackgroundColor.Text = "Change Background Color"
        '
        'FrmShowColorsComplex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(338, 174)
        Me.Controls.Add(Me.btnTextColor)
        Me.Controls.Add(Me.btnBackgroundColor)
        Me.Name = "FrmShowColorsComplex"
        Me.Text = "ShowColorsComplex"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents btnTextColor As System.Windows.Forms.Button
    Private WithEvents btnBackgroundColor As System.Windows.Forms.Button

End Class
