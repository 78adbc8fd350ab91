<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bayarPOS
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelBawahTombol = New System.Windows.Forms.Panel()
        Me.LbInfoCicicilanBawah = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btTutup = New System.Windows.Forms.Button()
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbNominal = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbnominalDiskon = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbTunai = New System.Windows.Forms.TextBox()
        Me.tbdiskon = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbKembali = New System.Windows.Forms.TextBox()
        Me.tbGrandTotal = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelKiri = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PanelCicilan = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.PanelTabelCicilan = New System.Windows.Forms.Panel()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.dgv_waktu_cicilan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_nominal_cicilan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_charge_cicilan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_total_cicilan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelBayarCicilan = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PanelMetodeBayar = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.idrec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.default_pakai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_satuan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.komisi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nominal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hasil_charge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomer_kartu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama_kartu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelBawahTombol.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelKiri.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelCicilan.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        Me.PanelTabelCicilan.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMetodeBayar.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBawahTombol
        '
        Me.PanelBawahTombol.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PanelBawahTombol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBawahTombol.Controls.Add(Me.LbInfoCicicilanBawah)
        Me.PanelBawahTombol.Controls.Add(Me.Label10)
        Me.PanelBawahTombol.Controls.Add(Me.btTutup)
        Me.PanelBawahTombol.Controls.Add(Me.btSimpan)
        Me.PanelBawahTombol.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBawahTombol.Location = New System.Drawing.Point(0, 316)
        Me.PanelBawahTombol.Margin = New System.Windows.Forms.Padding(5)
        Me.PanelBawahTombol.Name = "PanelBawahTombol"
        Me.PanelBawahTombol.Size = New System.Drawing.Size(1239, 88)
        Me.PanelBawahTombol.TabIndex = 96
        '
        'LbInfoCicicilanBawah
        '
        Me.LbInfoCicicilanBawah.AutoSize = True
        Me.LbInfoCicicilanBawah.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbInfoCicicilanBawah.Location = New System.Drawing.Point(3, 26)
        Me.LbInfoCicicilanBawah.Name = "LbInfoCicicilanBawah"
        Me.LbInfoCicicilanBawah.Size = New System.Drawing.Size(228, 17)
        Me.LbInfoCicicilanBawah.TabIndex = 108
        Me.LbInfoCicicilanBawah.Text = "*jika cicilan maka langsung bayar"
        Me.LbInfoCicicilanBawah.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(243, 17)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "*jika salah ketik harga tekan escape"
        '
        'btTutup
        '
        Me.btTutup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btTutup.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTutup.Location = New System.Drawing.Point(1044, 9)
        Me.btTutup.Margin = New System.Windows.Forms.Padding(5)
        Me.btTutup.Name = "btTutup"
        Me.btTutup.Size = New System.Drawing.Size(178, 66)
        Me.btTutup.TabIndex = 1
        Me.btTutup.Text = "Batal (ESC)"
        Me.btTutup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btTutup.UseVisualStyleBackColor = True
        '
        'btSimpan
        '
        Me.btSimpan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSimpan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSimpan.Location = New System.Drawing.Point(856, 9)
        Me.btSimpan.Margin = New System.Windows.Forms.Padding(5)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(178, 66)
        Me.btSimpan.TabIndex = 0
        Me.btSimpan.Text = "Bayar (F10)"
        Me.btSimpan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btSimpan.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbNominal)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(371, 74)
        Me.Panel2.TabIndex = 97
        '
        'lbNominal
        '
        Me.lbNominal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbNominal.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNominal.Location = New System.Drawing.Point(76, 0)
        Me.lbNominal.Name = "lbNominal"
        Me.lbNominal.Size = New System.Drawing.Size(295, 74)
        Me.lbNominal.TabIndex = 1
        Me.lbNominal.Text = "0"
        Me.lbNominal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 74)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Rp."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 21)
        Me.Label3.TabIndex = 99
        Me.Label3.Text = "Diskon Rp/%"
        '
        'tbnominalDiskon
        '
        Me.tbnominalDiskon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbnominalDiskon.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbnominalDiskon.Location = New System.Drawing.Point(215, 78)
        Me.tbnominalDiskon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbnominalDiskon.Name = "tbnominalDiskon"
        Me.tbnominalDiskon.ReadOnly = True
        Me.tbnominalDiskon.Size = New System.Drawing.Size(145, 27)
        Me.tbnominalDiskon.TabIndex = 1
        Me.tbnominalDiskon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 19)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Bayar"
        '
        'tbTunai
        '
        Me.tbTunai.BackColor = System.Drawing.Color.White
        Me.tbTunai.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTunai.Location = New System.Drawing.Point(139, 148)
        Me.tbTunai.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbTunai.Name = "tbTunai"
        Me.tbTunai.ReadOnly = True
        Me.tbTunai.Size = New System.Drawing.Size(221, 27)
        Me.tbTunai.TabIndex = 3
        Me.tbTunai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbdiskon
        '
        Me.tbdiskon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbdiskon.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbdiskon.Location = New System.Drawing.Point(139, 78)
        Me.tbdiskon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbdiskon.Name = "tbdiskon"
        Me.tbdiskon.Size = New System.Drawing.Size(70, 27)
        Me.tbdiskon.TabIndex = 0
        Me.tbdiskon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 186)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 25)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "Kembalian"
        '
        'tbKembali
        '
        Me.tbKembali.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tbKembali.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKembali.ForeColor = System.Drawing.Color.Red
        Me.tbKembali.Location = New System.Drawing.Point(139, 183)
        Me.tbKembali.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbKembali.Name = "tbKembali"
        Me.tbKembali.ReadOnly = True
        Me.tbKembali.Size = New System.Drawing.Size(221, 33)
        Me.tbKembali.TabIndex = 103
        Me.tbKembali.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbGrandTotal
        '
        Me.tbGrandTotal.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGrandTotal.ForeColor = System.Drawing.Color.Red
        Me.tbGrandTotal.Location = New System.Drawing.Point(139, 113)
        Me.tbGrandTotal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbGrandTotal.Name = "tbGrandTotal"
        Me.tbGrandTotal.Size = New System.Drawing.Size(221, 31)
        Me.tbGrandTotal.TabIndex = 2
        Me.tbGrandTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(12, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 23)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "Grand Total"
        '
        'PanelKiri
        '
        Me.PanelKiri.Controls.Add(Me.Panel3)
        Me.PanelKiri.Controls.Add(Me.Panel2)
        Me.PanelKiri.Controls.Add(Me.Label5)
        Me.PanelKiri.Controls.Add(Me.tbKembali)
        Me.PanelKiri.Controls.Add(Me.tbdiskon)
        Me.PanelKiri.Controls.Add(Me.Label2)
        Me.PanelKiri.Controls.Add(Me.Label4)
        Me.PanelKiri.Controls.Add(Me.tbGrandTotal)
        Me.PanelKiri.Controls.Add(Me.tbTunai)
        Me.PanelKiri.Controls.Add(Me.Label3)
        Me.PanelKiri.Controls.Add(Me.tbnominalDiskon)
        Me.PanelKiri.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelKiri.Location = New System.Drawing.Point(0, 0)
        Me.PanelKiri.Name = "PanelKiri"
        Me.PanelKiri.Size = New System.Drawing.Size(371, 316)
        Me.PanelKiri.TabIndex = 105
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PanelCicilan)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.NumericUpDown1)
        Me.Panel3.Controls.Add(Me.RadioButton2)
        Me.Panel3.Controls.Add(Me.RadioButton3)
        Me.Panel3.Controls.Add(Me.RadioButton1)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(7, 223)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(353, 90)
        Me.Panel3.TabIndex = 105
        '
        'PanelCicilan
        '
        Me.PanelCicilan.Controls.Add(Me.Label15)
        Me.PanelCicilan.Controls.Add(Me.TextBox1)
        Me.PanelCicilan.Controls.Add(Me.Label14)
        Me.PanelCicilan.Controls.Add(Me.Label13)
        Me.PanelCicilan.Controls.Add(Me.NumericUpDown2)
        Me.PanelCicilan.Location = New System.Drawing.Point(76, 52)
        Me.PanelCicilan.Name = "PanelCicilan"
        Me.PanelCicilan.Size = New System.Drawing.Size(277, 33)
        Me.PanelCicilan.TabIndex = 106
        Me.PanelCicilan.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(248, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 20)
        Me.Label15.TabIndex = 107
        Me.Label15.Text = "%"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(184, 4)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(58, 23)
        Me.TextBox1.TabIndex = 106
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(117, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 20)
        Me.Label14.TabIndex = 105
        Me.Label14.Text = "Charge"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(55, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 20)
        Me.Label13.TabIndex = 103
        Me.Label13.Text = "Bulan"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(7, 5)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(44, 23)
        Me.NumericUpDown2.TabIndex = 102
        Me.NumericUpDown2.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(315, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 20)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "Hari"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(267, 6)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(44, 23)
        Me.NumericUpDown1.TabIndex = 102
        Me.NumericUpDown1.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(198, 6)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(63, 21)
        Me.RadioButton2.TabIndex = 101
        Me.RadioButton2.Text = "Kredit"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(123, 30)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(71, 21)
        Me.RadioButton3.TabIndex = 104
        Me.RadioButton3.Text = "Cicilan"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(122, 6)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 21)
        Me.RadioButton1.TabIndex = 101
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Tunai"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 20)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "Jatuh Tempo"
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.PanelMetodeBayar)
        Me.PanelGrid.Controls.Add(Me.PanelTabelCicilan)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(371, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(533, 316)
        Me.PanelGrid.TabIndex = 106
        '
        'PanelTabelCicilan
        '
        Me.PanelTabelCicilan.Controls.Add(Me.DataGridView2)
        Me.PanelTabelCicilan.Controls.Add(Me.LabelBayarCicilan)
        Me.PanelTabelCicilan.Controls.Add(Me.Label12)
        Me.PanelTabelCicilan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTabelCicilan.Location = New System.Drawing.Point(0, 0)
        Me.PanelTabelCicilan.Name = "PanelTabelCicilan"
        Me.PanelTabelCicilan.Size = New System.Drawing.Size(533, 316)
        Me.PanelTabelCicilan.TabIndex = 108
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_waktu_cicilan, Me.dgv_nominal_cicilan, Me.dgv_charge_cicilan, Me.dgv_total_cicilan})
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 29)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView2.Name = "DataGridView2"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.Size = New System.Drawing.Size(533, 258)
        Me.DataGridView2.TabIndex = 104
        '
        'dgv_waktu_cicilan
        '
        Me.dgv_waktu_cicilan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgv_waktu_cicilan.DataPropertyName = "waktu"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Format = "yyyy-MM-dd"
        Me.dgv_waktu_cicilan.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgv_waktu_cicilan.HeaderText = "Waktu"
        Me.dgv_waktu_cicilan.Name = "dgv_waktu_cicilan"
        Me.dgv_waktu_cicilan.Width = 68
        '
        'dgv_nominal_cicilan
        '
        Me.dgv_nominal_cicilan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgv_nominal_cicilan.DataPropertyName = "nominal_pokok"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "#,0.###"
        Me.dgv_nominal_cicilan.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgv_nominal_cicilan.HeaderText = "Nominal Pokok"
        Me.dgv_nominal_cicilan.Name = "dgv_nominal_cicilan"
        Me.dgv_nominal_cicilan.Width = 111
        '
        'dgv_charge_cicilan
        '
        Me.dgv_charge_cicilan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgv_charge_cicilan.DataPropertyName = "charge_rupiah"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "#,0.###"
        Me.dgv_charge_cicilan.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgv_charge_cicilan.HeaderText = "Charge Rp"
        Me.dgv_charge_cicilan.Name = "dgv_charge_cicilan"
        Me.dgv_charge_cicilan.Width = 92
        '
        'dgv_total_cicilan
        '
        Me.dgv_total_cicilan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgv_total_cicilan.DataPropertyName = "total_cicilan"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "#,0.###"
        Me.dgv_total_cicilan.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgv_total_cicilan.HeaderText = "Total"
        Me.dgv_total_cicilan.Name = "dgv_total_cicilan"
        Me.dgv_total_cicilan.Width = 59
        '
        'LabelBayarCicilan
        '
        Me.LabelBayarCicilan.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelBayarCicilan.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBayarCicilan.ForeColor = System.Drawing.Color.Red
        Me.LabelBayarCicilan.Location = New System.Drawing.Point(0, 287)
        Me.LabelBayarCicilan.Name = "LabelBayarCicilan"
        Me.LabelBayarCicilan.Size = New System.Drawing.Size(533, 29)
        Me.LabelBayarCicilan.TabIndex = 106
        Me.LabelBayarCicilan.Text = "Bayar Cicilan"
        Me.LabelBayarCicilan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(533, 29)
        Me.Label12.TabIndex = 105
        Me.Label12.Text = "Metode Cicilan"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMetodeBayar
        '
        Me.PanelMetodeBayar.Controls.Add(Me.DataGridView1)
        Me.PanelMetodeBayar.Controls.Add(Me.Label7)
        Me.PanelMetodeBayar.Controls.Add(Me.Label6)
        Me.PanelMetodeBayar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMetodeBayar.Location = New System.Drawing.Point(0, 0)
        Me.PanelMetodeBayar.Name = "PanelMetodeBayar"
        Me.PanelMetodeBayar.Size = New System.Drawing.Size(533, 316)
        Me.PanelMetodeBayar.TabIndex = 107
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idrec, Me.default_pakai, Me.nama_satuan, Me.komisi, Me.nominal, Me.hasil_charge, Me.nomer_kartu, Me.nama_kartu})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 29)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Size = New System.Drawing.Size(533, 258)
        Me.DataGridView1.TabIndex = 104
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(0, 287)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(533, 29)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "Total Bayar"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(533, 29)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "Metode Pembayaran"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(904, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(335, 316)
        Me.Panel1.TabIndex = 107
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.MediumPurple
        Me.Button10.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(227, 229)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 60)
        Me.Button10.TabIndex = 2
        Me.Button10.Text = "500,000"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.MediumPurple
        Me.Button9.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(120, 229)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 60)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "400,000"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button5.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(227, 163)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 60)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "200,000"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.MediumPurple
        Me.Button8.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(11, 229)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 60)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "300,000"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button6.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(120, 163)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 60)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "100,000"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button7.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(11, 163)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 60)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "50,000"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Turquoise
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(227, 97)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 60)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "20,000"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Turquoise
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(120, 97)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 60)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "10,000"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Turquoise
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(11, 97)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 60)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "5,000"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Bisque
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(11, 29)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(316, 60)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Uang Pas"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'idrec
        '
        Me.idrec.DataPropertyName = "idrec"
        Me.idrec.HeaderText = "idrec"
        Me.idrec.Name = "idrec"
        Me.idrec.Visible = False
        '
        'default_pakai
        '
        Me.default_pakai.DataPropertyName = "default_pakai"
        Me.default_pakai.HeaderText = "default_pakai"
        Me.default_pakai.Name = "default_pakai"
        Me.default_pakai.Visible = False
        '
        'nama_satuan
        '
        Me.nama_satuan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_satuan.DataPropertyName = "nama_satuan"
        Me.nama_satuan.HeaderText = "Nama Kas Bank"
        Me.nama_satuan.Name = "nama_satuan"
        Me.nama_satuan.Width = 118
        '
        'komisi
        '
        Me.komisi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.komisi.DataPropertyName = "komisi"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "#,0.###"
        Me.komisi.DefaultCellStyle = DataGridViewCellStyle3
        Me.komisi.HeaderText = "Charge %"
        Me.komisi.Name = "komisi"
        Me.komisi.Width = 86
        '
        'nominal
        '
        Me.nominal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nominal.DataPropertyName = "nominal"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "#,0.###"
        Me.nominal.DefaultCellStyle = DataGridViewCellStyle4
        Me.nominal.HeaderText = "Nominal"
        Me.nominal.Name = "nominal"
        Me.nominal.Width = 77
        '
        'hasil_charge
        '
        Me.hasil_charge.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.hasil_charge.DataPropertyName = "hasil_charge"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "#,0.###"
        Me.hasil_charge.DefaultCellStyle = DataGridViewCellStyle5
        Me.hasil_charge.HeaderText = "Biaya Charge"
        Me.hasil_charge.Name = "hasil_charge"
        Me.hasil_charge.Width = 107
        '
        'nomer_kartu
        '
        Me.nomer_kartu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nomer_kartu.DataPropertyName = "nomer_kartu"
        Me.nomer_kartu.HeaderText = "No ID"
        Me.nomer_kartu.Name = "nomer_kartu"
        Me.nomer_kartu.Width = 62
        '
        'nama_kartu
        '
        Me.nama_kartu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nama_kartu.DataPropertyName = "nama_kartu"
        Me.nama_kartu.HeaderText = "Name ID"
        Me.nama_kartu.Name = "nama_kartu"
        Me.nama_kartu.Width = 80
        '
        'bayarPOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1239, 404)
        Me.Controls.Add(Me.PanelGrid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelKiri)
        Me.Controls.Add(Me.PanelBawahTombol)
        Me.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "bayarPOS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bayar POS"
        Me.PanelBawahTombol.ResumeLayout(False)
        Me.PanelBawahTombol.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.PanelKiri.ResumeLayout(False)
        Me.PanelKiri.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelCicilan.ResumeLayout(False)
        Me.PanelCicilan.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        Me.PanelTabelCicilan.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMetodeBayar.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBawahTombol As System.Windows.Forms.Panel
    Friend WithEvents btTutup As System.Windows.Forms.Button
    Friend WithEvents btSimpan As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbNominal As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbnominalDiskon As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbTunai As System.Windows.Forms.TextBox
    Friend WithEvents tbdiskon As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbKembali As System.Windows.Forms.TextBox
    Friend WithEvents tbGrandTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelKiri As System.Windows.Forms.Panel
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelCicilan As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelTabelCicilan As System.Windows.Forms.Panel
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents LabelBayarCicilan As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PanelMetodeBayar As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents LbInfoCicicilanBawah As System.Windows.Forms.Label
    Friend WithEvents dgv_waktu_cicilan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_nominal_cicilan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_charge_cicilan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_total_cicilan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idrec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents default_pakai As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama_satuan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents komisi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nominal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hasil_charge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomer_kartu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama_kartu As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
