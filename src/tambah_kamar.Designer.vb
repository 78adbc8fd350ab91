<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tambah_kamar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btTutup = New System.Windows.Forms.Button()
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dgvSumberKamar = New System.Windows.Forms.DataGridView()
        Me.idsumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.namasumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hargamalam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hargaminggu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hargabulan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvSumberKamar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(133, 10)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(277, 23)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(133, 40)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(277, 23)
        Me.TextBox2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nama Kamar"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Keterangan"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btTutup)
        Me.Panel1.Controls.Add(Me.btSimpan)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 345)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(595, 72)
        Me.Panel1.TabIndex = 96
        '
        'btTutup
        '
        Me.btTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTutup.Location = New System.Drawing.Point(428, 7)
        Me.btTutup.Margin = New System.Windows.Forms.Padding(4)
        Me.btTutup.Name = "btTutup"
        Me.btTutup.Size = New System.Drawing.Size(153, 54)
        Me.btTutup.TabIndex = 1
        Me.btTutup.Text = "Tutup"
        Me.btTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btTutup.UseVisualStyleBackColor = True
        '
        'btSimpan
        '
        Me.btSimpan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSimpan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSimpan.Location = New System.Drawing.Point(267, 7)
        Me.btSimpan.Margin = New System.Windows.Forms.Padding(4)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(153, 54)
        Me.btSimpan.TabIndex = 0
        Me.btSimpan.Text = "Simpan"
        Me.btSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpan.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(416, 8)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(65, 25)
        Me.CheckBox1.TabIndex = 103
        Me.CheckBox1.Text = "Aktif"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(595, 80)
        Me.Panel2.TabIndex = 104
        '
        'dgvSumberKamar
        '
        Me.dgvSumberKamar.AllowUserToAddRows = False
        Me.dgvSumberKamar.AllowUserToDeleteRows = False
        Me.dgvSumberKamar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSumberKamar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idsumber, Me.namasumber, Me.hargamalam, Me.hargaminggu, Me.hargabulan})
        Me.dgvSumberKamar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSumberKamar.Location = New System.Drawing.Point(0, 80)
        Me.dgvSumberKamar.Name = "dgvSumberKamar"
        Me.dgvSumberKamar.Size = New System.Drawing.Size(595, 265)
        Me.dgvSumberKamar.TabIndex = 105
        '
        'idsumber
        '
        Me.idsumber.DataPropertyName = "idsumber"
        Me.idsumber.HeaderText = "idsumber"
        Me.idsumber.Name = "idsumber"
        Me.idsumber.Visible = False
        '
        'namasumber
        '
        Me.namasumber.DataPropertyName = "namasumber"
        Me.namasumber.HeaderText = "Sumber"
        Me.namasumber.Name = "namasumber"
        '
        'hargamalam
        '
        Me.hargamalam.DataPropertyName = "hargamalam"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "#,0.###"
        DataGridViewCellStyle7.NullValue = "0"
        Me.hargamalam.DefaultCellStyle = DataGridViewCellStyle7
        Me.hargamalam.HeaderText = "Harga/Malam"
        Me.hargamalam.Name = "hargamalam"
        '
        'hargaminggu
        '
        Me.hargaminggu.DataPropertyName = "hargaminggu"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "#,0.###"
        DataGridViewCellStyle8.NullValue = "0"
        Me.hargaminggu.DefaultCellStyle = DataGridViewCellStyle8
        Me.hargaminggu.HeaderText = "Harga/Minggu"
        Me.hargaminggu.Name = "hargaminggu"
        '
        'hargabulan
        '
        Me.hargabulan.DataPropertyName = "hargabulan"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "#,0.###"
        DataGridViewCellStyle9.NullValue = "0"
        Me.hargabulan.DefaultCellStyle = DataGridViewCellStyle9
        Me.hargabulan.HeaderText = "Harga/Bulan"
        Me.hargabulan.Name = "hargabulan"
        '
        'tambah_kamar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 417)
        Me.Controls.Add(Me.dgvSumberKamar)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "tambah_kamar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kamar"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgvSumberKamar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btTutup As System.Windows.Forms.Button
    Friend WithEvents btSimpan As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgvSumberKamar As System.Windows.Forms.DataGridView
    Friend WithEvents idsumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents namasumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hargamalam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hargaminggu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hargabulan As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
