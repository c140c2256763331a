Namespace Global.DisplayQueryResult

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FrmDisplayQueryResult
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
            Me.components = New System.ComponentModel.Container()
            Me.BooksDataSet = New DisplayQueryResult.BooksDataSet()
            Me.TitlesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
            Me.TitlesTableAdapter = New DisplayQueryResult.BooksDataSetTableAdapters.TitlesTableAdapter()
            Me.queriesComboBox = New System.Windows.Forms.ComboBox()
            Me.TitlesDataGridView = New System.Windows.Forms.DataGridView()
            CType(Me.TitlesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TitlesDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'TitlesBindingSource
            '
            Me.TitlesBindingSource.DataMember = "Titles"
            Me.TitlesBindingSource.DataSource = Me.BooksDataSet
            '
            'queriesComboBox
            '
            Me.queriesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.queriesComboBox.Items.AddRange(New Object() {"All titles", "Titles with copyright 2006", "Titles ending with ""How to Program"""})
            Me.queriesComboBox.Location = New System.Drawing.Point(12, 12)
            Me.queriesComboBox.Name = "queriesComboBox"
            Me.queriesComboBox.Size = New System.Drawing.Size(460, 21)
            Me.queriesComboBox.TabIndex = 0
            '
            'TitlesDataGridView
            '
            Me.TitlesDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TitlesDataGridView.AllowUserToAddRows = False
            Me.TitlesDataGridView.DataSource = Me.TitlesBindingSource
            Me.TitlesDataGridView.Location = New System.Drawing.Point(12, 45)
            Me.TitlesDataGridView.Name = "TitlesDataGridView"
            Me.TitlesDataGridView.ReadOnly = True
            Me.TitlesDataGridView.Size = New System.Drawing.Size(460, 250)
            Me.TitlesDataGridView.TabIndex = 1
            '
            'FrmDisplayQueryResult
            '
            Me.ClientSize = New System.Drawing.Size(484, 307)
            Me.Controls.Add(Me.queriesComboBox)
            Me.Controls.Add(Me.TitlesDataGridView)
            Me.Name = "FrmDisplayQueryResult"
            Me.Text = "Display Query Result"
            CType(Me.TitlesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TitlesDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents BooksDataSet As DisplayQueryResult.BooksDataSet
        Friend WithEvents TitlesBindingSource As System.Windows.Forms.BindingSource
        Friend WithEvents TitlesTableAdapter As DisplayQueryResult.BooksDataSetTableAdapters.TitlesTableAdapter
        Friend WithEvents queriesComboBox As System.Windows.Forms.ComboBox
        Friend WithEvents TitlesDataGridView As System.Windows.Forms.DataGridView

    End Class

End Namespace
