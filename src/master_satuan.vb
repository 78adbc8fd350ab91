' Declares part of a Windows Forms window: the designer-created toolbar buttons, tab pages, tax
' radio buttons, context-menu items, filter controls and status labels, plus form-level state such
' as data tables, paging counters, delete messages and a list of column names. Disposal releases
' the designer component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class master_satuan
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form.Dispose run even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True) and only
            ' if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsbBayar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents rbNonTax As System.Windows.Forms.RadioButton
    Friend WithEvents rbTaxOnly As System.Windows.Forms.RadioButton
    Friend WithEvents rbSemuaTax As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LihatDetilPembayaranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LihatNotaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LihatMutasiStokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LihatIMEISNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LihatStokSatuanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbSatuanMerger As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents cbKasBankFilter As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' The data tables are created with the form instance, so they start empty rather than Nothing.
    ''' </summary>
    Dim dtMaster As New DataTable
    Dim PesanHapus As String = "Data XXXX Telah Dihapus"
    Dim PesanHapusGagal As String = "Data XXXX Gagal Dihapus"
    Public DariMana As String

    Public isPrintBoleh As Boolean


    ''' <summary>
    ''' Paging starts on page 1 with the last page still 0 and the last-page flag False.
    ''' </summary>
    Dim Last_Page_Boolean As Boolean = False
    Dim Current_Page As Integer = 1
    Dim Last_Page As Integer = 0
    Dim Nilainya As Integer
    Dim queriGlobal As String
    Public JikabyPassAbaikanPerintahini As Boolean


    'selalu ingat setiap ada tambahan filter maka daftarkan !!!
    Dim dtHasilKB As New DataTable 'khusus kas bank
    Dim TahunVar As String
    Dim BarisDipilih, KolomDipilih As Integer
    Dim dtBarangRusak As New DataTable
    ''' <summary>
    ''' Created at field initialization and declared WithEvents, so Handles clauses can bind to this
    ''' checkbox even though it is not a designer field.
    ''' </summary>
    Private WithEvents CheckBoxPage As New CheckBox
    Dim NilaiDisplayIndex As Integer
    Dim dtDetilRusak As New DataTable
    ''' <summary>
    ''' Ten column names, covering payment status, dates, invoice and customer fields and totals.
    ''' </summary>
    Dim KriteriMergerCell() As String = {"lunas", "check_manual", "keterangan1", "tanggal_lunas", "sumber", "kode_nota", "nama_customer", "total_nota", "totalterima", "kurangbayar"}


    ''' <summary>
    ''' An upper bound of 0 gives a one-element array whose single entry starts as Nothing; the
    ''' counter y below starts at 0.
    ''' </summary>
    Dim Daftar_Check_manual(0) As String
    Dim y As Integer = 0
    'untuk supaya jika klik 1x pada checkbox automattik semua tercentang
    Dim TerimaDanaUntukKlik As Integer

    ''' <summary>
    ''' The constructor calls InitializeComponent to build the designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
