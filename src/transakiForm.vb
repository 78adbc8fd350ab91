' The Windows Forms class for the transakiForm screen holds its grid columns, panels, text boxes,
' radio buttons and combo boxes, plus class-level state for the form's other members to share. The
' constructor runs InitializeComponent before anything else, and the Dispose override releases the
' components container. The three Public fields are the only state that code outside the class can
' set directly; the rest are private.
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class transakiForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws,
        ' so the form's own handle and resources are still released.
        Try
            ' The check skips the container when disposing is False, which is the finalizer path
            ' where other managed objects must not be touched, and when no container was ever
            ' assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls, and Friend makes
    ''' them reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents nama_biaya As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jumlah_biaya As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents keterangan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idbarang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelBayar As System.Windows.Forms.Panel
    Friend WithEvents tbKurangbayar As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tbTotalbayar As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btCekBayar As System.Windows.Forms.Button
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents tbDiscQty As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tbDiskonGlobal As System.Windows.Forms.TextBox
    Friend WithEvents rbQtyKoreksi As System.Windows.Forms.RadioButton
    Friend WithEvents rbStokAkhirKoreksi As System.Windows.Forms.RadioButton
    Friend WithEvents cbKodeCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents cbKodeSales As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' These Public fields can be set by the code that creates the form, typically before it is
    ''' shown; nothing in this class checks their values.
    ''' </summary>
    Public StatusEdit As Boolean
    Public DariMana As String
    Public idEdit As Integer
    ''' <summary>
    ''' Dim at class level is Private. Each of these tables is created with the form, so it is never
    ''' Nothing unless it is reassigned later.
    ''' </summary>
    Dim dtBarang As New DataTable
    Dim dtTransaksiTable As New DataTable
    Dim idGudangVariabel As String

    Dim komisiVariabel As Double
    Dim hasilKomisiVariabel As Double
    Dim varJenis1 As String
    Dim varHjualUntukBeli As Double
    Dim varHjual2UntukBeli As Double
    Dim varHjual3UntukBeli As Double
    Dim varHjual4UntukBeli As Double
    Dim varHjual5UntukBeli As Double

    Dim VarSerialNumber As String = ""
    Dim VarIDSerialNumber As Integer
    Dim adaKolomSN As Boolean = False
    Dim LevelhargaCust As Integer

    Dim pesanPrintError As String = "Tidak ada data yang di print"
    Dim isPertamaLoad As Boolean

    Dim dtKMPlatHistory As New DataTable
    Dim dtDaftarSales As New DataTable
    ''' <summary>
    ''' This column object is created once per form instance, so the same object is reused every
    ''' time it is added to a grid.
    ''' </summary>
    Dim chkUpdateHarga As New DataGridViewCheckBoxColumn

    Dim dtCabang As New DataTable
    Dim dtHead As New DataTable
    Dim dtPromoBarang As New DataTable
    Dim dtGudang As New DataTable


    Dim cols As New DataGridViewComboBoxColumn


    Dim NilaiDisplayIndex As Integer

    Dim flag_cell_edited As Boolean
    Dim currentRow As Integer
    Dim currentColumn As Integer
    Dim IdGudangKoreksiAwal As Integer

    Dim dtCust1 As New DataTable
    Dim IDCustomer As Integer
    ''' <summary>
    ''' Unlike the other DataTable fields, dtItem1 has no New, so it stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Dim dtItem1 As DataTable
    Dim harga_beli_variabel As Double
    Dim barcode_variabel As String
    Dim idbarang_variabel As Integer
    Dim idsatuan_variabel As Integer
    Dim stokawal_variabel As Double

    Dim varKodeNotaDariGanti As String
    Dim varIDNOTAAwal As String
    Dim LevelHargaAwal As Integer
    Dim idGudangVarAwal As Integer
    Dim dtPlatNomer As New DataTable
    Dim dtSopir As New DataTable

    Dim qty_satuan_variabel As Double
    Dim total_qty_satuan_variabel As Double
    Dim satuan_kecil_variabel As String
    Dim diskonVar As String
    Dim diskon_nominal As Double
    Dim kembalian As Double
    Dim Tunai As Double
    Dim NominalAfterDiskon As Double
    Dim TotalTPOS As Double
    Dim dariKodeCust As Boolean
    Dim dariNamaCust As Boolean
    Dim dariKodeSales As Boolean
    Dim dariNamaSales As Boolean

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents controls are Nothing until it
    ''' creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
