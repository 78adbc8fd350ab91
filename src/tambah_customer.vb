' A Windows Forms form class that declares its controls as WithEvents fields, keeps public fields
' that other code can assign (StatusEdit, idEdit, Darimana, DarimanaStatus) and private fields for
' edit values, message text and a first-run flag. The constructor builds the controls, and Dispose
' frees the component container and then the base form.
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class tambah_customer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PanelTarget As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tbTotalTarget As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tbTargetJasa As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tbTargetItem As System.Windows.Forms.TextBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents tbNomJasa As System.Windows.Forms.TextBox
    Friend WithEvents rbPersenJasa As System.Windows.Forms.RadioButton
    Friend WithEvents rbNomJasa As System.Windows.Forms.RadioButton
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents tbNomItem As System.Windows.Forms.TextBox
    Friend WithEvents rbPersenNom As System.Windows.Forms.RadioButton
    Friend WithEvents rbNomItem As System.Windows.Forms.RadioButton
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cbMetodeTarget As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label

    Public StatusEdit As Boolean

    Public idEdit As Integer
    Dim KodeAwalEdit As String
    ''' <summary>
    ''' The trailing As String types all three names, and each starts as Nothing.
    ''' </summary>
    Dim Awal_PlatNomer, Awal_NoMesin, Awal_NoRangka As String

    Dim PesanSukses As String = "XXXX Tersimpan"
    Dim pesanGagal As String = "XXXX Gagal Disimpan"

    Public Darimana As String
    Public DarimanaStatus As Integer

    ''' <summary>
    ''' Starts False, since Boolean fields default to False.
    ''' </summary>
    Dim initPertamaSelesai As Boolean

    ''' <summary>
    ''' Control fields stay Nothing until InitializeComponent runs, so any setup that touches
    ''' controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs even if components.Dispose
        ' throws.
        Try
            ' Managed objects are released only when disposing is True, and the Nothing check
            ' skips a container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
