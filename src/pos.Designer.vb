<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pos
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelHead As System.Windows.Forms.Panel
    Friend WithEvents LabelRp As System.Windows.Forms.Label
    Friend WithEvents LabelNominalAtas As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbkodebarangbarcode As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tbdiskon As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbharga As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbnamabarang As System.Windows.Forms.TextBox
    Friend WithEvents tbqty As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbsatuan As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbtotal As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelFooter As System.Windows.Forms.Panel
    Friend WithEvents btBayarNota As System.Windows.Forms.Button
    Friend WithEvents btUlangNota As System.Windows.Forms.Button
    Friend WithEvents btPrintUlang As System.Windows.Forms.Button
    Friend WithEvents btPanggilYangTunda As System.Windows.Forms.Button
    Friend WithEvents btTunda As System.Windows.Forms.Button
    Friend WithEvents btCariItem As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cbNamaCust As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btLihatProfile As System.Windows.Forms.Button
    Friend WithEvents btCariCustomer As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btHapusItem As System.Windows.Forms.Button
    Friend WithEvents PanelBengkel As System.Windows.Forms.Panel
    Friend WithEvents cbTipeKendaraan As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cbNamaTeknisi As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbNoRangka As System.Windows.Forms.TextBox
    Friend WithEvents tbKMSekarang As System.Windows.Forms.TextBox
    Friend WithEvents tbNoMesin As System.Windows.Forms.TextBox
    Friend WithEvents tbPlatNomer As System.Windows.Forms.TextBox
    Friend WithEvents cbJenisKendaraan As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbJudulJasa As System.Windows.Forms.Label
    Friend WithEvents lbTotalJasa As System.Windows.Forms.Label
    Friend WithEvents lbJudulItem As System.Windows.Forms.Label
    Friend WithEvents lbTotalItem As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbKSG As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PanelNominal As System.Windows.Forms.Panel
    Friend WithEvents PanelButtonBawah As System.Windows.Forms.Panel
    Friend WithEvents PanelInfoJam As System.Windows.Forms.Panel
    Friend WithEvents LabelWaktuPOS As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LabelUser As System.Windows.Forms.Label
    Friend WithEvents LabelCustomer As System.Windows.Forms.Label
    Friend WithEvents PanelSales As System.Windows.Forms.Panel
    Friend WithEvents cbNamaSales As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btCariSales As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btDefaultCust As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents btDefaultSales As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btRetur As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbDiscQty As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbdiskonglobal As System.Windows.Forms.TextBox
    Friend WithEvents is_promo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents urutan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jenis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kodebarang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents harga_beli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents satuan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama_barang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents harga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diskon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diskon_qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diskon_rupiah As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diskon_rupiah_qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents diskon_rupiah_global As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idbarang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idsatuan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents komisi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hasil_komisi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents is_ksg As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents id_serialnumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serial_number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents level_harga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qty_satuan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total_qty_satuan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents satuan_kecil1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbKodeCust As System.Windows.Forms.ComboBox
    Friend WithEvents cbKodeSales As System.Windows.Forms.ComboBox

    Private IDCustomer As Integer
    Private pisahpos As Boolean
    Private levelHargaCust As Integer
    Private var_kodebarang_search As String
    Private SelesaiLoadPertama As Boolean
    Private dtPromoBarang As New DataTable
    Private dtPOSTransaksi As New DataTable
    Private dtCust1 As New DataTable
    Private dtDaftarSales As New DataTable
    Private var_default_Kode_cust As String
    Private var_default_Kode_Sales As String
    Private dtBarang As New DataTable
    Private dtItem1 As DataTable
    Private harga_beli_variabel As Double
    Private barcode_variabel As String
    Private kodebarang_variabel As String
    Private idbarang_variabel As Integer
    Private idsatuan_variabel As Integer
    Private qty_satuan_variabel As Double
    Private total_qty_satuan_variabel As Double
    Private satuan_kecil_variabel As String
    Private komisiVariabel As Double
    Private HasilKomisiVariabel As Double
    Private JenisVar As String
    Private VarSerialNumber As String = ""
    Private VarIDSerialNumber As Integer
    Private idGudangVarPOS As Integer
    Private NilaiDisplayIndex As Integer
    Private dariKodeCust As Boolean
    Private dariNamaCust As Boolean
    Private dariKodeSales As Boolean
    Private dariNamaSales As Boolean
    Private dtKMPlatHistory As New DataTable
End Class
