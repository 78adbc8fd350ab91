<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dashboard_form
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbJumlahNota = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbTotalJual = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbKasMasuk = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbKasKeluar = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgvMinStok = New System.Windows.Forms.DataGridView()
        Me.kode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.min_stok = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stok_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvMinStok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbJumlahNota)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbTotalJual)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbKasMasuk)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lbKasKeluar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 80)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nota Jual Hari Ini"
        '
        'lbJumlahNota
        '
        Me.lbJumlahNota.AutoSize = True
        Me.lbJumlahNota.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbJumlahNota.Location = New System.Drawing.Point(12, 35)
        Me.lbJumlahNota.Name = "lbJumlahNota"
        Me.lbJumlahNota.Size = New System.Drawing.Size(24, 25)
        Me.lbJumlahNota.TabIndex = 1
        Me.lbJumlahNota.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(200, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Total Penjualan"
        '
        'lbTotalJual
        '
        Me.lbTotalJual.AutoSize = True
        Me.lbTotalJual.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalJual.Location = New System.Drawing.Point(200, 35)
        Me.lbTotalJual.Name = "lbTotalJual"
        Me.lbTotalJual.Size = New System.Drawing.Size(24, 25)
        Me.lbTotalJual.TabIndex = 3
        Me.lbTotalJual.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(400, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Kas Masuk"
        '
        'lbKasMasuk
        '
        Me.lbKasMasuk.AutoSize = True
        Me.lbKasMasuk.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbKasMasuk.Location = New System.Drawing.Point(400, 35)
        Me.lbKasMasuk.Name = "lbKasMasuk"
        Me.lbKasMasuk.Size = New System.Drawing.Size(24, 25)
        Me.lbKasMasuk.TabIndex = 5
        Me.lbKasMasuk.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(600, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Kas Keluar"
        '
        'lbKasKeluar
        '
        Me.lbKasKeluar.AutoSize = True
        Me.lbKasKeluar.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbKasKeluar.Location = New System.Drawing.Point(600, 35)
        Me.lbKasKeluar.Name = "lbKasKeluar"
        Me.lbKasKeluar.Size = New System.Drawing.Size(24, 25)
        Me.lbKasKeluar.TabIndex = 7
        Me.lbKasKeluar.Text = "0"
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(784, 25)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Barang Stok Minimum"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvMinStok
        '
        Me.dgvMinStok.AllowUserToAddRows = False
        Me.dgvMinStok.AllowUserToDeleteRows = False
        Me.dgvMinStok.AutoGenerateColumns = False
        Me.dgvMinStok.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMinStok.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.kode, Me.nama, Me.min_stok, Me.stok_total})
        Me.dgvMinStok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMinStok.Location = New System.Drawing.Point(0, 105)
        Me.dgvMinStok.Name = "dgvMinStok"
        Me.dgvMinStok.ReadOnly = True
        Me.dgvMinStok.Size = New System.Drawing.Size(784, 356)
        Me.dgvMinStok.TabIndex = 2
        '
        'kode
        '
        Me.kode.DataPropertyName = "kode"
        Me.kode.HeaderText = "Kode Barang"
        Me.kode.Name = "kode"
        Me.kode.ReadOnly = True
        '
        'nama
        '
        Me.nama.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.nama.DataPropertyName = "nama"
        Me.nama.HeaderText = "Nama Barang"
        Me.nama.Name = "nama"
        Me.nama.ReadOnly = True
        '
        'min_stok
        '
        Me.min_stok.DataPropertyName = "min_stok"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "#,0.###"
        Me.min_stok.DefaultCellStyle = DataGridViewCellStyle1
        Me.min_stok.HeaderText = "Min"
        Me.min_stok.Name = "min_stok"
        Me.min_stok.ReadOnly = True
        '
        'stok_total
        '
        Me.stok_total.DataPropertyName = "stok_total"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "#,0.###"
        Me.stok_total.DefaultCellStyle = DataGridViewCellStyle2
        Me.stok_total.HeaderText = "Stok Total"
        Me.stok_total.Name = "stok_total"
        Me.stok_total.ReadOnly = True
        '
        'dashboard_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.dgvMinStok)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "dashboard_form"
        Me.Text = "Dashboard"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvMinStok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbJumlahNota As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbTotalJual As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbKasMasuk As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbKasKeluar As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dgvMinStok As System.Windows.Forms.DataGridView
    Friend WithEvents kode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents min_stok As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stok_total As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
