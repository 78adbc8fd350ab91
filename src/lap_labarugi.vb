' Declares part of a Windows Forms form: its constructor builds the controls, its Dispose override
' releases the form's component container before the base form cleans up, and it holds the control
' fields plus a few data fields. The imported OleDb and MySQL client namespaces let this class
' name those data-access types without qualification. Every control is declared WithEvents, so
' event handlers can attach to it through Handles clauses.
Imports System.Data.OleDb
Imports MySql.Data
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class lap_labarugi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields start out as Nothing, so any code that reads them must run after
    ''' InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization and the managed container
            ' is left alone. The container may also be Nothing if no component was ever added to
            ' it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on so the base class chooses the same cleanup
            ' path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a different control to it moves any Handles-bound
    ''' handlers to that new control.
    ''' </summary>
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents tbUangMakan As System.Windows.Forms.TextBox
    Friend WithEvents tbUangHadir As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents tbUangTransport As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents PanelPerusahaan As System.Windows.Forms.Panel
    Friend WithEvents PanelBiayaKaryawanBengkel As System.Windows.Forms.Panel
    Friend WithEvents PanelAtas As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents PanelModalSparepart As System.Windows.Forms.Panel
    Friend WithEvents PanelJualKSG As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents PanelPajakSet As System.Windows.Forms.Panel
    Friend WithEvents tbPPH As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents PanelTotalPajak As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents tbTotalPajak As System.Windows.Forms.TextBox
    Friend WithEvents PanelPajakDaerah As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents tbPajakDaerah As System.Windows.Forms.TextBox
    Friend WithEvents PanelPajakPPH As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbCentangPPN As System.Windows.Forms.CheckBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents tbModalJasa As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents PanelLaba As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents tbLabaBersih As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents tbTargetSparepart As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents tbTargetJasa As System.Windows.Forms.TextBox

    ''' <summary>
    ''' This field is public so code outside the form can set it. It holds Nothing until something
    ''' assigns it.
    ''' </summary>
    Public Darimana As String
    ''' <summary>
    ''' Both DataTable fields are created empty when the form is constructed, before the constructor
    ''' body runs. Each form instance gets its own tables, while queriTableisi stays Nothing until
    ''' assigned.
    ''' </summary>
    Dim dtKSG As New DataTable
    Dim queriTableisi As String
    Dim HasilDTReport As New DataTable

End Class
