' Holds the designer-managed half of an MDI parent form: its disposal logic, the menu items,
' status labels and background worker it exposes as WithEvents fields, and a few form-level fields
' for ping results and progress counting. The WithEvents declarations let handler methods bind to
' these controls through Handles clauses. Construction only runs InitializeComponent, and Dispose
' releases the component container before passing control to the base form's cleanup.
Imports MySql.Data.MySqlClient
Imports System.Security.Permissions
Imports System.Net.NetworkInformation

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the container throws, so
        ' the form's own resources are still released.
        Try
            ' Managed components are released only on an explicit Dispose call, where disposing is
            ' True, and not from a finalizer. The container can be Nothing when no component was
            ' ever added to it, hence the null check.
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
    ''' With WithEvents, a method's Handles clause stays attached to whatever object the field
    ''' currently holds, so assigning a new control to one of these fields moves its handlers to
    ''' that control.
    ''' </summary>
    Friend WithEvents ClearTempFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArmadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArmadaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents STNKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KIRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputDataExpedisiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SinkronDataCabangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GantiOliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateVersiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StokToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarMinStokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarOverStokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KartuStokToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LapBukuBesarMenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaporanKasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PenjualanToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PembelianToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarHistoryPenjualanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarHisotryPembelianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarOmzetKasirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarBarangTidakTerjualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarFastMovingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarSlowMovingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarPiutangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarHutangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarCicilanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabaRugiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BengkelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarRutinServisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefundKSGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaporanKasHarianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarBarangTidakTerbeliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents POSSJToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RekapStokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' As a BackgroundWorker, BWPing runs its DoWork handler off the UI thread, so that handler
    ''' must not touch form controls directly.
    ''' </summary>
    Friend WithEvents BWPing As System.ComponentModel.BackgroundWorker
    Friend WithEvents SettingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' This counter starts at 0 because Integer fields default to zero.
    ''' </summary>
    Private m_ChildFormNumber As Integer

    ''' <summary>
    ''' The table is created empty together with the form, so it is never Nothing, though it may
    ''' hold no rows or columns.
    ''' </summary>
    Dim DaftarModulProtolan_Datatable As New DataTable
    Dim adaDashboard As Boolean 'apakah ada dashboard
    ''' <summary>
    ''' A single Ping instance is created with the form and shared through this field, instead of
    ''' creating a new Ping for each check.
    ''' </summary>
    Dim MyPing As New Ping()
    Dim StringhasilPing As String


    ''' <summary>
    ''' The progress counter starts at 1 rather than 0.
    ''' </summary>
    Dim iProgress As Integer = 1
    Dim nilaiDetikCek As Integer = 10000

    ''' <summary>
    ''' The constructor only calls InitializeComponent, so any further setup belongs after that
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
