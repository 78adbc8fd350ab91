Partial Class transakiFormHotel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(transakiFormHotel))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dtpNota = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.LabelJudul = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PanelLinkJUal = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbTotalNonHotel = New System.Windows.Forms.TextBox()
        Me.PanelMarkUP = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbdiskonpersen = New System.Windows.Forms.TextBox()
        Me.tbnominalDiskon = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbTotalDenda = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageCustomer = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cbmarkup = New System.Windows.Forms.CheckBox()
        Me.cbPajak = New System.Windows.Forms.CheckBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.cbPetugas = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbSumber = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.cbCustomer = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbnamabarang = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpTanggalIn = New System.Windows.Forms.DateTimePicker()
        Me.dtpTanggalOut = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbDiscRp = New System.Windows.Forms.RadioButton()
        Me.rbDiscPersen = New System.Windows.Forms.RadioButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SplitNotaBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelLinkJUal.SuspendLayout()
        Me.PanelMarkUP.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageCustomer.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGreen
        Me.Panel1.Controls.Add(Me.dtpNota)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.LabelJudul)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1174, 60)
        Me.Panel1.TabIndex = 3
        '
        'dtpNota
        '
        Me.dtpNota.CustomFormat = "dd/MM/yyyy"
        Me.dtpNota.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNota.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNota.Location = New System.Drawing.Point(288, 12)
        Me.dtpNota.Name = "dtpNota"
        Me.dtpNota.Size = New System.Drawing.Size(111, 22)
        Me.dtpNota.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(222, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Tanggal"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Kode Nota"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(95, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(105, 23)
        Me.TextBox1.TabIndex = 5
        '
        'LabelJudul
        '
        Me.LabelJudul.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJudul.ForeColor = System.Drawing.Color.Indigo
        Me.LabelJudul.Location = New System.Drawing.Point(871, 0)
        Me.LabelJudul.Name = "LabelJudul"
        Me.LabelJudul.Size = New System.Drawing.Size(303, 60)
        Me.LabelJudul.TabIndex = 2
        Me.LabelJudul.Text = " - "
        Me.LabelJudul.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PanelLinkJUal)
        Me.Panel2.Controls.Add(Me.PanelMarkUP)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 332)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1174, 135)
        Me.Panel2.TabIndex = 97
        '
        'PanelLinkJUal
        '
        Me.PanelLinkJUal.BackColor = System.Drawing.Color.LemonChiffon
        Me.PanelLinkJUal.Controls.Add(Me.Label18)
        Me.PanelLinkJUal.Controls.Add(Me.Button2)
        Me.PanelLinkJUal.Controls.Add(Me.Label17)
        Me.PanelLinkJUal.Controls.Add(Me.Label3)
        Me.PanelLinkJUal.Controls.Add(Me.tbTotalNonHotel)
        Me.PanelLinkJUal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLinkJUal.Location = New System.Drawing.Point(402, 0)
        Me.PanelLinkJUal.Name = "PanelLinkJUal"
        Me.PanelLinkJUal.Size = New System.Drawing.Size(211, 133)
        Me.PanelLinkJUal.TabIndex = 111
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(22, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 16)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Total"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(38, 80)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(146, 33)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Lihat Daftar Nota"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(143, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 16)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "0 Nota"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(50, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Nota Non Hotel"
        '
        'tbTotalNonHotel
        '
        Me.tbTotalNonHotel.BackColor = System.Drawing.Color.White
        Me.tbTotalNonHotel.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalNonHotel.Location = New System.Drawing.Point(67, 32)
        Me.tbTotalNonHotel.Name = "tbTotalNonHotel"
        Me.tbTotalNonHotel.ReadOnly = True
        Me.tbTotalNonHotel.Size = New System.Drawing.Size(129, 23)
        Me.tbTotalNonHotel.TabIndex = 11
        Me.tbTotalNonHotel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelMarkUP
        '
        Me.PanelMarkUP.BackColor = System.Drawing.Color.LemonChiffon
        Me.PanelMarkUP.Controls.Add(Me.Label16)
        Me.PanelMarkUP.Controls.Add(Me.Label12)
        Me.PanelMarkUP.Controls.Add(Me.TextBox6)
        Me.PanelMarkUP.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelMarkUP.Location = New System.Drawing.Point(613, 0)
        Me.PanelMarkUP.Name = "PanelMarkUP"
        Me.PanelMarkUP.Size = New System.Drawing.Size(219, 133)
        Me.PanelMarkUP.TabIndex = 110
        Me.PanelMarkUP.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(201, 16)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "*Print akan muncul data (MU)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(19, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 16)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Total"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(64, 9)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(144, 23)
        Me.TextBox6.TabIndex = 9
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Controls.Add(Me.TextBox7)
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Controls.Add(Me.tbdiskonpersen)
        Me.Panel9.Controls.Add(Me.tbnominalDiskon)
        Me.Panel9.Controls.Add(Me.Label19)
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Controls.Add(Me.tbTotalDenda)
        Me.Panel9.Controls.Add(Me.TextBox4)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(832, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(340, 133)
        Me.Panel9.TabIndex = 109
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 99)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 16)
        Me.Label14.TabIndex = 107
        Me.Label14.Text = "Grand Total"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(182, 96)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(144, 23)
        Me.TextBox7.TabIndex = 106
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 17)
        Me.Label13.TabIndex = 105
        Me.Label13.Text = "Diskon Rp/%"
        '
        'tbdiskonpersen
        '
        Me.tbdiskonpersen.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbdiskonpersen.Location = New System.Drawing.Point(115, 66)
        Me.tbdiskonpersen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbdiskonpersen.Name = "tbdiskonpersen"
        Me.tbdiskonpersen.Size = New System.Drawing.Size(61, 23)
        Me.tbdiskonpersen.TabIndex = 104
        Me.tbdiskonpersen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbnominalDiskon
        '
        Me.tbnominalDiskon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbnominalDiskon.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnominalDiskon.Location = New System.Drawing.Point(182, 66)
        Me.tbnominalDiskon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbnominalDiskon.Name = "tbnominalDiskon"
        Me.tbnominalDiskon.ReadOnly = True
        Me.tbnominalDiskon.Size = New System.Drawing.Size(144, 23)
        Me.tbnominalDiskon.TabIndex = 103
        Me.tbnominalDiskon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 16)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Total Denda"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Total"
        '
        'tbTotalDenda
        '
        Me.tbTotalDenda.BackColor = System.Drawing.Color.White
        Me.tbTotalDenda.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalDenda.ForeColor = System.Drawing.Color.Red
        Me.tbTotalDenda.Location = New System.Drawing.Point(182, 35)
        Me.tbTotalDenda.Name = "tbTotalDenda"
        Me.tbTotalDenda.ReadOnly = True
        Me.tbTotalDenda.Size = New System.Drawing.Size(144, 23)
        Me.tbTotalDenda.TabIndex = 7
        Me.tbTotalDenda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(182, 6)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(144, 23)
        Me.TextBox4.TabIndex = 7
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(402, 133)
        Me.Panel5.TabIndex = 108
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.TextBox5)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(402, 133)
        Me.Panel7.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Keterangan"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(93, 9)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(289, 71)
        Me.TextBox5.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel3.Controls.Add(Me.TabControl1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1174, 103)
        Me.Panel3.TabIndex = 98
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageCustomer)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1174, 103)
        Me.TabControl1.TabIndex = 13
        '
        'TabPageCustomer
        '
        Me.TabPageCustomer.Controls.Add(Me.Panel6)
        Me.TabPageCustomer.Controls.Add(Me.Panel11)
        Me.TabPageCustomer.Controls.Add(Me.Panel10)
        Me.TabPageCustomer.Location = New System.Drawing.Point(4, 25)
        Me.TabPageCustomer.Name = "TabPageCustomer"
        Me.TabPageCustomer.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCustomer.Size = New System.Drawing.Size(1166, 74)
        Me.TabPageCustomer.TabIndex = 0
        Me.TabPageCustomer.Text = "Customer"
        Me.TabPageCustomer.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cbmarkup)
        Me.Panel6.Controls.Add(Me.cbPajak)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(790, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(162, 68)
        Me.Panel6.TabIndex = 17
        '
        'cbmarkup
        '
        Me.cbmarkup.AutoSize = True
        Me.cbmarkup.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbmarkup.ForeColor = System.Drawing.Color.Red
        Me.cbmarkup.Location = New System.Drawing.Point(6, 28)
        Me.cbmarkup.Name = "cbmarkup"
        Me.cbmarkup.Size = New System.Drawing.Size(53, 19)
        Me.cbmarkup.TabIndex = 16
        Me.cbmarkup.Text = "Mark"
        Me.cbmarkup.UseVisualStyleBackColor = True
        '
        'cbPajak
        '
        Me.cbPajak.AutoSize = True
        Me.cbPajak.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPajak.ForeColor = System.Drawing.Color.Red
        Me.cbPajak.Location = New System.Drawing.Point(6, 3)
        Me.cbPajak.Name = "cbPajak"
        Me.cbPajak.Size = New System.Drawing.Size(49, 19)
        Me.cbPajak.TabIndex = 15
        Me.cbPajak.Text = "PPN"
        Me.cbPajak.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.cbPetugas)
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Controls.Add(Me.cbSumber)
        Me.Panel11.Controls.Add(Me.Label15)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel11.Location = New System.Drawing.Point(527, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(263, 68)
        Me.Panel11.TabIndex = 16
        '
        'cbPetugas
        '
        Me.cbPetugas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPetugas.FormattingEnabled = True
        Me.cbPetugas.Location = New System.Drawing.Point(77, 35)
        Me.cbPetugas.Name = "cbPetugas"
        Me.cbPetugas.Size = New System.Drawing.Size(165, 25)
        Me.cbPetugas.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 17)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Penerima"
        '
        'cbSumber
        '
        Me.cbSumber.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSumber.FormattingEnabled = True
        Me.cbSumber.Location = New System.Drawing.Point(77, 5)
        Me.cbSumber.Name = "cbSumber"
        Me.cbSumber.Size = New System.Drawing.Size(165, 25)
        Me.cbSumber.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 17)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Sumber"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.cbCustomer)
        Me.Panel10.Controls.Add(Me.Button1)
        Me.Panel10.Controls.Add(Me.TextBox2)
        Me.Panel10.Controls.Add(Me.TextBox3)
        Me.Panel10.Controls.Add(Me.ComboBox1)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(524, 68)
        Me.Panel10.TabIndex = 15
        '
        'cbCustomer
        '
        Me.cbCustomer.AutoSize = True
        Me.cbCustomer.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCustomer.Location = New System.Drawing.Point(6, 9)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(84, 21)
        Me.cbCustomer.TabIndex = 13
        Me.cbCustomer.Text = "Customer"
        Me.cbCustomer.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(409, 8)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 44)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Cari Cust"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(95, 8)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(85, 23)
        Me.TextBox2.TabIndex = 7
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(95, 37)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(304, 23)
        Me.TextBox3.TabIndex = 11
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(186, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(213, 25)
        Me.ComboBox1.TabIndex = 10
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 467)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1174, 22)
        Me.StatusStrip1.TabIndex = 99
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "User : "
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.urutan, Me.tanggal_in, Me.tanggal_out, Me.hari, Me.idkamar, Me.nama_kamar, Me.catatan, Me.harga, Me.diskon_persen, Me.diskon_rupiah, Me.total, Me.checkin, Me.tanggal_checkin, Me.checkout, Me.tanggal_checkout, Me.petugas1, Me.petugas2, Me.harga_m, Me.total_m, Me.hotel_denda_time, Me.hotel_denda_nominal})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 244)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Size = New System.Drawing.Size(1174, 88)
        Me.DataGridView1.TabIndex = 102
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.tanggal_in.DefaultCellStyle = DataGridViewCellStyle2
        Me.tanggal_in.HeaderText = "Tanggal In"
        Me.tanggal_in.Name = "tanggal_in"
        Me.tanggal_in.Width = 83
        '
        'tanggal_out
        '
        Me.tanggal_out.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.tanggal_out.DataPropertyName = "tanggal_out"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.tanggal_out.DefaultCellStyle = DataGridViewCellStyle3
        Me.tanggal_out.HeaderText = "Tanggal Out"
        Me.tanggal_out.Name = "tanggal_out"
        Me.tanggal_out.Width = 93
        '
        'hari
        '
        Me.hari.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.hari.DataPropertyName = "hari"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "N0"
        Me.hari.DefaultCellStyle = DataGridViewCellStyle4
        Me.hari.HeaderText = "Hari"
        Me.hari.Name = "hari"
        Me.hari.ReadOnly = True
        Me.hari.Width = 54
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
        Me.nama_kamar.Width = 97
        '
        'catatan
        '
        Me.catatan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.catatan.DataPropertyName = "catatan"
        Me.catatan.HeaderText = "Catatan"
        Me.catatan.Name = "catatan"
        Me.catatan.Width = 81
        '
        'harga
        '
        Me.harga.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.harga.DataPropertyName = "harga"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "#,0.###"
        Me.harga.DefaultCellStyle = DataGridViewCellStyle5
        Me.harga.HeaderText = "Harga"
        Me.harga.Name = "harga"
        Me.harga.Width = 67
        '
        'diskon_persen
        '
        Me.diskon_persen.DataPropertyName = "diskon_persen"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "#,0.###"
        Me.diskon_persen.DefaultCellStyle = DataGridViewCellStyle6
        Me.diskon_persen.HeaderText = "Disc %"
        Me.diskon_persen.Name = "diskon_persen"
        '
        'diskon_rupiah
        '
        Me.diskon_rupiah.DataPropertyName = "diskon_rupiah"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "#,0.###"
        Me.diskon_rupiah.DefaultCellStyle = DataGridViewCellStyle7
        Me.diskon_rupiah.HeaderText = "Disc Rp"
        Me.diskon_rupiah.Name = "diskon_rupiah"
        '
        'total
        '
        Me.total.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.total.DataPropertyName = "total"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "#,0.###"
        Me.total.DefaultCellStyle = DataGridViewCellStyle8
        Me.total.HeaderText = "Total"
        Me.total.Name = "total"
        Me.total.ReadOnly = True
        Me.total.Width = 59
        '
        'checkin
        '
        Me.checkin.DataPropertyName = "checkin"
        Me.checkin.HeaderText = "Checkin"
        Me.checkin.Name = "checkin"
        '
        'tanggal_checkin
        '
        Me.tanggal_checkin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.tanggal_checkin.DataPropertyName = "tanggal_checkin"
        Me.tanggal_checkin.HeaderText = "Tanggal Checkin"
        Me.tanggal_checkin.Name = "tanggal_checkin"
        Me.tanggal_checkin.Width = 114
        '
        'checkout
        '
        Me.checkout.DataPropertyName = "checkout"
        Me.checkout.HeaderText = "Checkout"
        Me.checkout.Name = "checkout"
        Me.checkout.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'tanggal_checkout
        '
        Me.tanggal_checkout.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.tanggal_checkout.DataPropertyName = "tanggal_checkout"
        Me.tanggal_checkout.HeaderText = "Tanggal Checkout"
        Me.tanggal_checkout.Name = "tanggal_checkout"
        Me.tanggal_checkout.Width = 122
        '
        'petugas1
        '
        Me.petugas1.HeaderText = "Petugas CI"
        Me.petugas1.Name = "petugas1"
        Me.petugas1.Width = 150
        '
        'petugas2
        '
        Me.petugas2.HeaderText = "Petugas CO"
        Me.petugas2.Name = "petugas2"
        Me.petugas2.Width = 150
        '
        'harga_m
        '
        Me.harga_m.DataPropertyName = "harga_m"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.Format = "#,0.###"
        Me.harga_m.DefaultCellStyle = DataGridViewCellStyle9
        Me.harga_m.HeaderText = "Harga MarkUp"
        Me.harga_m.Name = "harga_m"
        Me.harga_m.Visible = False
        '
        'total_m
        '
        Me.total_m.DataPropertyName = "total_m"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.Format = "#,0.###"
        Me.total_m.DefaultCellStyle = DataGridViewCellStyle10
        Me.total_m.HeaderText = "Total MarkUp"
        Me.total_m.Name = "total_m"
        Me.total_m.ReadOnly = True
        Me.total_m.Visible = False
        '
        'hotel_denda_time
        '
        Me.hotel_denda_time.DataPropertyName = "hotel_denda_time"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle11.Format = "#,0.###"
        Me.hotel_denda_time.DefaultCellStyle = DataGridViewCellStyle11
        Me.hotel_denda_time.HeaderText = "Denda Time"
        Me.hotel_denda_time.Name = "hotel_denda_time"
        Me.hotel_denda_time.ReadOnly = True
        '
        'hotel_denda_nominal
        '
        Me.hotel_denda_nominal.DataPropertyName = "hotel_denda_nominal"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle12.Format = "#,0.###"
        Me.hotel_denda_nominal.DefaultCellStyle = DataGridViewCellStyle12
        Me.hotel_denda_nominal.HeaderText = "Denda Nominal"
        Me.hotel_denda_nominal.Name = "hotel_denda_nominal"
        Me.hotel_denda_nominal.ReadOnly = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 188)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1174, 56)
        Me.Panel4.TabIndex = 99
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 9
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbnamabarang, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpTanggalIn, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpTanggalOut, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.rbDiscRp, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.rbDiscPersen, 8, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1174, 56)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(120, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 16)
        Me.Label7.TabIndex = 104
        Me.Label7.Text = "Tanggal Out"
        '
        'tbnamabarang
        '
        Me.tbnamabarang.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnamabarang.Location = New System.Drawing.Point(237, 20)
        Me.tbnamabarang.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbnamabarang.Name = "tbnamabarang"
        Me.tbnamabarang.Size = New System.Drawing.Size(277, 22)
        Me.tbnamabarang.TabIndex = 101
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(237, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 16)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Nama Kamar"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 16)
        Me.Label6.TabIndex = 102
        Me.Label6.Text = "Tanggal In"
        '
        'dtpTanggalIn
        '
        Me.dtpTanggalIn.CustomFormat = "dd/MM/yyyy"
        Me.dtpTanggalIn.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTanggalIn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTanggalIn.Location = New System.Drawing.Point(3, 19)
        Me.dtpTanggalIn.Name = "dtpTanggalIn"
        Me.dtpTanggalIn.Size = New System.Drawing.Size(111, 22)
        Me.dtpTanggalIn.TabIndex = 103
        '
        'dtpTanggalOut
        '
        Me.dtpTanggalOut.CustomFormat = "dd/MM/yyyy"
        Me.dtpTanggalOut.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTanggalOut.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTanggalOut.Location = New System.Drawing.Point(120, 19)
        Me.dtpTanggalOut.Name = "dtpTanggalOut"
        Me.dtpTanggalOut.Size = New System.Drawing.Size(111, 22)
        Me.dtpTanggalOut.TabIndex = 105
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(520, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 16)
        Me.Label8.TabIndex = 106
        Me.Label8.Text = "Jumlah Hari"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(520, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 19)
        Me.Label9.TabIndex = 107
        Me.Label9.Text = "0"
        '
        'rbDiscRp
        '
        Me.rbDiscRp.AutoSize = True
        Me.rbDiscRp.Checked = True
        Me.rbDiscRp.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDiscRp.Location = New System.Drawing.Point(602, 19)
        Me.rbDiscRp.Name = "rbDiscRp"
        Me.rbDiscRp.Size = New System.Drawing.Size(73, 21)
        Me.rbDiscRp.TabIndex = 108
        Me.rbDiscRp.TabStop = True
        Me.rbDiscRp.Text = "Disc Rp"
        Me.rbDiscRp.UseVisualStyleBackColor = True
        '
        'rbDiscPersen
        '
        Me.rbDiscPersen.AutoSize = True
        Me.rbDiscPersen.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDiscPersen.Location = New System.Drawing.Point(681, 19)
        Me.rbDiscPersen.Name = "rbDiscPersen"
        Me.rbDiscPersen.Size = New System.Drawing.Size(66, 21)
        Me.rbDiscPersen.TabIndex = 109
        Me.rbDiscPersen.Text = "Disc %"
        Me.rbDiscPersen.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton3, Me.ToolStripButton6, Me.ToolStripButton5, Me.ToolStripButton2, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 163)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1174, 25)
        Me.ToolStrip1.TabIndex = 16
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripButton1.Text = "Tambah item"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripButton3.Text = "Hapus Item"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(125, 22)
        Me.ToolStripButton6.Text = "Simpan dan Tutup"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(59, 22)
        Me.ToolStripButton5.Text = "Tutup"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripButton2.Text = "Preview Nota"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripButton4.Text = "Preview Surat Jalan"
        Me.ToolStripButton4.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SplitNotaBillToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(148, 26)
        '
        'SplitNotaBillToolStripMenuItem
        '
        Me.SplitNotaBillToolStripMenuItem.Name = "SplitNotaBillToolStripMenuItem"
        Me.SplitNotaBillToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.SplitNotaBillToolStripMenuItem.Text = "Split Nota/Bill"
        '
        'transakiFormHotel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1174, 489)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "transakiFormHotel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.PanelLinkJUal.ResumeLayout(False)
        Me.PanelLinkJUal.PerformLayout()
        Me.PanelMarkUP.ResumeLayout(False)
        Me.PanelMarkUP.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageCustomer.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
