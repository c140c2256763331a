<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDateTimePickerTest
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
        Me.lblDropOff = New System.Windows.Forms.Label()
        Me.lblDelivery = New System.Windows.Forms.Label()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.dropOffDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'lblDropOff
        '
        Me.lblDropOff.AutoSize = True
        Me.lblDropOff.Location = New System.Drawing.Point(30, 23)
        Me.lblDropOff.Name = "lblDropOff"
        Me.lblDropOff.Size = New System.Drawing.Size(76, 13)
        Me.lblDropOff.TabIndex = 7
        Me.lblDropOff.Text = "Drop Off Date:"
        '
        'lblDelivery
        '
        Me.lblDelivery.AutoSize = True
        Me.lblDelivery.Location = New System.Drawing.Point(30, 95)
        Me.lblDelivery.Name = "lblDelivery"
        Me.lblDelivery.Size = New System.Drawing.Size(123, 13)
        Me.lblDelivery.TabIndex = 6
        Me.lblDelivery.Text = "Estimated Delivery Date:"
        '
        'lblOutput
        '
        Me.lblOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutput.Location = New System.Drawing.Point(31, 108)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(200, 23)
        Me.lblOutput.TabIndex = 5
        '
        'dropOffDateTimePicker
        '
        Me.dropOffDateTimePicker.Location = New System.Drawing.Point(31, 39)
        Me.dropOffDateTimePicker.Name = "dropOffDateTimePicker"
        Me.dropOffDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.dropOffDateTimePicker.TabIndex = 4
        '
        'FrmDateTimePickerTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(262, 235)
        Me.Controls.Add(Me.lblDropOff)
        Me.Controls.Add(Me.lblDelivery)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.dropOffDateTimePicker)
        Me.Name = "FrmDateTimePickerTest"
        Me.Text = "DateTimePickerTest"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lblDropOff As System.Windows.Forms.Label
    Private WithEvents lblDelivery As System.Windows.Forms.Label
    Private WithEvents lblOutput As System.Windows.Forms.Label
    Private WithEvents dropOffDateTimePicker As System.Windows.Forms.DateTimePicker

End Class
