<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formTanyaPrint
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btStruk_Nota = New System.Windows.Forms.Button()
        Me.btnota_Besar = New System.Windows.Forms.Button()
        Me.PanelVerifikasi = New System.Windows.Forms.Panel()
        Me.TbPassword = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbNota = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelNota = New System.Windows.Forms.Panel()
        Me.PanelSJ = New System.Windows.Forms.Panel()
        Me.btsuratJalan_Besar = New System.Windows.Forms.Button()
        Me.btStruk_SuratJalan = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelVerifikasi.SuspendLayout()
        Me.PanelNota.SuspendLayout()
        Me.PanelSJ.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(478, 34)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Pilih Metode Print"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btStruk_Nota
        '
        Me.btStruk_Nota.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btStruk_Nota.Location = New System.Drawing.Point(12, 9)
        Me.btStruk_Nota.Name = "btStruk_Nota"
        Me.btStruk_Nota.Size = New System.Drawing.Size(214, 80)
        Me.btStruk_Nota.TabIndex = 29
        Me.btStruk_Nota.Text = "Print Struk Nota"
        Me.btStruk_Nota.UseVisualStyleBackColor = True
        '
        'btnota_Besar
        '
        Me.btnota_Besar.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnota_Besar.Location = New System.Drawing.Point(252, 9)
        Me.btnota_Besar.Name = "btnota_Besar"
        Me.btnota_Besar.Size = New System.Drawing.Size(214, 80)
        Me.btnota_Besar.TabIndex = 29
        Me.btnota_Besar.Text = "Print Nota Besar"
        Me.btnota_Besar.UseVisualStyleBackColor = True
        '
        'PanelVerifikasi
        '
        Me.PanelVerifikasi.Controls.Add(Me.Label4)
        Me.PanelVerifikasi.Controls.Add(Me.TbPassword)
        Me.PanelVerifikasi.Controls.Add(Me.Label3)
        Me.PanelVerifikasi.Controls.Add(Me.tbNota)
        Me.PanelVerifikasi.Controls.Add(Me.Label1)
        Me.PanelVerifikasi.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelVerifikasi.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelVerifikasi.Location = New System.Drawing.Point(0, 34)
        Me.PanelVerifikasi.Name = "PanelVerifikasi"
        Me.PanelVerifikasi.Size = New System.Drawing.Size(478, 108)
        Me.PanelVerifikasi.TabIndex = 30
        Me.PanelVerifikasi.Visible = False
        '
        'TbPassword
        '
        Me.TbPassword.Location = New System.Drawing.Point(126, 52)
        Me.TbPassword.Name = "TbPassword"
        Me.TbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TbPassword.Size = New System.Drawing.Size(328, 29)
        Me.TbPassword.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 24)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Password"
        '
        'tbNota
        '
        Me.tbNota.Location = New System.Drawing.Point(126, 12)
        Me.tbNota.Name = "tbNota"
        Me.tbNota.Size = New System.Drawing.Size(328, 29)
        Me.tbNota.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kode Nota"
        '
        'PanelNota
        '
        Me.PanelNota.Controls.Add(Me.btnota_Besar)
        Me.PanelNota.Controls.Add(Me.btStruk_Nota)
        Me.PanelNota.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNota.Location = New System.Drawing.Point(0, 142)
        Me.PanelNota.Name = "PanelNota"
        Me.PanelNota.Size = New System.Drawing.Size(478, 101)
        Me.PanelNota.TabIndex = 31
        '
        'PanelSJ
        '
        Me.PanelSJ.Controls.Add(Me.btsuratJalan_Besar)
        Me.PanelSJ.Controls.Add(Me.btStruk_SuratJalan)
        Me.PanelSJ.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSJ.Location = New System.Drawing.Point(0, 243)
        Me.PanelSJ.Name = "PanelSJ"
        Me.PanelSJ.Size = New System.Drawing.Size(478, 101)
        Me.PanelSJ.TabIndex = 32
        '
        'btsuratJalan_Besar
        '
        Me.btsuratJalan_Besar.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btsuratJalan_Besar.Location = New System.Drawing.Point(252, 9)
        Me.btsuratJalan_Besar.Name = "btsuratJalan_Besar"
        Me.btsuratJalan_Besar.Size = New System.Drawing.Size(214, 80)
        Me.btsuratJalan_Besar.TabIndex = 29
        Me.btsuratJalan_Besar.Text = "Print Surat Jalan Besar"
        Me.btsuratJalan_Besar.UseVisualStyleBackColor = True
        '
        'btStruk_SuratJalan
        '
        Me.btStruk_SuratJalan.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btStruk_SuratJalan.Location = New System.Drawing.Point(12, 9)
        Me.btStruk_SuratJalan.Name = "btStruk_SuratJalan"
        Me.btStruk_SuratJalan.Size = New System.Drawing.Size(214, 80)
        Me.btStruk_SuratJalan.TabIndex = 29
        Me.btStruk_SuratJalan.Text = "Print Struk Surat Jalan"
        Me.btStruk_SuratJalan.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(128, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(241, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "*Jika Enter maka langsung print Struk Nota"
        '
        'formTanyaPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(478, 341)
        Me.Controls.Add(Me.PanelSJ)
        Me.Controls.Add(Me.PanelNota)
        Me.Controls.Add(Me.PanelVerifikasi)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formTanyaPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Metode Print"
        Me.PanelVerifikasi.ResumeLayout(False)
        Me.PanelVerifikasi.PerformLayout()
        Me.PanelNota.ResumeLayout(False)
        Me.PanelSJ.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btStruk_Nota As System.Windows.Forms.Button
    Friend WithEvents btnota_Besar As System.Windows.Forms.Button
    Friend WithEvents PanelVerifikasi As System.Windows.Forms.Panel
    Friend WithEvents TbPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbNota As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelNota As System.Windows.Forms.Panel
    Friend WithEvents PanelSJ As System.Windows.Forms.Panel
    Friend WithEvents btsuratJalan_Besar As System.Windows.Forms.Button
    Friend WithEvents btStruk_SuratJalan As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
