<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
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
        Me.lbNamaProgram = New System.Windows.Forms.Label()
        Me.lbVersi = New System.Windows.Forms.Label()
        Me.lbPerusahaan = New System.Windows.Forms.Label()
        Me.lbAlamat = New System.Windows.Forms.Label()
        Me.btOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbNamaProgram
        '
        Me.lbNamaProgram.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNamaProgram.Location = New System.Drawing.Point(12, 12)
        Me.lbNamaProgram.Name = "lbNamaProgram"
        Me.lbNamaProgram.Size = New System.Drawing.Size(396, 30)
        Me.lbNamaProgram.TabIndex = 0
        Me.lbNamaProgram.Text = "Nama Program"
        '
        'lbVersi
        '
        Me.lbVersi.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVersi.Location = New System.Drawing.Point(12, 48)
        Me.lbVersi.Name = "lbVersi"
        Me.lbVersi.Size = New System.Drawing.Size(396, 20)
        Me.lbVersi.TabIndex = 1
        Me.lbVersi.Text = "Versi"
        '
        'lbPerusahaan
        '
        Me.lbPerusahaan.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerusahaan.Location = New System.Drawing.Point(12, 78)
        Me.lbPerusahaan.Name = "lbPerusahaan"
        Me.lbPerusahaan.Size = New System.Drawing.Size(396, 20)
        Me.lbPerusahaan.TabIndex = 2
        Me.lbPerusahaan.Text = "Perusahaan"
        '
        'lbAlamat
        '
        Me.lbAlamat.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlamat.Location = New System.Drawing.Point(12, 102)
        Me.lbAlamat.Name = "lbAlamat"
        Me.lbAlamat.Size = New System.Drawing.Size(396, 40)
        Me.lbAlamat.TabIndex = 3
        Me.lbAlamat.Text = "Alamat"
        '
        'btOK
        '
        Me.btOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btOK.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btOK.Location = New System.Drawing.Point(308, 150)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(100, 32)
        Me.btOK.TabIndex = 4
        Me.btOK.Text = "OK"
        Me.btOK.UseVisualStyleBackColor = True
        '
        'AboutBox1
        '
        Me.AcceptButton = Me.btOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 194)
        Me.Controls.Add(Me.lbNamaProgram)
        Me.Controls.Add(Me.lbVersi)
        Me.Controls.Add(Me.lbPerusahaan)
        Me.Controls.Add(Me.lbAlamat)
        Me.Controls.Add(Me.btOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbNamaProgram As System.Windows.Forms.Label
    Friend WithEvents lbVersi As System.Windows.Forms.Label
    Friend WithEvents lbPerusahaan As System.Windows.Forms.Label
    Friend WithEvents lbAlamat As System.Windows.Forms.Label
    Friend WithEvents btOK As System.Windows.Forms.Button
End Class
