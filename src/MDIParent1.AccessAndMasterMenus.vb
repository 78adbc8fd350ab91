' Decides which menus the main MDI window shows and opens the master, transaction and report forms
' from those menus. ReloadProfileManagementAkses reads the logged-in user's rows from login_detail
' into dtProfileManagement, hides every menu item, then shows each item whose Name equals a row's
' kode_menu with visible=1. MenuPenting then shows the always-available menus, reads the active
' modules from daftar_menu with LoadModuleFunsgi, and lets those module flags hide or rename
' module-specific items. This order matters: the module step runs last, so its hiding overrides
' the user's profile. ShowFormSatuan later reuses dtProfileManagement to enable toolbar buttons on
' each opened form.
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the active modules from daftar_menu into DaftarModul_Datatable and sets the global
    ''' module flags and the instalment percentage from them, then adjusts menus to match. Every
    ''' flag is reset first, so a module switched off in the table turns off again on a reload; if
    ''' the query fails, the flags stay reset and the menus are left untouched.
    ''' </summary>
    Sub LoadModuleFunsgi()
        Modul_BengkelMotor = False
        Modul_Akuntasi = False
        Modul_Hotel = False
        Modul_SNIMEI = False
        Modul_Poin_Var_Sistem_aktif = False
        var_persen_cicilan_pembayaran = 0
        Modul_Expedisi = False
        Modul_Cabang = False
        Modul_Ada_POS = False
        Modul_PromoPaket = False

        Dim vSQL As String
        vSQL = "SELECT nama,aktif,aliasform FROM `daftar_menu` WHERE aktif=1 and keterangan='MODUL' ORDER BY nama ASC "
        ' Only rows with aktif=1 and keterangan='MODUL' are returned, so the table lists exactly
        ' the enabled modules; names matching none of the branches below are ignored.
        LoadTable(vSQL, DaftarModul_Datatable)
        If SuksesKoneksi = False Then Exit Sub

        If IsNothing(DaftarModul_Datatable) = False Then
            Dim i As Integer
            Dim stemp As Object
            For i = 0 To DaftarModul_Datatable.Rows.Count - 1
                stemp = DaftarModul_Datatable(i).Item("nama")
                If stemp = "BENGKEL_MOTOR" Then
                    Modul_BengkelMotor = True
                ElseIf stemp = "AKUNTASI" Then
                    Modul_Akuntasi = True
                ElseIf stemp = "HOTEL" Then
                    Modul_Hotel = True
                ElseIf stemp = "SN_IMEI" Then
                    Modul_SNIMEI = True
                ElseIf stemp = "ADMINISTRASI CICILAN PEMBAYARAN" Then 'db hanya punya 1 variabel soe langsung deh disini beres 
                    ' This row carries a number rather than an on/off switch: its aliasform column
                    ' holds the percentage, passed through antiNullNumber before it is stored.
                    var_persen_cicilan_pembayaran = antiNullNumber(DaftarModul_Datatable(i).Item("aliasform"))
                ElseIf stemp = "SISTEM POIN" Then
                    Modul_Poin_Var_Sistem_aktif = True
                ElseIf stemp = "MODUL EXPEDISI" Then
                    Modul_Expedisi = True
                ElseIf stemp = "MODUL CABANG" Then
                    Modul_Cabang = True
                ElseIf stemp = "MODUL POS" Then
                    Modul_Ada_POS = True
                ElseIf stemp = "MODUL PROMO" Then
                    Modul_PromoPaket = True
                End If
            Next
        End If
        ' SN/IMEI and hotel items are only ever hidden here, never forced visible, so when the
        ' module is on, the visibility chosen from the user's access profile stands.
        If Modul_SNIMEI = False Then
            SerialNumberIMEIToolStripMenuItem.Visible = Modul_SNIMEI
        End If
        ' KSG items follow the motorcycle-workshop flag directly, so they are hidden when the
        ' module is off even if the user's profile allows them.
        KSGToolStripMenuItem.Visible = Modul_BengkelMotor
        RefundKSGToolStripMenuItem.Visible = Modul_BengkelMotor
        If Modul_Expedisi Then
            JenisKendaraanToolStripMenuItem.Text = "Jenis Armada"
        End If
        If Modul_Hotel = False Then
            KamarHotelToolStripMenuItem.Visible = Modul_Hotel
        End If
        ' With the hotel module on, the sales-side menus are hidden whatever the access profile
        ' says.
        If Modul_Hotel Then
            POSToolStripMenuItem.Visible = False
            PenjualanToolStripMenuItem.Visible = False
            DaftarExpiredToolStripMenuItem.Visible = False
            DaftarBarangTidakTerjualToolStripMenuItem.Visible = False
        End If
        ' Point settings are read only after the flags above are set, because LoadPoinSistem
        ' checks Modul_Poin_Var_Sistem_aktif.
        LoadPoinSistem()
    End Sub
    ''' <summary>
    ''' Copies the point-system settings from the setting table into the Poin_Var_* globals, but
    ''' only when the point module is active. A name missing from the table leaves its global at its
    ''' previous value.
    ''' </summary>
    Sub LoadPoinSistem()
        'Variabel Poin
        If Modul_Poin_Var_Sistem_aktif = True Then
            Dim sSQL As String = ""
            sSQL = sSQL & " select idrec,nama,isi,isi2 from setting "
            ' LIKE without wildcards matches isi2 equal to 'POIN' under the column's collation.
            sSQL = sSQL & " where isi2 like 'POIN'"
            Dim dt As DataTable = New DataTable
            LoadTable(sSQL, dt)
            If SuksesKoneksi = False Then
                Exit Sub
            End If
            If dt.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To dt.Rows.Count - 1
                    If dt(i).Item("nama") = "POIN_BELANJA_RP" Then
                        Poin_Var_POIN_BELANJA_RP = dt(i).Item("isi")
                    ElseIf dt(i).Item("nama") = "POIN_BELANJA_DAPAT" Then
                        Poin_Var_POIN_BELANJA_DAPAT = dt(i).Item("isi")
                    ElseIf dt(i).Item("nama") = "POIN_REFUND_TUKAR" Then
                        Poin_Var_POIN_REFUND_TUKAR = dt(i).Item("isi")
                    ElseIf dt(i).Item("nama") = "POIN_REFUND_RUPIAH" Then
                        Poin_Var_POIN_REFUND_RUPIAH = dt(i).Item("isi")
                    ElseIf dt(i).Item("nama") = "POIN_KATEGORI" Then
                        Poin_Var_POIN_KATEGORI = dt(i).Item("isi")
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Walks a menu's drop-down tree depth-first and yields each nested ToolStripMenuItem before
    ''' its own children. For example, File &gt; Open &gt; Recent yields Open, then Recent.
    ''' Separators and other non-menu items are skipped along with anything under them.
    ''' </summary>
    Private Iterator Function GetItems( _
   item As ToolStripMenuItem) As IEnumerable(Of ToolStripMenuItem)
        For Each i As ToolStripItem In item.DropDownItems
            If TypeOf i Is ToolStripMenuItem Then
                Dim i2 = TryCast(i, ToolStripMenuItem)
                Yield i2
                For Each r As ToolStripMenuItem In GetItems(i2)
                    Yield r
                Next
            End If
        Next
    End Function
    ''' <summary>
    ''' Fills dtDaftarReport with the report list: rows of m_satuan with status 15, where
    ''' nama_satuan is exposed as the report path and keterangan as the menu it belongs to.
    ''' </summary>
    Sub ReloadReport()
        Dim vSQL As String
        vSQL = ""
        vSQL &= "SELECT nama_satuan AS alamatreport , keterangan AS menunya,default_pakai"
        vSQL &= " FROM m_satuan WHERE `status`=15 "

        LoadTable(vSQL, dtDaftarReport)
        If SuksesKoneksi = False Then
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Hides every top-level menu and every nested menu item found by GetItems.
    ''' </summary>
    Sub disableSemuaMenu()
        Dim ltMenus As New List(Of ToolStripMenuItem)()
        Dim kodemenusatuperstu As String = ""
        Dim vkodedaftarmenumenu As String = ""
        Dim mnu As ToolStripMenuItem
        For Each mnu In MenuStrip.Items
            mnu.Visible = False
            ltMenus.AddRange(GetItems(mnu))
            For i As Integer = 0 To ltMenus.Count - 1
                ltMenus(i).Visible = False
            Next
        Next
    End Sub
    ''' <summary>
    ''' Applies the logged-in user's menu permissions. The inner query resolves each login_detail
    ''' row's id_daftarmenu to its kode_menu and aliasform. Rows whose menu has no daftar_menu entry
    ''' get NULL from the subquery, fail kode_menu&lt;&gt;'', and are dropped along with empty
    ''' codes.
    ''' </summary>
    Sub ReloadProfileManagementAkses()
        Dim vSQL As String
        vSQL = " "
        vSQL &= "select * from (SELECT id_daftarmenu,"
        vSQL &= " (SELECT ifnull(kode_menu,'')  FROM daftar_menu WHERE idrec=login_detail.`id_daftarmenu`) AS kode_menu,"
        vSQL &= " (SELECT ifnull(aliasform,'')  FROM daftar_menu WHERE idrec=login_detail.`id_daftarmenu`) AS aliasform,"
        vSQL &= "  visible, tambah, edit, simpan, hapus, print, lihat"
        vSQL &= " FROM `login_detail`"
        ' userlogin1 is escaped, and Nothing becomes an empty string; limit 0,1 keeps the subquery
        ' to one user id.
        vSQL &= " WHERE id_user=(SELECT idrec FROM login WHERE username9='" & MySqlHelper.EscapeString(If(userlogin1, "")) & "' limit 0,1))as hasil1 where kode_menu<>'' ;"

        LoadTable(vSQL, dtProfileManagement)
        If SuksesKoneksi = False Then
            Exit Sub
        End If
        ' Everything is hidden first, so only items named in the profile become visible; any item
        ' left visible by the designer would otherwise stay shown.
        If dtProfileManagement.Rows.Count > 0 Then
            'hide all 
            Dim ltMenus As New List(Of ToolStripMenuItem)()
            Dim kodemenusatuperstu As String = ""
            Dim vkodedaftarmenumenu As String = ""
            Dim mnu As ToolStripMenuItem
            Dim mnu2 As ToolStripMenuItem
            For Each mnu In MenuStrip.Items
                mnu.Visible = False
                ltMenus.AddRange(GetItems(mnu))
                For i As Integer = 0 To ltMenus.Count - 1
                    ltMenus(i).Visible = False
                Next
            Next

            ' Matching is by control Name: a nested item is shown when its Name equals a kode_menu
            ' whose visible flag is 1.
            For Each mnu2 In MenuStrip.Items
                ltMenus.AddRange(GetItems(mnu2))
                For indcontrol As Integer = 0 To ltMenus.Count - 1
                    kodemenusatuperstu = ltMenus(indcontrol).Name.ToString
                    For i As Integer = 0 To dtProfileManagement.Rows.Count - 1
                        vkodedaftarmenumenu = dtProfileManagement(i).Item("kode_menu")
                        If kodemenusatuperstu = vkodedaftarmenumenu Then
                            If dtProfileManagement(i).Item("visible") = 1 Then
                                ltMenus(indcontrol).Visible = True
                                ' Showing the dashboard item also records adaDashboard for use
                                ' elsewhere in the class.
                                If dtProfileManagement(i).Item("kode_menu") = "DashboardToolStripMenuItem" Then
                                    adaDashboard = True
                                End If
                            End If
                        End If
                    Next
                Next

                ' A top-level menu is shown only if its own Name is also in the profile; a visible
                ' child does not make its parent visible.
                For i As Integer = 0 To dtProfileManagement.Rows.Count - 1
                    vkodedaftarmenumenu = dtProfileManagement(i).Item("kode_menu")
                    'cek menu yang ada di menu utamus
                    kodemenusatuperstu = mnu2.Name.ToString
                    If kodemenusatuperstu = vkodedaftarmenumenu Then
                        If dtProfileManagement(i).Item("visible") = 1 Then
                            mnu2.Visible = True
                        End If
                    End If
                Next
            Next

            ' Runs after the profile-based pass so the essential menus and the module rules get
            ' the final say.
            Call MenuPenting()
        Else
            'hide all 
            disableSemuaMenu()
            VisibleMenuPenting()
            msgboxError("Account User " & userlogin1 & " Error, gunakan account lain untuk setting managemen akses account ini")
        End If
    End Sub
    ''' <summary>
    ''' Runs the final menu adjustments in a fixed order: essential menus first, then module-driven
    ''' hiding in LoadModuleFunsgi, then LoadModule_FungsiProtolan.
    ''' </summary>
    Sub MenuPenting()
        VisibleMenuPenting()
        LoadModuleFunsgi()
        LoadModule_FungsiProtolan()

    End Sub
    ''' <summary>
    ''' Forces the File, View, Window and Help menus and their basic items visible, whatever the
    ''' access profile says.
    ''' </summary>
    Sub VisibleMenuPenting()
        FileMenu.Visible = True
        GantiPasswordToolStripMenuItem.Visible = True
        ExitToolStripMenuItem.Visible = True
        ViewMenu.Visible = True
        StatusBarToolStripMenuItem.Visible = True
        ToolBarToolStripMenuItem.Visible = True
        WindowsMenu.Visible = True
        CascadeToolStripMenuItem.Visible = True
        TileVerticalToolStripMenuItem.Visible = True
        TileHorizontalToolStripMenuItem.Visible = True
        CloseAllToolStripMenuItem.Visible = True
        HelpMenu.Visible = True
        AboutToolStripMenuItem.Visible = True
    End Sub

    ''' <summary>
    ''' Advances the stored server time by one second per tick and shows it shifted by
    ''' SelisihGMTUntukLabel hours. For example, 10:00:00 with an offset of 7 is displayed as
    ''' 17:00:00.
    ''' </summary>
    Private Sub TimerJam_Tick(sender As Object, e As EventArgs) Handles TimerJam.Tick
        JamServer = JamServer.AddSeconds(1)
        TSLJamTanggal.Text = Format(JamServer.AddHours(SelisihGMTUntukLabel), "dd-MM-yyyy HH:mm:ss")
    End Sub

    Private Sub GantiPasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GantiPasswordToolStripMenuItem.Click
        Dim x As New gantiPassword
        x.Text = "Ganti Password"
        x.ShowDialog()
    End Sub

    ''' <summary>
    ''' Colours each lock-key label red when that key's toggle is on and gray when it is off. Each
    ''' check has its own Try, so a failure reading one key leaves the other labels updating.
    ''' </summary>
    Private Sub TimerKeyboardCheck_Tick(sender As Object, e As EventArgs) Handles TimerKeyboardCheck.Tick
        Try
            If Control.IsKeyLocked(Keys.CapsLock) = True Then
                lbcapslock.ForeColor = Color.Red
            Else
                lbcapslock.ForeColor = Color.Gray
            End If
        Catch e1 As Exception
        End Try
        Try
            If Control.IsKeyLocked(Keys.NumLock) = True Then
                lbnumlock.ForeColor = Color.Red
            Else
                lbnumlock.ForeColor = Color.Gray
            End If
        Catch e1 As Exception
        End Try
        Try
            If Control.IsKeyLocked(Keys.Insert) = True Then
                lbinsert.ForeColor = Color.Red
            Else
                lbinsert.ForeColor = Color.Gray
            End If
        Catch e1 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens master_satuan for the given aliasform key, with its toolbar buttons set from the
    ''' user's access row for that key. If the user has no row for the key, it returns without
    ''' opening anything; if there are several, the first is used.
    ''' </summary>
    Private Sub ShowFormSatuan(ByVal darimana As String)
        Try
            Dim dt As New DataTable
            Dim Foundrow() As Data.DataRow = dtProfileManagement.Select("aliasform='" & darimana & "'")
            If Foundrow.Any = True Then
                ' CopyToDataTable runs only after Any confirms at least one match, because it
                ' throws on an empty row set.
                dt = dtProfileManagement.Select("aliasform='" & darimana & "'").CopyToDataTable
            Else
                Exit Sub
            End If

            Dim frm As New master_satuan
            If dt(0).Item("tambah") = 1 Then
                frm.tsbTambah.Visible = True
            Else
                frm.tsbTambah.Visible = False
            End If
            If dt(0).Item("lihat") = 1 Then
                frm.tsbLihat.Visible = True
            Else
                frm.tsbLihat.Visible = False
            End If
            ' The edit permission also controls the Default button.
            If dt(0).Item("edit") = 1 Then
                frm.tsbEdit.Visible = True
                frm.tsbDefault.Visible = True
            Else
                frm.tsbEdit.Visible = False
                frm.tsbDefault.Visible = False
            End If
            If dt(0).Item("hapus") = 1 Then
                frm.tsbHapus.Visible = True
            Else
                frm.tsbHapus.Visible = False
            End If
            ' DariMana tells the shared master form which data set to show.
            frm.DariMana = darimana
            frm.MdiParent = Me
            frm.WindowState = FormWindowState.Maximized
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.Show()
        Catch ex As Exception
            msgboxError(ex.Message)
        End Try
    End Sub
    Private Sub CustomerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomerToolStripMenuItem.Click
        Call ShowFormSatuan("customer")
    End Sub

    Private Sub SupplierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupplierToolStripMenuItem.Click
        Call ShowFormSatuan("supplier")
    End Sub

    Private Sub JabatanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JabatanToolStripMenuItem.Click
        Call ShowFormSatuan("jabatan")
    End Sub

    Private Sub PegawaiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PegawaiToolStripMenuItem.Click
        Call ShowFormSatuan("pegawai")
    End Sub

    Private Sub ItemBarangJasaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemBarangJasaToolStripMenuItem.Click
        Call ShowFormSatuan("barangjasa")
    End Sub
    ''' <summary>
    ''' Opens the POS form maximized. No MdiParent is set, so it opens as its own top-level window
    ''' rather than inside this MDI window. The optional argument is passed on as TanpaHarga.
    ''' </summary>
    Sub TampilkanPOS(Optional ByVal TanpaModal As Boolean = False)
        Dim frm As New pos
        frm.TanpaHarga = TanpaModal
        frm.WindowState = FormWindowState.Maximized
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Show()
    End Sub
    Private Sub POSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles POSToolStripMenuItem.Click
        Call TampilkanPOS()
    End Sub
    Private Sub PembelianToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PembelianToolStripMenuItem1.Click
        Call ShowFormSatuan("buyinvoice")
    End Sub

    Private Sub SalesInvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesInvoiceToolStripMenuItem.Click
        Call ShowFormSatuan("salesinvoice")
    End Sub

    Private Sub GudangToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GudangToolStripMenuItem.Click
        Call ShowFormSatuan("gudang")
    End Sub

    Private Sub SalesOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesOrderToolStripMenuItem.Click
        Call ShowFormSatuan("salesorder")
    End Sub

    Private Sub KasBankToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KasBankToolStripMenuItem.Click
        Call ShowFormSatuan("kasbank")
    End Sub

    Private Sub TipeKendaraanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TipeKendaraanToolStripMenuItem.Click
        Call ShowFormSatuan("tipekendaraan")
    End Sub

    Private Sub JenisKendaraanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JenisKendaraanToolStripMenuItem.Click
        Call ShowFormSatuan("jeniskendaraan")
    End Sub

    Private Sub BiayaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BiayaToolStripMenuItem.Click
        Call ShowFormSatuan("biaya")
    End Sub

    ''' <summary>
    ''' Picks the profit-and-loss report variant; the workshop module wins if both the workshop and
    ''' hotel flags are set.
    ''' </summary>
    Private Sub LabaRugiToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If Modul_BengkelMotor Then
            Call showlaporan("labarugi_bengkelmotor", "Laba Rugi")
        ElseIf Modul_Hotel Then
            Call showlaporan("labarugi_hotel", "Laba Rugi")
        Else
            Call showlaporan("labarugi_normal", "Laba Rugi")
        End If
    End Sub
    ''' <summary>
    ''' Opens lap_labarugi as a maximized MDI child for every report key, including the salary slip
    ''' and KSG refund list; darimana chooses the content and JudulForm sets both the caption and
    ''' the heading label.
    ''' </summary>
    Sub showlaporan(ByVal darimana As String, ByVal JudulForm As String)
        Dim frm As New lap_labarugi
        frm.Darimana = darimana
        frm.lbJudul.Text = JudulForm
        frm.Text = JudulForm
        frm.WindowState = FormWindowState.Maximized
        frm.MdiParent = Me
        frm.Show()
    End Sub
    Private Sub SlipGajiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SlipGajiToolStripMenuItem.Click
        Call showlaporan("slipgaji", "Slip Gaji")
    End Sub

    Private Sub KoreksiStokToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KoreksiStokToolStripMenuItem.Click
        Call ShowFormSatuan("koreksistok")
    End Sub

    Private Sub StokOpnameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StokOpnameToolStripMenuItem.Click
        Call ShowFormSatuan("stokopname")
    End Sub

    ''' <summary>
    ''' The KSG menu item opens the refund list report.
    ''' </summary>
    Private Sub KSGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KSGToolStripMenuItem.Click
        Call showlaporan("refundksg", "Daftar Refund KSG")
    End Sub

    Private Sub KartuStokToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Call ShowFormSatuan("kartustok")
    End Sub

    Private Sub RefundKSGToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub KartuServisGratisKSGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KartuServisGratisKSGToolStripMenuItem.Click
        Call ShowFormSatuan("masterksg")
    End Sub

    ''' <summary>
    ''' Calls ReloadWallpaper on every resize of the main window.
    ''' </summary>
    Private Sub MDIParent1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ReloadWallpaper()
    End Sub

    Private Sub Test1ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim frm As New formReport
        frm.WindowState = FormWindowState.Maximized
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub DaftarRutinServisToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call ShowFormSatuan("daftar_servis_mendatang")
    End Sub

    ''' <summary>
    ''' The options dialog is modal, so the main window waits until it closes.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click
        Dim frm As New opsion
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The access-management screen opens as a maximized MDI child and is not checked against
    ''' dtProfileManagement here; only the menu item's visibility limits it.
    ''' </summary>
    Private Sub ManagemenAksesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManagemenAksesToolStripMenuItem.Click
        Dim frm As New ManagementAkses
        frm.WindowState = FormWindowState.Maximized
        frm.MdiParent = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Show()
    End Sub

    Private Sub PenerimaanDanaToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PenerimaanDanaToolStripMenuItem1.Click
        Call ShowFormSatuan("terimadana")
    End Sub

    Private Sub PembayaranDanaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PembayaranDanaToolStripMenuItem.Click
        Call ShowFormSatuan("bayardana")
    End Sub

    Private Sub DaftarPiutangToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call ShowFormSatuan("daftar_piutang")
    End Sub

    Private Sub DaftarHutangToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call ShowFormSatuan("daftar_hutang")
    End Sub

    Private Sub DaftarUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DaftarUserToolStripMenuItem.Click
        Call ShowFormSatuan("daftar_user")
    End Sub

    Private Sub DaftarUlangTahunToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DaftarUlangTahunToolStripMenuItem.Click
        Call ShowFormSatuan("daftar_ulangtahun")
    End Sub

    ''' <summary>
    ''' AboutBox1 is shown modally through its default instance.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub DaftarHistoryPenjualanToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call ShowFormSatuan("history_jual_detail")
    End Sub

    Private Sub DaftarHisotryPembelianToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call ShowFormSatuan("history_beli_detail")
    End Sub
End Class
