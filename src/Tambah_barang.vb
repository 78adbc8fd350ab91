Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class tambah_barang
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgv_satuanDetil As System.Windows.Forms.DataGridView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TabPagePromo As System.Windows.Forms.TabPage
    Friend WithEvents Dgv_barang_promo As System.Windows.Forms.DataGridView
    Friend WithEvents PanelSN As System.Windows.Forms.Panel
    Friend WithEvents tbBelumAdaSN As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbTotalStok As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbtotalSNDaftar As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents cbSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PanelRincianStok As System.Windows.Forms.Panel
    Friend WithEvents dgv_rincianStok As System.Windows.Forms.DataGridView
    Friend WithEvents PanelStokGlobal As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents idrec_satuan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents urutan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qty_satuan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stok11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama_satuan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPageFoto As System.Windows.Forms.TabPage
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button

    ''' <summary>
    ''' These are Public so code outside the form can set them. Until assigned they stay False and
    ''' 0.
    ''' </summary>
    Public StatusEdit As Boolean
    Public idEdit As Integer
    Dim PesanSukses As String = "XXXX Tersimpan"
    Dim pesanGagal As String = "XXXX Gagal Disimpan"
    Dim statusBarangJasa As Integer 'variable status menyatakan checkbox 1= barang , 2=jasa
    Dim statusAktif As Integer 'menunjukkan status aktif jasa = 1 , tidak aktif =0
    Dim Dt As New DataTable
    ''' <summary>
    ''' A DataGridView column object can belong to only one grid at a time; adding it to a second
    ''' grid throws InvalidOperationException. Each grid that needs a combo box column therefore
    ''' gets its own instance: this one, cols and colsSatPromo.
    ''' </summary>
    Dim CellCol As New DataGridViewComboBoxColumn  'declare ComboBoxColumn
    Dim statusAwalJasa As Integer 'variable menunjukkan awal edit
    Dim KodeAwalEdit As String
    Dim BarcodeAwalEdit As String
    Dim dtSatuan1 As New DataTable 'datatable buat menampung tabel satuan umtuk prosedur edit/tambah- hanya satuan dasar
    Dim dtKategori1 As New DataTable 'datatable buat menampung tabel Kategori umtuk prosedur edit/tambah- hanya kategori induk
    ''' <summary>
    ''' This starts at 0 until assigned.
    ''' </summary>
    Dim NilaiDisplayIndex As Integer
    Dim cols As New DataGridViewComboBoxColumn 'untuk combo box di datagrid satuan
    Dim colsSatPromo As New DataGridViewComboBoxColumn 'untuk combo box di datagrid satuan Promo
    Dim dtSatuanPilihan As New DataTable 'berfungsi untuk menampung daftar satuan dari digaklokaldatagrid
    Dim dtDetilTableSatuanBarang As New DataTable 'datatble detail sat, selain dari databse juga ditambahkan pada proses formregister
    Dim dtDetilTableSatuanPromoBarang As New DataTable 'datatble detail sat promo untuk menampung data
    Dim dtFotoMaster As New DataTable
    Dim PesanErroSatuan1 As String = "Harap isi satuan untuk identifikasi"
    ''' <summary>
    ''' This starts as False.
    ''' </summary>
    Dim stopEditUrut1 As Boolean
    ''' <summary>
    ''' Each dialog is its own instance, so the folder and file name picked for one slot do not
    ''' carry over to the next.
    ''' </summary>
    Dim OpenFileDialog1 As New OpenFileDialog 'membuat openfile dialog
    Dim OpenFileDialog2 As New OpenFileDialog 'membuat openfile dialog
    Dim OpenFileDialog3 As New OpenFileDialog 'membuat openfile dialog
    Dim OpenFileDialog4 As New OpenFileDialog 'membuat openfile dialog
    ''' <summary>
    ''' The fields below repeat in four groups, one per photo slot, with suffixes 1 to 4 in the same
    ''' order as OpenFileDialog1 to OpenFileDialog4. The strings start as Nothing. VB's = ""
    ''' comparison treats Nothing as empty, but calling a String member on them before assignment
    ''' throws NullReferenceException. The AdaFotoSaatEdit flags start as False.
    ''' </summary>
    Dim namaFileAsal1 As String
    Dim NamaFileSebelumEdit1 As String
    Dim LokasiDariFileAsal1 As String
    Dim AdaFotoSaatEdit1 As Boolean
    Dim namaFileAsal2 As String
    Dim NamaFileSebelumEdit2 As String
    Dim LokasiDariFileAsal2 As String
    Dim AdaFotoSaatEdit2 As Boolean
    Dim namaFileAsal3 As String
    Dim NamaFileSebelumEdit3 As String
    Dim LokasiDariFileAsal3 As String
    Dim AdaFotoSaatEdit3 As Boolean
    Dim namaFileAsal4 As String
    Dim NamaFileSebelumEdit4 As String
    Dim LokasiDariFileAsal4 As String
    Dim AdaFotoSaatEdit4 As Boolean

    ''' <summary>
    ''' In VB, field initializers run before the constructor body. The DataTables, combo box columns
    ''' and file dialogs declared above therefore exist before InitializeComponent runs, and before
    ''' any event it wires up can fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only when disposing is True. When Dispose runs from
            ' the finalizer, disposing is False and they are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is always disposed, even when disposing the
            ' component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
