<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDisplayLogo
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
        Me.btnSet = New System.Windows.Forms.Button
        Me.label2 = New System.Windows.Forms.Label
        Me.heightTextBox = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.widthTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnSet
        '
        Me.btnSet.Location = New System.Drawing.Point(425, 203)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(109, 27)
        Me.btnSet.TabIndex = 9
        Me.btnSet.Text = "Set"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(422, 113)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(41, 13)
        Me.label2.TabIndex = 8
        Me.label2.Text = "Height:"
        '
        'heightTextBox
        '
        Me.heightTextBox.Location = New System.Drawing.Point(425, 129)
        Me.heightTextBox.Name = "heightTextBox"
        Me.heightTextBox.Size = New System.Drawing.Size(109, 20)
        Me.heightTextBox.TabIndex = 7
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(422, 44)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(38, 13)
        Me.label1.TabIndex = 6
        Me.label1.Text = "Width:"
        '
        'widthTextBox
        '
        Me.widthTextBox.Location = New System.Drawing.Point(425, 60)
        Me.widthTextBox.Name = "widthTextBox"
        Me.widthTextBox.Size = New System.Drawing.Size(109, 20)
        Me.widthTextBox.TabIndex = 5
        '
        'FrmDisplayLogo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 297)
        Me.Controls.Add(Me.btnSet)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.heightTextBox)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.widthTextBox)
        Me.Name = "FrmDisplayLogo"
        Me.Text = "DisplayLogo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents btnSet As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents heightTextBox As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents widthTextBox As System.Windows.Forms.TextBox

End Class
