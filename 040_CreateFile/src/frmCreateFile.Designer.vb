<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateFile
    Inherits BankLibrary.frmBankUI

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
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtBalance
        '
        Me.txtBalance.Location = New System.Drawing.Point(149, 184)
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(149, 138)
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(149, 91)
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(149, 44)
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(49, 187)
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(49, 145)
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(50, 98)
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(50, 53)
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(232, 229)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(86, 31)
        Me.btnExit.TabIndex = 18
        Me.btnExit.Text = "Exit"
        '
        'btnEnter
        '
        Me.btnEnter.Enabled = False
        Me.btnEnter.Location = New System.Drawing.Point(136, 229)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(86, 31)
        Me.btnEnter.TabIndex = 17
        Me.btnEnter.Text = "Enter"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(37, 229)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(86, 31)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Text = "Save As"
        '
        'frmCreateFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 293)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnEnter)
        Me.Controls.Add(Me.btnSave)
        Me.Name = "frmCreateFile"
        Me.Text = "Creating a Sequential File"
        Me.Controls.SetChildIndex(Me.label1, 0)
        Me.Controls.SetChildIndex(Me.label2, 0)
        Me.Controls.SetChildIndex(Me.label3, 0)
        Me.Controls.SetChildIndex(Me.label4, 0)
        Me.Controls.SetChildIndex(Me.txtAccount, 0)
        Me.Controls.SetChildIndex(Me.txtFirstName, 0)
        Me.Controls.SetChildIndex(Me.txtLastName, 0)
        Me.Controls.SetChildIndex(Me.txtBalance, 0)
        Me.Controls.SetChildIndex(Me.btnSave, 0)
        Me.Controls.SetChildIndex(Me.btnEnter, 0)
        Me.Controls.SetChildIndex(Me.btnExit, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnExit As System.Windows.Forms.Button
    Private WithEvents btnEnter As System.Windows.Forms.Button
    Private WithEvents btnSave As System.Windows.Forms.Button

End Class
