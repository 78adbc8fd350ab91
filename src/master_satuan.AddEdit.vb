Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are coloured by runs of kode_nota. Each run of equal codes shares one colour, and the
    ''' colour flips between Aqua and Magenta whenever the code changes. For example, codes A, A, B,
    ''' C, C give Aqua, Aqua, Magenta, Aqua, Aqua. The other DariMana values instead colour only the
    ''' rows listed in the error tables.
    ''' </summary>
    Sub UbahWarna()
        If DariMana = "history_jual_detail" Or DariMana = "history_beli_detail" Or DariMana = "buku_besar_tamu_inap" Or DariMana = "hotel_belum_checkout" Then
            Dim kodeLama As String = ""
            Dim buatputih As Boolean
            Dim WarnaGanjil As Color = Color.Aqua
            Dim warnaGenap As Color = Color.Magenta
            For a As Integer = 0 To DataGridView1.Rows.Count - 1
                ' An empty kodeLama marks the first row. A row that follows one whose kode_nota is
                ' empty is therefore also painted as a fresh Aqua run.
                If kodeLama = "" Then
                    DataGridView1.Rows(a).DefaultCellStyle.BackColor = WarnaGanjil
                    buatputih = True
                ElseIf kodeLama = DataGridView1.Rows(a).Cells("kode_nota").Value Then
                    If Not buatputih Then
                        DataGridView1.Rows(a).DefaultCellStyle.BackColor = warnaGenap
                    Else
                        DataGridView1.Rows(a).DefaultCellStyle.BackColor = WarnaGanjil
                        buatputih = True
                    End If
                ElseIf kodeLama = DataGridView1.Rows(a).Cells("kode_nota").Value Then
                    DataGridView1.Rows(a).DefaultCellStyle.BackColor = WarnaGanjil
                    buatputih = True
                ElseIf kodeLama <> DataGridView1.Rows(a).Cells("kode_nota").Value Then
                    If buatputih Then
                        DataGridView1.Rows(a).DefaultCellStyle.BackColor = warnaGenap
                        buatputih = False
                    Else
                        DataGridView1.Rows(a).DefaultCellStyle.BackColor = WarnaGanjil
                        buatputih = True
                    End If
                End If
                ' The code is kept for comparison with the next row.
                kodeLama = DataGridView1.Rows(a).Cells("kode_nota").Value
            Next
        ElseIf DariMana = "barangjasa" Then
            ' The error colouring runs only when dtBarangRusak holds rows, so an empty table
            ' leaves the grid's colours as they are.
            If dtBarangRusak.Rows.Count > 0 Then
                RubahWarnaDGVErrorBarang()
            End If
        ElseIf DariMana = "salesinvoice" Or DariMana = "salesorder" Or DariMana = "buyorder" Or DariMana = "buyinvoice" Or DariMana = "salesretur" Or DariMana = "buyretur" Or DariMana = "transaksihotel" Then
            If dtDetilRusak.Rows.Count > 0 Then
                RubahWarnaDGVErrorNota()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets a column's header and display position. The cell format is set only when a format
    ''' string is given, so an empty Formatnya keeps the format the column already had. The column
    ''' is looked up by name, so the name must exist in the grid.
    ''' </summary>
    Sub AturDGVNamadanIndex(namaKolom As String, namaHeader As String, DisplayUrut As Integer, Optional Formatnya As String = "")
        DataGridView1.Columns(namaKolom).HeaderText = namaHeader
        DataGridView1.Columns(namaKolom).DisplayIndex = DisplayUrut
        If Formatnya <> "" Then
            DataGridView1.Columns(namaKolom).DefaultCellStyle.Format = Formatnya
        End If
    End Sub

    ''' <summary>
    ''' Arranges the grid for the customer, supplier, employee and fleet lists. It hides key and
    ''' flag columns, then places the visible columns in order with headers and formats. Any other
    ''' DariMana, or a grid with no columns, leaves the grid untouched.
    ''' </summary>
    Sub StrukturDGVCustomer()
        Dim coba As Object
        Dim ApakahAdaColumn As Boolean = DariMana = "customer" Or DariMana = "supplier" Or DariMana = "pegawai" Or DariMana = "daftar_armada"
        If ApakahAdaColumn Then
            If DataGridView1.Columns.Count > 0 Then

            Else
                Exit Sub
            End If


            ' NilaiDisplayIndex is zeroed before the placement calls below, each of which takes
            ' its position from PenambahDisplayIndex.
            NilaiDisplayIndex = 0

            ' Looking up a column by name yields Nothing when it is absent, so idrec is hidden
            ' only if present. The other columns named below are accessed without this check, so
            ' they must exist.
            coba = DataGridView1.Columns("idrec")
            If Not IsNothing(coba) Then
                DataGridView1.Columns("idrec").Visible = False
            Else

            End If
            DataGridView1.Columns("aktif").Visible = False
            DataGridView1.Columns("nama_satuan").Visible = False

            ' nama_satuan is hidden for all four lists and shown again only for employees, where
            ' it appears as Jabatan.
            If DariMana = "pegawai" Then
                DataGridView1.Columns("nama_satuan").Visible = True
            End If


            AturDGVNamadanIndex("kode", "Kode", PenambahDisplayIndex)
            If DariMana = "pegawai" Then
                AturDGVNamadanIndex("nama_satuan", "Jabatan", PenambahDisplayIndex)
            End If
            AturDGVNamadanIndex("nama", "Nama", PenambahDisplayIndex)

            ' Fleet lists reuse the kota column for the plate number and hide phone and address.
            ' The other lists show address, city and phone instead.
            If DariMana = "daftar_armada" Then
                DataGridView1.Columns("handphone").Visible = False
                DataGridView1.Columns("alamat").Visible = False
                AturDGVNamadanIndex("kota", "Plat No", PenambahDisplayIndex)
                AturDGVNamadanIndex("sopir", "Sopir", PenambahDisplayIndex)
                AturDGVNamadanIndex("jenis_armada", "Jenis", PenambahDisplayIndex)
                AturDGVNamadanIndex("tanggal_masuk", "Tanggal STNK", PenambahDisplayIndex, Formatnya:="dd/MM/yyyy")
                AturDGVNamadanIndex("tanggal_keluar", "Tanggal KIR", PenambahDisplayIndex, Formatnya:="dd/MM/yyyy")
            Else
                AturDGVNamadanIndex("alamat", "Alamat", PenambahDisplayIndex)
                AturDGVNamadanIndex("kota", "Kota", PenambahDisplayIndex)
                AturDGVNamadanIndex("handphone", "Handphone", PenambahDisplayIndex)
            End If


            ' Vehicle columns show only for customers when Modul_BengkelMotor is on; in every
            ' other case they are hidden. The poin column is arranged only in the Else branch, so
            ' a customer list with the workshop module does not place it.
            If DariMana = "customer" AndAlso Modul_BengkelMotor Then
                AturDGVNamadanIndex("plat_nomer", "No Plat", PenambahDisplayIndex)
                AturDGVNamadanIndex("no_rangka", "No Rangka", PenambahDisplayIndex)
                AturDGVNamadanIndex("no_mesin", "No Mesin", PenambahDisplayIndex)
            Else
                DataGridView1.Columns("plat_nomer").Visible = False
                DataGridView1.Columns("no_rangka").Visible = False
                DataGridView1.Columns("no_mesin").Visible = False
                If Modul_Poin_Var_Sistem_aktif Then
                    If DariMana = "customer" Then
                        AturDGVNamadanIndex("poin", "Poin", PenambahDisplayIndex, "#,0.###")
                        DataGridView1.Columns("poin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End If
                End If
            End If


            AturDGVNamadanIndex("waktu_transaksi", "Transaksi Terakhir", PenambahDisplayIndex, Formatnya:="dd/MM/yyyy HH:mm:ss")
            AturDGVNamadanIndex("waktu_input", "Waktu Input", PenambahDisplayIndex, Formatnya:="dd/MM/yyyy HH:mm:ss")
            AturDGVNamadanIndex("waktu_edit", "Waktu Edit", PenambahDisplayIndex, Formatnya:="dd/MM/yyyy HH:mm:ss")

            ' This runs after all placement, so every column, hidden or not, sizes to its
            ' displayed cells.
            For a As Integer = 0 To DataGridView1.Columns.Count - 1
                DataGridView1.Columns(a).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            Next
        End If
    End Sub
    ''' <summary>
    ''' Opens the add/edit dialog: tambah_trxdana for the two fund lists and tambah_satuan for all
    ''' others. tmb is an Object, so StatusEdit, idEdit, isLihat, KodeNota and Darimana are bound
    ''' late and resolved only at run time. Nothing opens unless Darimana1 equals the form's
    ''' DariMana.
    ''' </summary>
    Sub DariManaTambahEdit(Darimana1 As String, EditNya As Boolean, IDEdit1 As Integer, ApakahLihat As Boolean, Optional KodeNotaVar As String = "")
        Dim tmb As Object = New Object
        If DariMana = "bayardana" Or DariMana = "terimadana" Then
            tmb = New tambah_trxdana
        Else
            tmb = New tambah_satuan
        End If


        If DariMana = Darimana1 Then
            ' CStr of an Integer never yields an empty string, so StatusEdit is set on every call.
            ' idEdit is set only for a positive id, so an id of 0 leaves the dialog's own value.
            If Not CStr(IDEdit1) = "" Or IDEdit1 > 0 Then
                tmb.StatusEdit = EditNya
                If IDEdit1 > 0 Then
                    tmb.idEdit = IDEdit1
                End If
            End If
            If ApakahLihat Then
                tmb.isLihat = True
            End If

            ' Only the receipt list passes a nota code.
            If DariMana = "terimadana" Then
                tmb.KodeNota = KodeNotaVar
            End If

            tmb.Darimana = Darimana1
            ' ShowDialog blocks until the dialog closes, so the caller's refresh sees any saved
            ' change.
            tmb.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Opens tambah_customer for the four party lists and returns True only when the dialog was
    ''' shown; the result is an Object holding a Boolean. View mode disables the save button rather
    ''' than setting isLihat.
    ''' </summary>
    Function BukaFormSuppCust(Darimana1 As String, EditNya As Boolean, IDEdit1 As Integer, ApakahLihat As Boolean)

        Dim tmb As tambah_customer
        Dim apakahForm As Boolean = False
        If DariMana = Darimana1 Then
            tmb = New tambah_customer
            tmb.StatusEdit = EditNya
            tmb.idEdit = IDEdit1
            tmb.Darimana = Darimana1
            apakahForm = True
            If ApakahLihat Then
                tmb.btSimpan.Enabled = False
            End If
            tmb.ShowDialog()
        End If
        Return apakahForm
    End Function
    ''' <summary>
    ''' Opens the edit or view form for the selected row, chosen by DariMana. Nothing happens on an
    ''' empty grid or when no row is selected, and an empty idrec shows an error. When apakahLihat
    ''' is True, each target form is opened read-only in its own way.
    ''' </summary>
    Sub LakukanEditForm(apakahLihat As Boolean)
        If DataGridView1.Rows.Count <= 0 Then
        Else
            If CekBarisDipilih() = False Then
                Exit Sub
            End If
            Dim idCust As String = antiNullString(DataGridView1.CurrentRow.Cells("idrec").Value)
            If idCust = "" Then
                mod_koneksi.msgboxError("Tidak ada data yang dipilih")
            Else
                Select Case DariMana
                    Case "daftar_user"
                        Dim CU As New gantiPassword
                        CU.Text = "Edit User"
                        CU.StatusNew = True
                        CU.StatusEdit = True
                        CU.tb1.Text = DataGridView1.CurrentRow.Cells("username9").Value
                        CU.CheckBox1.Checked = DataGridView1.CurrentRow.Cells("aktif").Value
                        ' The stored password is passed through Decrypt, so the dialog receives it
                        ' readable for editing.
                        CU.tb3.Text = Decrypt(DataGridView1.CurrentRow.Cells("password9").Value)
                        CU.tb4.Text = antiNullString(DataGridView1.CurrentRow.Cells("keterangan").Value)
                        If apakahLihat Then
                            CU.Button1.Enabled = False
                        End If
                        CU.ShowDialog()
                    Case "salesinvoice", "salesorder", "buyorder", "koreksistok", "stokopname", "buyinvoice", "salesretur", "buyretur"
                        ' The transaction and hotel cases return at once and skip the refresh at
                        ' the end of this method.
                        PanggilTransaksi(DariMana, True, idCust, apakahLihat)
                        Exit Sub
                    Case "meter_listrik_kamar"
                        Dim meter As New tambah_meter_listrik
                        meter.StatusEdit = True
                        meter.isLihat = apakahLihat
                        meter.idEdit = idCust
                        meter.ShowDialog()
                    Case "transaksihotel"
                        PanggilTransaksiHotel(True, idCust, apakahLihat)
                        Exit Sub
                    Case "abensi_petugas_checkbox"
                        ' EndEdit commits a checkbox click that is still being edited, so its cell
                        ' Value reflects the tick when read below.
                        DataGridView1.EndEdit()
                        If apakahLihat Then
                            mod_koneksi.msgboxError("Anda Dalam Posisi Lihat Saja" + vbCrLf + "Transaksi dibatalkan")
                            Exit Sub
                        End If
                        Dim hSQL As String = ""
                        Dim sambung_bulansekarang As String = ""
                        Dim JumlahSukses As Integer
                        hSQL = ""
                        ' The batch first deletes every attendance row in the date range, for all
                        ' employees, then re-inserts one row per ticked cell. The grid therefore
                        ' fully replaces the range, and an unticked cell removes that attendance.
                        hSQL += "delete from transaksi_absensi where date(waktu) between '" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "' and '" & Format(DateTimePicker2.Value, "yyyy-MM-dd") & "';"

                        sambung_bulansekarang = ""
                        For a As Integer = 0 To DataGridView1.Rows.Count - 1
                            For b As Integer = 0 To DataGridView1.Columns.Count - 1
                                ' Key and name columns are skipped; every other column is treated
                                ' as one day.
                                If DataGridView1.Columns(b).Name = "idrec" Or DataGridView1.Columns(b).Name = "kode" Or DataGridView1.Columns(b).Name = "nama" Then
                                    Continue For
                                End If
                                If DataGridView1.Rows(a).Cells(b).Value = True Then
                                    ' The date is built from TahunVar and the header text, reading
                                    ' characters 3-4 as the month and 0-1 as the day. For example,
                                    ' a header of 05/03 gives TahunVar/03/05. A header shorter
                                    ' than five characters throws on Substring.
                                    sambung_bulansekarang = TahunVar & "/" & DataGridView1.Columns(b).HeaderText.ToString.Substring(3, 2) & "/" & DataGridView1.Columns(b).HeaderText.ToString.Substring(0, 2)
                                    hSQL = hSQL & " insert into transaksi_absensi (id_pegawai,waktu) values " & "(" & DataGridView1.Rows(a).Cells("idrec").Value & ",'" & sambung_bulansekarang & "');"
                                End If
                            Next
                        Next
                        ' The delete and all the inserts go as one string in a single call, and
                        ' success is judged only by a positive count.
                        JumlahSukses = DataExecuteDML(hSQL, False)
                        If JumlahSukses > 0 Then
                            msgboxInfo("Absensi Tersimpan")
                        Else
                            msgboxError("Absensi GAGAL Tersimpan")
                        End If
                        Exit Sub
                    Case "satuan", "setting_report", "sumberkamarhotel", "gudang", "coa_chartofaccount", "jabatan", "master_grup_barangjasa", "biaya", "klasfikasi_akuntansi"
                        DariManaTambahEdit(DariMana, True, idCust, apakahLihat)
                    Case "tipekendaraan"
                        DariManaTambahEdit(DariMana, True, idCust, apakahLihat)

                    Case "jeniskendaraan"
                        DariManaTambahEdit(DariMana, True, idCust, apakahLihat)
                    Case "bayardana"
                        DariManaTambahEdit(DariMana, True, idCust, apakahLihat)
                    Case "terimadana"
                        ' Receipts also pass the row's kode_nota to the dialog.
                        DariManaTambahEdit(DariMana, True, idCust, apakahLihat, antiNullString(DataGridView1.CurrentRow.Cells("kode_nota").Value))
                    Case "kasbank"
                        DariManaTambahEdit(DariMana, True, idCust, apakahLihat)
                    Case "kamarhotel"
                        Dim tambahestate As New tambah_kamar
                        tambahestate.StatusEdit = True
                        tambahestate.idEdit = idCust
                        tambahestate.isLihat = apakahLihat
                        ' kamarhotel receives both isLihat and a disabled save button.
                        If apakahLihat Then
                            tambahestate.btSimpan.Enabled = False
                        End If
                        tambahestate.ShowDialog()
                    Case "customer", "supplier", "pegawai", "daftar_armada"
                        BukaFormSuppCust(DariMana, True, idCust, apakahLihat)
                    Case "masterksg"
                        Dim tambahksg As New tambah_ksg
                        tambahksg.StatusEdit = True
                        tambahksg.idEdit = idCust
                        If apakahLihat Then
                            tambahksg.btSimpan.Enabled = False
                        End If
                        tambahksg.ShowDialog()
                    Case "barangjasa"
                        Dim tmb As New tambah_barang
                        tmb.StatusEdit = True
                        tmb.idEdit = idCust
                        If apakahLihat Then
                            tmb.btSimpan.Enabled = False
                        End If
                        tmb.ShowDialog()
                    Case "jurnal_umum"
                        Dim tmb As New tambah_jurnal
                        tmb.StatusEdit = True
                        tmb.idEdit = idCust
                        If apakahLihat Then
                            tmb.btSimpan.Enabled = False
                        End If
                        tmb.ShowDialog()
                    Case "expired_kadaluarsa", "serialnumber_imei"
                        Dim tmb As New tambah_expired
                        tmb.StatusEdit = True
                        tmb.Darimana = DariMana
                        tmb.idEdit = idCust
                        tmb.isLihat = apakahLihat
                        If apakahLihat Then
                            tmb.btSimpan.Enabled = False
                        End If
                        tmb.ShowDialog()
                End Select

                ' This runs after every case that did not exit above, and the edit button handler
                ' refreshes again afterwards.
                perluRefreshnya123()
            End If
        End If
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles tsbEdit.Click
        InisiasiBarisAwal()
        ' Edits open editable here, since apakahLihat is False.
        LakukanEditForm(False)
        perluRefreshnya123()
        PilihBarisTerakhir()
    End Sub

    Sub FungsiWaktu(Status As Boolean)
        ' The combo box and both date pickers are switched together, so the range inputs are
        ' either all usable or all locked.
        ComboBox1.Enabled = Status
        DateTimePicker1.Enabled = Status
        DateTimePicker2.Enabled = Status
    End Sub

End Class
