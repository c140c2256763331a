<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmShowColors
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
        Me.btnColorValue = New System.Windows.Forms.Button
        Me.btnColorName = New System.Windows.Forms.Button
        Me.grpFrontColor = New System.Windows.Forms.GroupBox
        Me.txtRed = New System.Windows.Forms.TextBox
        Me.txtGreen = New System.Windows.Forms.TextBox
        Me.txtBlue = New System.Windows.Forms.TextBox
        Me.txtAlpha = New System.Windows.Forms.TextBox
        Me.grpBackColor = New System.Windows.Forms.GroupBox
        Me.txtColorName = New System.Windows.Forms.TextBox
        Me.grpFrontColor.SuspendLayout()
        Me.grpBackColor.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnColorValue
        '
        Me.btnColorValue.Location = New System.Drawing.Point(256, 21)
        Me.btnColorValue.Name = "btnColorValue"
        Me.btnColorValue.Size = New System.Drawing.Size(108, 24)
        Me.btnColorValue.TabIndex = 6
        Me.btnColorValue.Text = "Set Color Value"
        '
        'btnColorName
        '
        Me.btnColorName.Location = New System.Drawing.Point(256, 29)
        Me.btnColorName.Name = "btnColorName"
        Me.btnColorName.Size = New System.Drawing.Size(108, 24)
        Me.btnColorName.TabIndex = 1
        Me.btnColorName.Text = "Set Color Name"
        '
        'grpFrontColor
        '
        Me.grpFrontColor.Controls.Add(Me.btnColorValue)
        Me.grpFrontColor.Controls.Add(Me.txtRed)
        Me.grpFrontColor.Controls.Add(Me.txtGreen)
        Me.grpFrontColor.Controls.Add(Me.txtBlue)
        Me.grpFrontColor.Controls.Add(Me.txtAlpha)
        Me.grpFrontColor.Location = New System.Drawing.Point(23, 302)
        Me.grpFrontColor.Name = "grpFrontColor"
        Me.grpFrontColor.Size = New System.Drawing.Size(392, 65)
        Me.grpFrontColor.TabIndex = 10
        Me.grpFrontColor.TabStop = False
        Me.grpFrontColor.Text = "Set Front Color Value"
        '
        'txtRed
        '
        Me.txtRed.Location = New System.Drawing.Point(75, 21)
        Me.txtRed.Name = "txtRed"
        Me.txtRed.Size = New System.Drawing.Size(46, 20)
        Me.txtRed.TabIndex = 3
        '
        'txtGreen
        '
        Me.txtGreen.Location = New System.Drawing.Point(127, 21)
        Me.txtGreen.Name = "txtGreen"
        Me.txtGreen.Size = New System.Drawing.Size(46, 20)
        Me.txtGreen.TabIndex = 4
        '
        'txtBlue
        '
        Me.txtBlue.Location = New System.Drawing.Point(179, 21)
        Me.txtBlue.Name = "txtBlue"
        Me.txtBlue.Size = New System.Drawing.Size(46, 20)
        Me.txtBlue.TabIndex = 5
        '
        'txtAlpha
        '
        Me.txtAlpha.Location = New System.Drawing.Point(23, 21)
        Me.txtAlpha.Name = "txtAlpha"
        Me.txtAlpha.Size = New System.Drawing.Size(46, 20)
        Me.txtAlpha.TabIndex = 2
        '
        'grpBackColor
        '
        Me.grpBackColor.Controls.Add(Me.btnColorName)
        Me.grpBackColor.Controls.Add(Me.txtColorName)
        Me.grpBackColor.Location = New System.Drawing.Point(23, 210)
        Me.grpBackColor.Name = "grpBackColor"
        Me.grpBackColor.Size = New System.Drawing.Size(392, 72)
        Me.grpBackColor.TabIndex = 9
        Me.grpBackColor.TabStop = False
        Me.grpBackColor.Text = "Set Back Color Name"
        '
        'txtColorName
        '
        Me.txtColorName.Location = New System.Drawing.Point(22, 29)
        Me.txtColorName.Name = "txtColorName"
        Me.txtColorName.Size = New System.Drawing.Size(205, 20)
        Me.txtColorName.TabIndex = 0
        '
        'FrmShowColors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 391)
        Me.Controls.Add(Me.grpFrontColor)
        Me.Controls.Add(Me.grpBackColor)
        Me.Name = "FrmShowColors"
        Me.Text = "ShowColors"
        Me.grpFrontColor.ResumeLayout(False)
        Me.grpFrontColor.PerformLayout()
        Me.grpBackColor.ResumeLayout(False)
        Me.grpBackColor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents btnColorValue As System.Windows.Forms.Button
    Private WithEvents btnColorName As System.Windows.Forms.Button
    Private WithEvents grpFrontColor As System.Windows.Forms.GroupBox
    Private WithEvents txtRed As System.Windows.Forms.TextBox
    Private WithEvents txtGreen As System.Windows.Forms.TextBox
    Private WithEvents txtBlue As System.Windows.Forms.TextBox
    Private WithEvents txtAlpha As System.Windows.Forms.TextBox
    Private WithEvents grpBackColor As System.Windows.Forms.GroupBox
    Private WithEvents txtColorName As System.Windows.Forms.TextBox

End Class
