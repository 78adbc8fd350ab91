' Builds the SQL text that saves the rows of dtTransaksiTable into transaksi_detail as one
' multi-row INSERT. The optional columns depend on DariMana and the Modul_Expedisi and
' Modul_PromoPaket flags. BuatQueriDetil writes the column list first, then one value tuple per
' row, using the same conditions in the same order, so any optional block must change in both
' places together. Numbers go through NilaiAngkaSql and strings through MySqlHelper.EscapeString.
' Serial-number statements from UpdatePakaiSN are appended after the insert.
Imports MySql.Data.MySqlClient
Imports MySql.Data

Partial Public Class transakiForm
    Inherits System.Windows.Forms.Form

    Function BuatQueriDetil()
        Dim QuerySerialSementara As String = ""
        If DariMana = "salesinvoice" And Modul_Expedisi = True Then
            isiPlatNomerDefault()
        End If

        Dim sql As String = ""
        ' With no rows, sql stays empty and QuerySerialSementara is also empty, so the function
        ' returns an empty string.
        If dtTransaksiTable.Rows.Count > 0 Then
            sql = "insert into `transaksi_detail` (idnota,idbarang,qty,harga,idsatuan,qty_satuan"
            sql += ",diskon_persen1,diskon_persen_nominal_1,total_bersih_item,grand_total,waktu_input,hbeli"
            sql += ",diskon_qty,diskon_qty_nominal,diskon_rupiah"
            sql += ",idgudang,urutan,komisi,hasil_komisi,is_ksg,keterangan1,keterangan2,id_serialnumber"
            sql += ",level_harga"
            ' These optional column groups line up, in order, with the value blocks added for each
            ' row further down.
            If DariMana = "salesretur" Or DariMana = "buyretur" Then
                sql += ",status_retur,idnota_retur"
            End If

            If DariMana = "salesinvoice" And Modul_Expedisi = True Then
                sql += ",tanggal_checkout,id_petugas1,id_petugas2"
            End If

            If Modul_PromoPaket = True Then
                sql += " ,is_promo"
            End If

            If DariMana = "buyinvoice" Then
                sql += " ,harga_m,harga_m2,harga_m3,harga_m4,harga_m5"
            End If

            sql += " )"
            sql += " values "

            For i As Integer = 0 To dtTransaksiTable.Rows.Count - 1
                Dim stok_awal As String = ""
                Dim stok_akhir As String = ""
                ' A non-numeric qty is overwritten with 0 in the table row itself, not just in the
                ' SQL.
                If Not (IsNumeric(dtTransaksiTable(i).Item("qty"))) Then
                    dtTransaksiTable(i).Item("qty") = 0
                End If

                ' stok_awal and stok_akhir end up in keterangan1 and keterangan2. Outside these
                ' two modes they stay empty strings unless the expedition branch below sets
                ' stok_akhir.
                If DariMana = "koreksistok" Or DariMana = "stokopname" Then
                    stok_awal = antiNullNumber(dtTransaksiTable(i).Item("stok_awal"))
                    stok_akhir = antiNullNumber(dtTransaksiTable(i).Item("stok_akhir"))
                End If

                ' In expedition sales, keterangan2 holds a row code. When editing, it is reused
                ' from the row. Otherwise it is the 10 characters starting at index 1 of
                ' UUID_Random, which needs at least 11 characters.
                If Modul_Expedisi And DariMana = "salesinvoice" Then 'menggunakan keterangan untuk nomor po
                    If StatusEdit = True Then
                        stok_akhir = antiNullString(dtTransaksiTable(i).Item("keterangan2")) 'artinya diambil dari tabel detailnya langsung

                    Else 'artinya data baru

                        stok_akhir = UUID_Random()
                        stok_akhir = stok_akhir.Substring(1, 10)
                        dtTransaksiTable(i).Item("keterangan2") = stok_akhir 'kode baris tetap sama bila nota disimpan lagi (biaya expedisi)

                    End If

                End If

                ' idnota is written as the literal token xx11xx, the same token passed to
                ' UpdatePakaiSN. idsatuan is looked up from the unit name by a subquery, which
                ' yields NULL when no unit matches.
                sql &= " (xx11xx," & NilaiAngkaSql(dtTransaksiTable(i).Item("idbarang")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("qty")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("harga")) & ",(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(Convert.ToString(dtTransaksiTable(i).Item("satuan"))) & "')"
                sql &= ",(select qty_satuan from m_barang_detail where idrec_satuan=(SELECT idrec FROM m_satuan WHERE nama_satuan='" & MySqlHelper.EscapeString(Convert.ToString(dtTransaksiTable(i).Item("satuan"))) & "') and idrec_barang='" & NilaiAngkaSql(dtTransaksiTable(i).Item("idbarang")) & "')"
                ' In order, these values fill diskon_persen1, diskon_persen_nominal_1
                ' (diskon_rupiah), total_bersih_item (always 0), grand_total (total), waktu_input
                ' (JamServer) and hbeli (harga_beli).
                sql &= "," & fungsi_replace_persendiskon(dtTransaksiTable(i).Item("diskon"))
                sql &= "," & NilaiAngkaSql(dtTransaksiTable(i).Item("diskon_rupiah")) & ",0," & NilaiAngkaSql(dtTransaksiTable(i).Item("total")) & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & NilaiAngkaSql(antiNullNumber(dtTransaksiTable(i).Item("harga_beli"))) & ""

                ' Row fields go to differently named columns: diskon_rupiah_qty goes to
                ' diskon_qty_nominal and diskon_rupiah_global goes to diskon_rupiah.
                sql &= "," & NilaiAngkaSql(dtTransaksiTable(i).Item("diskon_qty")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("diskon_rupiah_qty")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("diskon_rupiah_global")) & ""

                ' urutan is the 1-based row position, so the third row gets 3.
                sql &= "," & NilaiAngkaSql(dtTransaksiTable(i).Item("idgudang")) & "," & i + 1

                ' is_ksg is reduced to 1 for any nonzero value and 0 otherwise, with null counting
                ' as 0.
                sql &= "," & NilaiAngkaSql(antiNullNumber(dtTransaksiTable(i).Item("komisi"))) & "," & NilaiAngkaSql(antiNullNumber(dtTransaksiTable(i).Item("hasil_komisi"))) & "," & IIf(antiNullNumber(dtTransaksiTable(i).Item("is_ksg")) <> 0, 1, 0) & ""
                sql += ",'" & MySqlHelper.EscapeString(If(stok_awal, "")) & "','" & MySqlHelper.EscapeString(If(stok_akhir, "")) & "'," & NilaiAngkaSql(antiNullNumber(dtTransaksiTable(i).Item("id_serialnumber"))) & ""

                sql &= "," & NilaiAngkaSql(dtTransaksiTable(i).Item("level_harga")) & "" 'artinya level 1 2 3


                If DariMana = "salesretur" Or DariMana = "buyretur" Then
                    ' Only rows with status_retur 1 keep idnota_retur; every other status stores
                    ' NULL.
                    If dtTransaksiTable(i).Item("status_retur") = 1 Then
                        sql &= "," & NilaiAngkaSql(dtTransaksiTable(i).Item("status_retur")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("idnota_retur")) & ""
                    Else
                        sql &= "," & NilaiAngkaSql(dtTransaksiTable(i).Item("status_retur")) & ",NULL"
                    End If

                End If

                If DariMana = "salesinvoice" And Modul_Expedisi = True Then
                    ' The expedition date goes into tanggal_checkout as yyyy/MM/dd. id_platnomer
                    ' fills id_petugas1 and id_sopir fills id_petugas2.
                    sql &= ",'" & MySqlHelper.EscapeString(Format(dtTransaksiTable(i).Item("tanggal_expedisi"), "yyyy/MM/dd")) & "'," & NilaiAngkaSql(dtTransaksiTable(i).Item("id_platnomer")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("id_sopir"))
                End If
                If Modul_PromoPaket = True Then
                    sql &= " ," & NilaiAngkaSql(dtTransaksiTable(i).Item("is_promo"))
                End If

                If DariMana = "buyinvoice" Then
                    ' The five sale prices fill harga_m through harga_m5 in order.
                    sql &= "," & NilaiAngkaSql(dtTransaksiTable(i).Item("harga_jual")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("harga_jual2")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("harga_jual3")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("harga_jual4")) & "," & NilaiAngkaSql(dtTransaksiTable(i).Item("harga_jual5"))
                End If

                sql += " )"
                ' The last tuple closes the statement with a semicolon, so the appended serial
                ' statements start as separate statements.
                If i = dtTransaksiTable.Rows.Count - 1 Then
                    sql += " ;"
                Else
                    sql += " , "
                End If


                'untuk keluarin frame_no atau serial number
                'serial_number sama frame_no beda. kalo yang ini masuk ke serial_number
                'frame_no dan serial_number satu
                'tetep pakai serial number aja..ganti2 di tampilan

                If Not (antiNullString(dtTransaksiTable(i).Item("serial_number")) = "") Then
                    ' Serial updates are produced only for sales returns (first argument 1) and
                    ' sales invoices (0). Other modes skip rows that have a serial number.
                    If DariMana = "salesretur" Then
                        QuerySerialSementara &= UpdatePakaiSN(1, 0, "xx11xx", dtTransaksiTable(i).Item("id_serialnumber"))
                    ElseIf DariMana = "salesinvoice" Then
                        QuerySerialSementara &= UpdatePakaiSN(0, 0, "xx11xx", dtTransaksiTable(i).Item("id_serialnumber"))
                    End If

                End If


            Next 'i
        End If 'dttableTransaksi.Rows.Count>0

        sql += QuerySerialSementara
        Return sql
    End Function

    ''' <summary>
    ''' Nothing and DBNull give an empty string, leaving nothing between the surrounding commas.
    ''' Strings are parsed in the current culture and can throw if they are not numeric. Booleans
    ''' become 1 or 0.
    ''' </summary>
    Private Shared Function NilaiAngkaSql(ByVal nilai As Object) As String
        If nilai Is Nothing OrElse IsDBNull(nilai) Then Return ""
        If TypeOf nilai Is Boolean Then Return If(CBool(nilai), "1", "0")
        Dim angka As Decimal
        If TypeOf nilai Is String Then
            angka = Decimal.Parse(CStr(nilai), Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture)
        Else
            angka = Convert.ToDecimal(nilai, Globalization.CultureInfo.CurrentCulture)
        End If
        ' Invariant culture always writes a dot decimal, so a comma-decimal input "1,5" becomes
        ' "1.5".
        Return angka.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
