<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLinkLabelTest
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
        Me.lnklblNotepad = New System.Windows.Forms.LinkLabel
        Me.lnklblBrirador = New System.Windows.Forms.LinkLabel
        Me.lnklblCDrive = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'lnklblNotepad
        '
        Me.lnklblNotepad.AutoSize = True
        Me.lnklblNotepad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblNotepad.Location = New System.Drawing.Point(29, 117)
        Me.lnklblNotepad.Name = "lnklblNotepad"
        Me.lnklblNotepad.Size = New System.Drawing.Size(152, 20)
        Me.lnklblNotepad.TabIndex = 5
        Me.lnklblNotepad.TabStop = True
        Me.lnklblNotepad.Text = "Click to run Notepad"
        '
        'lnklblBrirador
        '
        Me.lnklblBrirador.AutoSize = True
        Me.lnklblBrirador.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblBrirador.Location = New System.Drawing.Point(29, 71)
        Me.lnklblBrirador.Name = "lnklblBrirador"
        Me.lnklblBrirador.Size = New System.Drawing.Size(203, 20)
        Me.lnklblBrirador.TabIndex = 4
        Me.lnklblBrirador.TabStop = True
        Me.lnklblBrirador.Text = "Click to visit www.publisher.example"
        '
        'lnklblCDrive
        '
        Me.lnklblCDrive.AutoSize = True
        Me.lnklblCDrive.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblCDrive.Location = New System.Drawing.Point(29, 27)
        Me.lnklblCDrive.Name = "lnklblCDrive"
        Me.lnklblCDrive.Size = New System.Drawing.Size(138, 20)
        Me.lnklblCDrive.TabIndex = 3
        Me.lnklblCDrive.TabStop = True
        Me.lnklblCDrive.Text = "Click to browse C:\"
        '
        'FrmLinkLabelTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(261, 164)
        Me.Controls.Add(Me.lnklblNotepad)
        Me.Controls.Add(Me.lnklblBrirador)
        Me.Controls.Add(Me.lnklblCDrive)
        Me.Name = "FrmLinkLabelTest"
        Me.Text = "LinkLabelTest"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lnklblNotepad As System.Windows.Forms.LinkLabel
    Private WithEvents lnklblBrirador As System.Windows.Forms.LinkLabel
    Private WithEvents lnklblCDrive As System.Windows.Forms.LinkLabel

End Class
