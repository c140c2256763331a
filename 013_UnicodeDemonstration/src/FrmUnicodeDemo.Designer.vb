<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmUnicodeDemo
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
        Me.lblEnglish = New System.Windows.Forms.Label
        Me.lblFrench = New System.Windows.Forms.Label
        Me.lblGerman = New System.Windows.Forms.Label
        Me.lblJapanese = New System.Windows.Forms.Label
        Me.lblPortuguese = New System.Windows.Forms.Label
        Me.lblRussian = New System.Windows.Forms.Label
        Me.lblSpanish = New System.Windows.Forms.Label
        Me.lblChinese = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblEnglish
        '
        Me.lblEnglish.AutoSize = True
        Me.lblEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnglish.Location = New System.Drawing.Point(12, 9)
        Me.lblEnglish.Name = "lblEnglish"
        Me.lblEnglish.Size = New System.Drawing.Size(77, 25)
        Me.lblEnglish.TabIndex = 0
        Me.lblEnglish.Text = "Label1"
        '
        'lblFrench
        '
        Me.lblFrench.AutoSize = True
        Me.lblFrench.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrench.Location = New System.Drawing.Point(12, 48)
        Me.lblFrench.Name = "lblFrench"
        Me.lblFrench.Size = New System.Drawing.Size(77, 25)
        Me.lblFrench.TabIndex = 1
        Me.lblFrench.Text = "Label2"
        '
        'lblGerman
        '
        Me.lblGerman.AutoSize = True
        Me.lblGerman.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGerman.Location = New System.Drawing.Point(12, 87)
        Me.lblGerman.Name = "lblGerman"
        Me.lblGerman.Size = New System.Drawing.Size(77, 25)
        Me.lblGerman.TabIndex = 2
        Me.lblGerman.Text = "Label3"
        '
        'lblJapanese
        '
        Me.lblJapanese.AutoSize = True
        Me.lblJapanese.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJapanese.Location = New System.Drawing.Point(12, 126)
        Me.lblJapanese.Name = "lblJapanese"
        Me.lblJapanese.Size = New System.Drawing.Size(77, 25)
        Me.lblJapanese.TabIndex = 3
        Me.lblJapanese.Text = "Label4"
        '
        'lblPortuguese
        '
        Me.lblPortuguese.AutoSize = True
        Me.lblPortuguese.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortuguese.Location = New System.Drawing.Point(332, 9)
        Me.lblPortuguese.Name = "lblPortuguese"
        Me.lblPortuguese.Size = New System.Drawing.Size(77, 25)
        Me.lblPortuguese.TabIndex = 4
        Me.lblPortuguese.Text = "Label5"
        '
        'lblRussian
        '
        Me.lblRussian.AutoSize = True
        Me.lblRussian.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRussian.Location = New System.Drawing.Point(332, 48)
        Me.lblRussian.Name = "lblRussian"
        Me.lblRussian.Size = New System.Drawing.Size(77, 25)
        Me.lblRussian.TabIndex = 5
        Me.lblRussian.Text = "Label6"
        '
        'lblSpanish
        '
        Me.lblSpanish.AutoSize = True
        Me.lblSpanish.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpanish.Location = New System.Drawing.Point(332, 87)
        Me.lblSpanish.Name = "lblSpanish"
        Me.lblSpanish.Size = New System.Drawing.Size(77, 25)
        Me.lblSpanish.TabIndex = 6
        Me.lblSpanish.Text = "Label7"
        '
        'lblChinese
        '
        Me.lblChinese.AutoSize = True
        Me.lblChinese.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChinese.Location = New System.Drawing.Point(332, 126)
        Me.lblChinese.Name = "lblChinese"
        Me.lblChinese.Size = New System.Drawing.Size(77, 25)
        Me.lblChinese.TabIndex = 7
        Me.lblChinese.Text = "Label8"
        '
        'FrmUnicodeDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 163)
        Me.Controls.Add(Me.lblChinese)
        Me.Controls.Add(Me.lblSpanish)
        Me.Controls.Add(Me.lblRussian)
        Me.Controls.Add(Me.lblPortuguese)
        Me.Controls.Add(Me.lblJapanese)
        Me.Controls.Add(Me.lblGerman)
        Me.Controls.Add(Me.lblFrench)
        Me.Controls.Add(Me.lblEnglish)
        Me.Name = "FrmUnicodeDemo"
        Me.Text = "Unicode Demonstration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEnglish As System.Windows.Forms.Label
    Friend WithEvents lblFrench As System.Windows.Forms.Label
    Friend WithEvents lblGerman As System.Windows.Forms.Label
    Friend WithEvents lblJapanese As System.Windows.Forms.Label
    Friend WithEvents lblPortuguese As System.Windows.Forms.Label
    Friend WithEvents lblRussian As System.Windows.Forms.Label
    Friend WithEvents lblSpanish As System.Windows.Forms.Label
    Friend WithEvents lblChinese As System.Windows.Forms.Label

End Class
