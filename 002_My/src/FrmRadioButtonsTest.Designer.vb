Namespace RadioButtonsTest

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FrmRadioButtonsTest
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

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.radOne = New System.Windows.Forms.RadioButton()
            Me.radTwo = New System.Windows.Forms.RadioButton()
            Me.radThree = New System.Windows.Forms.RadioButton()
            Me.lblChecked = New System.Windows.Forms.Label()
            Me.SuspendLayout()
            '
            'radOne
            '
            Me.radOne.Location = New System.Drawing.Point(20, 20)
            Me.radOne.Name = "radOne"
            Me.radOne.Size = New System.Drawing.Size(100, 24)
            Me.radOne.TabIndex = 0
            Me.radOne.Text = "One"
            '
            'radTwo
            '
            Me.radTwo.Location = New System.Drawing.Point(20, 50)
            Me.radTwo.Name = "radTwo"
            Me.radTwo.Size = New System.Drawing.Size(100, 24)
            Me.radTwo.TabIndex = 1
            Me.radTwo.Text = "Two"
            '
            'radThree
            '
            Me.radThree.Location = New System.Drawing.Point(20, 80)
            Me.radThree.Name = "radThree"
            Me.radThree.Size = New System.Drawing.Size(100, 24)
            Me.radThree.TabIndex = 2
            Me.radThree.Text = "Three"
            '
            'lblChecked
            '
            Me.lblChecked.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lblChecked.Location = New System.Drawing.Point(20, 115)
            Me.lblChecked.Name = "lblChecked"
            Me.lblChecked.Size = New System.Drawing.Size(200, 23)
            Me.lblChecked.TabIndex = 3
            '
            'FrmRadioButtonsTest
            '
            Me.ClientSize = New System.Drawing.Size(240, 160)
            Me.Controls.Add(Me.radOne)
            Me.Controls.Add(Me.radTwo)
            Me.Controls.Add(Me.radThree)
            Me.Controls.Add(Me.lblChecked)
            Me.Name = "FrmRadioButtonsTest"
            Me.Text = "RadioButtonsTest"
            Me.ResumeLayout(False)

        End Sub
        Private WithEvents radOne As System.Windows.Forms.RadioButton
        Private WithEvents radTwo As System.Windows.Forms.RadioButton
        Private WithEvents radThree As System.Windows.Forms.RadioButton
        Private WithEvents lblChecked As System.Windows.Forms.Label

    End Class

End Namespace
