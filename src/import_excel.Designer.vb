<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class import_excel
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btImport = New System.Windows.Forms.Button()
        Me.dgvGagal = New System.Windows.Forms.DataGridView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvGagal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btImport)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 72)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(560, 54)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Penjualan (.xlsx), baris pertama judul. Kolom: Kode Nota, Tanggal, Kode Customer, Kode Barang, Satuan, Qty, Harga. Baris yang ditolak tampil di bawah."
        '
        'btImport
        '
        Me.btImport.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btImport.Location = New System.Drawing.Point(618, 7)
        Me.btImport.Name = "btImport"
        Me.btImport.Size = New System.Drawing.Size(153, 54)
        Me.btImport.TabIndex = 0
        Me.btImport.Text = "Pilih File && Import"
        Me.btImport.UseVisualStyleBackColor = True
        '
        'dgvGagal
        '
        Me.dgvGagal.AllowUserToAddRows = False
        Me.dgvGagal.AllowUserToDeleteRows = False
        Me.dgvGagal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGagal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGagal.Location = New System.Drawing.Point(0, 72)
        Me.dgvGagal.Name = "dgvGagal"
        Me.dgvGagal.ReadOnly = True
        Me.dgvGagal.Size = New System.Drawing.Size(784, 389)
        Me.dgvGagal.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Excel (*.xlsx)|*.xlsx"
        '
        'import_excel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.dgvGagal)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "import_excel"
        Me.Text = "Import Excel"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvGagal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btImport As System.Windows.Forms.Button
    Friend WithEvents dgvGagal As System.Windows.Forms.DataGridView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
