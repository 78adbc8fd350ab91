<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sinkronData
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbCabang = New System.Windows.Forms.ComboBox()
        Me.btSinkron = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Cabang"
        '
        'cbCabang
        '
        Me.cbCabang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCabang.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCabang.Location = New System.Drawing.Point(134, 12)
        Me.cbCabang.Name = "cbCabang"
        Me.cbCabang.Size = New System.Drawing.Size(277, 24)
        Me.cbCabang.TabIndex = 0
        '
        'btSinkron
        '
        Me.btSinkron.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSinkron.Location = New System.Drawing.Point(258, 50)
        Me.btSinkron.Name = "btSinkron"
        Me.btSinkron.Size = New System.Drawing.Size(153, 54)
        Me.btSinkron.TabIndex = 1
        Me.btSinkron.Text = "Sinkron"
        Me.btSinkron.UseVisualStyleBackColor = True
        '
        'sinkronData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(428, 118)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbCabang)
        Me.Controls.Add(Me.btSinkron)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "sinkronData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sinkron Data Cabang"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbCabang As System.Windows.Forms.ComboBox
    Friend WithEvents btSinkron As System.Windows.Forms.Button
End Class
