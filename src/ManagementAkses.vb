' Windows Forms partial class that declares several empty DataTable fields, a query string, a
' first-load flag, a user id and a set of checkbox and group box controls. Its Dispose override
' releases the designer's component container before the base form's own cleanup runs.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ManagementAkses
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These tables are created empty with each form instance, before the body of New runs.
    ''' </summary>
    Dim dtLoadManagemenAkses As New DataTable
    Dim dtMasterManagemenAkses As New DataTable
    Dim dtTransaksiManagemenAkses As New DataTable
    Dim dtLaporanManagemenAkses As New DataTable
    Dim dtToolManagemenAkses As New DataTable
    ''' <summary>
    ''' Holds Nothing until assigned.
    ''' </summary>
    Dim queriLogin1 As String
    ''' <summary>
    ''' Starts as False until set.
    ''' </summary>
    Dim loadPertama As Boolean
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Dim idUser As Integer
    Dim dtGudang As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base dispose run even if disposing the components throws.
        Try
            ' On the finalizer path, disposing is False, so the container is skipped; it may also
            ' be Nothing when the designer added no components.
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
    ''' WithEvents lets Handles clauses attach event handlers to these controls.
    ''' </summary>
    Friend WithEvents cb_history_kolom_kodebarang As System.Windows.Forms.CheckBox
    Friend WithEvents cb_history_kolom_jenis As System.Windows.Forms.CheckBox
    Friend WithEvents cb_history_kolom_diskon As System.Windows.Forms.CheckBox
    Friend WithEvents cbHapusTool As System.Windows.Forms.CheckBox
    Friend WithEvents cbLihatTool As System.Windows.Forms.CheckBox
    Friend WithEvents cbTambahTool As System.Windows.Forms.CheckBox
    Friend WithEvents cbEditTool As System.Windows.Forms.CheckBox
    Friend WithEvents cb_tanya_mode_print As System.Windows.Forms.CheckBox
    Friend WithEvents cb_tampil_checkupdate_hjual_pembelian As System.Windows.Forms.CheckBox
    Friend WithEvents cb_tampil_checkupdate_hbeli_pembelian As System.Windows.Forms.CheckBox
    Friend WithEvents cb_tampil_hjual_pembelian As System.Windows.Forms.CheckBox
    Friend WithEvents cb_tampil_hjual5_pembelian As System.Windows.Forms.CheckBox
    Friend WithEvents cb_tampil_hjual4_pembelian As System.Windows.Forms.CheckBox
    Friend WithEvents cb_tampil_hjual3_pembelian As System.Windows.Forms.CheckBox
    Friend WithEvents cb_tampil_hjual2_pembelian As System.Windows.Forms.CheckBox
    Friend WithEvents cb_pos_kolom_diskon_qty As System.Windows.Forms.CheckBox
    Friend WithEvents cb_pos_kolom_diskon_global As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cb_daftarbarang_labaprofit As System.Windows.Forms.CheckBox
End Class
