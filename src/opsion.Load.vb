' Fills the options form when it opens. It styles the form and its buttons through mod_koneksi,
' removes tab pages whose module flags are off, then reads the setting table in several passes and
' copies each recognised row into its control. Every read goes through LoadTable and is followed
' by a check of SuksesKoneksi; a failed read leaves the handler at once, so everything after it,
' BagianLimiter included, is skipped. The m_satuan list is bound to the combos on TabPage3 through
' TabPage6 before the accounting pass assigns SelectedValue, because a combo needs a bound list to
' find a matching item. Hotel penalty rows, database size, branch and point settings come last.
Imports MySql.Data.MySqlClient
Partial Public Class opsion
    Inherits System.Windows.Forms.Form

    Private Sub opsion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Styling and tab order are applied before any data is loaded, so the data steps below
        ' work on controls that are already set up.
        mod_koneksi.UbahProfileForm(Me)
        TabOrdernya(Me)
        mod_koneksi.UbahTombolSimpan(btSimpan)
        mod_koneksi.UbahTombolBatal(btTutup)
        ' The workshop settings panel is shown or hidden to match Modul_BengkelMotor, with no
        ' other check.
        PanelBengkelSetting.Visible = Modul_BengkelMotor

        ' Pages are taken out of TabControl1's collection rather than hidden. Controls.Remove does
        ' not dispose them, so the combo loops below still bind the controls on TabPage3 to
        ' TabPage6 even when those pages are gone.
        If Modul_Akuntasi = False Then
            TabControl1.Controls.Remove(TabPage3)
            TabControl1.Controls.Remove(TabPage4)
            TabControl1.Controls.Remove(TabPage5)
            TabControl1.Controls.Remove(TabPage6)
        End If
        If Modul_Hotel = False Then
            TabControl1.Controls.Remove(TabPage7)
        End If
        ' TabModul stays only when Modul_Cabang is on. The later call to LoadCabang tests
        ' mod_userlogin.Modul_Cabang instead.
        If Modul_Cabang = False Then
            TabControl1.Controls.Remove(TabModul)
        End If
        ' TabCicilan is removed on every load, whatever module flags are set.
        TabControl1.Controls.Remove(TabCicilan)

        'INI ISI OPSI UTAMA
        Dim c As Integer
        Dim z As String = ""
        ' Only rows whose isi2 is exactly 'UTAMA' are read here; the accounting and hotel rows are
        ' fetched by separate queries further down.
        z &= "select * from setting where isi2='UTAMA'"
        Dim DT_isi As New DataTable
        LoadTable(z, DT_isi)
        ' LoadTable's outcome is read from SuksesKoneksi straight after the call. If it fails, the
        ' form is left with only the styling and tab removal done.
        If SuksesKoneksi = False Then Exit Sub
        c = 0
        If DT_isi.Rows.Count > 0 Then
            ' Each row is tested against every known name with no Else, so a row whose nama
            ' matches nothing is ignored. If two rows share a nama, the later row overwrites the
            ' control.
            For c = 0 To DT_isi.Rows.Count - 1
                If DT_isi.Rows(c)("nama") = "FOOTER1" Then
                    tbfooter1.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "FOOTER2" Then
                    tbfooter2.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "FOOTER3" Then
                    tbfooter3.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "NAMA_PERUSAHAAN" Then
                    tb3.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "ALAMAT_PERUSAHAAN" Then
                    tb4.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "TELPON1" Then
                    tb5.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "TELPON2" Then
                    TextBox1.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "TELPON3" Then
                    TextBox2.Text = DT_isi.Rows(c)("isi")
                End If

                If DT_isi.Rows(c)("nama") = "EMAIL" Then
                    TextBox3.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "FAX" Then
                    TextBox4.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "PAGINASI" Then
                    ' A string or number in isi is converted implicitly to the Decimal that
                    ' NumericUpDown.Value takes. A value outside the control's Minimum and Maximum
                    ' raises ArgumentOutOfRangeException, and a non-numeric isi raises a
                    ' conversion error, either of which ends the load here.
                    NumericUpDown1.Value = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "KM_SERVIS_MENDATANG" Then
                    NumericUpDown2.Value = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "BULAN_SERVIS_MENDATANG" Then
                    NumericUpDown3.Value = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "nama_hargajual1" Then
                    tbnamahjual1.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "nama_hargajual2" Then
                    tbnamahjual2.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "nama_hargajual3" Then
                    tbnamahjual3.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "nama_hargajual4" Then
                    tbnamahjual4.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "nama_hargajual5" Then
                    tbnamahjual5.Text = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "var_limit_kode_supplier" Then
                    ' The same isi goes both to the NumericUpDown and to var_limit_kode_supplier,
                    ' which is not a control, so opening the form also refreshes that variable
                    ' from the database. The three limit blocks below follow the same pattern.
                    nud_limit_kodesupplier.Value = DT_isi.Rows(c)("isi")
                    var_limit_kode_supplier = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "var_limit_kode_barang" Then
                    nud_limit_kodebarang.Value = DT_isi.Rows(c)("isi")
                    var_limit_kode_barang = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "var_limit_kode_customer" Then
                    nud_limit_kodecustomer.Value = DT_isi.Rows(c)("isi")
                    var_limit_kode_customer = DT_isi.Rows(c)("isi")
                End If
                If DT_isi.Rows(c)("nama") = "var_limit_kode_pegawai" Then

                    nud_limit_kodepegawai.Value = DT_isi.Rows(c)("isi")
                    var_limit_kode_pegawai = DT_isi.Rows(c)("isi")
                End If

            Next
        End If

        'isi data combo
        Dim ds As New DataTable
        ' One query feeds every unit combo: idrec is cast in SQL and becomes the ValueMember,
        ' keterangan is renamed to kode, and only rows with status 14 and aktif 1 are listed,
        ' sorted by nama_satuan.
        Dim z_idrec_satuan As String = "SELECT CAST(idrec AS DOUBLE) AS idrec,keterangan AS kode,nama_satuan FROM m_satuan WHERE `status`=14 AND aktif=1 ORDER BY nama_satuan ASC"
        LoadTable(z_idrec_satuan, ds)
        ' A failure here exits before any combo is bound, so the accounting, hotel, branch and
        ' point sections are skipped as well.
        If SuksesKoneksi = False Then Exit Sub
        Dim i As Integer
        i = 0
        ' Only the first combo on TabPage3 keeps the form's own BindingContext; every other combo on
        ' the four pages gets its own.
        For Each dtx As Control In TabPage3.Controls
            ' i counts only ComboBox controls. A label or text box that comes earlier in
            ' TabPage3.Controls does not change which combo keeps the form's context. The first
            ' combo in collection order is the one left alone.
            If TypeOf dtx Is ComboBox Then
                i = i + 1
                If i > 1 Then
                    ' Combos that share a BindingContext and the same DataTable share one
                    ' CurrencyManager, so choosing an item in one would move all the others to the
                    ' same row. A new BindingContext gives each combo its own position in ds.
                    CType(dtx, ComboBox).BindingContext = New BindingContext()
                End If
                ' All combos receive the same ds instance, so the list is queried once, and any
                ' change to ds would appear in every combo bound here.
                CType(dtx, ComboBox).DataSource = ds
                CType(dtx, ComboBox).DisplayMember = "nama_satuan"
                CType(dtx, ComboBox).ValueMember = "idrec"
                ' Suggest mode with ListItems as the source offers matches from the displayed
                ' nama_satuan texts while the user types.
                CType(dtx, ComboBox).AutoCompleteMode = AutoCompleteMode.Suggest
                CType(dtx, ComboBox).AutoCompleteSource = AutoCompleteSource.ListItems
            End If
        Next
        ' Unlike TabPage3, every combo on TabPage4, TabPage5 and TabPage6 gets a fresh
        ' BindingContext, including the first one on each page.
        For Each dtx As Control In TabPage4.Controls
            If TypeOf dtx Is ComboBox Then
                CType(dtx, ComboBox).BindingContext = New BindingContext()
                CType(dtx, ComboBox).DataSource = ds
                CType(dtx, ComboBox).DisplayMember = "nama_satuan"
                CType(dtx, ComboBox).ValueMember = "idrec"
                CType(dtx, ComboBox).AutoCompleteMode = AutoCompleteMode.Suggest
                CType(dtx, ComboBox).AutoCompleteSource = AutoCompleteSource.ListItems
            End If
        Next
        For Each dtx As Control In TabPage5.Controls
            If TypeOf dtx Is ComboBox Then
                CType(dtx, ComboBox).BindingContext = New BindingContext()
                CType(dtx, ComboBox).DataSource = ds
                CType(dtx, ComboBox).DisplayMember = "nama_satuan"
                CType(dtx, ComboBox).ValueMember = "idrec"
                CType(dtx, ComboBox).AutoCompleteMode = AutoCompleteMode.Suggest
                CType(dtx, ComboBox).AutoCompleteSource = AutoCompleteSource.ListItems
            End If
        Next

        For Each dtx As Control In TabPage6.Controls
            If TypeOf dtx Is ComboBox Then
                CType(dtx, ComboBox).BindingContext = New BindingContext()
                CType(dtx, ComboBox).DataSource = ds
                CType(dtx, ComboBox).DisplayMember = "nama_satuan"
                CType(dtx, ComboBox).ValueMember = "idrec"
                CType(dtx, ComboBox).AutoCompleteMode = AutoCompleteMode.Suggest
                CType(dtx, ComboBox).AutoCompleteSource = AutoCompleteSource.ListItems
            End If
        Next

        ' For combos bound by the loops above, SelectedValue can only select an item because
        ' DataSource and ValueMember are already set. This block must therefore stay after the
        ' binding loops.
        If Modul_Akuntasi = True Then

            Dim q As String = ""
            q &= " select * from setting "
            ' The pattern 'akun %' needs a space after akun. It picks up rows such as 'AKUN
            ' GENERAL/ITEM', 'AKUN BELI/HUTANG', 'AKUN JUAL/PIUTANG' and 'AKUN ADJUSMENT' in one
            ' read, and each row is then routed by its nama and isi2 together.
            q &= " where isi2 like 'akun %'"
            Dim dtakun As New DataTable
            LoadTable(q, dtakun)
            If SuksesKoneksi = False Then
                Exit Sub
            End If

            If dtakun.Rows.Count > 0 Then
                ' i is reused from the combo counting above; the For resets it to zero, so its
                ' earlier value has no effect.
                For i = 0 To dtakun.Rows.Count - 1

                    ' Both nama and isi2 must match because the same nama appears under several
                    ' groups. A row with nama 'Diskon' and isi2 'AKUN JUAL/PIUTANG' sets
                    ' ComboBox27, while the same nama under 'AKUN BELI/HUTANG' sets ComboBox17.
                    ' And, not AndAlso, is used, so both comparisons are always evaluated.
                    If dtakun.Rows(i)("nama") = "Saldo Awal" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ' isi passes through antiNullNumber before it is used as SelectedValue.
                        ' The combo then selects the item whose idrec equals that number.
                        ComboBox1.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Laba ditahan" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox2.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Laba Tahun Jalan" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox3.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Open Cek/Giro" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox4.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Unreconciled Bank" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox5.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Kas" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox6.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Inventory" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox8.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "HPP" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox9.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Penjualan" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox10.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Retur Jual" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox11.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "WIP Inventory" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox12.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Jasa" And dtakun.Rows(i)("isi2") = "AKUN GENERAL/ITEM" Then
                        ComboBox13.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    ' The BELI/HUTANG group fills the combos from ComboBox18 down to ComboBox14,
                    ' then ComboBox7, ComboBox19 and ComboBox20. The control number does not
                    ' follow the order of the rows here.
                    If dtakun.Rows(i)("nama") = "Hutang" And dtakun.Rows(i)("isi2") = "AKUN BELI/HUTANG" Then
                        ComboBox18.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Diskon" And dtakun.Rows(i)("isi2") = "AKUN BELI/HUTANG" Then
                        ComboBox17.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Ongkos Kirim" And dtakun.Rows(i)("isi2") = "AKUN BELI/HUTANG" Then
                        ComboBox16.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Pajak" And dtakun.Rows(i)("isi2") = "AKUN BELI/HUTANG" Then
                        ComboBox15.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Deposit Suplier" And dtakun.Rows(i)("isi2") = "AKUN BELI/HUTANG" Then
                        ComboBox14.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Unbilled Purc. Receive" And dtakun.Rows(i)("isi2") = "AKUN BELI/HUTANG" Then
                        ComboBox7.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Ubilled Purc Return" And dtakun.Rows(i)("isi2") = "AKUN BELI/HUTANG" Then
                        ComboBox19.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Unbilled Svc Received" And dtakun.Rows(i)("isi2") = "AKUN BELI/HUTANG" Then
                        ComboBox20.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    ' The JUAL/PIUTANG group fills ComboBox28 down to ComboBox21, then ComboBox29
                    ' to ComboBox32. Names compared here must match the stored nama text exactly
                    ' as written.
                    If dtakun.Rows(i)("nama") = "Piutang" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox28.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Diskon" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox27.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Ongkos Kirim" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox26.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Pajak" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox25.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Deposit Customer" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox24.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Unbillded Delivery" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox23.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Unbilled Sale Return" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox22.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Unbilled Svc Delivered" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox21.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Bonus" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox29.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Merchant Discount Rate" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox30.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Surcharge" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox31.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Surcharge" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox31.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "L/R Penjualan Aset Tetap" And dtakun.Rows(i)("isi2") = "AKUN JUAL/PIUTANG" Then
                        ComboBox32.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    'AKUN ADJUSMENT
                    If dtakun.Rows(i)("nama") = "P/K Kas" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ' The adjustment rows map to ComboBox40 down to ComboBox33, then
                        ' ComboBox41 and ComboBox42, under the isi2 value 'AKUN ADJUSMENT' spelled
                        ' as stored.
                        ComboBox40.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "P/K Stok" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ComboBox39.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "P/K Kurs" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ComboBox38.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "P/K Hutang" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ComboBox37.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "P/K Piutang" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ComboBox36.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "P/K Pembulatan" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ComboBox35.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "P/K Lain-lain" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ComboBox34.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Nota Potong Penjualan" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ComboBox33.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Nota Potong Pembelian" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ComboBox41.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                    If dtakun.Rows(i)("nama") = "Laba Rugi" And dtakun.Rows(i)("isi2") = "AKUN ADJUSMENT" Then
                        ComboBox42.SelectedValue = antiNullNumber(dtakun.Rows(i)("isi"))
                    End If
                Next
            End If

        End If

        ' LoadSizeDatabaseTabelnya runs for every configuration, but only if none of the reads
        ' above failed.
        LoadSizeDatabaseTabelnya()

        If Modul_Hotel = True Then

            Dim q As String = ""
            q &= " select * from setting "
            ' The first half takes every row whose nama begins with kriteria_denda_hotel. The
            ' second half uses LIKE with no wildcard, so it matches isi2 equal to 'hotel'. UNION
            ' drops duplicate rows, so a row that matches both appears once.
            q &= " where nama like 'kriteria_denda_hotel%'"
            q &= " UNION "
            q &= " SELECT * FROM setting "
            q &= " WHERE isi2 LIKE 'hotel'"
            Dim dthotel As New DataTable
            LoadTable(q, dthotel)
            If SuksesKoneksi = False Then
                Exit Sub
            End If

            If dthotel.Rows.Count > 0 Then
                For i = 0 To dthotel.Rows.Count - 1
                    ' jam_checkout_max goes through antiNullNumber into nudJamCheckout and is
                    ' subject to that control's Minimum and Maximum.
                    If dthotel.Rows(i)("nama") = "jam_checkout_max" Then
                        nudJamCheckout.Value = antiNullNumber(dthotel.Rows(i)("isi"))
                    End If
                    ' A criterion's checkbox is only ever set to checked here, never cleared. When
                    ' no row exists for a criterion, the box keeps its designer state.
                    If dthotel.Rows(i)("nama") = "kriteria_denda_hotel_1" Then
                        CheckBox1.Checked = True
                        ' isi holds two parts separated by a semicolon: for example, 'X;3' puts
                        ' 'X' into ComboBox43 and 3 into NumericUpDown4. An isi with no semicolon
                        ' gives a one-element array, and reading strtemp(1) then raises
                        ' IndexOutOfRangeException.
                        Dim strtemp() = dthotel.Rows(i)("isi").ToString.Split(";")
                        ComboBox43.Text = strtemp(0)
                        NumericUpDown4.Value = strtemp(1)
                        ' isi2 carries the penalty amount. 'FULL' selects the first radio button
                        ' and clears and disables the amount box. Any other text is treated as a
                        ' number for the second radio button.
                        If dthotel.Rows(i)("isi2") = "FULL" Then
                            RadioButton1.Checked = True
                            RadioButton2.Checked = False
                            TextBox7.Text = ""
                            TextBox7.Enabled = False
                        Else
                            RadioButton1.Checked = False
                            RadioButton2.Checked = True
                            TextBox7.Enabled = True
                            ' An empty isi2 is replaced by 0 in the in-memory row only, so CDbl
                            ' receives a number; the database row is not changed by this
                            ' assignment.
                            If dthotel.Rows(i)("isi2") = "" Then dthotel.Rows(i)("isi2") = 0
                            ' The '#,0.###' format groups thousands and keeps up to three
                            ' decimals. In a culture that uses a comma for grouping, isi2 '1500.5'
                            ' shows as '1,500.5', and '2000' shows as '2,000'.
                            TextBox7.Text = Format(CDbl(dthotel.Rows(i)("isi2")), "#,0.###")
                        End If
                    End If
                    ' The second criterion repeats the first with its own set of controls. Note
                    ' that RadioButton4, not RadioButton3, is the FULL choice here.
                    If dthotel.Rows(i)("nama") = "kriteria_denda_hotel_2" Then
                        CheckBox2.Checked = True
                        Dim strtemp() = dthotel.Rows(i)("isi").ToString.Split(";")
                        ComboBox44.Text = strtemp(0)
                        NumericUpDown5.Value = strtemp(1)
                        If dthotel.Rows(i)("isi2") = "FULL" Then
                            RadioButton4.Checked = True
                            RadioButton3.Checked = False
                            TextBox6.Text = ""
                            TextBox6.Enabled = False
                        Else
                            RadioButton4.Checked = False
                            RadioButton3.Checked = True
                            TextBox6.Enabled = True
                            If dthotel.Rows(i)("isi2") = "" Then dthotel.Rows(i)("isi2") = 0
                            TextBox6.Text = Format(CDbl(dthotel.Rows(i)("isi2")), "#,0.###")
                        End If
                    End If
                    ' The third criterion uses CheckBox3, ComboBox45, NumericUpDown6, TextBox8,
                    ' and RadioButton6 for FULL, following the same semicolon and isi2 rules.
                    If dthotel.Rows(i)("nama") = "kriteria_denda_hotel_3" Then
                        CheckBox3.Checked = True
                        Dim strtemp() = dthotel.Rows(i)("isi").ToString.Split(";")
                        ComboBox45.Text = strtemp(0)
                        NumericUpDown6.Value = strtemp(1)
                        If dthotel.Rows(i)("isi2") = "FULL" Then
                            RadioButton6.Checked = True
                            RadioButton5.Checked = False
                            TextBox8.Text = ""
                            TextBox8.Enabled = False
                        Else
                            RadioButton6.Checked = False
                            RadioButton5.Checked = True
                            TextBox8.Enabled = True
                            If dthotel.Rows(i)("isi2") = "" Then dthotel.Rows(i)("isi2") = 0
                            TextBox8.Text = Format(CDbl(dthotel.Rows(i)("isi2")), "#,0.###")
                        End If
                    End If
                Next
            End If

        End If

        ' Branch data is loaded according to mod_userlogin.Modul_Cabang, and point settings
        ' according to Modul_Poin_Var_Sistem_aktif.
        If mod_userlogin.Modul_Cabang Then LoadCabang()
        If Modul_Poin_Var_Sistem_aktif = True Then LoadSettingPoin()
        ' BagianLimiter runs last on every load that reaches this point, after all the controls
        ' above have been filled.
        BagianLimiter()

    End Sub

End Class
