Partial Public Class opsion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cabang dari m_cabang ke grid; kolom grid terikat lewat DataPropertyName, jadi tidak ada kolom
    ''' yang dibuat otomatis.
    ''' </summary>
    Sub LoadCabang()
        Dim dt As New DataTable
        ' aktif sebagai Boolean agar kolom checkbox menampilkannya (NilaiSql menulisnya TRUE/FALSE)
        dt.Columns.Add("aktif", GetType(Boolean))
        LoadTable("SELECT idcabang,kodecabang,namacabang,alamat,telp,email,keterangan,kode_nota,huruf_nota,namafile_logo,ip_jaringan," &
                  "user_db,pass_db,nama_db,port,network_name,aktif,footer1,footer2,footer3,`default` FROM m_cabang ORDER BY idcabang", dt)
        If Not SuksesKoneksi Then Exit Sub
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.DataSource = dt
    End Sub

    ''' <summary>
    ''' Baris setting isi2='POIN'. POIN_KATEGORI = daftar idrec kategori (m_satuan status 11) dipisah
    ''' koma; kosong berarti poin berlaku di semua kategori.
    ''' </summary>
    Sub LoadSettingPoin()
        Dim dt As New DataTable
        LoadTable("SELECT nama,isi FROM setting WHERE isi2='POIN'", dt)
        If Not SuksesKoneksi Then Exit Sub
        Dim kategori As String() = {}
        For Each r As DataRow In dt.Rows
            Select Case r("nama")
                Case "POIN_BELANJA_RP" : NUD_Rupiah_Poin.Value = antiNullNumber(r("isi"))
                Case "POIN_BELANJA_DAPAT" : nud_dapat_poin.Value = antiNullNumber(r("isi"))
                Case "POIN_REFUND_TUKAR" : nud_tukar_poin.Value = antiNullNumber(r("isi"))
                Case "POIN_REFUND_RUPIAH" : nud_tukar_rupiah.Value = antiNullNumber(r("isi"))
                Case "POIN_KATEGORI" : kategori = antiNullString(r("isi")).Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            End Select
        Next
        cb_kategori_poin.Checked = kategori.Length > 0
        dtKategori = New DataTable
        LoadTable("SELECT idrec,nama_satuan FROM m_satuan WHERE `status`=11 AND aktif=1 ORDER BY nama_satuan", dtKategori)
        For Each r As DataRow In dtKategori.Rows
            checklistDaftarKategori.Items.Add(r("nama_satuan"), kategori.Contains(r("idrec").ToString()))
        Next
    End Sub

    ''' <summary>
    ''' Satu baris setting per (nama, isi2): baris lama dihapus lalu ditulis lagi, jadi baris yang
    ''' belum ada (mis. pemetaan akun) ikut dibuat. namaIsi = nama, isi, nama, isi ... dalam grup isi2;
    ''' nilai masuk sebagai parameter @pN, angka invariant.
    ''' </summary>
    Private Sub TulisSetting(ByRef sql As String, ByVal nilai As List(Of Object), ByVal isi2 As String, ByVal ParamArray namaIsi() As Object)
        For i As Integer = 0 To namaIsi.Length - 1 Step 2
            Dim p As Integer = nilai.Count
            sql &= String.Format("DELETE FROM setting WHERE nama=@p{0} AND isi2=@p{2};INSERT INTO setting (nama,isi,isi2) VALUES (@p{0},@p{1},@p{2});", p, p + 1, p + 2)
            nilai.AddRange({namaIsi(i), Convert.ToString(namaIsi(i + 1), Globalization.CultureInfo.InvariantCulture), isi2})
        Next
    End Sub

    ''' <summary>
    ''' Menulis kembali setiap bagian yang dimuat opsion_Load (bagian modul yang mati tidak dimuat,
    ''' jadi tidak ditulis), lalu variabel global dibaca ulang lewat LoadPerusahaan / LoadPoinSistem.
    ''' </summary>
    Private Sub btSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSimpan.Click
        Dim sql As String = ""
        Dim nilai As New List(Of Object)
        TulisSetting(sql, nilai, "UTAMA", "NAMA_PERUSAHAAN", tb3.Text, "ALAMAT_PERUSAHAAN", tb4.Text, "TELPON1", tb5.Text, "TELPON2", TextBox1.Text,
            "TELPON3", TextBox2.Text, "EMAIL", TextBox3.Text, "FAX", TextBox4.Text, "FOOTER1", tbfooter1.Text, "FOOTER2", tbfooter2.Text,
            "FOOTER3", tbfooter3.Text, "PAGINASI", NumericUpDown1.Value, "KM_SERVIS_MENDATANG", NumericUpDown2.Value,
            "BULAN_SERVIS_MENDATANG", NumericUpDown3.Value, "nama_hargajual1", tbnamahjual1.Text, "nama_hargajual2", tbnamahjual2.Text,
            "nama_hargajual3", tbnamahjual3.Text, "nama_hargajual4", tbnamahjual4.Text, "nama_hargajual5", tbnamahjual5.Text,
            "var_limit_kode_customer", nud_limit_kodecustomer.Value, "var_limit_kode_supplier", nud_limit_kodesupplier.Value,
            "var_limit_kode_pegawai", nud_limit_kodepegawai.Value, "var_limit_kode_barang", nud_limit_kodebarang.Value)

        If Modul_Akuntasi Then
            ' grup|nomor ComboBox=nama, sama dengan pasangan yang dibaca opsion_Load
            For Each grup As String In {"AKUN GENERAL/ITEM|1=Saldo Awal|2=Laba ditahan|3=Laba Tahun Jalan|4=Open Cek/Giro|5=Unreconciled Bank|6=Kas|8=Inventory|9=HPP|10=Penjualan|11=Retur Jual|12=WIP Inventory|13=Jasa",
                                        "AKUN BELI/HUTANG|18=Hutang|17=Diskon|16=Ongkos Kirim|15=Pajak|14=Deposit Suplier|7=Unbilled Purc. Receive|19=Ubilled Purc Return|20=Unbilled Svc Received",
                                        "AKUN JUAL/PIUTANG|28=Piutang|27=Diskon|26=Ongkos Kirim|25=Pajak|24=Deposit Customer|23=Unbillded Delivery|22=Unbilled Sale Return|21=Unbilled Svc Delivered|29=Bonus|30=Merchant Discount Rate|31=Surcharge|32=L/R Penjualan Aset Tetap",
                                        "AKUN ADJUSMENT|40=P/K Kas|39=P/K Stok|38=P/K Kurs|37=P/K Hutang|36=P/K Piutang|35=P/K Pembulatan|34=P/K Lain-lain|33=Nota Potong Penjualan|41=Nota Potong Pembelian|42=Laba Rugi"}
                Dim bagian As String() = grup.Split("|"c)
                For Each akun As String In bagian.Skip(1)
                    Dim kv As String() = akun.Split("="c)
                    TulisSetting(sql, nilai, bagian(0), kv(1), antiNullNumber(CType(Controls.Find("ComboBox" & kv(0), True)(0), ComboBox).SelectedValue))
                Next
            Next
        End If

        If Modul_Hotel Then
            TulisSetting(sql, nilai, "hotel", "jam_checkout_max", nudJamCheckout.Value)
            ' kriteria yang tidak dicentang tidak punya baris; isi = "operator;jam", isi2 = FULL atau nominal
            sql &= "DELETE FROM setting WHERE nama LIKE 'kriteria_denda_hotel%';"
            Dim kriteria As Object()() = {New Object() {CheckBox1, ComboBox43, NumericUpDown4, RadioButton1, TextBox7},
                                          New Object() {CheckBox2, ComboBox44, NumericUpDown5, RadioButton4, TextBox6},
                                          New Object() {CheckBox3, ComboBox45, NumericUpDown6, RadioButton6, TextBox8}}
            For i As Integer = 0 To 2
                If kriteria(i)(0).Checked Then
                    Dim nominal As Double
                    Double.TryParse(kriteria(i)(4).Text, Globalization.NumberStyles.Any, Nothing, nominal)
                    TulisSetting(sql, nilai, If(kriteria(i)(3).Checked, "FULL", nominal.ToString(Globalization.CultureInfo.InvariantCulture)),
                                 "kriteria_denda_hotel_" & (i + 1), kriteria(i)(1).Text & ";" & kriteria(i)(2).Value)
                End If
            Next
        End If

        If Modul_Poin_Var_Sistem_aktif Then
            Dim kategori As New List(Of String)
            If cb_kategori_poin.Checked Then
                For Each i As Integer In checklistDaftarKategori.CheckedIndices
                    kategori.Add(dtKategori.Rows(i)("idrec").ToString())
                Next
            End If
            TulisSetting(sql, nilai, "POIN", "POIN_BELANJA_RP", NUD_Rupiah_Poin.Value, "POIN_BELANJA_DAPAT", nud_dapat_poin.Value,
                "POIN_REFUND_TUKAR", nud_tukar_poin.Value, "POIN_REFUND_RUPIAH", nud_tukar_rupiah.Value, "POIN_KATEGORI", String.Join(",", kategori))
        End If

        JalankanSql(sql, nilai.ToArray())

        If Modul_Cabang Then
            DataGridView1.EndEdit()
            DataExecuteDML(SimpanCabang())
        End If

        LoginForm1.LoadPerusahaan()
        For Each frm As MDIParent1 In Application.OpenForms.OfType(Of MDIParent1)()
            frm.LoadPoinSistem()
        Next
        msgboxInfo("Opsi tersimpan")
        Me.Close()
    End Sub

    Private Sub btTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTutup.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' SimpanCabang menulis semua kolom apa adanya, jadi baris baru diberi nilai default m_cabang
    ''' (aktif 1, port 3306) yang kalau tidak akan tertimpa ''.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        With DataGridView1.Rows(e.RowIndex)
            If antiNullString(.Cells("dgvcabang_portdb").Value) = "" Then .Cells("dgvcabang_portdb").Value = "3306"
            If IsDBNull(.Cells("dgvcabang_aktif").Value) OrElse .Cells("dgvcabang_aktif").Value Is Nothing Then .Cells("dgvcabang_aktif").Value = True
        End With
    End Sub

    ''' <summary>
    ''' Nilai sel yang tidak cocok dengan tipe kolomnya tidak memunculkan dialog bawaan grid.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
    End Sub

End Class
