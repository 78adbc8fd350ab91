<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formSplitBill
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbGrandTotal_SplitBill = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbTotalDenda_SplitBill = New System.Windows.Forms.TextBox()
        Me.tbTotalAwal_SplitBill = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btTutup = New System.Windows.Forms.Button()
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.chkpilih = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.urutan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tanggal_in = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tanggal_out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hari = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idkamar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_kamar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.catatan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.harga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.diskon_persen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.diskon_rupiah = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.checkin = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tanggal_checkin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.checkout = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tanggal_checkout = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.petugas1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.petugas2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.harga_m = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total_m = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotel_denda_time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hotel_denda_nominal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 321)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1288, 88)
        Me.Panel1.TabIndex = 99
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.tbGrandTotal_SplitBill)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.tbTotalDenda_SplitBill)
        Me.Panel3.Controls.Add(Me.tbTotalAwal_SplitBill)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(520, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(370, 86)
        Me.Panel3.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(40, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 16)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "Grand Total"
        '
        'tbGrandTotal_SplitBill
        '
        Me.tbGrandTotal_SplitBill.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGrandTotal_SplitBill.Location = New System.Drawing.Point(209, 59)
        Me.tbGrandTotal_SplitBill.Name = "tbGrandTotal_SplitBill"
        Me.tbGrandTotal_SplitBill.Size = New System.Drawing.Size(144, 23)
        Me.tbGrandTotal_SplitBill.TabIndex = 112
        Me.tbGrandTotal_SplitBill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(40, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 16)
        Me.Label19.TabIndex = 110
        Me.Label19.Text = "Total Denda"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(40, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Total"
        '
        'tbTotalDenda_SplitBill
        '
        Me.tbTotalDenda_SplitBill.BackColor = System.Drawing.Color.White
        Me.tbTotalDenda_SplitBill.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalDenda_SplitBill.ForeColor = System.Drawing.Color.Red
        Me.tbTotalDenda_SplitBill.Location = New System.Drawing.Point(209, 31)
        Me.tbTotalDenda_SplitBill.Name = "tbTotalDenda_SplitBill"
        Me.tbTotalDenda_SplitBill.ReadOnly = True
        Me.tbTotalDenda_SplitBill.Size = New System.Drawing.Size(144, 23)
        Me.tbTotalDenda_SplitBill.TabIndex = 108
        Me.tbTotalDenda_SplitBill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbTotalAwal_SplitBill
        '
        Me.tbTotalAwal_SplitBill.BackColor = System.Drawing.Color.White
        Me.tbTotalAwal_SplitBill.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalAwal_SplitBill.Location = New System.Drawing.Point(209, 5)
        Me.tbTotalAwal_SplitBill.Name = "tbTotalAwal_SplitBill"
        Me.tbTotalAwal_SplitBill.ReadOnly = True
        Me.tbTotalAwal_SplitBill.Size = New System.Drawing.Size(144, 23)
        Me.tbTotalAwal_SplitBill.TabIndex = 109
        Me.tbTotalAwal_SplitBill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btTutup)
        Me.Panel2.Controls.Add(Me.btSimpan)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(890, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(396, 86)
        Me.Panel2.TabIndex = 5
        '
        'btTutup
        '
        Me.btTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTutup.Location = New System.Drawing.Point(203, 5)
        Me.btTutup.Margin = New System.Windows.Forms.Padding(5)
        Me.btTutup.Name = "btTutup"
        Me.btTutup.Size = New System.Drawing.Size(178, 70)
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
        Me.btSimpan.Location = New System.Drawing.Point(15, 5)
        Me.btSimpan.Margin = New System.Windows.Forms.Padding(5)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(178, 70)
        Me.btSimpan.TabIndex = 2
        Me.btSimpan.Text = "Pilih"
        Me.btSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpan.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(17, 9)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 21)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Pilih Semua"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkpilih, Me.urutan, Me.tanggal_in, Me.tanggal_out, Me.hari, Me.idkamar, Me.nama_kamar, Me.catatan, Me.harga, Me.diskon_persen, Me.diskon_rupiah, Me.total, Me.checkin, Me.tanggal_checkin, Me.checkout, Me.tanggal_checkout, Me.petugas1, Me.petugas2, Me.harga_m, Me.total_m, Me.hotel_denda_time, Me.hotel_denda_nominal})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Size = New System.Drawing.Size(1288, 321)
        Me.DataGridView1.TabIndex = 103
        '
        'chkpilih
        '
        Me.chkpilih.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.NullValue = False
        Me.chkpilih.DefaultCellStyle = DataGridViewCellStyle2
        Me.chkpilih.HeaderText = "Pilih"
        Me.chkpilih.Name = "chkpilih"
        Me.chkpilih.Width = 32
        '
        'urutan
        '
        Me.urutan.DataPropertyName = "urutan"
        Me.urutan.HeaderText = "urutan"
        Me.urutan.Name = "urutan"
        Me.urutan.Visible = False
        '
        'tanggal_in
        '
        Me.tanggal_in.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.tanggal_in.DataPropertyName = "tanggal_in"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.tanggal_in.DefaultCellStyle = DataGridViewCellStyle3
        Me.tanggal_in.HeaderText = "Tanggal In"
        Me.tanggal_in.Name = "tanggal_in"
        Me.tanggal_in.Width = 77
        '
        'tanggal_out
        '
        Me.tanggal_out.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.tanggal_out.DataPropertyName = "tanggal_out"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.tanggal_out.DefaultCellStyle = DataGridViewCellStyle4
        Me.tanggal_out.HeaderText = "Tanggal Out"
        Me.tanggal_out.Name = "tanggal_out"
        Me.tanggal_out.Width = 84
        '
        'hari
        '
        Me.hari.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.hari.DataPropertyName = "hari"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "N0"
        Me.hari.DefaultCellStyle = DataGridViewCellStyle5
        Me.hari.HeaderText = "Hari"
        Me.hari.Name = "hari"
        Me.hari.ReadOnly = True
        Me.hari.Width = 51
        '
        'idkamar
        '
        Me.idkamar.DataPropertyName = "idkamar"
        Me.idkamar.HeaderText = "idkamar"
        Me.idkamar.Name = "idkamar"
        Me.idkamar.Visible = False
        '
        'nama_kamar
        '
        Me.nama_kamar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_kamar.DataPropertyName = "nama_kamar"
        Me.nama_kamar.HeaderText = "Nama Kamar"
        Me.nama_kamar.Name = "nama_kamar"
        Me.nama_kamar.ReadOnly = True
        Me.nama_kamar.Width = 86
        '
        'catatan
        '
        Me.catatan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.catatan.DataPropertyName = "catatan"
        Me.catatan.HeaderText = "Catatan"
        Me.catatan.Name = "catatan"
        Me.catatan.Width = 69
        '
        'harga
        '
        Me.harga.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.harga.DataPropertyName = "harga"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "#,0.###"
        Me.harga.DefaultCellStyle = DataGridViewCellStyle6
        Me.harga.HeaderText = "Harga"
        Me.harga.Name = "harga"
        Me.harga.Width = 61
        '
        'diskon_persen
        '
        Me.diskon_persen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.diskon_persen.DataPropertyName = "diskon_persen"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "#,0.###"
        Me.diskon_persen.DefaultCellStyle = DataGridViewCellStyle7
        Me.diskon_persen.HeaderText = "Disc %"
        Me.diskon_persen.Name = "diskon_persen"
        Me.diskon_persen.Width = 60
        '
        'diskon_rupiah
        '
        Me.diskon_rupiah.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.diskon_rupiah.DataPropertyName = "diskon_rupiah"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "#,0.###"
        Me.diskon_rupiah.DefaultCellStyle = DataGridViewCellStyle8
        Me.diskon_rupiah.HeaderText = "Disc Rp"
        Me.diskon_rupiah.Name = "diskon_rupiah"
        Me.diskon_rupiah.Width = 65
        '
        'total
        '
        Me.total.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.total.DataPropertyName = "total"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "#,0.###"
        Me.total.DefaultCellStyle = DataGridViewCellStyle9
        Me.total.HeaderText = "Total"
        Me.total.Name = "total"
        Me.total.ReadOnly = True
        Me.total.Width = 56
        '
        'checkin
        '
        Me.checkin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.checkin.DataPropertyName = "checkin"
        Me.checkin.HeaderText = "Checkin"
        Me.checkin.Name = "checkin"
        Me.checkin.Width = 52
        '
        'tanggal_checkin
        '
        Me.tanggal_checkin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.tanggal_checkin.DataPropertyName = "tanggal_checkin"
        Me.tanggal_checkin.HeaderText = "Tanggal Checkin"
        Me.tanggal_checkin.Name = "tanggal_checkin"
        Me.tanggal_checkin.Width = 104
        '
        'checkout
        '
        Me.checkout.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.checkout.DataPropertyName = "checkout"
        Me.checkout.HeaderText = "Checkout"
        Me.checkout.Name = "checkout"
        Me.checkout.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.checkout.Width = 59
        '
        'tanggal_checkout
        '
        Me.tanggal_checkout.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.tanggal_checkout.DataPropertyName = "tanggal_checkout"
        Me.tanggal_checkout.HeaderText = "Tanggal Checkout"
        Me.tanggal_checkout.Name = "tanggal_checkout"
        Me.tanggal_checkout.Width = 110
        '
        'petugas1
        '
        Me.petugas1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.petugas1.HeaderText = "Petugas CI"
        Me.petugas1.Name = "petugas1"
        Me.petugas1.Visible = False
        '
        'petugas2
        '
        Me.petugas2.HeaderText = "Petugas CO"
        Me.petugas2.Name = "petugas2"
        Me.petugas2.Visible = False
        Me.petugas2.Width = 150
        '
        'harga_m
        '
        Me.harga_m.DataPropertyName = "harga_m"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle11.Format = "#,0.###"
        Me.harga_m.DefaultCellStyle = DataGridViewCellStyle11
        Me.harga_m.HeaderText = "Harga MarkUp"
        Me.harga_m.Name = "harga_m"
        Me.harga_m.Visible = False
        '
        'total_m
        '
        Me.total_m.DataPropertyName = "total_m"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle12.Format = "#,0.###"
        Me.total_m.DefaultCellStyle = DataGridViewCellStyle12
        Me.total_m.HeaderText = "Total MarkUp"
        Me.total_m.Name = "total_m"
        Me.total_m.ReadOnly = True
        Me.total_m.Visible = False
        '
        'hotel_denda_time
        '
        Me.hotel_denda_time.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.hotel_denda_time.DataPropertyName = "hotel_denda_time"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle10.Format = "#,0.###"
        Me.hotel_denda_time.DefaultCellStyle = DataGridViewCellStyle10
        Me.hotel_denda_time.HeaderText = "Denda Time"
        Me.hotel_denda_time.Name = "hotel_denda_time"
        Me.hotel_denda_time.ReadOnly = True
        Me.hotel_denda_time.Width = 83
        '
        'hotel_denda_nominal
        '
        Me.hotel_denda_nominal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.hotel_denda_nominal.DataPropertyName = "hotel_denda_nominal"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle13.Format = "#,0.###"
        Me.hotel_denda_nominal.DefaultCellStyle = DataGridViewCellStyle13
        Me.hotel_denda_nominal.HeaderText = "Denda Nominal"
        Me.hotel_denda_nominal.Name = "hotel_denda_nominal"
        Me.hotel_denda_nominal.ReadOnly = True
        Me.hotel_denda_nominal.Width = 96
        '
        'formSplitBill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1288, 409)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "formSplitBill"
        Me.Text = "formSplitBill"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btTutup As System.Windows.Forms.Button
    Friend WithEvents btSimpan As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbGrandTotal_SplitBill As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbTotalDenda_SplitBill As System.Windows.Forms.TextBox
    Friend WithEvents tbTotalAwal_SplitBill As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkpilih As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents urutan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tanggal_in As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tanggal_out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hari As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idkamar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama_kamar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents catatan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents harga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diskon_persen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diskon_rupiah As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkin As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tanggal_checkin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkout As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tanggal_checkout As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents petugas1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents petugas2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents harga_m As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total_m As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotel_denda_time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotel_denda_nominal As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
