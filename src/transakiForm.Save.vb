Imports System.Data.OleDb
Imports System.Math

Imports MySql.Data.MySqlClient

Partial Public Class transakiForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when validation fails: it shows an error for the first grid row whose sopir or
    ''' armada cell is empty and stops there, so only one message appears. It returns False when
    ''' every row has both values. It checks rows only for a sales invoice with the expedition
    ''' module on, and callers test it under that same condition.
    ''' </summary>
    Function cekTabelDataExpedisi()
        If DariMana = "salesinvoice" And Modul_Expedisi = True Then

            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If antiNullString(DataGridView1.Rows(i).Cells.Item("sopir").Value) = "" Then
                    msgboxError("Harap isi Sopir !")
                    Return True
                End If

                If antiNullString(DataGridView1.Rows(i).Cells.Item("armada").Value) = "" Then
                    msgboxError("Harap isi Armada !")
                    Return True
                End If
            Next
            Return False
        End If
    End Function
    ''' <summary>
    ''' Saves the whole note. It writes the header (an update when StatusEdit is on, otherwise an
    ''' insert), clears and rebuilds the detail, stock-card, point and purchase-price rows for that
    ''' note, adds expedition costs, rechecks whether the note is paid, and finally acts on
    ''' OpsiSimpan: 1 keeps the note open for editing, 2 clears the form for a new note, 3 closes
    ''' the form.
    ''' </summary>
    Sub queriSimpanTransaksi(ByVal OpsiSimpan As Integer)
        '1 bool
        '2 opsi simpan terus
        '3 opsi simpan tutup
        Dim idnota As Integer
        Dim NoNota As String
        Dim hasilquery As Integer

        Dim queri As String
        Dim querix As String
        Dim queri3 As String
        Dim querihargabeli As String
        Dim querikartustok As String
        Dim cabang As Integer

        ' Commits any cell still being edited, so the last typed value is part of the rows read
        ' below.
        DataGridView1.EndEdit()

        If DataGridView1.Rows.Count = 0 Then
            msgboxError("Tidak ada rincian data, Data Tidak dapat disimpan")
            Exit Sub
        End If


        ' Runs before any query is built, because JamServer is read later for waktu_input and the
        ' due date.
        CekJamServer()

        If DariMana = "salesinvoice" And Modul_Expedisi = True Then
            If cekTabelDataExpedisi() = True Then
                Exit Sub
            End If
        End If

        Dim id_teknisi As Integer = 0
        Dim id_tipekendaraan As Integer = 0
        Dim id_jeniskendaraan As Integer
        Dim id_suppcust As Integer
        Dim namacustsupp As String
        Dim namapetugassalesbeli As String
        Dim opsidariMana As Integer

        id_tipekendaraan = 0
        id_teknisi = 0
        id_jeniskendaraan = 0
        opsidariMana = 0

        '===== CEK INPUTAN DATA
        If DariMana = "koreksistok" Or DariMana = "stokopname" Then
        Else
            ' Stock corrections and stock opname skip the party checks. For the other types, these
            ' labels make the error name either Customer/Sales or Supplier/Petugas.
            If DariMana = "salesinvoice" Or DariMana = "salesretur" Or DariMana = "salesorder" Then
                namacustsupp = "Customer"
                namapetugassalesbeli = "Sales"
                opsidariMana = 1
            ElseIf DariMana = "buyinvoice" Or DariMana = "buyretur" Or DariMana = "buyorder" Then
                namacustsupp = "Supplier"
                namapetugassalesbeli = "Petugas"
                opsidariMana = 2
            End If


            If cbKodeCustomer.SelectedValue = Nothing Then
                msgboxError("Harap isi Data " & namacustsupp & " dengan benar !")
                Exit Sub
            ElseIf cbKodeSales.SelectedValue = Nothing Then
                msgboxError("Harap isi Data " & namapetugassalesbeli & " dengan benar !")
                Exit Sub

            End If


            ' KM is required here because CDbl on an empty tbKMSekarang.Text would throw when the
            ' bengkel columns are written below.
            If DariMana = "salesinvoice" And Modul_BengkelMotor = True And tbKMSekarang.Text = "" Then
                msgboxError("Harap KM Sekarang Diisi")
                Exit Sub
            End If
        End If

        ' Vehicle type, technician and vehicle kind are optional, and each id stays 0 when nothing
        ' is selected.
        If cbTipeKendaraan.SelectedValue = Nothing Then

        Else
            id_tipekendaraan = cbTipeKendaraan.SelectedValue
        End If

        If cbNamaTeknisi.SelectedValue = Nothing Then

        Else
            id_teknisi = cbNamaTeknisi.SelectedValue
        End If

        If cbJenisKendaraan.SelectedValue = Nothing Then

        Else
            id_jeniskendaraan = cbJenisKendaraan.SelectedValue
        End If

        querix = ""
        ' Edit mode keeps the typed kode_nota and rewrites the header row identified by idEdit.
        ' User text goes through MySqlHelper.EscapeString, and dates are formatted as MySQL
        ' datetimes.
        If StatusEdit = True Then
            NoNota = tbKodeNota.Text
            querix = ""
            querix = querix & "update transaksi_head set kode_nota='" & MySqlHelper.EscapeString(tbKodeNota.Text) & "',waktu='" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "' "
            querix = querix & " ,id_petugas=" & IIf(IsNothing(cbKodeSales.SelectedValue), 0, cbKodeSales.SelectedValue)
            querix = querix & " ,id_suppcust=" & IIf(IsNothing(cbKodeCustomer.SelectedValue), 0, cbKodeCustomer.SelectedValue) & ","
            querix = querix & " keterangan1='" & MySqlHelper.EscapeString(tbKeteranganNota.Text) & "',total=" & TotalTPOS & ",diskon_persen='" & diskonVar & "',diskon_persen_nominal=" & diskon_nominal & ",grand_total_after=" & NominalAfterDiskon & ""


            ' Optional columns are appended only for the matching type or module. The insert
            ' branch adds the same columns in the same order, so both branches store the same
            ' fields.
            If DariMana = "salesinvoice" And Modul_BengkelMotor = True Then
                querix = querix & " ,plat_nomer='" & MySqlHelper.EscapeString(tbPlatNomer.Text) & "',no_rangka='" & MySqlHelper.EscapeString(tbNoRangka.Text) & "',km_sekarang=" & CDbl(tbKMSekarang.Text) & ",no_mesin='" & MySqlHelper.EscapeString(tbNoMesin.Text) & "'"
                querix = querix & " ,id_tipekendaraan='" & id_tipekendaraan & "',id_teknisi=" & id_teknisi & ",id_jeniskendaraan=" & id_jeniskendaraan
                querix = querix & " ,is_ksg='" & IIf(cbKSG.Checked, 1, 0) & "',ksg_ke=" & NumericUpDown1.Value
            End If

            If DariMana = "buyinvoice" Then
                querix = querix & " ,keterangan3='" & MySqlHelper.EscapeString(tbInvNoSupplier.Text) & "'"
            End If

            If Modul_Cabang = True And DariMana = "salesinvoice" Then
                querix = querix & " ,id_cabang='" & cbCabang.SelectedValue & "'"
            End If


            querix = querix & " where idrec=" & idEdit & ";"
        Else
            'tambah baru
            cabang = 0
            ' A new note gets a generated number based on the chosen date and the transaction
            ' type.
            NoNota = NoNotaJualBeli(DateTimePicker1.Value, DariMana)


            ' The type is stored in the jenis column as a code, for example salesinvoice gives 1
            ' and buyorder gives 9. A DariMana value not listed here leaves it at 0.
            Select Case DariMana
                Case "salesinvoice"
                    cabang = 1
                Case "buyinvoice"
                    cabang = 2
                Case "koreksistok"
                    cabang = 3
                Case "stokopname"
                    cabang = 4
                Case "salesretur"
                    cabang = 5
                Case "buyretur"
                    cabang = 6
                Case "buyorder"
                    cabang = 9
                Case "salesorder"
                    cabang = 10
            End Select

            querix = ""
            ' The values built below must follow this column order exactly. jatuh_tempo is written
            ' as '0', and tanggal_jatuh_tempo is set to the server date.
            querix = querix & "insert into `transaksi_head` (kode_nota,waktu,total,diskon_persen,diskon_persen_nominal,grand_total_after,kode_user,id_suppcust,waktu_input,jenis,jatuh_tempo,tanggal_jatuh_tempo,keterangan1,id_petugas"

            If DariMana = "salesinvoice" Then
                If Modul_BengkelMotor = True Then
                    querix = querix & ",plat_nomer,no_rangka,km_sekarang,no_mesin,id_tipekendaraan,id_teknisi,id_jeniskendaraan,is_ksg,ksg_ke"
                End If
            End If

            If DariMana = "buyinvoice" Then
                querix = querix & ",keterangan3"
            End If

            If Modul_Cabang = True And DariMana = "salesinvoice" Then
                querix = querix & ",id_cabang"
            End If

            querix = querix & ")"

            querix = querix & "values ('" & NoNota & "','" & Format(DateTimePicker1.Value, "yyyy-MM-dd HH:mm:ss") & "'," & TotalTPOS & ",'" & diskonVar & "'," & diskon_nominal & "," & NominalAfterDiskon & "," & idlogin & "," & IIf(IsNothing(cbKodeCustomer.SelectedValue), 0, cbKodeCustomer.SelectedValue) & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & cabang & ",'0','" & Format(JamServer, "yyyy-MM-dd") & "','" & MySqlHelper.EscapeString(tbKeteranganNota.Text) & "'," & IIf(IsNothing(cbKodeSales.SelectedValue), 0, cbKodeSales.SelectedValue)

            If DariMana = "salesinvoice" And Modul_BengkelMotor = True Then
                querix = querix & ",'" & MySqlHelper.EscapeString(tbPlatNomer.Text) & "','" & MySqlHelper.EscapeString(tbNoRangka.Text) & "'," & CDbl(tbKMSekarang.Text) & ",'" & MySqlHelper.EscapeString(tbNoMesin.Text) & "'," & id_tipekendaraan & "," & id_teknisi & "," & id_jeniskendaraan & "," & IIf(cbKSG.Checked, 1, 0) & "," & NumericUpDown1.Value
            End If

            If DariMana = "buyinvoice" Then
                querix = querix & ",'" & MySqlHelper.EscapeString(tbInvNoSupplier.Text) & "'"
            End If

            ' Branch id is appended unquoted here, but it is quoted in the update branch.
            If Modul_Cabang = True And DariMana = "salesinvoice" Then
                querix = querix & "," & cbCabang.SelectedValue
            End If

            querix = querix & ");"
            ' LAST_INSERT_ID is selected in the same batch so that the result of DataExecuteDML
            ' can be used as the new header id.
            querix = querix & "select LAST_INSERT_ID();"
        End If

        hasilquery = DataExecuteDML(querix, False)

        ' Any result above 0 counts as success. In edit mode the note id comes from idEdit rather
        ' than from the result.
        If hasilquery > 0 Then

            If StatusEdit = True Then
                idnota = idEdit
            Else
                idnota = hasilquery
            End If

            '==== DELETE DETIL BIAYA SEJUMLAH NOTA INI 
            queri3 = ""
            ' Before rebuilding, every dependent row of this note is removed and expired-stock and
            ' SN/IMEI data are restored, so an edit replaces the old details instead of adding to
            ' them. For a new note these statements find nothing to delete. This batch runs on its
            ' own, before the new rows are written.
            queri3 = queri3 & DeleteRincianDetilBiaya(idnota)

            queri3 = queri3 & "delete from transaksi_detail where idnota=" & idnota & ";"
            queri3 = queri3 & " delete from kartu_stok where idtransaksi=" & idnota & ";"

            '==== KEMBALIKAN EXPIRED BARANG SEJUMLAH NOTA INI 
            queri3 = queri3 & delete_kembalikan_expired_barang(idnota)

            queri3 = queri3 & delete_kembalikan_SN_Imei(idnota)

            DataExecuteDML(queri3, False)

            '====== BUAT QUERI DETIL
            queri = BuatQueriDetil()


            '====== BUAT QUERI STOK
            querikartustok = ""
            ' Orders do not move stock, so no stock-card rows are built for them.
            If DariMana = "salesorder" Or DariMana = "buyorder" Then

            Else
                querikartustok = QueriStok()
            End If

            querihargabeli = SimpanHargaBeli()

            Dim queriPoin As String
            queriPoin = ""

            If DariMana = "salesinvoice" Or DariMana = "salesretur" Then
                If Modul_Poin_Var_Sistem_aktif = True Then
                    queriPoin = SimpanPoin(IDCustomer, idnota, CekTotalPoinNonKategori(tbFooterGrandTotal.Text))
                End If
            End If

            ' The detail and stock queries are built before the note id is known and carry the
            ' placeholder "xx11xx". Here it is replaced, e.g. with 57 for note 57.
            queri = queri.Replace("xx11xx", idnota)
            querikartustok = querikartustok.Replace("xx11xx", idnota)

            ' Details, stock, points and purchase prices go in one batch. If the connection
            ' failed, the method stops before expedition costs, the paid check and the success
            ' message.
            DataExecuteDML(queri & querikartustok & queriPoin & querihargabeli, False)
            If Not SuksesKoneksi Then Exit Sub

            '==== JIKA PAKAI EKSPEDISI
            If Modul_Expedisi = True And (DariMana = "salesinvoice" Or DariMana = "salesretur") Then
                ' Costs are inserted after the details because each cost row looks up its
                ' transaction_detail row by the uuid stored in keterangan2.
                InsertTransaksiDetilBiaya(idnota)
            End If


            'CEK NOTA LUNAS
            Select Case DariMana
                ' The Boolean passed to cekNotaLunas is True for sales types and False for
                ' purchase types. Orders and stock types are not checked.
                Case "salesinvoice", "salesretur"
                    cekNotaLunas(idnota, True)
                Case "buyinvoice", "buyretur"
                    cekNotaLunas(idnota, False)
            End Select

            msgboxInfo("Nota " & NoNota & " Berhasil disimpan")
            PerluRefresh = True

            Select Case OpsiSimpan
                ' Stays in edit mode on the saved note. idEdit takes the query result, but a
                ' result of 1 falls back to idnota. For example, an insert that returns 57 gives
                ' idEdit = 57.
                Case 1
                    StatusEdit = True
                    idEdit = hasilquery
                    If hasilquery <= 1 Then
                        idEdit = idnota
                    End If

                    RefreshTombolCek(True)
                Case 2
                    StatusEdit = False
                    idEdit = 0
                    ' Resets the form, grid view and warehouse for the next new note, and disables
                    ' the payment check button.
                    BaruNewclear()
                    UbahViewDGV(False)
                    DefaultGudangNormal()
                    RefreshTombolCek(False)
                Case 3
                    Me.Close()
            End Select
        Else
            msgboxError("Nota Gagal, Silakan Coba Simpan Kembali")
        End If
    End Sub

    ''' <summary>
    ''' In edit mode, loads the total paid and the amount still owed for note idEdit and enables the
    ''' payment check button. Otherwise it disables the button and shows zeros.
    ''' </summary>
    Sub RefreshTombolCek(modeEdit As Boolean)
        Dim queri As String

        If modeEdit = True Then
            queri = ""
            'CEK PEMBAYARAN - total pembayaran dan kurang bayar
            Select Case DariMana
                Case "salesinvoice", "salesretur"
                    queri = Queri_CekPembayaran(True, idEdit)
                Case "buyinvoice", "buyretur"
                    queri = Queri_CekPembayaran(False, idEdit)
            End Select


            Dim tableCekPembayaran As New DataTable
            LoadTable(queri, tableCekPembayaran)

            ' Only the first row is read, and it is formatted with thousands grouping and up to
            ' three decimals, e.g. 1500000 becomes 1,500,000. When no row comes back, the previous
            ' text stays.
            If tableCekPembayaran.Rows.Count > 0 Then
                tbTotalbayar.Text = Format(tableCekPembayaran(0)("totalbayar"), "#,0.###")
                tbKurangbayar.Text = Format(tableCekPembayaran(0)("kurangbayar"), "#,0.###")
            End If

            btCekBayar.Enabled = True
        Else
            btCekBayar.Enabled = False

            tbTotalbayar.Text = 0
            tbKurangbayar.Text = 0
        End If

    End Sub

    Sub InsertTransaksiDetilBiaya(ByVal idNotaMaster As Integer)
        Dim querix As String
        'DISILAKAN SESUAI PARAMETER QUERY


        querix = ""
        ' Each cost row with a non-empty uuid becomes one transaksi_uang insert, and rows without
        ' a uuid are skipped. Every row gets its own payment number, generated from that row's
        ' waktu.
        For j As Integer = 0 To dgvDetilBiayaExpedisi.Rows.Count - 1
            If antiNullString(dgvDetilBiayaExpedisi.Rows(j).Cells("uuid").Value) <> "" Then

                Dim ZNoBayar As String = NoBayarTerimaDana(dgvDetilBiayaExpedisi.Rows(j).Cells("waktu").Value, "bayardana")


                querix = "INSERT INTO `transaksi_uang`"
                querix &= "(kode_trx,kolom2,kolom1,idbiaya,keterangan,nominal,`uuid`,`status`,waktu,waktu_input,user,idkasbank,id_reftrx)"
                querix &= "VALUES "
                ' kolom2 is the fixed value 30, and kolom1 is the id of this note's detail row
                ' whose keterangan2 equals the cost row's uuid.
                querix &= "('" & ZNoBayar & "',30,(select idrec from transaksi_detail where idnota=" & idNotaMaster & " and keterangan2='" & MySqlHelper.EscapeString(antiNullString(dgvDetilBiayaExpedisi.Rows(j).Cells("uuid").Value)) & "')"
                querix &= "," & dgvDetilBiayaExpedisi.Rows(j).Cells("idbiaya").Value & ",'" & MySqlHelper.EscapeString(antiNullString(dgvDetilBiayaExpedisi.Rows(j).Cells("keterangan").Value)) & "'"
                querix &= "," & dgvDetilBiayaExpedisi.Rows(j).Cells("jumlah_biaya").Value & ",'" & MySqlHelper.EscapeString(antiNullString(dgvDetilBiayaExpedisi.Rows(j).Cells("uuid").Value)) & "',2,'" & Format(dgvDetilBiayaExpedisi.Rows(j).Cells("waktu").Value, "yyyy/MM/dd HH:mm:ss") & "',now()"
                ' idkasbank is taken from the single active default m_satuan row with status 4,
                ' and id_reftrx links the payment back to the note.
                querix &= "," & idlogin & ",(SELECT idrec FROM `m_satuan` WHERE `status`=4 AND default_pakai=1 AND aktif=1)," & idNotaMaster & ");"

                ' Each cost row is executed separately, so rows inserted before a later failure
                ' are kept.
                DataExecuteDML(querix, False)
            End If
        Next
        '-----query transaksi uang

    End Sub


End Class
