<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class FrmListViewTest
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
        Me.components = New System.ComponentModel.Container
        Me.lblDisplay = New System.Windows.Forms.Label
        Me.lblCurrent = New System.Windows.Forms.Label
        Me.lvwBrowser = New System.Windows.Forms.ListView
        Me.fileFolder = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'lblDisplay
        '
        Me.lblDisplay.AutoSize = True
        Me.lblDisplay.Location = New System.Drawing.Point(63, 9)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(0, 13)
        Me.lblDisplay.TabIndex = 5
        '
        'lblCurrent
        '
        Me.lblCurrent.AutoSize = True
        Me.lblCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrent.Location = New System.Drawing.Point(10, 9)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(51, 13)
        Me.lblCurrent.TabIndex = 4
        Me.lblCurrent.Text = "Location:"
        '
        'lvwBrowser
        '
        Me.lvwBrowser.Location = New System.Drawing.Point(12, 32)
        Me.lvwBrowser.Name = "lvwBrowser"
        Me.lvwBrowser.Size = New System.Drawing.Size(494, 197)
        Me.lvwBrowser.SmallImageList = Me.fileFolder
        Me.lvwBrowser.TabIndex = 3
        Me.lvwBrowser.UseCompatibleStateImageBehavior = False
        Me.lvwBrowser.View = System.Windows.Forms.View.List
        '
        'fileFolder
        '
        Me.fileFolder.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.fileFolder.ImageSize = New System.Drawing.Size(16, 16)
        Me.fileFolder.TransparentColor = System.Drawing.Color.Transparent
        '
        'FrmListViewTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 241)
        Me.Controls.Add(Me.lblDisplay)
        Me.Controls.Add(Me.lblCurrent)
        Me.Controls.Add(Me.lvwBrowser)
        Me.Name = "FrmListViewTest"
        Me.Text = "ListViewTest"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents lblCurrent As System.Windows.Forms.Label
    Friend WithEvents lvwBrowser As System.Windows.Forms.ListView
    Friend WithEvents fileFolder As System.Windows.Forms.ImageList
End Class
