<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmXmlDom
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
        Me.treeXml = New System.Windows.Forms.TreeView
        Me.SuspendLayout()
        '
        'treeXml
        '
        Me.treeXml.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.treeXml.Location = New System.Drawing.Point(13, 12)
        Me.treeXml.Name = "treeXml"
        Me.treeXml.Size = New System.Drawing.Size(312, 256)
        Me.treeXml.TabIndex = 9
        '
        'FrmXmlDom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(338, 281)
        Me.Controls.Add(Me.treeXml)
        Me.Name = "FrmXmlDom"
        Me.Text = "XML in a TreeView"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents treeXml As System.Windows.Forms.TreeView

End Class
