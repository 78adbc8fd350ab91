<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setting_database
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
        Me.btSimpan = New System.Windows.Forms.Button()
        Me.tbkomputer = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbuserdb = New System.Windows.Forms.TextBox()
        Me.tbdbname = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbpassdb = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbportdb = New System.Windows.Forms.TextBox()
        Me.btTestKoneksi = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btSimpan
        '
        Me.btSimpan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSimpan.Location = New System.Drawing.Point(152, 201)
        Me.btSimpan.Name = "btSimpan"
        Me.btSimpan.Size = New System.Drawing.Size(156, 36)
        Me.btSimpan.TabIndex = 21
        Me.btSimpan.Text = "Simpan"
        Me.btSimpan.UseVisualStyleBackColor = True
        '
        'tbkomputer
        '
        Me.tbkomputer.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbkomputer.Location = New System.Drawing.Point(138, 49)
        Me.tbkomputer.Name = "tbkomputer"
        Me.tbkomputer.Size = New System.Drawing.Size(170, 23)
        Me.tbkomputer.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 17)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "IP/Server Name"
        '
        'tbuserdb
        '
        Me.tbuserdb.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbuserdb.Location = New System.Drawing.Point(138, 105)
        Me.tbuserdb.Name = "tbuserdb"
        Me.tbuserdb.Size = New System.Drawing.Size(170, 23)
        Me.tbuserdb.TabIndex = 20
        '
        'tbdbname
        '
        Me.tbdbname.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbdbname.Location = New System.Drawing.Point(138, 77)
        Me.tbdbname.Name = "tbdbname"
        Me.tbdbname.Size = New System.Drawing.Size(170, 23)
        Me.tbdbname.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 17)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Database Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 17)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "User DB"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(327, 34)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Connection Database Setting"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Pass DB"
        '
        'tbpassdb
        '
        Me.tbpassdb.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbpassdb.Location = New System.Drawing.Point(138, 134)
        Me.tbpassdb.Name = "tbpassdb"
        Me.tbpassdb.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbpassdb.Size = New System.Drawing.Size(170, 23)
        Me.tbpassdb.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 17)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Port DB"
        '
        'tbportdb
        '
        Me.tbportdb.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbportdb.Location = New System.Drawing.Point(138, 163)
        Me.tbportdb.Name = "tbportdb"
        Me.tbportdb.Size = New System.Drawing.Size(170, 23)
        Me.tbportdb.TabIndex = 20
        '
        'btTestKoneksi
        '
        Me.btTestKoneksi.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTestKoneksi.Location = New System.Drawing.Point(19, 201)
        Me.btTestKoneksi.Name = "btTestKoneksi"
        Me.btTestKoneksi.Size = New System.Drawing.Size(113, 36)
        Me.btTestKoneksi.TabIndex = 21
        Me.btTestKoneksi.Text = "Test Koneksi"
        Me.btTestKoneksi.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(19, 243)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(289, 36)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "Update Versi Database"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'setting_database
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(327, 289)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btTestKoneksi)
        Me.Controls.Add(Me.btSimpan)
        Me.Controls.Add(Me.tbkomputer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbportdb)
        Me.Controls.Add(Me.tbpassdb)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbuserdb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbdbname)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "setting_database"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setting Database Connection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btSimpan As System.Windows.Forms.Button
    Friend WithEvents tbkomputer As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbuserdb As System.Windows.Forms.TextBox
    Friend WithEvents tbdbname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbpassdb As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbportdb As System.Windows.Forms.TextBox
    Friend WithEvents btTestKoneksi As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
