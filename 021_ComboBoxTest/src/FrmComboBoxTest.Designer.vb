<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmComboBoxTest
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
        Me.cboImage = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'cboImage
        '
        Me.cboImage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboImage.FormattingEnabled = True
        Me.cboImage.Items.AddRange(New Object() {"Circle", "Square", "Ellipse", "Pie", "Filled Circle", "Filled Square", "Filled Ellipse", "Filled Pie"})
        Me.cboImage.Location = New System.Drawing.Point(12, 12)
        Me.cboImage.Name = "cboImage"
        Me.cboImage.Size = New System.Drawing.Size(151, 28)
        Me.cboImage.TabIndex = 1
        '
        'FrmComboBoxTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(264, 216)
        Me.Controls.Add(Me.cboImage)
        Me.Name = "FrmComboBoxTest"
        Me.Text = "ComboBoxTest"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents cboImage As System.Windows.Forms.ComboBox

End Class
