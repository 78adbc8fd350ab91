' Partial members of the transaction form that fill lookup tables and combo boxes from database
' queries, reset the entry screen, and set toolbar images. Each loader builds a query, passes it
' to LoadTable with a target DataTable, and most check SuksesKoneksi afterwards so that a failed
' load leaves the bound control or variable unchanged. The results are kept in shared form state
' such as dtBarang, dtCabang, dtPromoBarang, dtKMPlatHistory, idGudangVariabel and
' KodeCabangCombo. The DariMana value chooses query filters, the nota numbering and which extra
' buttons get images.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient

Partial Class transakiForm
    Inherits System.Windows.Forms.Form

    Sub LoadBarang()
        Dim queri As String = ""
        ' In the "koreksistok" and "stokopname" modes the item list is narrowed to active rows
        ' that also have statusbarangjasa=1. Every other mode loads all active items.
        If (DariMana = "koreksistok" Or DariMana = "stokopname") Then
            queri = QueriCari("kodebarang,nama_barang", "m_barang", "aktif=1 and statusbarangjasa=1", "")
        Else
            queri = QueriCari("kodebarang,nama_barang", "m_barang", "aktif=1", "")
        End If
        LoadTable(queri, dtBarang)
        ' Setting idrec as the primary key lets rows be found with Rows.Find. It requires the
        ' loaded table to contain an idrec column.
        dtBarang.PrimaryKey = New DataColumn() {dtBarang.Columns("idrec")}
        ' An empty result skips the autocomplete setup for both textboxes and shows an error
        ' instead.
        If dtBarang.Rows.Count > 0 Then
            IsiTextboxBarangAuto(tbkodebarangbarcode, dtBarang, "kodebarang")
            IsiTextboxBarangAuto(tbnamabarang, dtBarang, "nama_barang")
        Else
            msgboxError("Tidak Ada Kode Barang " & tbkodebarangbarcode.Text)
        End If
    End Sub

    Sub BaruNewclear()
        ' The date is set first because the new nota number is derived from this date together
        ' with DariMana.
        DateTimePicker1.Value = JamServer
        tbKodeNota.Text = NoNotaJualBeli(DateTimePicker1.Value, DariMana)
        tbAlamatCustomer.Text = ""
        cbNamaCustomer.SelectedIndex = -1
        cbKodeCustomer.SelectedIndex = -1
        tbKeteranganNota.Text = ""
        tbFooterTotal.Text = 0
        tbdiskonpersen.Text = 0
        tbnominalDiskon.Text = 0
        tbFooterGrandTotal.Text = 0

        tbkodebarangbarcode.Text = ""
        tbqty.Text = ""
        cbsatuan.Text = ""
        tbnamabarang.Text = ""
        tbharga.Text = ""
        tbdiskon.Text = ""
        tbDiscQty.Text = 0
        tbDiskonGlobal.Text = 0
        tbtotal.Text = ""

        ' After the detail rows are cleared, cekTabelDataDetil returns False until rows are added
        ' again.
        dtTransaksiTable.Rows.Clear()


        cbNamaSales.SelectedIndex = -1
        cbKodeSales.SelectedIndex = -1

        lbLevelHarga.Text = ""
        lbTotalItem.Text = 0
        lbTotalJasa.Text = 0

        tbKMSekarang.Text = 0
        tbInvNoSupplier.Text = ""

        lbJudulItem.Text = "Total Item"
        lbJudulJasa.Text = "Total Jasa"
        tbTotalAwal.Text = 0
        tbTotalGanti.Text = 0
        tbTotalSelisih.Text = 0

    End Sub

    Sub DefaultGudangNormal()
        Dim queri As String = QueriDefaultGudangPakai()
        Dim dt As New DataTable
        LoadTable(queri, dt)
        ' If the load fails, idGudangVariabel keeps its previous value. Otherwise it takes the
        ' first column of the first row returned.
        If Not SuksesKoneksi Then Return
        idGudangVariabel = dt(0)(0)
    End Sub

    Sub TampilanTombolImage()
        ''tambahan
        ToolStripButton1.Image = Image.FromFile(Application.StartupPath & "\skin\edit.png")
        ToolStripButton3.Image = Image.FromFile(Application.StartupPath & "\skin\delete.png")
        tsbPrintNota.Image = Image.FromFile(Application.StartupPath & "\skin\printer.png")
        tsbPrintSJ.Image = Image.FromFile(Application.StartupPath & "\skin\printer.png")
        tsbPrintNotaStok.Image = Image.FromFile(Application.StartupPath & "\skin\printer.png")
        tsbSimpan.Image = Image.FromFile(Application.StartupPath & "\skin\simpan.png")
        ToolStripButton5.Image = Image.FromFile(Application.StartupPath & "\skin\batal.png")
        UbahTombolCustom(btCariSupCust, Application.StartupPath & "\skin\cari.png")
        UbahTombolCustom(btCekBayar, Application.StartupPath & "\skin\retur.png")

        ' The cost add and delete buttons get images only when Modul_Expedisi is on and the form
        ' is in salesinvoice, salesorder or salesretur mode.
        If Modul_Expedisi = True And (DariMana = "salesinvoice" Or DariMana = "salesorder" Or DariMana = "salesretur") Then

            tsbTambahBiaya.Image = Image.FromFile(Application.StartupPath & "\skin\edit.png")
            tsbHapusBiaya.Image = Image.FromFile(Application.StartupPath & "\skin\delete.png")
        End If
    End Sub

    Sub LoadPlatNomer()
        ' Only active rows with status 4 are listed, and the kota column supplies the text shown
        ' in cbPlatNomer.
        Dim sql As String = "SELECT idrec,kota FROM `m_supp_cust` WHERE `status`=4 AND aktif=1 ORDER BY kota ASC"
        Dim dt As New DataTable
        LoadTable(sql, dt)
        If Not SuksesKoneksi Then Return
        cbPlatNomer.DataSource = dt
        cbPlatNomer.ValueMember = "idrec"
        cbPlatNomer.DisplayMember = "kota"
    End Sub

    Sub LoadTeknisi()
        ' This selects active status-3 rows whose id_jabatan points to a status-2 m_satuan row
        ' named TEKNISI.
        Dim sql As String = "SELECT idrec,nama FROM m_supp_cust WHERE aktif=1 AND STATUS=3 AND id_jabatan IN (SELECT idrec FROM m_satuan WHERE `status`=2 and nama_satuan='TEKNISI') ORDER BY nama ASC "
        sql = sql.ToLower
        Dim dt As New DataTable
        LoadTable(sql, dt)
        If Not SuksesKoneksi Then Return
        cbNamaTeknisi.DataSource = dt
        cbNamaTeknisi.ValueMember = "idrec"
        cbNamaTeknisi.DisplayMember = "nama"
    End Sub

    Sub LoadTipeKendaraan(Optional idJenisKendaraan As Integer = 0)
        ' A positive id always reloads the list. With the default 0, the method runs only while
        ' isPertamaLoad is set and then loads every status-5 row without a parent filter.
        If idJenisKendaraan > 0 Then
        Else
            If Not isPertamaLoad Then
                Exit Sub
            End If
        End If
        Dim sql As String = "SELECT idrec,nama_satuan FROM m_satuan "
        sql += " where `status`=5 "
        If idJenisKendaraan > 0 Then
            ' For example, LoadTipeKendaraan(3) adds " and id_induk=3", so only types under that
            ' vehicle kind are listed.
            sql += " and id_induk=" & idJenisKendaraan
        End If
        sql += " ORDER BY nama_satuan ASC"
        sql = sql.ToLower
        Dim dt As New DataTable
        LoadTable(sql, dt)
        If Not SuksesKoneksi Then Exit Sub
        cbTipeKendaraan.DataSource = dt
        cbTipeKendaraan.DisplayMember = "nama_satuan"
        cbTipeKendaraan.ValueMember = "idrec"
    End Sub

    Sub LoadJenisKendaraan()
        Dim sql As String = "SELECT idrec,nama_satuan FROM m_satuan WHERE STATUS=6 AND aktif=1 ORDER BY nama_satuan ASC"
        sql = sql.ToLower
        Dim dt As New DataTable
        LoadTable(sql, dt)
        If Not SuksesKoneksi Then Return
        cbJenisKendaraan.DataSource = dt
        cbJenisKendaraan.DisplayMember = "nama_satuan"
        cbJenisKendaraan.ValueMember = "idrec"
    End Sub


    Sub FillHistory()
        dtKMPlatHistory = cariKMHistory(tbPlatNomer.Text)
        ' The last-service KM and label are filled only when exactly one history row exists. Zero
        ' or several rows reset them to 0 and blank.
        If dtKMPlatHistory.Rows.Count = 1 Then
            TextBox6.Text = dtKMPlatHistory(0)("km_sekarang")
            Label23.Text = "Last Servis " & dtKMPlatHistory(0)("waktu")
        Else
            TextBox6.Text = 0
            Label23.Text = ""
        End If
    End Sub

    Sub LoadCabang()
        Dim queri As String = "select kodecabang,idcabang from m_cabang where aktif=1 order by kodecabang asc"
        dtCabang = New DataTable
        LoadTable(queri, dtCabang)
        If Not SuksesKoneksi Then Return

        ' With no active branches nothing is bound. Otherwise the first branch by kodecabang is
        ' preselected, unless its idcabang reads as 0, in which case an error is shown and no
        ' selection is made.
        If dtCabang.Rows.Count > 0 Then
            cbCabang.DataSource = dtCabang
            cbCabang.ValueMember = "idcabang"
            cbCabang.DisplayMember = "kodecabang"
            If antiNullNumber(dtCabang(0)("idcabang")) = 0 Then
                msgboxError("Data Cabang isian tidak lengkap ! Harap benarkan data")
            Else
                cbCabang.SelectedValue = dtCabang(0)("idcabang")
                KodeCabangCombo = cbCabang.SelectedValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the detail table has at least one row, and False when it is empty.
    ''' </summary>
    Public Function cekTabelDataDetil()
        If dtTransaksiTable.Rows.Count > 0 Then
            Return True
        Else
        End If
        Return False
    End Function

    Sub loadPromonya()
        ' Promotions are loaded only when Modul_PromoPaket is enabled, using the current local
        ' time. Otherwise dtPromoBarang is left as it is.
        If Modul_PromoPaket = True Then
            Dim queri As String = queri_promo_semua(False, DateTime.Now)
            LoadTable(queri, dtPromoBarang)
        End If
    End Sub

End Class
