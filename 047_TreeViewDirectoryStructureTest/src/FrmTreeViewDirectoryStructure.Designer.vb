<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTreeViewDirectoryStructure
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
        Me.btnEnter = New System.Windows.Forms.Button
        Me.txtInput = New System.Windows.Forms.TextBox
        Me.lblPrompt = New System.Windows.Forms.Label
        Me.treDirectory = New System.Windows.Forms.TreeView
        Me.SuspendLayout()
        '
        'btnEnter
        '
        Me.btnEnter.Location = New System.Drawing.Point(222, 25)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(75, 20)
        Me.btnEnter.TabIndex = 7
        Me.btnEnter.Text = "Enter"
        '
        'txtInput
        '
        Me.txtInput.Location = New System.Drawing.Point(13, 25)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(203, 20)
        Me.txtInput.TabIndex = 6
        '
        'lblPrompt
        '
        Me.lblPrompt.AutoSize = True
        Me.lblPrompt.Location = New System.Drawing.Point(10, 9)
        Me.lblPrompt.Name = "lblPrompt"
        Me.lblPrompt.Size = New System.Drawing.Size(273, 13)
        Me.lblPrompt.TabIndex = 5
        Me.lblPrompt.Text = "Enter the full path to the directory you would like to view:"
        '
        'treDirectory
        '
        Me.treDirectory.Location = New System.Drawing.Point(13, 53)
        Me.treDirectory.Name = "treDirectory"
        Me.treDirectory.Size = New System.Drawing.Size(284, 265)
        Me.treDirectory.TabIndex = 4
        '
        'FrmTreeViewDirectoryStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(311, 330)
        Me.Controls.Add(Me.btnEnter)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.lblPrompt)
        Me.Controls.Add(Me.treDirectory)
        Me.Name = "FrmTreeViewDirectoryStructure"
        Me.Text = "TreeViewDirectoryStructure"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents lblPrompt As System.Windows.Forms.Label
    Friend WithEvents treDirectory As System.Windows.Forms.TreeView

End Class
