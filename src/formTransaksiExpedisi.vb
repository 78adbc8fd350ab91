' Records an expedition (freight) service sale as an invoice line, together with any extra costs.
' Customer, service, vehicle and driver combos are bound to DataTables filled when the form loads.
' The paired code and name combos keep each other in sync through the dari* flags. On save,
' SimpanTransaksi finds or creates the customer's invoice header for the current half-month and
' inserts one detail row. DetilBiaya then writes one transaksi_uang row per cost-grid row, tied to
' the detail id and to the UUDUntukSave key. The selection handlers do nothing until
' LoadPertamaSelesai is set at the end of Load, so binding the combos does not trigger lookups.
Imports MySql.Data.MySqlClient
Public Class formTransaksiExpedisi
    ''' <summary>
    ''' False while the load routine binds data sources. Every selection handler exits early until
    ''' it becomes True.
    ''' </summary>
    Dim LoadPertamaSelesai As Boolean
    Dim dtBarangJasa As New DataTable
    Dim dtPlatNomer As New DataTable
    Dim dtCustomerExp As New DataTable
    Dim dtSopir As New DataTable
    Dim dtCabang As New DataTable
    ''' <summary>
    ''' Short random key shared by the detail row (keterangan2) and every cost row (uuid) of one
    ''' save. It is regenerated by RefreshUUID, which BaruClear calls after each successful "save
    ''' and new".
    ''' </summary>
    Dim UUDUntukSave As String = ""

    Private Sub btTutup_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the inputs for a fresh entry: a new key, no selection in any combo, price 0 and an
    ''' empty cost table. The cost table keeps its columns, so the grid binding from BuatTable stays
    ''' valid.
    ''' </summary>
    Public Sub BaruClear()
        RefreshUUID()
        cbKodeCust.SelectedIndex = -1
        cbNamaCust.SelectedIndex = -1
        cbKodeJasa.SelectedIndex = -1
        cbNamaJasa.SelectedIndex = -1
        cbCabang.SelectedIndex = -1
        cbArmada.SelectedIndex = -1
        cbSopir.SelectedIndex = -1
        tbidrecCust.Text = ""
        tbIdrec.Text = ""
        tbHarga.Text = 0
        dtBiayaExpedisi.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Returns "detailId,kode_nota" on success. It returns "" when the price is not numeric and
    ''' "DIGAGALKAN" when the user declines the duplicate prompt. On a failed lookup it leaves
    ''' through Exit Function, so the result is Nothing, which the caller's = "" test also treats as
    ''' empty.
    ''' </summary>
    Public Function SimpanTransaksi()
        Dim PesanError As String = ""

        If Not IsNumeric(tbHarga.Text) Then
            msgboxError("Harga Bukan format Angka")
            Return PesanError
        End If
        ' Looks for this customer's existing invoice (jenis=1) inside the half-month that contains
        ' the picker date. A row found means the service is added to that invoice rather than a
        ' new one.
        Dim sqlcek As String = ""
        sqlcek += " SELECT MAX(idrec)AS idrec,kode_nota FROM `transaksi_head`"
        ' Days 1–15 use the window from day 01 to day 15. Later days use day 16 up to the month's
        ' last day, e.g. day 20 of a 30-day month gives 16..30.
        If Format(DateTimePicker1.Value, "dd") >= 1 And Format(DateTimePicker1.Value, "dd") <= 15 Then
            sqlcek += " WHERE DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy") & "-" & Format(DateTimePicker1.Value, "MM") & "-01' AND '" & Format(DateTimePicker1.Value, "yyyy") & "-" & Format(DateTimePicker1.Value, "MM") & "-15'"
        Else
            sqlcek += " WHERE DATE(waktu) BETWEEN '" & Format(DateTimePicker1.Value, "yyyy") & "-" & Format(DateTimePicker1.Value, "MM") & "-16" & "' AND '" & Format(DateTimePicker1.Value, "yyyy") & "-" & Format(DateTimePicker1.Value, "MM") & "-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "'"
        End If
        sqlcek += " AND id_suppcust=" & cbKodeCust.SelectedValue & " AND jenis=1"
        sqlcek += "   LIMIT 0, 1 "
        Dim dt As New DataTable
        LoadTable(sqlcek, dt)
        If Not SuksesKoneksi Then
            Exit Function
        End If

        Dim sqldetil As String
        Dim sql As String = ""
        Dim nonota As String = ""

        Dim BoolUpdate As Boolean
        ' An empty kode_nota means no invoice matched the window, so the Else branch inserts a new
        ' header.
        If Not antiNullString(dt(0)("kode_nota")) = "" Then


            'cek data armada 
            Dim QueryArmada As String = Queri_cek_Armada(DateTimePicker1.Value, cbArmada.SelectedValue, dt(0)("idrec"), cbKodeJasa.SelectedValue)
            ' A positive count means the same vehicle and service already appear on this invoice
            ' for that date. The user must confirm before the second posting is allowed.
            Dim AmbilData As Integer = HasilDataScalar(QueryArmada)
            If AmbilData > 0 Then
                Dim respon As DialogResult = MessageBox.Show("Data Armada di Tanggal dan Rute dan Customer dan Armada ini sudah ada, Apakah yakin mau posting ?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If respon = Windows.Forms.DialogResult.Yes Then
                    'langsung simpan dan bayar
                Else
                    PesanError = "DIGAGALKAN"
                    Return PesanError
                End If
            Else
                'langsung simpan dan bayar
            End If
            ' Adds the new line's price to the existing header's total. It then recomputes
            ' grand_total_after from the updated total minus the nominal discount.
            sql += "update transaksi_head set total=total+" & CDbl(tbHarga.Text) & ""
            sql += ",grand_total_after=total-diskon_persen_nominal"

            sql += " where idrec=" & dt(0)("idrec") & ";"
            BoolUpdate = True
        Else
            ' These module-level values are set before NoNotaJualBeli is called, which reads the
            ' branch and customer code in effect for numbering.
            KodeCabangCombo = cbCabang.SelectedValue
            KodeCustExpedisi = cbKodeCust.Text
            nonota = NoNotaJualBeli(DateTimePicker1.Value, "salesinvoice")
            sql += "insert into `transaksi_head` (kode_nota,waktu,total,diskon_persen,diskon_persen_nominal,grand_total_after,kode_user,id_suppcust,waktu_input,jenis,jatuh_tempo,tanggal_jatuh_tempo,keterangan1,id_petugas"
            If Modul_Cabang Then sql += ",id_cabang"
            sql += ")"
            ' The due date is the end of the same half-month window: day 15 or the last day of the
            ' month. For example, day 20 of February in a leap year gives day 29.
            Dim timeJatuhTempo As DateTime
            If Format(DateTimePicker1.Value, "dd") >= 1 And Format(DateTimePicker1.Value, "dd") <= 15 Then
                timeJatuhTempo = Format(DateTimePicker1.Value, "yyyy") & "-" & Format(DateTimePicker1.Value, "MM") & "-15"
            Else
                timeJatuhTempo = Format(DateTimePicker1.Value, "yyyy") & "-" & Format(DateTimePicker1.Value, "MM") & "-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month)
            End If
            ' waktu uses the picker date, waktu_input server time, and tanggal_jatuh_tempo the
            ' half-month date above.
            sql += "values ('" & nonota & "','" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & CDbl(tbHarga.Text) & ",'" & 0 & "'," & 0 & "," & CDbl(tbHarga.Text) & "," & idlogin & "," & cbKodeCust.SelectedValue & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & 1 & ",'" & "0" & "','" & Format(timeJatuhTempo, "yyyy-MM-dd") & "','',(SELECT idrec FROM `m_supp_cust` WHERE `default_nota`=1 AND `status`=3 limit 0,1)"  'disini arus diketahuii
            If Modul_Cabang Then sql += "," & cbCabang.SelectedValue
            sql += ");"
            ' Appending LAST_INSERT_ID lets the DML helper return the new header's idrec in a
            ' single round trip.
            sql += "select LAST_INSERT_ID();"
            BoolUpdate = False
        End If

        ' On the update path the value returned here is discarded and replaced by the existing
        ' header id, so the detail always points at the right invoice.
        Dim NomerLastIdnota As Integer = DataExecuteDML(sql, False)
        If BoolUpdate = True Then
            NomerLastIdnota = dt(0)("idrec")
        End If

        ' Inserts the service as quantity 1 at the entered price, with no discount. Unit, unit
        ' quantity and purchase price are taken from the service's urutan=1 row in
        ' m_barang_detail.
        sqldetil = ""
        sqldetil += "insert into `transaksi_detail` (idnota,idbarang,qty,harga,idsatuan,qty_satuan"
        sqldetil += ",diskon_persen1,diskon_persen_nominal_1,total_bersih_item,grand_total,waktu_input,hbeli"
        sqldetil += ",idgudang,urutan,komisi,hasil_komisi,is_ksg,keterangan1,keterangan2,level_harga"
        sqldetil += ",tanggal_checkout,id_petugas1,id_petugas2"
        sqldetil += " ) values "
        sqldetil += " (" & NomerLastIdnota & "," & cbKodeJasa.SelectedValue & "," & 1 & "," & CDbl(tbHarga.Text) & ",(SELECT idrec_satuan FROM m_barang_detail WHERE idrec_barang=" & cbKodeJasa.SelectedValue & " and urutan=1)"
        sqldetil += ",(select qty_satuan from m_barang_detail where idrec_barang = " & cbKodeJasa.SelectedValue & " and idrec_satuan=(SELECT idrec_satuan FROM m_barang_detail WHERE urutan=1 and idrec_barang=" & cbKodeJasa.SelectedValue & ")),0"  'disini arus diketahuii
        sqldetil += ",0,0," & CDbl(tbHarga.Text) & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "',(select harga_beli from m_barang_detail where urutan=1 and idrec_barang=" & cbKodeJasa.SelectedValue & ")"
        sqldetil += ",(select idrec from m_satuan where status=3 and default_pakai=1)," & 1
        sqldetil += "," & 0 & "," & 0 & ",0"
        ' keterangan2 carries UUDUntukSave, the same key written to each cost row in DetilBiaya.
        sqldetil += ",'','" & UUDUntukSave & "',1"
        ' The checkout date is the picker date. The selected vehicle and driver are stored as
        ' id_petugas1 and id_petugas2.
        sqldetil += ",'" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "'," & cbArmada.SelectedValue & "," & cbSopir.SelectedValue
        sqldetil += " );"

        sqldetil += "select LAST_INSERT_ID();"
        Dim NomerTerakahirdetil As Integer = DataExecuteDML(sqldetil, False)
        ' Costs are written only after the detail insert, because each cost row needs the new
        ' detail id.
        DetilBiaya(NomerTerakahirdetil, NomerLastIdnota)
        ' The note number reported back is the newly generated one when a header was inserted, and
        ' the existing kode_nota otherwise.
        If antiNullString(dt(0)("kode_nota")) = "" Then
            PesanError += NomerTerakahirdetil & "," & nonota
        Else
            PesanError += NomerTerakahirdetil & "," & antiNullString(dt(0)("kode_nota"))
        End If
        Return PesanError
    End Function

    ''' <summary>
    ''' Both customer combos are bound to the same table, one showing nama and one showing kode.
    ''' Both use idrec as the value, which is what SimpanTransaksi puts in id_suppcust.
    ''' </summary>
    Public Sub LoadCustomer()
        Dim sql As String = "SELECT idrec,nama,kode FROM m_supp_cust WHERE aktif=1 AND `status`=1 ORDER BY nama ASC "
        sql = sql.ToLower
        LoadTable(sql, dtCustomerExp)
        If Not SuksesKoneksi Then
            Exit Sub
        End If
        cbNamaCust.DataSource = dtCustomerExp
        cbNamaCust.ValueMember = "idrec"
        cbNamaCust.DisplayMember = "nama"

        cbKodeCust.DataSource = dtCustomerExp
        cbKodeCust.ValueMember = "idrec"
        cbKodeCust.DisplayMember = "kode"
    End Sub

    Public Sub LoadCabang()
        Dim sql As String = "select kodecabang,idcabang from m_cabang where aktif=1 order by kodecabang asc"
        ' A new table is created on every call, so a reload replaces the old rows instead of
        ' appending to them.
        dtCabang = New DataTable
        LoadTable(sql, dtCabang)
        If Not SuksesKoneksi Then
            Exit Sub
        End If
        If dtCabang.Rows.Count > 0 Then

            cbCabang.DataSource = dtCabang
            cbCabang.ValueMember = "idcabang"
            cbCabang.DisplayMember = "kodecabang"
            ' The first branch in kodecabang order becomes the default. An id of 0 on that row is
            ' reported as incomplete master data, and nothing is preselected.
            If antiNullNumber(dtCabang(0)("idcabang")) = 0 Then
                msgboxError("Data Cabang isian tidak lengkap ! Harap benarkan data")
            Else

                cbCabang.SelectedValue = dtCabang(0)("idcabang")
                KodeCabangCombo = cbCabang.SelectedValue

            End If
        End If

    End Sub
    ''' <summary>
    ''' Holds the cost lines shown in dgv_biaya_expedisi. Its columns are created once in BuatTable,
    ''' and rows are added by ToolStripButton1 and removed by ToolStripButton3 or BaruClear.
    ''' </summary>
    Dim dtBiayaExpedisi As New DataTable

    ''' <summary>
    ''' Adding columns is skipped when they already exist, so the method can be called again without
    ''' an error for a duplicate column. The grid is always rebound.
    ''' </summary>
    Public Sub BuatTable()
        'cek table adakah
        If dtBiayaExpedisi.Columns.Count > 0 Then
            'jika sudah di buat jangan di buat lagiiii

        Else
            dtBiayaExpedisi.Columns.Add("idbiaya", GetType(Integer))
            dtBiayaExpedisi.Columns.Add("nama_biaya", GetType(String))
            dtBiayaExpedisi.Columns.Add("jumlah_biaya", GetType(Double))
            dtBiayaExpedisi.Columns.Add("keterangan", GetType(String))
            dtBiayaExpedisi.Columns.Add("uuid", GetType(String))

        End If
        dgv_biaya_expedisi.DataSource = Nothing
        dgv_biaya_expedisi.DataSource = dtBiayaExpedisi

    End Sub
    ''' <summary>
    ''' Order matters here: styling and the cost table come first, then vehicle, service, customer,
    ''' driver and branch lookups. BaruClear runs before LoadPertamaSelesai turns True so that
    ''' clearing the combos fires no lookups.
    ''' </summary>
    Private Sub formTransaksiExpedisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpanBaru)
        UbahTombolSimpan(BtSimpanTutup)
        UbahTombolBatal(btTutup)
        UbahDgv(dgv_biaya_expedisi)
        BuatTable()
        ToolStripButton1.Image = Image.FromFile(Application.StartupPath & "\skin\edit.png")
        ToolStripButton3.Image = Image.FromFile(Application.StartupPath & "\skin\delete.png")

        LoadPertamaSelesai = False

        Dim sqlcustomer As String = queri_platNomer()
        ' The vehicle table also supplies id_jabatan, which cbArmada_SelectedIndexChanged uses to
        ' preselect the driver.
        LoadTable(sqlcustomer, dtPlatNomer)
        If Not SuksesKoneksi Then
            Exit Sub
        End If
        cbArmada.DataSource = dtPlatNomer
        cbArmada.DisplayMember = "kota"
        cbArmada.ValueMember = "idrec"

        panggilJasa()
        LoadCustomer()
        loadSopirnya(cbSopir, dtSopir)
        If Modul_Cabang Then
            LoadCabang()
        End If
        PanelCabang.Visible = Modul_Cabang
        BaruClear()

        LoadPertamaSelesai = True
        ' Runs again after BaruClear, so the key in use is the one generated last.
        RefreshUUID()
    End Sub


    ''' <summary>
    ''' Code and name combos share dtBarangJasa. The table's harga column is what CariHarga reads to
    ''' prefill the price.
    ''' </summary>
    Public Sub panggilJasa()
        Dim sql As String = queri_jasaExpedisi()
        LoadTable(sql, dtBarangJasa)
        If Not SuksesKoneksi Then
            Exit Sub
        End If

        cbNamaJasa.DataSource = dtBarangJasa
        cbNamaJasa.DisplayMember = "nama_barang"
        cbNamaJasa.ValueMember = "idrec"

        cbKodeJasa.DataSource = dtBarangJasa
        cbKodeJasa.DisplayMember = "kodebarang"
        cbKodeJasa.ValueMember = "idrec"
    End Sub

    ''' <summary>
    ''' Keeps ten characters starting at index 1 of the helper's random string.
    ''' </summary>
    Public Sub RefreshUUID()
        UUDUntukSave = UUID_Random()
        UUDUntukSave = UUDUntukSave.Substring(1, 10)
    End Sub
    ''' <summary>
    ''' Handshake flags between paired combos. After one combo updates its partner it sets its own
    ''' flag. A set flag makes the next call of the other routine clear it and return once without
    ''' syncing.
    ''' </summary>
    Dim dariNamaJasa, dariKodeJasa, dariNamaCust, dariKodeCust As Boolean
    ''' <summary>
    ''' Mirrors the chosen service into tbIdrec and the name combo, then prefills the price from the
    ''' loaded table. It runs on both selection change and Enter.
    ''' </summary>
    Public Sub loadKodeJasa1()
        If Not LoadPertamaSelesai Then
            Exit Sub
        End If

        If dariNamaJasa Then
            dariNamaJasa = False
            Exit Sub
        End If

        If cbKodeJasa.Text = "" Then
            Exit Sub
        End If
        tbIdrec.Text = cbKodeJasa.SelectedValue
        cbNamaJasa.SelectedValue = cbKodeJasa.SelectedValue
        ' The price is shown with grouping, e.g. 12500.5 becomes "12,500.5" in a comma-grouping
        ' culture. CDbl in SimpanTransaksi parses it back.
        tbHarga.Text = Format(CariHarga(tbIdrec.Text), "#,0.###")
        dariKodeJasa = True
    End Sub
    Private Sub cbKodeJasa_KeyDown(sender As Object, e As KeyEventArgs) Handles cbKodeJasa.KeyDown
        If e.KeyData = Keys.Enter Then
            loadKodeJasa1()
        End If
    End Sub
    Private Sub cbKodeJasa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKodeJasa.SelectedIndexChanged
        loadKodeJasa1()
    End Sub
    ''' <summary>
    ''' Returns 0 when the id is not in dtBarangJasa, since harganya then keeps its default value.
    ''' </summary>
    Function CariHarga(idBarang As Integer)
        Dim foundRows As DataRow()
        foundRows = dtBarangJasa.Select("idrec=" & idBarang)
        Dim harganya As Double
        If foundRows.Length > 0 Then
            harganya = foundRows(0)("harga")
        End If
        Return harganya

    End Function
    ''' <summary>
    ''' Counterpart of loadKodeJasa1, driven by the name combo. It writes the same id and price and
    ''' sets dariNamaJasa instead.
    ''' </summary>
    Public Sub LoadNamaJasa1()

        If Not LoadPertamaSelesai Then
            Exit Sub
        End If

        If dariKodeJasa Then
            dariKodeJasa = False
            Exit Sub
        End If


        If cbNamaJasa.Text = "" Then
            Exit Sub
        End If
        tbIdrec.Text = cbNamaJasa.SelectedValue
        cbKodeJasa.SelectedValue = cbNamaJasa.SelectedValue
        tbHarga.Text = Format(CariHarga(tbIdrec.Text), "#,0.###")
        dariNamaJasa = True
    End Sub
    Private Sub cbNamaJasa_KeyDown(sender As Object, e As KeyEventArgs) Handles cbNamaJasa.KeyDown
        If e.KeyData = Keys.Enter Then
            LoadNamaJasa1()

        End If
    End Sub
    Private Sub cbNamaJasa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbNamaJasa.SelectedIndexChanged
        LoadNamaJasa1()
    End Sub

    ''' <summary>
    ''' Copies the customer id into tbidrecCust and selects the same customer in the name combo.
    ''' </summary>
    Public Sub LoadKodeCust1()

        If Not LoadPertamaSelesai Then
            Exit Sub
        End If

        If dariNamaCust Then
            dariNamaCust = False
            Exit Sub
        End If

        If cbKodeCust.Text = "" Then
            Exit Sub
        End If

        tbidrecCust.Text = cbKodeCust.SelectedValue

        cbNamaCust.SelectedValue = cbKodeCust.SelectedValue

        dariKodeCust = True
    End Sub
    Private Sub cbKodeCust_KeyDown(sender As Object, e As KeyEventArgs) Handles cbKodeCust.KeyDown
        If e.KeyData = Keys.Enter Then
            LoadKodeCust1()

        End If
    End Sub


    Private Sub cbKodeCust_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKodeCust.SelectedIndexChanged
        LoadKodeCust1()
    End Sub

    ''' <summary>
    ''' Counterpart of LoadKodeCust1, driven by the name combo.
    ''' </summary>
    Public Sub LoadNamaCust1()
        If Not LoadPertamaSelesai Then
            Exit Sub
        End If

        If dariKodeCust Then
            dariKodeCust = False
            Exit Sub
        End If

        If cbNamaCust.Text = "" Then Exit Sub
        tbidrecCust.Text = cbNamaCust.SelectedValue

        cbKodeCust.SelectedValue = cbNamaCust.SelectedValue

        dariNamaCust = True
    End Sub


    Private Sub cbNamaCust_KeyDown(sender As Object, e As KeyEventArgs) Handles cbNamaCust.KeyDown
        If e.KeyData = Keys.Enter Then
            LoadNamaCust1()

        End If
    End Sub

    Private Sub cbNamaCust_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbNamaCust.SelectedIndexChanged
        LoadNamaCust1()
    End Sub

    ''' <summary>
    ''' Handles both save buttons. Branch (only when branches are enabled), vehicle and driver must
    ''' be chosen before SimpanTransaksi runs.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btSimpanBaru.Click, BtSimpanTutup.Click
        If Modul_Cabang AndAlso cbCabang.SelectedValue = Nothing Then
            msgboxError("Harap isi cabang")
            Exit Sub
        End If
        If cbArmada.SelectedValue = Nothing Then
            msgboxError("Harap isi Armada Plat Nomer")
            Exit Sub
        End If
        If cbSopir.SelectedValue = Nothing Then
            msgboxError("Harap isi Sopir")
            Exit Sub
        End If
        Dim hasil As String = SimpanTransaksi()
        If hasil = "DIGAGALKAN" OrElse hasil = "" Then
            Exit Sub
        End If
        ' Splits "detailId,kode_nota". A note number of "-" is shown as blank in the message.
        Dim pecahnota() As String = (hasil).Split(",")
        Dim idnota As Integer = pecahnota(0)
        Dim nonota As String = ""
        If Not IsNothing(pecahnota(1)) Then nonota = pecahnota(1)
        If nonota = "-" Then
            nonota = ""
        End If

        If idnota > 0 Then
            msgboxInfo("Rincian Sukses tersimpan di kode nota " & nonota)
            Dim btnSender As Button = CType(sender, Button)
            ' The clicked button's name decides between closing the form and clearing it for the
            ' next entry.
            If btnSender.Name = "BtSimpanTutup" Then Me.Close() Else BaruClear()
        Else
            msgboxError("Data tidak dapat tersimpan ! ada kesalahan")
        End If

    End Sub

    ''' <summary>
    ''' The search dialog returns its pick through CariCustVarPOS. Setting the code combo's text
    ''' selects the customer, and the global is emptied so a later search starts clean.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim cariItemDlg As New cariItem
        cariItemDlg.Darimana = "customer"
        cariItemDlg.ShowDialog()
        If Not CariCustVarPOS = "" Then
            cbKodeCust.Text = CariCustVarPOS
            CariCustVarPOS = ""
        End If
        ' PerluRefresh signals that the dialog changed customer data, so the list is reloaded and
        ' the flag is reset.
        If PerluRefresh = True Then
            'maka customer akan di refresh
            LoadCustomer()
            PerluRefresh = False
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cariItemDlg As New cariItem
        cariItemDlg.Darimana = "item"
        cariItemDlg.IDTipeKendaraan = 0
        cariItemDlg.perluInfoLevelharga = False
        cariItemDlg.JasaSajaLihat = True
        cariItemDlg.cbPilihSemua.Visible = False
        cariItemDlg.ShowDialog()
        If Not CariItemVarPOS = "" Then
            ' The picked value is expected to contain a comma. With no comma the split yields a
            ' single element, which counts as nothing chosen.
            Dim pecahstring() As String = CariItemVarPOS.Split(",")

            If pecahstring.Count - 1 = 0 Then
                msgboxError("Tidak ada data yang dipilih")
                CariItemVarPOS = ""
                Exit Sub
            End If
            ' Strips one surrounding quote on each side, so 'ABC' becomes ABC before it is typed
            ' into the code combo.
            If pecahstring(0).ToString.Substring(0, 1) = "'" Then
                pecahstring(0) = pecahstring(0).Substring(1, pecahstring(0).Length - 1)
            End If
            If pecahstring(0).ToString.Substring(pecahstring(0).Length - 1, 1) = "'" Then
                pecahstring(0) = pecahstring(0).Substring(0, pecahstring(0).Length - 1)
            End If

            cbKodeJasa.Text = pecahstring(0)
            CariItemVarPOS = ""
        End If
        If PerluRefresh Then
            panggilJasa()
            PerluRefresh = False
        End If
    End Sub

    Private Sub cbCabang_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCabang.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Opens the cost picker. The returned comma-separated ids are trimmed of a trailing comma and
    ''' used as an IN list on m_satuan.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim cariItemDlg As New cariItem

        cariItemDlg.Darimana = "biaya"
        cariItemDlg.ShowDialog()
        Dim varnul As String = "" & Microsoft.VisualBasic.Right(CariItemVarPOS, 1) & ""
        If varnul = "," Then
            CariItemVarPOS = Microsoft.VisualBasic.Left(CariItemVarPOS, Len(CariItemVarPOS) - 1)
        End If


        If Not CariItemVarPOS = "" Then
            Dim dt As New DataTable
            Dim sqlDetail As String
            sqlDetail = ""
            ' Each picked cost starts with amount 0, an empty note and uuid 0, and is appended to
            ' the existing cost lines rather than replacing them.
            sqlDetail = "SELECT idrec AS idbiaya"
            sqlDetail += ",nama_satuan AS nama_biaya"



            sqlDetail += ",0 AS jumlah_biaya"
            sqlDetail += ",'' AS keterangan,0 as uuid"

            sqlDetail += " FROM m_satuan WHERE idrec in(" & CariItemVarPOS & ");"

            LoadTable(sqlDetail, dt)
            If Not SuksesKoneksi Then
                Exit Sub
            End If
            If dt.Rows.Count > 0 Then
                Dim baris As DataRow
                For i = 0 To dt.Rows.Count - 1
                    baris = dtBiayaExpedisi.NewRow()
                    baris("idbiaya") = dt.Rows(i).Item("idbiaya")
                    baris("nama_biaya") = dt.Rows(i).Item("nama_biaya")
                    baris("jumlah_biaya") = dt.Rows(i).Item("jumlah_biaya")
                    baris("keterangan") = dt.Rows(i).Item("keterangan")
                    baris("uuid") = dt.Rows(i).Item("uuid")
                    dtBiayaExpedisi.Rows.Add(baris)
                Next
                CariItemVarPOS = ""
            End If
        End If


    End Sub

    ''' <summary>
    ''' Writes one transaksi_uang row per grid row. Each row gets its own number from
    ''' NoBayarTerimaDana and is linked to the detail id through kolom1, the invoice id through
    ''' id_reftrx, and the shared key through uuid.
    ''' </summary>
    Public Sub DetilBiaya(ByVal idNotaDetil As Integer, ByVal idNotaUtama As Integer)
        Dim sql As String = ""

        For i = 0 To dgv_biaya_expedisi.Rows.Count - 1
            Dim ket As String = NoBayarTerimaDana(DateTimePicker1.Value, "bayardana")

            sql = "INSERT INTO `transaksi_uang`"
            sql += "(kode_trx,kolom2,kolom1,idbiaya,keterangan,nominal,uuid,`status`,waktu,waktu_input,user,idkasbank,id_reftrx)"
            sql += "VALUES "
            ' Backslashes and single quotes in the free-text note are escaped so they stay inside
            ' the SQL string literal.
            sql += "('" & ket & "',30," & idNotaDetil & "," & dgv_biaya_expedisi.Rows(i).Cells("idbiaya").Value & ",'" & Convert.ToString(dgv_biaya_expedisi.Rows(i).Cells("keterangan").Value).Replace("\", "\\").Replace("'", "''") & "'"
            sql += "," & dgv_biaya_expedisi.Rows(i).Cells("jumlah_biaya").Value & ",'" & UUDUntukSave & "',2,'" & Format(DateTimePicker1.Value, "yyyy/MM/dd HH:mm:ss") & "',now()"
            'cek payment yang default
            sql += "," & idlogin & ",(SELECT idrec FROM `m_satuan` WHERE `status`=4 AND default_pakai=1 AND aktif=1)," & idNotaUtama & ");"
            DataExecuteDML(sql, False)

        Next
    End Sub

    ''' <summary>
    ''' Deletes every row whose namaKolom value, read as text, equals strTest, and then accepts the
    ''' changes so the rows leave the table. An empty strTest deletes nothing.
    ''' </summary>
    Protected Sub ClearDataBiaya(ByVal NamaTable As DataTable, ByVal strTest As String, Optional ByVal namaKolom As String = "urutan")
        If strTest <> String.Empty Then
            For Each row As DataRow In NamaTable.Rows
                If row(namaKolom).ToString() = strTest Then row.Delete()
            Next
            NamaTable.AcceptChanges()
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation and then removes every cost line with the current row's idbiaya. Any
    ''' exception, such as having no current row, is ignored.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Try
            Dim respon As DialogResult = MessageBox.Show("Yakin " & dgv_biaya_expedisi.CurrentRow.Cells("nama_biaya").Value & " Data Dihapus?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If respon = Windows.Forms.DialogResult.Yes Then
                ClearDataBiaya(dtBiayaExpedisi, dgv_biaya_expedisi.CurrentRow.Cells("idbiaya").Value, "idbiaya")
            End If
        Catch except As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Choosing a vehicle preselects the driver from that vehicle's id_jabatan. When the vehicle is
    ''' not found, idSopir stays 0 and the driver combo is set to 0.
    ''' </summary>
    Private Sub cbArmada_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbArmada.SelectedIndexChanged
        'method  cbArmada menentukan cbSopir
        If Not LoadPertamaSelesai Then
            Exit Sub
        End If
        If cbArmada.Text = "" Then
            Exit Sub
        End If
        If cbArmada.SelectedValue = Nothing Then Exit Sub
        Dim foundRows As DataRow()
        foundRows = dtPlatNomer.Select("idrec=" & cbArmada.SelectedValue)
        Dim idSopir As Integer
        If foundRows.Length > 0 Then
            idSopir = foundRows(0)("id_jabatan")
        End If
        cbSopir.SelectedValue = idSopir
    End Sub
End Class
