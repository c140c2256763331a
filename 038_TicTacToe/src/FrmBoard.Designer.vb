Partial Class FrmBoard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmd21 = New System.Windows.Forms.Button()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.cmd00 = New System.Windows.Forms.Button()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.cmd02 = New System.Windows.Forms.Button()
        Me.lbl22 = New System.Windows.Forms.Label()
        Me.cmd11 = New System.Windows.Forms.Button()
        Me.cmd10 = New System.Windows.Forms.Button()
        Me.cmd12 = New System.Windows.Forms.Button()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.lbl00 = New System.Windows.Forms.Label()
        Me.lbl01 = New System.Windows.Forms.Label()
        Me.lbl02 = New System.Windows.Forms.Label()
        Me.cmd01 = New System.Windows.Forms.Button()
        Me.cmd22 = New System.Windows.Forms.Button()
        Me.cmd20 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmd21
        '
        Me.cmd21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd21.Location = New System.Drawing.Point(344, 152)
        Me.cmd21.Name = "cmd21"
        Me.cmd21.Size = New System.Drawing.Size(72, 64)
        Me.cmd21.TabIndex = 1
        Me.cmd21.Text = "Move"
        '
        'lbl11
        '
        Me.lbl11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl11.Font = New System.Drawing.Font("Microsoft Sans Serif", 44.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.Location = New System.Drawing.Point(96, 96)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(72, 72)
        Me.lbl11.TabIndex = 0
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl10
        '
        Me.lbl10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl10.Font = New System.Drawing.Font("Microsoft Sans Serif", 44.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.Location = New System.Drawing.Point(24, 96)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(72, 72)
        Me.lbl10.TabIndex = 0
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd00
        '
        Me.cmd00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd00.Location = New System.Drawing.Point(272, 24)
        Me.cmd00.Name = "cmd00"
        Me.cmd00.Size = New System.Drawing.Size(72, 64)
        Me.cmd00.TabIndex = 1
        Me.cmd00.Text = "Move"
        '
        'lbl12
        '
        Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl12.Font = New System.Drawing.Font("Microsoft Sans Serif", 44.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.Location = New System.Drawing.Point(168, 96)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(72, 72)
        Me.lbl12.TabIndex = 0
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd02
        '
        Me.cmd02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd02.Location = New System.Drawing.Point(416, 24)
        Me.cmd02.Name = "cmd02"
        Me.cmd02.Size = New System.Drawing.Size(72, 64)
        Me.cmd02.TabIndex = 1
        Me.cmd02.Text = "Move"
        '
        'lbl22
        '
        Me.lbl22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl22.Font = New System.Drawing.Font("Microsoft Sans Serif", 44.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl22.Location = New System.Drawing.Point(168, 168)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(72, 72)
        Me.lbl22.TabIndex = 0
        Me.lbl22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd11
        '
        Me.cmd11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd11.Location = New System.Drawing.Point(344, 88)
        Me.cmd11.Name = "cmd11"
        Me.cmd11.Size = New System.Drawing.Size(72, 64)
        Me.cmd11.TabIndex = 1
        Me.cmd11.Text = "Move"
        '
        'cmd10
        '
        Me.cmd10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd10.Location = New System.Drawing.Point(272, 88)
        Me.cmd10.Name = "cmd10"
        Me.cmd10.Size = New System.Drawing.Size(72, 64)
        Me.cmd10.TabIndex = 1
        Me.cmd10.Text = "Move"
        '
        'cmd12
        '
        Me.cmd12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd12.Location = New System.Drawing.Point(416, 88)
        Me.cmd12.Name = "cmd12"
        Me.cmd12.Size = New System.Drawing.Size(72, 64)
        Me.cmd12.TabIndex = 1
        Me.cmd12.Text = "Move"
        '
        'lbl20
        '
        Me.lbl20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl20.Font = New System.Drawing.Font("Microsoft Sans Serif", 44.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl20.Location = New System.Drawing.Point(24, 168)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(72, 72)
        Me.lbl20.TabIndex = 0
        Me.lbl20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl21
        '
        Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl21.Font = New System.Drawing.Font("Microsoft Sans Serif", 44.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.Location = New System.Drawing.Point(96, 168)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(72, 72)
        Me.lbl21.TabIndex = 0
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl00
        '
        Me.lbl00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl00.Font = New System.Drawing.Font("Microsoft Sans Serif", 44.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl00.Location = New System.Drawing.Point(24, 24)
        Me.lbl00.Name = "lbl00"
        Me.lbl00.Size = New System.Drawing.Size(72, 72)
        Me.lbl00.TabIndex = 0
        Me.lbl00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl01
        '
        Me.lbl01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl01.Font = New System.Drawing.Font("Microsoft Sans Serif", 44.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl01.Location = New System.Drawing.Point(96, 24)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(72, 72)
        Me.lbl01.TabIndex = 0
        Me.lbl01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl02
        '
        Me.lbl02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl02.Font = New System.Drawing.Font("Microsoft Sans Serif", 44.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl02.Location = New System.Drawing.Point(168, 24)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(72, 72)
        Me.lbl02.TabIndex = 0
        Me.lbl02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd01
        '
        Me.cmd01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd01.Location = New System.Drawing.Point(344, 24)
        Me.cmd01.Name = "cmd01"
        Me.cmd01.Size = New System.Drawing.Size(72, 64)
        Me.cmd01.TabIndex = 1
        Me.cmd01.Text = "Move"
        '
        'cmd22
        '
        Me.cmd22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd22.Location = New System.Drawing.Point(416, 152)
        Me.cmd22.Name = "cmd22"
        Me.cmd22.Size = New System.Drawing.Size(72, 64)
        Me.cmd22.TabIndex = 1
        Me.cmd22.Text = "Move"
        '
        'cmd20
        '
        Me.cmd20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd20.Location = New System.Drawing.Point(272, 152)
        Me.cmd20.Name = "cmd20"
        Me.cmd20.Size = New System.Drawing.Size(72, 64)
        Me.cmd20.TabIndex = 1
        Me.cmd20.Text = "Move"
        '
        'FrmBoard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 277)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmd22, Me.cmd21, Me.cmd20, Me.cmd12, Me.cmd11, Me.cmd10, Me.cmd02, Me.cmd01, Me.cmd00, Me.lbl22, Me.lbl21, Me.lbl20, Me.lbl12, Me.lbl11, Me.lbl10, Me.lbl02, Me.lbl01, Me.lbl00})
        Me.Name = "FrmBoard"
        Me.Text = "Tic Tac Toe"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmd02 As System.Windows.Forms.Button
    Friend WithEvents lbl00 As System.Windows.Forms.Label
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents lbl02 As System.Windows.Forms.Label
    Friend WithEvents cmd00 As System.Windows.Forms.Button
    Friend WithEvents cmd11 As System.Windows.Forms.Button
    Friend WithEvents cmd10 As System.Windows.Forms.Button
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents cmd01 As System.Windows.Forms.Button
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents cmd12 As System.Windows.Forms.Button
    Friend WithEvents lbl22 As System.Windows.Forms.Label
    Friend WithEvents cmd22 As System.Windows.Forms.Button
    Friend WithEvents cmd21 As System.Windows.Forms.Button
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents cmd20 As System.Windows.Forms.Button
End Class
