<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmValidationTest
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
        Me.lblConsole = New System.Windows.Forms.Label
        Me.btnValidate = New System.Windows.Forms.Button
        Me.cboFiles = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblConsole
        '
        Me.lblConsole.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblConsole.BackColor = System.Drawing.SystemColors.Info
        Me.lblConsole.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblConsole.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblConsole.Location = New System.Drawing.Point(16, 98)
        Me.lblConsole.Name = "lblConsole"
        Me.lblConsole.Size = New System.Drawing.Size(239, 90)
        Me.lblConsole.TabIndex = 8
        '
        'btnValidate
        '
        Me.btnValidate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValidate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.btnValidate.Location = New System.Drawing.Point(16, 52)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(239, 29)
        Me.btnValidate.TabIndex = 7
        Me.btnValidate.Text = "Validate"
        '
        'cboFiles
        '
        Me.cboFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.cboFiles.FormattingEnabled = True
        Me.cboFiles.Items.AddRange(New Object() {"book.xml", "fail.xml"})
        Me.cboFiles.Location = New System.Drawing.Point(16, 12)
        Me.cboFiles.Name = "cboFiles"
        Me.cboFiles.Size = New System.Drawing.Size(239, 24)
        Me.cboFiles.TabIndex = 6
        '
        'FrmValidationTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(271, 201)
        Me.Controls.Add(Me.lblConsole)
        Me.Controls.Add(Me.btnValidate)
        Me.Controls.Add(Me.cboFiles)
        Me.Name = "FrmValidationTest"
        Me.Text = "Validation Test"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lblConsole As System.Windows.Forms.Label
    Private WithEvents btnValidate As System.Windows.Forms.Button
    Private WithEvents cboFiles As System.Windows.Forms.ComboBox

End Class
