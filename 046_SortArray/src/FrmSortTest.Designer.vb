<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSortTest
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
        Me.lblOriginal = New System.Windows.Forms.Label()
        Me.lblSorted = New System.Windows.Forms.Label()
        Me.txtOriginal = New System.Windows.Forms.TextBox()
        Me.txtSorted = New System.Windows.Forms.TextBox()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.btnSort = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblOriginal
        '
        Me.lblOriginal.AutoSize = True
        Me.lblOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOriginal.Location = New System.Drawing.Point(29, 22)
        Me.lblOriginal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOriginal.Name = "lblOriginal"
        Me.lblOriginal.Size = New System.Drawing.Size(106, 20)
        Me.lblOriginal.TabIndex = 0
        Me.lblOriginal.Text = "Original values"
        '
        'lblSorted
        '
        Me.lblSorted.AutoSize = True
        Me.lblSorted.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSorted.Location = New System.Drawing.Point(200, 22)
        Me.lblSorted.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSorted.Name = "lblSorted"
        Me.lblSorted.Size = New System.Drawing.Size(101, 20)
        Me.lblSorted.TabIndex = 1
        Me.lblSorted.Text = "Sorted values"
        '
        'txtOriginal
        '
        Me.txtOriginal.AutoSize = False
        Me.txtOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOriginal.Location = New System.Drawing.Point(13, 59)
        Me.txtOriginal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOriginal.Multiline = True
        Me.txtOriginal.Name = "txtOriginal"
        Me.txtOriginal.Size = New System.Drawing.Size(148, 211)
        Me.txtOriginal.TabIndex = 2
        Me.txtOriginal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSorted
        '
        Me.txtSorted.AutoSize = False
        Me.txtSorted.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSorted.Location = New System.Drawing.Point(179, 59)
        Me.txtSorted.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSorted.Multiline = True
        Me.txtSorted.Name = "txtSorted"
        Me.txtSorted.Size = New System.Drawing.Size(148, 211)
        Me.txtSorted.TabIndex = 3
        Me.txtSorted.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnCreate
        '
        Me.btnCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreate.Location = New System.Drawing.Point(13, 290)
        Me.btnCreate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(150, 60)
        Me.btnCreate.TabIndex = 4
        Me.btnCreate.Text = "Create random data"
        '
        'btnSort
        '
        Me.btnSort.Enabled = False
        Me.btnSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSort.Location = New System.Drawing.Point(179, 290)
        Me.btnSort.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(150, 60)
        Me.btnSort.TabIndex = 5
        Me.btnSort.Text = "Sort"
        '
        'FrmSortTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 361)
        Me.Controls.Add(Me.btnSort)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.txtSorted)
        Me.Controls.Add(Me.txtOriginal)
        Me.Controls.Add(Me.lblSorted)
        Me.Controls.Add(Me.lblOriginal)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmSortTest"
        Me.Text = "Sort Array"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOriginal As System.Windows.Forms.Label
    Friend WithEvents lblSorted As System.Windows.Forms.Label
    Friend WithEvents txtOriginal As System.Windows.Forms.TextBox
    Friend WithEvents txtSorted As System.Windows.Forms.TextBox
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents btnSort As System.Windows.Forms.Button
End Class
