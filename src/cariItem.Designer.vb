<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cariItem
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbSatuanMerger = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btBuatBaru = New System.Windows.Forms.Button()
        Me.cbPilihSemua = New System.Windows.Forms.CheckBox()
        Me.btTutup = New System.Windows.Forms.Button()
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cbAscDesc = New System.Windows.Forms.ComboBox()
        Me.cborder = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelBarangJasa = New System.Windows.Forms.Panel()
        Me.rbJasa = New System.Windows.Forms.RadioButton()
        Me.rbBarang = New System.Windows.Forms.RadioButton()
        Me.rbSemuaBarangjasa = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbSama = New System.Windows.Forms.RadioButton()
        Me.rbAkhiran = New System.Windows.Forms.RadioButton()
        Me.rbAwalan = New System.Windows.Forms.RadioButton()
        Me.rbMengandung = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btCari = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cbPilihanFilter = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbLevelHarga = New System.Windows.Forms.Label()
        Me.PanelReturAwalGanti = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PanelReturTanggal = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslCountData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFirst = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPrev = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbNoPaginasi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbTotalPaginasi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbNext = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbLast = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PanelBarangJasa.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.PanelReturAwalGanti.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReturTanggal.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(190, 8)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(390, 27)
        Me.TextBox1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cbSatuanMerger)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.btBuatBaru)
        Me.Panel1.Controls.Add(Me.cbPilihSemua)
        Me.Panel1.Controls.Add(Me.btTutup)
        Me.Panel1.Controls.Add(Me.btSimpan)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 423)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1064, 88)
        Me.Panel1.TabIndex = 96
        '
        'cbSatuanMerger
        '
        Me.cbSatuanMerger.AutoSize = True
        Me.cbSatuanMerger.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSatuanMerger.Location = New System.Drawing.Point(123, 9)
        Me.cbSatuanMerger.Name = "cbSatuanMerger"
        Me.cbSatuanMerger.Size = New System.Drawing.Size(176, 21)
        Me.cbSatuanMerger.TabIndex = 7
        Me.cbSatuanMerger.Text = "Tampilkan Rinci Satuan"
        Me.cbSatuanMerger.UseVisualStyleBackColor = True
        Me.cbSatuanMerger.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(315, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Barcode Satuan 2 dst tidak akan muncul di daftar ini"
        Me.Label7.Visible = False
        '
        'btBuatBaru
        '
        Me.btBuatBaru.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btBuatBaru.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBuatBaru.Location = New System.Drawing.Point(475, 7)
        Me.btBuatBaru.Margin = New System.Windows.Forms.Padding(5)
        Me.btBuatBaru.Name = "btBuatBaru"
        Me.btBuatBaru.Size = New System.Drawing.Size(178, 66)
        Me.btBuatBaru.TabIndex = 5
        Me.btBuatBaru.Text = "Buat Baru"
        Me.btBuatBaru.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btBuatBaru.UseVisualStyleBackColor = True
        '
        'cbPilihSemua
        '
        Me.cbPilihSemua.AutoSize = True
        Me.cbPilihSemua.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPilihSemua.Location = New System.Drawing.Point(17, 9)
        Me.cbPilihSemua.Name = "cbPilihSemua"
        Me.cbPilihSemua.Size = New System.Drawing.Size(100, 21)
        Me.cbPilihSemua.TabIndex = 4
        Me.cbPilihSemua.Text = "Pilih Semua"
        Me.cbPilihSemua.UseVisualStyleBackColor = True
        '
        'btTutup
        '
        Me.btTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTutup.Location = New System.Drawing.Point(869, 9)
        Me.btTutup.Margin = New System.Windows.Forms.Padding(5)
        Me.btTutup.Name = "btTutup"
        Me.btTutup.Size = New System.Drawing.Size(178, 66)
        Me.btTutup.TabIndex = 3
        Me.btTutup.Text = "Tutup"
        Me.btTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btTutup.UseVisualStyleBackColor = True
        '
        'btSimpan
        '
        Me.btSimpan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSimpan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSimpan.Location = New System.Drawing.Point(681, 9)
        Me.btSimpan.Margin = New System.Windows.Forms.Padding(5)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(178, 66)
        Me.btSimpan.TabIndex = 2
        Me.btSimpan.Text = "Pilih"
        Me.btSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpan.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1064, 77)
        Me.Panel2.TabIndex = 97
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.PanelBarangJasa)
        Me.Panel6.Controls.Add(Me.Panel3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 42)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1064, 31)
        Me.Panel6.TabIndex = 11
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cbAscDesc)
        Me.Panel7.Controls.Add(Me.cborder)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(622, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(251, 31)
        Me.Panel7.TabIndex = 9
        '
        'cbAscDesc
        '
        Me.cbAscDesc.FormattingEnabled = True
        Me.cbAscDesc.Items.AddRange(New Object() {"ASC", "DESC"})
        Me.cbAscDesc.Location = New System.Drawing.Point(181, 2)
        Me.cbAscDesc.Name = "cbAscDesc"
        Me.cbAscDesc.Size = New System.Drawing.Size(63, 24)
        Me.cbAscDesc.TabIndex = 5
        Me.cbAscDesc.Text = "ASC"
        '
        'cborder
        '
        Me.cborder.FormattingEnabled = True
        Me.cborder.Location = New System.Drawing.Point(57, 2)
        Me.cborder.Name = "cborder"
        Me.cborder.Size = New System.Drawing.Size(118, 24)
        Me.cborder.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Order By"
        '
        'PanelBarangJasa
        '
        Me.PanelBarangJasa.Controls.Add(Me.rbJasa)
        Me.PanelBarangJasa.Controls.Add(Me.rbBarang)
        Me.PanelBarangJasa.Controls.Add(Me.rbSemuaBarangjasa)
        Me.PanelBarangJasa.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelBarangJasa.Location = New System.Drawing.Point(373, 0)
        Me.PanelBarangJasa.Name = "PanelBarangJasa"
        Me.PanelBarangJasa.Size = New System.Drawing.Size(249, 31)
        Me.PanelBarangJasa.TabIndex = 8
        Me.PanelBarangJasa.Visible = False
        '
        'rbJasa
        '
        Me.rbJasa.AutoSize = True
        Me.rbJasa.Location = New System.Drawing.Point(174, 6)
        Me.rbJasa.Name = "rbJasa"
        Me.rbJasa.Size = New System.Drawing.Size(51, 20)
        Me.rbJasa.TabIndex = 7
        Me.rbJasa.Text = "Jasa"
        Me.rbJasa.UseVisualStyleBackColor = True
        '
        'rbBarang
        '
        Me.rbBarang.AutoSize = True
        Me.rbBarang.Location = New System.Drawing.Point(103, 6)
        Me.rbBarang.Name = "rbBarang"
        Me.rbBarang.Size = New System.Drawing.Size(65, 20)
        Me.rbBarang.TabIndex = 8
        Me.rbBarang.Text = "Barang"
        Me.rbBarang.UseVisualStyleBackColor = True
        '
        'rbSemuaBarangjasa
        '
        Me.rbSemuaBarangjasa.AutoSize = True
        Me.rbSemuaBarangjasa.Checked = True
        Me.rbSemuaBarangjasa.Location = New System.Drawing.Point(33, 6)
        Me.rbSemuaBarangjasa.Name = "rbSemuaBarangjasa"
        Me.rbSemuaBarangjasa.Size = New System.Drawing.Size(64, 20)
        Me.rbSemuaBarangjasa.TabIndex = 9
        Me.rbSemuaBarangjasa.TabStop = True
        Me.rbSemuaBarangjasa.Text = "Semua"
        Me.rbSemuaBarangjasa.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.rbSama)
        Me.Panel3.Controls.Add(Me.rbAkhiran)
        Me.Panel3.Controls.Add(Me.rbAwalan)
        Me.Panel3.Controls.Add(Me.rbMengandung)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(373, 31)
        Me.Panel3.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Filter Cari"
        '
        'rbSama
        '
        Me.rbSama.AutoSize = True
        Me.rbSama.Location = New System.Drawing.Point(311, 6)
        Me.rbSama.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbSama.Name = "rbSama"
        Me.rbSama.Size = New System.Drawing.Size(58, 20)
        Me.rbSama.TabIndex = 3
        Me.rbSama.Text = "Sama"
        Me.rbSama.UseVisualStyleBackColor = True
        '
        'rbAkhiran
        '
        Me.rbAkhiran.AutoSize = True
        Me.rbAkhiran.Location = New System.Drawing.Point(240, 6)
        Me.rbAkhiran.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbAkhiran.Name = "rbAkhiran"
        Me.rbAkhiran.Size = New System.Drawing.Size(65, 20)
        Me.rbAkhiran.TabIndex = 3
        Me.rbAkhiran.Text = "Akhiran"
        Me.rbAkhiran.UseVisualStyleBackColor = True
        '
        'rbAwalan
        '
        Me.rbAwalan.AutoSize = True
        Me.rbAwalan.Location = New System.Drawing.Point(166, 6)
        Me.rbAwalan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbAwalan.Name = "rbAwalan"
        Me.rbAwalan.Size = New System.Drawing.Size(68, 20)
        Me.rbAwalan.TabIndex = 3
        Me.rbAwalan.Text = "Awalan"
        Me.rbAwalan.UseVisualStyleBackColor = True
        '
        'rbMengandung
        '
        Me.rbMengandung.AutoSize = True
        Me.rbMengandung.Checked = True
        Me.rbMengandung.Location = New System.Drawing.Point(64, 6)
        Me.rbMengandung.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbMengandung.Name = "rbMengandung"
        Me.rbMengandung.Size = New System.Drawing.Size(102, 20)
        Me.rbMengandung.TabIndex = 3
        Me.rbMengandung.TabStop = True
        Me.rbMengandung.Text = "Mengandung"
        Me.rbMengandung.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btCari)
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.lbLevelHarga)
        Me.Panel5.Controls.Add(Me.PanelReturAwalGanti)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1064, 42)
        Me.Panel5.TabIndex = 10
        '
        'btCari
        '
        Me.btCari.Dock = System.Windows.Forms.DockStyle.Left
        Me.btCari.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCari.Location = New System.Drawing.Point(588, 0)
        Me.btCari.Margin = New System.Windows.Forms.Padding(5)
        Me.btCari.Name = "btCari"
        Me.btCari.Size = New System.Drawing.Size(111, 42)
        Me.btCari.TabIndex = 6
        Me.btCari.Text = "Cari"
        Me.btCari.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btCari.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.cbPilihanFilter)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.TextBox1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(588, 42)
        Me.Panel8.TabIndex = 12
        '
        'cbPilihanFilter
        '
        Me.cbPilihanFilter.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPilihanFilter.FormattingEnabled = True
        Me.cbPilihanFilter.Location = New System.Drawing.Point(63, 6)
        Me.cbPilihanFilter.Name = "cbPilihanFilter"
        Me.cbPilihanFilter.Size = New System.Drawing.Size(121, 29)
        Me.cbPilihanFilter.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Filter"
        '
        'lbLevelHarga
        '
        Me.lbLevelHarga.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbLevelHarga.Location = New System.Drawing.Point(710, 0)
        Me.lbLevelHarga.Name = "lbLevelHarga"
        Me.lbLevelHarga.Size = New System.Drawing.Size(168, 42)
        Me.lbLevelHarga.TabIndex = 11
        Me.lbLevelHarga.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbLevelHarga.Visible = False
        '
        'PanelReturAwalGanti
        '
        Me.PanelReturAwalGanti.Controls.Add(Me.Label6)
        Me.PanelReturAwalGanti.Controls.Add(Me.ComboBox2)
        Me.PanelReturAwalGanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelReturAwalGanti.Location = New System.Drawing.Point(878, 0)
        Me.PanelReturAwalGanti.Name = "PanelReturAwalGanti"
        Me.PanelReturAwalGanti.Size = New System.Drawing.Size(186, 42)
        Me.PanelReturAwalGanti.TabIndex = 10
        Me.PanelReturAwalGanti.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 17)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Status"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"AWAL", "GANTI"})
        Me.ComboBox2.Location = New System.Drawing.Point(54, 10)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(63, 24)
        Me.ComboBox2.TabIndex = 6
        Me.ComboBox2.Text = "AWAL"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 105)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1064, 295)
        Me.DataGridView1.TabIndex = 98
        '
        'PanelReturTanggal
        '
        Me.PanelReturTanggal.Controls.Add(Me.Label5)
        Me.PanelReturTanggal.Controls.Add(Me.DateTimePicker2)
        Me.PanelReturTanggal.Controls.Add(Me.DateTimePicker1)
        Me.PanelReturTanggal.Controls.Add(Me.Label2)
        Me.PanelReturTanggal.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelReturTanggal.Location = New System.Drawing.Point(0, 77)
        Me.PanelReturTanggal.Name = "PanelReturTanggal"
        Me.PanelReturTanggal.Size = New System.Drawing.Size(1064, 28)
        Me.PanelReturTanggal.TabIndex = 99
        Me.PanelReturTanggal.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(253, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 17)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "s/d"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarFont = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.DateTimePicker2.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(282, 2)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(111, 22)
        Me.DateTimePicker2.TabIndex = 7
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(136, 2)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(111, 22)
        Me.DateTimePicker1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Tanggal Transaksi"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tslCountData, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel3, Me.ToolStripSeparator6, Me.tsbFirst, Me.ToolStripSeparator1, Me.tsbPrev, Me.ToolStripSeparator2, Me.ToolStripStatusLabel2, Me.lbNoPaginasi, Me.ToolStripStatusLabel5, Me.lbTotalPaginasi, Me.ToolStripSeparator3, Me.tsbNext, Me.ToolStripSeparator4, Me.tsbLast, Me.ToolStripSeparator5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 400)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1064, 23)
        Me.StatusStrip1.TabIndex = 100
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(72, 18)
        Me.ToolStripStatusLabel1.Text = "Jumlah Data"
        '
        'tslCountData
        '
        Me.tslCountData.Name = "tslCountData"
        Me.tslCountData.Size = New System.Drawing.Size(13, 18)
        Me.tslCountData.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(68, 18)
        Me.ToolStripStatusLabel4.Text = "     Total Rp."
        Me.ToolStripStatusLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabel4.Visible = False
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(13, 18)
        Me.ToolStripStatusLabel6.Text = "0"
        Me.ToolStripStatusLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel6.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(711, 18)
        Me.ToolStripStatusLabel3.Spring = True
        Me.ToolStripStatusLabel3.Text = " "
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'tsbFirst
        '
        Me.tsbFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFirst.Name = "tsbFirst"
        Me.tsbFirst.Size = New System.Drawing.Size(33, 21)
        Me.tsbFirst.Text = "First"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'tsbPrev
        '
        Me.tsbPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrev.Name = "tsbPrev"
        Me.tsbPrev.Size = New System.Drawing.Size(34, 21)
        Me.tsbPrev.Text = "Prev"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(39, 18)
        Me.ToolStripStatusLabel2.Text = "Page  "
        '
        'lbNoPaginasi
        '
        Me.lbNoPaginasi.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbNoPaginasi.Name = "lbNoPaginasi"
        Me.lbNoPaginasi.Size = New System.Drawing.Size(13, 18)
        Me.lbNoPaginasi.Text = "0"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(18, 18)
        Me.ToolStripStatusLabel5.Text = "of"
        '
        'lbTotalPaginasi
        '
        Me.lbTotalPaginasi.ForeColor = System.Drawing.Color.Red
        Me.lbTotalPaginasi.Name = "lbTotalPaginasi"
        Me.lbTotalPaginasi.Size = New System.Drawing.Size(13, 18)
        Me.lbTotalPaginasi.Text = "1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'tsbNext
        '
        Me.tsbNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNext.Name = "tsbNext"
        Me.tsbNext.Size = New System.Drawing.Size(35, 21)
        Me.tsbNext.Text = "Next"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 23)
        '
        'tsbLast
        '
        Me.tsbLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLast.Name = "tsbLast"
        Me.tsbLast.Size = New System.Drawing.Size(32, 21)
        Me.tsbLast.Text = "Last"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 23)
        '
        'cariItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1064, 511)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PanelReturTanggal)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "cariItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cari item"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.PanelBarangJasa.ResumeLayout(False)
        Me.PanelBarangJasa.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.PanelReturAwalGanti.ResumeLayout(False)
        Me.PanelReturAwalGanti.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReturTanggal.ResumeLayout(False)
        Me.PanelReturTanggal.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btTutup As System.Windows.Forms.Button
    Friend WithEvents btSimpan As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btCari As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbSama As System.Windows.Forms.RadioButton
    Friend WithEvents rbAkhiran As System.Windows.Forms.RadioButton
    Friend WithEvents rbAwalan As System.Windows.Forms.RadioButton
    Friend WithEvents rbMengandung As System.Windows.Forms.RadioButton
    Friend WithEvents PanelBarangJasa As System.Windows.Forms.Panel
    Friend WithEvents rbJasa As System.Windows.Forms.RadioButton
    Friend WithEvents rbBarang As System.Windows.Forms.RadioButton
    Friend WithEvents rbSemuaBarangjasa As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbPilihanFilter As System.Windows.Forms.ComboBox
    Friend WithEvents cbPilihSemua As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cbAscDesc As System.Windows.Forms.ComboBox
    Friend WithEvents cborder As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanelReturTanggal As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PanelReturAwalGanti As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents btBuatBaru As System.Windows.Forms.Button
    Friend WithEvents lbLevelHarga As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbSatuanMerger As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslCountData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbFirst As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbNoPaginasi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbTotalPaginasi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbLast As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
End Class
