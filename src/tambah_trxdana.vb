' Records one money transaction in transaksi_uang, either paying out (bayardana, status 2) or
' receiving (terimadana, status 1), chosen by Darimana before the form loads. Load binds the
' kas/bank, jenis and pegawai lists and, when StatusEdit is set, fills the controls from row
' idEdit. In terimadana mode the chosen kas/bank row's komisi percent feeds HitungCharge, whose
' result queriInsertDanaAutoPotong turns into an extra status 2 row. Saving joins the main insert
' or update, that auto-charge text and any expedisi link update into one DataExecuteDML call, then
' sets the paid nota's lunas flag when dariBayarJualBeli is set.
Imports MySql.Data.MySqlClient

Public Class tambah_trxdana
    ''' <summary>
    ''' True when the form opens row idEdit of transaksi_uang; it decides between UPDATE and INSERT
    ''' on save and stops the date picker from regenerating the code.
    ''' </summary>
    Public StatusEdit As Boolean
    Public idEdit As Integer
    ''' <summary>
    ''' "XXXX" is a placeholder that NamaLoad replaces with the form title; after that first replace
    ''' a later NamaLoad call finds no placeholder and leaves the text as it is.
    ''' </summary>
    Dim PesanSukses As String = "XXXX Tersimpan"
    Dim pesanGagal As String = "XXXX Gagal Disimpan"
    Public Darimana As String
    Dim StatusKolom As Integer
    Public dariBayarJualBeli As Boolean 'cara debug auto edit nominal hutang/piutang jika punya hutang bisa cek disini dulu. true jika ada pembayaran dari hal hutang/piutang dari penjualan/pembelian
    ''' <summary>
    ''' Used as a signed balance in the lunas decision on save. In edit mode Load sets it to total
    ''' paid minus nota total, so it is negative while the nota is still owed.
    ''' </summary>
    Public NominalJumlahKurang As Double
    Public idNotadariBayarJualBeli As Integer = 0
    ''' <summary>
    ''' When True, Load disables btSimpan so the record can be viewed but not saved.
    ''' </summary>
    Public isLihat As Boolean
    'charge ke pembayaran dana
    Dim dtKasbank As New DataTable
    ''' <summary>
    ''' Holds the single dtKasbank row matching the chosen kas/bank; its komisi column becomes
    ''' NilaiPersenCharge.
    ''' </summary>
    Dim dtHasilCharge1 As New DataTable
    Dim Hasil_ChargeKe_PembayaranDana As Double
    Dim NilaiPersenCharge As Double
    ''' <summary>
    ''' Stays False while Load binds and fills ComboBox1, so the SelectedIndexChanged events raised
    ''' by that binding do no charge lookup.
    ''' </summary>
    Dim isLoadPertamaselesai As Boolean
    ''' <summary>
    ''' Used both in the 'AUTO CHARGE ' keterangan, which identifies the auto rows to delete on
    ''' edit, and to look up the transaksi_head idrec for their id_reftrx.
    ''' </summary>
    Public KodeNota As String

    Dim NominalAwal_SebelumEdit As Double
    Public ChargeCicilan As Double
    Public CicilanKeBrapa As Integer
    Dim TambahanPesanAutoPost As String
    ''' <summary>
    ''' Built by queriInsertDanaAutoPotong and appended after the main query in the save call; it is
    ''' empty whenever no charge applies and nothing needs deleting.
    ''' </summary>
    Dim queriAutoInsert_PembayaranDana As String

    'expedisi
    Dim UUDUntukSave As String = ""
    ''' <summary>
    ''' Set when the picked expedisi item had no uuid and one was generated here; on save it
    ''' triggers the update that writes that uuid into transaksi_detail.
    ''' </summary>
    Dim awalnyaUUIDKosong As Boolean


    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted MySQL string
    ''' literal; Nothing becomes an empty string.
    ''' </summary>
    Private Function AmanSql(nilai As String) As String
        If nilai Is Nothing Then Return ""
        Return nilai.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Setting TextBox3 fires TextChanged and so HitungCharge. Setting DateTimePicker1 last fires
    ''' its ValueChanged when the time differs, which in add mode writes a fresh code into the
    ''' TextBox1 just cleared.
    ''' </summary>
    Sub clearData()
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = "0"
        ComboBox1.SelectedIndex = 0
        CheckBoxBiaya.Checked = False
        checkboxPegawai.Checked = False
        DateTimePicker1.Value = Now
    End Sub
    ''' <summary>
    ''' darimana1 is not read. StatusKolom becomes the status value that every main insert writes
    ''' and that total_bayar sums by.
    ''' </summary>
    Sub NamaLoad(darimana1 As String, Judul As String, statusKolomNya As Integer)
        Me.Text = Judul
        Label5.Text = Judul
        PesanSukses = PesanSukses.Replace("XXXX", Judul)
        pesanGagal = pesanGagal.Replace("XXXX", Judul)
        StatusKolom = statusKolomNya
    End Sub


    Private Sub tambah_trxdana_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)
        TextBox3.Focus()

        Dim dtKas As DataTable
        Dim KueriKasKas As String
        Dim dtkasPegawai As DataTable
        Dim KueriPegawai As String

        Dim statusJenis As Integer = 0
        Dim statusPegawai As Integer = 0

        If isLihat = True Then
            btSimpan.Enabled = False
        Else
            btSimpan.Enabled = True
        End If

        Dim dtRutedanSopir As DataTable
        Dim dtTarifArmada As DataTable

        'cek modul expedisi
        If (Modul_Expedisi = False) Then
            ' Without the expedisi module the panel is hidden, so the form shrinks by the panel's
            ' height.
            Me.Height = Me.Height - PanelExpedisi.Height
        Else
            dtRutedanSopir = New DataTable
            dtTarifArmada = New DataTable


        End If
        PanelExpedisi.Visible = Modul_Expedisi


        If Darimana = "bayardana" Then
            NamaLoad("bayardana", "Bayar Dana", 2)
            CheckBoxBiaya.Text = "Biaya"
            statusJenis = 7
            statusPegawai = 3
        End If

        If Darimana = "terimadana" Then
            NamaLoad("terimadana", "Terima Dana", 1)
            CheckBoxBiaya.Text = "Jenis"
            statusJenis = 8
            statusPegawai = 3
            PanelExpedisi.Visible = False
            ' Net height change for terimadana: remove the expedisi panel once (subtract 0 if the
            ' first branch already removed it), then add room for LabelInfoPotongan and Panel1.
            Me.Height = Me.Height - If(Modul_Expedisi, PanelExpedisi.Height, 0) + LabelInfoPotongan.Height + Panel1.Height
        End If


        'load combobox kasbank
        dtKasbank = New DataTable
        ' Kas/bank rows are m_satuan with status 4; komisi is loaded here so CekChargeNamaKasbank
        ' can read the charge percent without another query.
        KueriKasKas = "SELECT idrec,nama_satuan,komisi FROM `m_satuan` WHERE aktif=1 AND STATUS=4 order by nama_satuan asc"
        KueriKasKas = KueriKasKas.ToLower

        LoadTable(KueriKasKas, dtKasbank)

        ' Each LoadTable is followed by this check; a failed query ends Load at once and leaves
        ' the remaining combos unbound and isLoadPertamaselesai False.
        If Not SuksesKoneksi Then
            Exit Sub
        Else

            ComboBox1.DataSource = dtKasbank
            ComboBox1.DisplayMember = "nama_satuan"
            ComboBox1.ValueMember = "idrec"

            'load combobox jenis
            dtKas = New DataTable
            KueriKasKas = "SELECT idrec,nama_satuan FROM `m_satuan` WHERE aktif=1 AND STATUS=" & statusJenis & " order by nama_satuan asc"
            KueriKasKas = KueriKasKas.ToLower

            LoadTable(KueriKasKas, dtKas)

            If Not SuksesKoneksi Then
                Exit Sub
            Else
                cbJenis.DataSource = dtKas
                cbJenis.DisplayMember = "nama_satuan"
                cbJenis.ValueMember = "idrec"

                cbJenis.Enabled = False
                ' Binding a DataSource selects the first row; -1 clears that so no jenis is preset
                ' while the checkbox is off.
                cbJenis.SelectedIndex = -1

                'load combobox pegawai
                dtkasPegawai = New DataTable
                KueriPegawai = "SELECT idrec,nama FROM `m_supp_cust` WHERE aktif=1 AND STATUS=" & statusPegawai & " order by nama asc"
                KueriPegawai = KueriPegawai.ToLower

                LoadTable(KueriPegawai, dtkasPegawai)

                If Not SuksesKoneksi Then
                    Exit Sub
                Else
                    cbNamaPegawai.DataSource = dtkasPegawai
                    cbNamaPegawai.DisplayMember = "nama"
                    cbNamaPegawai.ValueMember = "idrec"

                    cbNamaPegawai.Enabled = False
                    cbNamaPegawai.SelectedIndex = -1


                    ' Edit mode reads the stored row back into the controls; add mode generates a
                    ' new code instead.
                    If StatusEdit = True Then

                        Dim KuriCariData As String

                        'kolom 7 :bayardana , kolom 8 : terima dana
                        KuriCariData = ""

                        ' ifnull turns a missing pegawai or biaya into 0, which the code below
                        ' treats as the checkbox being off.
                        KuriCariData += " SELECT idrec,ifnull(id_pegawai,0) as id_pegawai,kode_trx,nominal,waktu"
                        KuriCariData += ",keterangan,idkasbank,ifnull(idbiaya,0) as idbiaya ,id_reftrx"
                        KuriCariData += ",(SELECT nama_satuan FROM m_satuan WHERE idrec=transaksi_uang.`idkasbank`) AS nama_satuan"
                        KuriCariData += ",(SELECT grand_total_after FROM transaksi_head WHERE idrec=transaksi_uang.`id_reftrx`) AS total_nota"
                        ' Counts only rows of this form's status with jangan_jumlah=0, so the charge rows saved
                        ' with jangan_jumlah=1 do not count toward what was paid.
                        KuriCariData += ",(SELECT ifnull(SUM(trau.nominal),0) FROM `transaksi_uang` trau WHERE trau.status=" & StatusKolom & " AND trau.jangan_jumlah=0 and trau.id_reftrx=transaksi_uang.id_reftrx) as total_bayar"
                        If Darimana = "bayardana" And Modul_Expedisi = True Then
                            ' These subqueries find the transaksi_detail row whose keterangan2
                            ' holds this row's uuid, the same link the save writes in
                            ' quericheckRute.
                            KuriCariData += ",(SELECT nama_barang FROM m_barang WHERE idrec=(SELECT idbarang FROM transaksi_detail WHERE keterangan2=transaksi_uang.`uuid` limit 0,1)) AS nama_item"
                            KuriCariData += ",(SELECT kota FROM m_supp_cust WHERE idrec=(SELECT id_petugas1 FROM transaksi_detail WHERE keterangan2=transaksi_uang.`uuid` limit 0,1)) AS armada"
                            KuriCariData += ",(SELECT nama FROM m_supp_cust WHERE idrec=(SELECT id_petugas2 FROM transaksi_detail WHERE keterangan2=transaksi_uang.`uuid` limit 0,1)) AS sopir"
                            KuriCariData += ",transaksi_uang.uuid"
                        End If
                        KuriCariData += " FROM `transaksi_uang` WHERE idrec=" & idEdit & ";"
                        'cek jika bayar hutang nota piutang

                        Dim dt As New DataTable

                        LoadTable(KuriCariData, dt)


                        If Not SuksesKoneksi Then
                            Exit Sub
                        Else
                            If dt.Rows.Count > 0 Then
                                If Darimana = "bayardana" And Modul_Expedisi = True Then
                                    tbKodeSistem.Text = antiNullString(dt(0).Item("uuid"))
                                    tbArmada.Text = antiNullString(dt(0).Item("armada"))
                                    tbSopir.Text = antiNullString(dt(0).Item("sopir"))
                                    tbNamaRute.Text = antiNullString(dt(0).Item("nama_item"))

                                End If
                                TextBox1.Text = antiNullString(dt(0).Item("kode_trx"))
                                TextBox2.Text = antiNullString(dt(0).Item("keterangan"))
                                Dim nomPersen As Double = antiNullString(dt(0).Item("nominal"))
                                NominalAwal_SebelumEdit = nomPersen

                                Dim totalsudahLunas As Double = antiNullNumber(dt(0).Item("total_nota"))
                                Dim totalHutang As Double = antiNullNumber(dt(0).Item("total_bayar"))
                                ' Despite the names, totalsudahLunas holds the nota total and
                                ' totalHutang the sum paid. Example: nota 500,000, paid 300,000
                                ' gives -200,000.
                                NominalJumlahKurang = totalHutang - totalsudahLunas

                                Dim idNota As Integer = antiNullNumber(dt(0).Item("id_reftrx"))
                                ' A positive id_reftrx marks the row as a payment against a nota,
                                ' so the lunas flag is recomputed on save.
                                If idNota > 0 Then
                                    idNotadariBayarJualBeli = idNota
                                    dariBayarJualBeli = True
                                End If


                                TextBox3.Text = Format(nomPersen, "#,0.###")
                                DateTimePicker1.Value = antiNullString(dt(0).Item("waktu"))
                                ' Setting the value raises SelectedIndexChanged, but
                                ' isLoadPertamaselesai is still False, so no charge lookup runs
                                ' yet.
                                ComboBox1.SelectedValue = CInt(antiNullNumber(dt(0).Item("idkasbank")))

                                Dim idpegawai As Integer = antiNullString(dt(0).Item("id_pegawai"))
                                If idpegawai = 0 Then
                                    checkboxPegawai.Checked = False
                                    cbNamaPegawai.Enabled = False
                                    cbNamaPegawai.SelectedIndex = -1
                                Else
                                    checkboxPegawai.Checked = True
                                    cbNamaPegawai.SelectedValue = idpegawai
                                    cbNamaPegawai.Enabled = True
                                End If

                                Dim idbiaya As Integer = antiNullString(dt(0).Item("idbiaya"))
                                If idbiaya = 0 Then
                                    CheckBoxBiaya.Checked = False
                                    cbJenis.Enabled = False
                                Else
                                    CheckBoxBiaya.Checked = True
                                    cbJenis.Enabled = True
                                    cbJenis.SelectedValue = idbiaya

                                End If
                            End If
                        End If

                    Else

                        TextBox1.Text = NoBayarTerimaDana(DateTimePicker1.Value, Darimana)
                        ComboBox1.SelectedIndex = 0

                        ' When the opener marked a nota payment, the controls are left as they are
                        ' instead of reset.
                        If Not dariBayarJualBeli Then
                            clearData()
                        End If
                    End If

                    isLoadPertamaselesai = True

                    'cek juga variabel tabel potongan hanya muncul pada saat kondisi terima dana
                    If Darimana = "terimadana" Then
                        ' Runs after the flag is set, so the percent of the kas/bank shown at load
                        ' is picked up; CekChargeNamaKasbank already calls HitungCharge itself.
                        CekChargeNamaKasbank()
                        HitungCharge()
                    End If


                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Only terimadana can produce a nonzero charge, because NilaiPersenCharge is set only from
    ''' terimadana paths; bayardana always gets an empty string here.
    ''' </summary>
    Sub queriInsertDanaAutoPotong()
        If Hasil_ChargeKe_PembayaranDana > 0 Then
            If StatusEdit = True Then
                ' On edit, earlier auto-charge rows for this nota are removed first, so saving
                ' again replaces the charge instead of adding a second one.
                queriAutoInsert_PembayaranDana += "delete from transaksi_uang where `status`=2 and keterangan='AUTO CHARGE " & AmanSql(KodeNota) & "';"
            End If
            Dim bayardana_kodetrx As String = NoBayarTerimaDana(DateTimePicker1.Value, "bayardana")
            ' The charge row gets its own bayardana code and points id_reftrx at the
            ' transaksi_head row whose kode_nota equals KodeNota.
            queriAutoInsert_PembayaranDana += QueriInsert("transaksi_uang", "kode_trx,waktu,nominal,`status`,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx", "'" & AmanSql(bayardana_kodetrx) & "','" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & Hasil_ChargeKe_PembayaranDana & ",2," & ComboBox1.SelectedValue & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "','AUTO CHARGE " & AmanSql(KodeNota) & "'," & idlogin & ",NULL,NULL,(select idrec from transaksi_head where kode_nota='" & AmanSql(KodeNota) & "')", False)


        Else
            queriAutoInsert_PembayaranDana = ""
            If StatusEdit = True And Darimana = "terimadana" Then
                ' If the charge dropped to zero on edit, for example a kas/bank with komisi 0 is
                ' now chosen, only the old auto rows are deleted.
                queriAutoInsert_PembayaranDana += "delete from transaksi_uang where `status`=2 and keterangan='AUTO CHARGE " & AmanSql(KodeNota) & "';"
            End If
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles btSimpan.Click

        If Not IsNumeric(TextBox3.Text) Then
            msgboxError("Nominal Harap Angka")
            Exit Sub
        End If
        ' TextBox3 already passed IsNumeric, so the string compares to 0 by numeric conversion.
        If TextBox3.Text = 0 Then
            Dim pilResult As DialogResult = MessageBox.Show("Data di isi 0 Apakah yakin?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If pilResult = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        Dim queri As String = ""
        Dim hitung As Integer

        Dim quericheckKas As String

        ' The count checks that the typed kas/bank name exists in m_satuan; a zero count stops the
        ' save with an error.
        quericheckKas = QueriCari("count(nama_satuan)", "m_satuan", "nama_satuan='" & AmanSql(ComboBox1.Text.Trim) & "'", "")

        Dim idjenis As Integer = 0

        ' An unchecked checkbox wins over any selection, and 0 is stored in idbiaya or id_pegawai,
        ' matching the ifnull(…,0) read in Load.
        If cbJenis.SelectedValue = Nothing OrElse Not CheckBoxBiaya.Checked Then
            idjenis = 0
        Else
            idjenis = cbJenis.SelectedValue
        End If

        Dim idpegawai As Integer = 0

        If cbNamaPegawai.SelectedValue = Nothing OrElse Not checkboxPegawai.Checked Then
            idpegawai = 0
        Else
            idpegawai = cbNamaPegawai.SelectedValue
        End If

        Dim quericheckRute As String = ""

        hitung = HasilDataScalar(quericheckKas)

        If hitung > 0 Then

            'cek juga punya hutang bayar atau menunggu diposting
            'jika bukan maka data bisa langsung di masukan
            'auto charge
            queriInsertDanaAutoPotong()

            If StatusEdit = True Then
                queri = QueriUpdate("transaksi_uang", "id_pegawai=" & idpegawai _
                                    & ",uuid='" & AmanSql(tbKodeSistem.Text) _
                                    & "',nominal='" & CDbl(TextBox3.Text) & "'" _
                                    & ",keterangan='" & AmanSql(TextBox2.Text.Trim) & "'" _
                                    & ",waktu_edit='" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "'" _
                                    & ",waktu='" & Format(DateTimePicker1.Value, "yyyy/MM/dd HH:mm:ss") & "'" _
                                    & ",idkasbank='" & ComboBox1.SelectedValue & "',idbiaya=" & idjenis, "idrec=" & idEdit)

            Else

                'queri untuk charge dari auto charge pembayaran dana
                Dim queriCharge As String = ""

                ' A cicilan with a charge splits into two rows under one code. Example: 1,000,000
                ' with charge 50,000 saves a 50,000 row with jangan_jumlah=1, left out of
                ' total_bayar, and a 950,000 row.
                If ChargeCicilan > 0 Then
                    Dim ketCharge As String = "CICILAN KE -" & CicilanKeBrapa & "- "

                    queriCharge += QueriInsert("transaksi_uang", "cicilan_ke,jangan_jumlah,kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx", CicilanKeBrapa & ",1,'" & AmanSql(TextBox1.Text) & "','" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & ChargeCicilan & "," & StatusKolom & "," & ComboBox1.SelectedValue & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "','" & ketCharge & "(CHARGE) " & AmanSql(TextBox2.Text.Trim) & "'," & idlogin & "," & idjenis & "," & idpegawai & "," & idNotadariBayarJualBeli, False)
                    queriCharge += QueriInsert("transaksi_uang", "cicilan_ke,kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx", CicilanKeBrapa & ",'" & AmanSql(TextBox1.Text) & "','" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & TextBox3.Text - ChargeCicilan & "," & StatusKolom & "," & ComboBox1.SelectedValue & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "','" & ketCharge & AmanSql(TextBox2.Text.Trim) & "'," & idlogin & "," & idjenis & "," & idpegawai & "," & idNotadariBayarJualBeli, False)
                Else
                    queriCharge = ""
                    'normal
                    queriCharge += "insert into transaksi_uang "
                    queriCharge += "(kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx"
                    ' Expedisi columns are added only when a route was picked; the same test must
                    ' guard the values below or the column and value counts would differ.
                    If Modul_Expedisi = True And tbNamaRute.Text <> "" And Darimana = "bayardana" Then
                        queriCharge += ",uuid,kolom1,kolom2"
                    End If
                    queriCharge += ") values "
                    queriCharge += "('" & AmanSql(TextBox1.Text) & "','" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & CDbl(TextBox3.Text) & "," & StatusKolom & "," & ComboBox1.SelectedValue & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "','" & AmanSql(TextBox2.Text.Trim) & "'," & idlogin & "," & idjenis & "," & idpegawai & "," & idNotadariBayarJualBeli & ""
                    If Modul_Expedisi = True And tbNamaRute.Text <> "" And Darimana = "bayardana" Then
                        queriCharge += ",'" & AmanSql(tbKodeSistem.Text) & "'," & cariItem_IDNOTADetail_expedisi & ",30"
                    End If
                    queriCharge += ");"
                End If


                queri = queriCharge
            End If

            If Modul_Expedisi = True And tbNamaRute.Text <> "" And Darimana = "bayardana" Then
                ' A uuid made here exists only on this row, so the detail row's keterangan2 is set
                ' to it; that is the link the edit-mode subqueries follow.
                If awalnyaUUIDKosong = True Then
                    idNotadariBayarJualBeli = cariItem_IDNOTA_expedisi
                    quericheckRute = "update transaksi_detail set keterangan2='" & AmanSql(cariItem_uuid_expedisi) & "' where idrec=" & cariItem_IDNOTADetail_expedisi & ";"
                End If

            End If

        Else
            msgboxError("Kas Bank Salah pilih")
            Exit Sub
        End If

        Dim jumlahBaris As Integer
        ' Order of the combined text: main row, then auto-charge delete/insert, then the detail
        ' link update.
        jumlahBaris = DataExecuteDML(queri + queriAutoInsert_PembayaranDana + quericheckRute, False)

        If dariBayarJualBeli = True Then

            If StatusEdit = True Then
                'jika edit maka pakai ini
                Dim SisaKurang As Double = (TextBox3.Text - NominalAwal_SebelumEdit) + NominalJumlahKurang
                Dim quericheckhutang As String
                If SisaKurang >= 0 Then
                    quericheckhutang = "update transaksi_head set lunas=1 where idrec=" & idNotadariBayarJualBeli
                Else
                    quericheckhutang = "update transaksi_head set lunas=0 where idrec=" & idNotadariBayarJualBeli
                End If
                DataExecuteDML(quericheckhutang, False)
            Else
                'jika tambah lunaskan jika jumlah kurang lebih besar dari hutang
                Dim quericheckhutang As String
                ' In add mode NominalJumlahKurang comes from the opener; an amount at least that
                ' large marks the nota lunas, otherwise it is set back to 0.
                If TextBox3.Text >= NominalJumlahKurang Then
                    quericheckhutang = "update transaksi_head set lunas=1 where idrec=" & idNotadariBayarJualBeli
                Else
                    quericheckhutang = "update transaksi_head set lunas=0 where idrec=" & idNotadariBayarJualBeli
                End If
                DataExecuteDML(quericheckhutang, False)
            End If

        End If

        msgboxInfo(PesanSukses & TambahanPesanAutoPost)
        ' Tells the caller to reload its list once this form closes.
        PerluRefresh = True

        Me.Close()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        Me.Close()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        ' In add mode the code depends on the date, so each date change generates a new code; an
        ' edited row keeps its stored code.
        If StatusEdit = False Then
            TextBox1.Text = NoBayarTerimaDana(DateTimePicker1.Value, Darimana)
        End If
    End Sub

    Private Sub TextBox3_Leave(sender As Object, e As EventArgs) Handles TextBox3.Leave
        Try
            ' Reformats with thousands separators on leaving the box; text that does not convert
            ' is left unchanged.
            Dim cache As Double = TextBox3.Text
            TextBox3.Text = Format(cache, "#,0.###")
        Catch ex As Exception

        End Try

    End Sub

    Sub CekChargeNamaKasbank()

        If isLoadPertamaselesai = True Then
            'cek

            Dim idnota As String = ComboBox1.SelectedValue
            dtHasilCharge1 = New DataTable
            ' The filter compares idrec with the selected value as text. If no row matches,
            ' NilaiPersenCharge keeps its previous value.
            Dim hasilQueri() As DataRow = dtKasbank.Select("idrec='" & idnota & "'")
            If hasilQueri.Any Then
                dtHasilCharge1 = dtKasbank.Select("idrec='" & idnota & "'").CopyToDataTable
                NilaiPersenCharge = dtHasilCharge1(0).Item("komisi")
            End If
            HitungCharge()
        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Darimana = "terimadana" Then
            CekChargeNamaKasbank()
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxBiaya.CheckedChanged
        If CheckBoxBiaya.Checked = True Then
            cbJenis.Enabled = True
        Else
            cbJenis.Enabled = False
        End If
    End Sub

    Private Sub checkboxPegawai_CheckedChanged(sender As Object, e As EventArgs) Handles checkboxPegawai.CheckedChanged
        If checkboxPegawai.Checked = True Then
            cbNamaPegawai.Enabled = True
        Else
            cbNamaPegawai.Enabled = False
        End If
    End Sub
    Sub HitungCharge()
        ' A zero percent clears the charge, the label and the extra success text, so
        ' queriInsertDanaAutoPotong writes no charge row.
        If NilaiPersenCharge = 0 Then
            Hasil_ChargeKe_PembayaranDana = 0
            LabelInfoPotongan.Text = ""
            TambahanPesanAutoPost = ""
            Exit Sub
        End If
        If NilaiPersenCharge > 0 Then
            ' Reset before the Try, so text that fails to convert leaves the charge at 0 rather
            ' than a stale amount.
            Hasil_ChargeKe_PembayaranDana = 0
            Try

                If TextBox3.Text = "" Then
                    TextBox3.Text = 0
                End If
                ' Example: 1,000,000 at komisi 2.5 gives a charge of 25,000.
                Hasil_ChargeKe_PembayaranDana = (TextBox3.Text * NilaiPersenCharge) / 100
                LabelInfoPotongan.Text = "Akan Terjadi Posting Auto ke Pembayaran Dana karena charge " & Format(NilaiPersenCharge, "#,0.###") & "% Menjadi Rp." & Format(Hasil_ChargeKe_PembayaranDana, "#,0.###")

                TambahanPesanAutoPost = vbCrLf + "Auto Post Pembayaran Dana Sukses "
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Every change to the amount recomputes the charge, including the changes Load and clearData
    ''' make.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        HitungCharge()
    End Sub

    Sub RefreshUUID()
        UUDUntukSave = UUID_Random()
        ' Keeps the 10 characters starting at index 1 of the generated value.
        UUDUntukSave = UUDUntukSave.Substring(1, 10)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim windowCari As New cariItem
        ' Cleared before the dialog so a uuid left from an earlier search is not taken as this
        ' item's.
        cariItem_uuid_expedisi = ""
        windowCari.Darimana = "rinci_expedisi"
        windowCari.ShowDialog()
        ' An empty item name means nothing was chosen, and the fields are left unchanged.
        If cariItem_NamaItem_expedisi <> "" Then
            If antiNullString(cariItem_uuid_expedisi) = "" Then
                RefreshUUID()
                cariItem_uuid_expedisi = UUDUntukSave
                awalnyaUUIDKosong = True
            End If

            tbKodeSistem.Text = cariItem_uuid_expedisi
            tbArmada.Text = cariItem_NamaArmada_expedisi
            tbNamaRute.Text = cariItem_NamaItem_expedisi
            tbSopir.Text = cariItem_NamaSopir_expedisi

        End If
    End Sub
End Class
