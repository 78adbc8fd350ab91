' Saves the item entry form. It first checks and cleans the unit grid and the header fields, then
' builds SQL text that either updates the existing m_barang row (when StatusEdit is set) or
' inserts a new one. Statements for unit details, price-type rows and photos are built with
' XX11XXX where the item id goes. The main statement runs first. Only when DataExecuteDML returns
' a positive value is XX11XXX replaced (by idEdit on edit, by that returned value on insert) and
' the child batch and photo statement run. StatusEdit, idEdit, the original code and barcode, the
' saved item type and the photo file fields must be set before the button is clicked.
Imports MySql.Data.MySqlClient

Partial Public Class tambah_barang
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler returns early with an error box at each failed check, so nothing is written
    ''' until the main statement is built and every check has passed. The form closes only after the
    ''' main statement reports success.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSimpan.Click
        ' The first unit row must carry a unit name. An empty grid, a Nothing cell or an empty
        ' string each stop the save with the same message.
        If dgv_satuanDetil.Rows.Count > 0 Then
            If IsNothing(dgv_satuanDetil.Rows(0).Cells("nama_satuan").Value) Then
                msgboxError(PesanErroSatuan1)
                Exit Sub
            ElseIf dgv_satuanDetil.Rows(0).Cells("nama_satuan").Value = "" Then
                msgboxError(PesanErroSatuan1)
                Exit Sub
            End If
        Else
            msgboxError(PesanErroSatuan1)
            Exit Sub
        End If

        ' The loop stops at Rows.Count - 2, so the last grid row is neither cleaned nor saved.
        ' With three rows, only rows 0 and 1 are processed. The detail inserts further down use
        ' the same bound, so both passes cover the same rows.
        For i = 0 To dgv_satuanDetil.Rows.Count - 2
            ' A quantity that is not numeric or is below zero becomes 0. OrElse keeps the
            ' comparison from running on a non-numeric value. The price and profit cells below
            ' only get 0 when they are not numeric, and negative values are kept, so every value
            ' later passed to SqlAngka is numeric.
            If (Not IsNumeric(dgv_satuanDetil.Rows(i).Cells("qty_satuan").Value) OrElse dgv_satuanDetil.Rows(i).Cells("qty_satuan").Value < 0) Then
                dgv_satuanDetil.Rows(i).Cells("qty_satuan").Value = 0
            End If

            If Not IsNumeric(dgv_satuanDetil.Rows(i).Cells("harga_jual").Value) Then
                dgv_satuanDetil.Rows(i).Cells("harga_jual").Value = 0
            End If

            If Not IsNumeric(dgv_satuanDetil.Rows(i).Cells("harga_jual2").Value) Then
                dgv_satuanDetil.Rows(i).Cells("harga_jual2").Value = 0
            End If

            If Not IsNumeric(dgv_satuanDetil.Rows(i).Cells("harga_jual3").Value) Then
                dgv_satuanDetil.Rows(i).Cells("harga_jual3").Value = 0
            End If

            If Not IsNumeric(dgv_satuanDetil.Rows(i).Cells("harga_jual4").Value) Then
                dgv_satuanDetil.Rows(i).Cells("harga_jual4").Value = 0
            End If

            If Not IsNumeric(dgv_satuanDetil.Rows(i).Cells("harga_jual5").Value) Then
                dgv_satuanDetil.Rows(i).Cells("harga_jual5").Value = 0
            End If

            If Not IsNumeric(dgv_satuanDetil.Rows(i).Cells("harga_beli").Value) Then
                dgv_satuanDetil.Rows(i).Cells("harga_beli").Value = 0
            End If

            If Not IsNumeric(dgv_satuanDetil.Rows(i).Cells("laba_persen").Value) Then
                dgv_satuanDetil.Rows(i).Cells("laba_persen").Value = 0
            End If

            If Not IsNumeric(dgv_satuanDetil.Rows(i).Cells("laba_selisih").Value) Then
                dgv_satuanDetil.Rows(i).Cells("laba_selisih").Value = 0
            End If

        Next

        ' This string holds the main m_barang UPDATE or INSERT. The next one holds the optional
        ' stock delete that is added to the child batch.
        Dim xxQueriUpdate As String = ""
        Dim xxKetTambahan_PerbedaanJenisBarang As String = ""

        ' Rows.Contains searches by the primary key of dtKategori1, so that table must have one. A
        ' selected value that is not among the loaded categories stops the save.
        If Not dtKategori1.Rows.Contains(ComboBox4.SelectedValue) Then
            msgboxError("Harap isi Grup Kategori dengan Benar !")
            Exit Sub
        End If

        ' This check runs before the service branch below overwrites both boxes with 0, so the
        ' text must be numeric at this point even for a service.
        If Not IsNumeric(tbMinStok.Text) Or Not IsNumeric(tbMaxStok.Text) Then
            msgboxError("Harap isi Min Stok atau Max Stok dengan benar !")
            Exit Sub
        End If

        ' Stored as 1 or 0 in the aktif column.
        If cbaktif.Checked = True Then
            statusAktif = 1
        Else
            statusAktif = 0
        End If

        ' 1 marks a stock item and 2 a service. If neither radio button is checked, the value set
        ' earlier is kept.
        If rbbarang.Checked = True Then
            statusBarangJasa = 1
        End If

        If rbjasa.Checked = True Then
            statusBarangJasa = 2
            ' A service has no stock limits, so both boxes become 0 before CDbl reads them into
            ' the statement.
            tbMinStok.Text = 0
            tbMaxStok.Text = 0
        End If

        ' An empty commission box is saved as 0, not as an empty string.
        If tbKomisi.Text = "" Then
            tbKomisi.Text = 0
        End If


        ' These two texts stay empty unless an edit changes the item type, and an empty first text
        ' means no confirmation is shown.
        Dim KeteranganPerubahanEditBarang1 As String = ""
        Dim KeteranganPerubahanEditBarang2 As String = ""

        ' For each of the four photo slots, a non-empty NamaFileSebelumEdit means a file was
        ' picked. That file is resized with ResizeImage and turned into a stream in the matching
        ' hasilMemoriStream field for the photo statement.
        If NamaFileSebelumEdit1 <> "" Then
            hasilMemoriStream1 = HasilMSnya(ResizeImage(namaFileAsal1, LokasiDariFileAsal1, NamaFileSebelumEdit1, 0))
        End If

        If NamaFileSebelumEdit2 <> "" Then
            hasilMemoriStream2 = HasilMSnya(ResizeImage(namaFileAsal2, LokasiDariFileAsal2, NamaFileSebelumEdit2, 0))
        End If

        If NamaFileSebelumEdit3 <> "" Then
            hasilMemoriStream3 = HasilMSnya(ResizeImage(namaFileAsal3, LokasiDariFileAsal3, NamaFileSebelumEdit3, 0))
        End If

        If NamaFileSebelumEdit4 <> "" Then
            hasilMemoriStream4 = HasilMSnya(ResizeImage(namaFileAsal4, LokasiDariFileAsal4, NamaFileSebelumEdit4, 0))
        End If


        'Konfirmasi Delete Stok kalo di ubah jadi jasa
        If StatusEdit = True Then
            ' The stored type is compared with the current choice only when editing. For example,
            ' statusAwalJasa 1 and statusBarangJasa 2 give "Awal=ITEM menjadi Baru=JASA".
            If statusAwalJasa = statusBarangJasa Then
                'ga usah
            Else

                KeteranganPerubahanEditBarang1 = "Awal=" & IIf(statusAwalJasa = 1, "ITEM", "JASA") & " menjadi Baru=" & IIf(statusBarangJasa = 1, "ITEM", "JASA") & ""
                KeteranganPerubahanEditBarang2 = "Bagian " & IIf(statusAwalJasa = 1, "ITEM", " Tabel Harga JASA") & " akan muncul setelah proses SIMPAN"
            End If

            If KeteranganPerubahanEditBarang1 <> "" Then
                Dim pilihan As DialogResult = MessageBox.Show("Terjadi perbedaan antara " & KeteranganPerubahanEditBarang1 & vbCrLf & KeteranganPerubahanEditBarang2 &
                        "Apakah Yakin merubah dan menghapus Stok karena menjadi Jasa? ", "Konfirmasi Perubahan Jenis",
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                ' Yes queues a delete of all kartu_stok rows for idEdit. It is added to the child
                ' batch, so it only runs after the main statement succeeds. No restores the radio
                ' button to the original type and cancels the save.
                If pilihan = DialogResult.Yes Then
                    xxKetTambahan_PerbedaanJenisBarang = "delete from kartu_stok where idbarang=" & idEdit & ";"
                Else
                    If statusAwalJasa = 1 Then
                        rbbarang.Checked = True
                    Else
                        rbjasa.Checked = True
                    End If

                    Exit Sub
                End If
            End If
        End If


        'edit
        Dim xxQueriUpdateFoto1 As String = ""
        ' These four strings start and stay empty; they are only passed through Replace below.
        Dim xxQueriUpdateFoto2 As String = ""
        Dim xxQueriUpdateFoto3 As String = ""
        Dim xxQueriUpdateFoto4 As String = ""
        Dim xxqueriUpdateFoto As String = ""

        ' The code check is skipped when an edit keeps the same code. A changed code on edit, and
        ' every new item, must get a count of 0 from CekKodeBarang.
        If StatusEdit = True And tbkode.Text = KodeAwalEdit Then
            'Untuk kode sama

        ElseIf StatusEdit = True And tbkode.Text <> KodeAwalEdit Then
            'Untuk kode awal edit beda dengan kode baru setelah edit
            Dim HitungKode As Integer

            HitungKode = CekKodeBarang()

            If HitungKode > 0 Then
                msgboxError("Kode Sudah ada !")
                Exit Sub
            End If
        Else
            Dim xcek As Integer

            xcek = CekKodeBarang()

            If xcek > 0 Then
                msgboxError("Kode Sudah ada !")
                Exit Sub
            End If
        End If

        ' The barcode follows the same pattern. CekBarcodeBarang returns True when the barcode is
        ' already used.
        If StatusEdit = True And tbbarcode.Text = BarcodeAwalEdit Then
            'Untuk kode sama

        ElseIf StatusEdit = True And tbbarcode.Text <> BarcodeAwalEdit Then
            'Untuk kode barcode awal edit beda dengan kode baru setelah edit
            Dim HitungKode As Boolean

            HitungKode = CekBarcodeBarang()

            If HitungKode = True Then
                msgboxError("Kode Barcode Sudah ada !")
                Exit Sub
            End If
        Else
            Dim xcek As Boolean

            xcek = CekBarcodeBarang()

            If xcek = True Then
                msgboxError("Kode Barcode Sudah ada !")
                Exit Sub
            End If
        End If

        If StatusEdit = True Then
            Dim id_supplier As String

            ' The supplier assignment is added only when a supplier is selected. Otherwise the
            ' column is left out of the SET list and keeps its stored value.
            If antiNullString(cbSupplier.SelectedValue) = "" Then
                id_supplier = ""
            Else
                id_supplier = "id_supplier =  " & cbSupplier.SelectedValue & ","
            End If

            ' Text values go through MySqlHelper.EscapeString inside quotes. Status, stock limits
            ' and category id are written bare. waktu_edit takes JamServer as yyyy/MM/dd HH:mm:ss.
            ' The row is chosen by idrec=idEdit.
            xxQueriUpdate = QueriUpdate("m_barang",
                      id_supplier & "aktif=" &
                      statusAktif & ",statusbarangjasa=" &
                      statusBarangJasa & ",max_stok=" &
                      CDbl(tbMaxStok.Text) & ",min_stok=" &
                      CDbl(tbMinStok.Text) &
                      ",keterangan_4='" & MySqlHelper.EscapeString(tbKeterangan4.Text) & "',keterangan_3='" & MySqlHelper.EscapeString(tbKeterangan3.Text) & "',keterangan_2='" & MySqlHelper.EscapeString(tbKeterangan2.Text) & "',barcode='" & MySqlHelper.EscapeString(tbbarcode.Text) & "',id_kategori=" & ComboBox4.SelectedValue & ",komisi='" & MySqlHelper.EscapeString(tbKomisi.Text.Trim) & "'" &
                      ",kodebarang='" & MySqlHelper.EscapeString(tbkode.Text.Trim) &
                      "',nama_barang='" & MySqlHelper.EscapeString(tbnama.Text.Trim) & "',keterangan='" & MySqlHelper.EscapeString(tbketerangan.Text.Trim) & "',waktu_edit='" & Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "'",
                      "idrec=" & idEdit)

            ' If a photo row was loaded into dtFotoMaster, it is updated with all four @foto
            ' parameters. Otherwise the insert text from QueriFotoInsert is used.
            If dtFotoMaster.Rows.Count > 0 Then
                xxqueriUpdateFoto = xxqueriUpdateFoto & "update m_foto set "

                xxqueriUpdateFoto = xxqueriUpdateFoto &
                    " `foto1`=@foto1,`foto2`=@foto2,`foto3`=@foto3,`foto4`=@foto4"

                xxqueriUpdateFoto = xxqueriUpdateFoto & " where idrec_master=" & idEdit & ";"
            Else
                xxqueriUpdateFoto = xxqueriUpdateFoto & QueriFotoInsert()
            End If

            If IsNothing(PictureBox1.Image) = True And AdaFotoSaatEdit1 = True Then
                xxQueriUpdateFoto1 = xxQueriUpdateFoto1.Replace("`foto1` = @foto1,", "foto1=NULL,")
            ElseIf IsNothing(PictureBox1.Image) = False And AdaFotoSaatEdit1 = True Then
                If NamaFileSebelumEdit1 = "" Or IsNothing(NamaFileSebelumEdit1) Then
                    'ditimpa lagi kalo pun ini ada di upload'nya.
                    xxQueriUpdateFoto1 = xxQueriUpdateFoto1.Replace("`foto1` = @foto1,", "")
                End If
            Else
                xxQueriUpdateFoto1 = xxQueriUpdateFoto1.Replace("`foto1` = @foto1,", "")
            End If

            ' When a new file was picked and the picture box still shows an image, the stream for
            ' this slot is rebuilt from the file. With no file picked, this step leaves the stream
            ' unchanged. Slots 2 to 4 below do the same.
            If NamaFileSebelumEdit1 <> "" And IsNothing(PictureBox1.Image) = False Then
                hasilMemoriStream1 = HasilMSnya(ResizeImage(namaFileAsal1, LokasiDariFileAsal1, NamaFileSebelumEdit1, 0))
            ElseIf NamaFileSebelumEdit1 = "" And IsNothing(PictureBox1.Image) = False Then

            ElseIf NamaFileSebelumEdit1 = "" And IsNothing(PictureBox1.Image) = True Then
                'File ini ga ditimpa !

            End If

            If IsNothing(PictureBox2.Image) = True And AdaFotoSaatEdit2 = True Then
                xxQueriUpdateFoto2 = xxQueriUpdateFoto2.Replace("`foto2` = @foto2,", "foto2=NULL,")
            ElseIf IsNothing(PictureBox2.Image) = False And AdaFotoSaatEdit2 = True Then
                If NamaFileSebelumEdit2 = "" Or IsNothing(NamaFileSebelumEdit2) Then
                    'ditimpa lagi kalo pun ini ada di upload'nya.
                    xxQueriUpdateFoto2 = xxQueriUpdateFoto2.Replace("`foto2` = @foto2,", "")
                End If
            Else
                xxQueriUpdateFoto2 = xxQueriUpdateFoto2.Replace("`foto2` = @foto2,", "")
            End If

            If NamaFileSebelumEdit2 <> "" And IsNothing(PictureBox2.Image) = False Then
                hasilMemoriStream2 = HasilMSnya(ResizeImage(namaFileAsal2, LokasiDariFileAsal2, NamaFileSebelumEdit2, 0))
            ElseIf NamaFileSebelumEdit2 = "" And IsNothing(PictureBox2.Image) = False Then

            ElseIf NamaFileSebelumEdit2 = "" And IsNothing(PictureBox2.Image) = True Then
                'File ini ga ditimpa !

            End If

            If IsNothing(PictureBox3.Image) = True And AdaFotoSaatEdit3 = True Then
                xxQueriUpdateFoto3 = xxQueriUpdateFoto3.Replace("`foto3` = @foto3,", "foto3=NULL,")
            ElseIf IsNothing(PictureBox3.Image) = False And AdaFotoSaatEdit3 = True Then
                If NamaFileSebelumEdit3 = "" Or IsNothing(NamaFileSebelumEdit3) Then
                    'ditimpa lagi kalo pun ini ada di upload'nya.
                    xxQueriUpdateFoto3 = xxQueriUpdateFoto3.Replace("`foto3` = @foto3,", "")
                End If
            Else
                xxQueriUpdateFoto3 = xxQueriUpdateFoto3.Replace("`foto3` = @foto3,", "")
            End If

            If NamaFileSebelumEdit3 <> "" And IsNothing(PictureBox3.Image) = False Then
                hasilMemoriStream3 = HasilMSnya(ResizeImage(namaFileAsal3, LokasiDariFileAsal3, NamaFileSebelumEdit3, 0))
            ElseIf NamaFileSebelumEdit3 = "" And IsNothing(PictureBox3.Image) = False Then

            ElseIf NamaFileSebelumEdit3 = "" And IsNothing(PictureBox3.Image) = True Then
                'File ini ga ditimpa !

            End If

            If IsNothing(PictureBox4.Image) = True And AdaFotoSaatEdit4 = True Then
                xxQueriUpdateFoto4 = xxQueriUpdateFoto4.Replace("`foto4` = @foto4,", "foto4=NULL,")
            ElseIf IsNothing(PictureBox4.Image) = False And AdaFotoSaatEdit4 = True Then
                If NamaFileSebelumEdit4 = "" Or IsNothing(NamaFileSebelumEdit4) Then
                    'ditimpa lagi kalo pun ini ada di upload'nya.
                    xxQueriUpdateFoto4 = xxQueriUpdateFoto4.Replace("`foto4` = @foto4,", "")
                End If
            Else
                xxQueriUpdateFoto4 = xxQueriUpdateFoto4.Replace("`foto4` = @foto4,", "")
            End If

            If NamaFileSebelumEdit4 <> "" And IsNothing(PictureBox4.Image) = False Then
                hasilMemoriStream4 = HasilMSnya(ResizeImage(namaFileAsal4, LokasiDariFileAsal4, NamaFileSebelumEdit4, 0))
            ElseIf NamaFileSebelumEdit4 = "" And IsNothing(PictureBox4.Image) = False Then

            ElseIf NamaFileSebelumEdit4 = "" And IsNothing(PictureBox4.Image) = True Then
                'File ini ga ditimpa !

            End If
        Else
            Dim xcekBarcode, xQueriCek As Integer
            xcekBarcode = CekBarcodeBarang()
            If xcekBarcode > 0 Then
                msgboxError("Kode Barcode Sudah ada !")
                Exit Sub
            End If

            ' A code already present in m_barang stops the insert with "Data sudah ada".
            xQueriCek = CekKodeBarang()

            If xQueriCek > 0 Then
                msgboxError("Data sudah ada")
                Exit Sub
            Else
                Dim awalTextCommand As String = ""
                Dim akhirTextCommand As String = ""

                ' The column list and the value list are built in the same order, fifteen entries
                ' each, from kodebarang to id_supplier. Adding or moving a column means changing
                ' both lists at the same position.
                awalTextCommand = awalTextCommand & "kodebarang,barcode,waktu_input,nama_barang"
                awalTextCommand = awalTextCommand & ",keterangan,statusbarangjasa,aktif,komisi,id_kategori"
                awalTextCommand = awalTextCommand & ",keterangan_2,keterangan_3,keterangan_4"
                awalTextCommand = awalTextCommand & ",min_stok,max_stok,id_supplier"

                akhirTextCommand = akhirTextCommand & "'" & MySqlHelper.EscapeString(tbkode.Text.Trim) & "','" & MySqlHelper.EscapeString(tbbarcode.Text.Trim) & "','" &
                    Format(JamServer, "yyyy/MM/dd HH:mm:ss") & "',"

                akhirTextCommand = akhirTextCommand & "'" & MySqlHelper.EscapeString(tbnama.Text.Trim) & "','" & MySqlHelper.EscapeString(tbketerangan.Text.Trim) & "'," &
                    statusBarangJasa & "," &
                    statusAktif & ""

                akhirTextCommand = akhirTextCommand & ",'" & MySqlHelper.EscapeString(tbKomisi.Text.Trim) & "'," & ComboBox4.SelectedValue

                akhirTextCommand = akhirTextCommand & ",'" & MySqlHelper.EscapeString(tbKeterangan2.Text) & "','" & MySqlHelper.EscapeString(tbKeterangan3.Text) & "','" & MySqlHelper.EscapeString(tbKeterangan4.Text) & "'"

                ' Unlike the update, the insert always writes id_supplier, using the value
                ' returned by antiNullNumber for the supplier selection.
                akhirTextCommand = akhirTextCommand & "," & CDbl(tbMinStok.Text) & "," & CDbl(tbMaxStok.Text) & "," &
                            antiNullNumber(cbSupplier.SelectedValue)

                ' For an insert, the value DataExecuteDML returns for this statement later becomes
                ' the item id in the child statements.
                xxQueriUpdate = QueriInsert("m_barang", awalTextCommand, akhirTextCommand, True)
                xxqueriUpdateFoto = xxqueriUpdateFoto & QueriFotoInsert()
            End If
        End If

        Dim QueriSatuan As String = ""
        Dim queriQty As String = ""
        Dim SertaTabelHarga As String = ""

        ' Both child tables are cleared for the item before their rows are inserted again in the
        ' same batch, so a save replaces the whole set of units and price rows rather than merging
        ' them.
        QueriSatuan = QueriSatuan & "delete from m_barang_detail where idrec_barang=" & idEdit & ";"

        queriQty = ""

        SertaTabelHarga = SertaTabelHarga & "DELETE FROM `m_barang_tabeltipe` WHERE idbarang=" & idEdit & ";"
        SertaTabelHarga = SertaTabelHarga & ""
        ' Blank cells in every price-type row become 0, but INSERT text is added only for a
        ' service. For a stock item the batch holds just the DELETE, so switching to a stock item
        ' removes the stored price rows.
        For i = 0 To dgvTabelHargaTipe.Rows.Count - 1

            If Not IsNumeric(dgvTabelHargaTipe.Rows(i).Cells("harga_jual").Value) Then
                dgvTabelHargaTipe.Rows(i).Cells("harga_jual").Value = 0
            End If
            If Not IsNumeric(dgvTabelHargaTipe.Rows(i).Cells("komisi_persen").Value) Then
                dgvTabelHargaTipe.Rows(i).Cells("komisi_persen").Value = 0
            End If
            If Not IsNumeric(dgvTabelHargaTipe.Rows(i).Cells("komisi_rupiah").Value) Then
                dgvTabelHargaTipe.Rows(i).Cells("komisi_rupiah").Value = 0
            End If

            If rbbarang.Checked = False And rbjasa.Checked = True Then
                SertaTabelHarga = SertaTabelHarga & "insert into m_barang_tabeltipe (idbarang,idtipe,harga_jual,komisi_persen,komisi_rupiah) values "
                ' XX11XXX marks where the item id goes. It is replaced by Replace after the main
                ' statement returns, because a new item has no id before then.
                SertaTabelHarga = SertaTabelHarga & "(XX11XXX," & dgvTabelHargaTipe.Rows(i).Cells("idtipe").Value & "," & SqlAngka(dgvTabelHargaTipe.Rows(i).Cells("harga_jual").Value) & "," & SqlAngka(dgvTabelHargaTipe.Rows(i).Cells("komisi_persen").Value) & "," & SqlAngka(dgvTabelHargaTipe.Rows(i).Cells("komisi_rupiah").Value) & ");"
            End If
        Next

        ' Category price rows go into the same m_barang_tabeltipe table as the type grid, with
        ' idtipe taken from idtipe_kategori, under the same service-only rule.
        For i = 0 To dgvTabelHargaKategori.Rows.Count - 1

            If Not IsNumeric(dgvTabelHargaKategori.Rows(i).Cells("harga_jual_kategori").Value) Then
                dgvTabelHargaKategori.Rows(i).Cells("harga_jual_kategori").Value = 0
            End If
            If Not IsNumeric(dgvTabelHargaKategori.Rows(i).Cells("komisi_persen_kategori").Value) Then
                dgvTabelHargaKategori.Rows(i).Cells("komisi_persen_kategori").Value = 0
            End If
            If Not IsNumeric(dgvTabelHargaKategori.Rows(i).Cells("komisi_rupiah_kategori").Value) Then
                dgvTabelHargaKategori.Rows(i).Cells("komisi_rupiah_kategori").Value = 0
            End If

            If rbbarang.Checked = False And rbjasa.Checked = True Then
                SertaTabelHarga = SertaTabelHarga & "insert into m_barang_tabeltipe (idbarang,idtipe,harga_jual,komisi_persen,komisi_rupiah) values "
                SertaTabelHarga = SertaTabelHarga & "(XX11XXX," & dgvTabelHargaKategori.Rows(i).Cells("idtipe_kategori").Value & "," & SqlAngka(dgvTabelHargaKategori.Rows(i).Cells("harga_jual_kategori").Value) & "," & SqlAngka(dgvTabelHargaKategori.Rows(i).Cells("komisi_persen_kategori").Value) & "," & SqlAngka(dgvTabelHargaKategori.Rows(i).Cells("komisi_rupiah_kategori").Value) & ");"
            End If
        Next

        ' On edit this takes idEdit; for a new item it is read from the database below.
        Dim xIdNya As Integer

        If StatusEdit = True Then
            xIdNya = idEdit
        Else

            Dim QueriMaxID As String = ""
            Dim dtTampil As New DataTable

            QueriMaxID = "select max(idrec)+1 from m_barang"
            ' If SuksesKoneksi is False after LoadTable, the handler leaves before any statement
            ' has run.
            LoadTable(QueriMaxID, dtTampil)

            If Not SuksesKoneksi Then
                Exit Sub
            End If


            Dim xcek As Integer = 0

            ' The row count minus one must be above zero for the read value to be used; otherwise
            ' the value is 1.
            xcek = dtTampil.Rows.Count - 1

            If xcek > 0 Then
                xIdNya = dtTampil(0)(0)
            Else
                xIdNya = 1
            End If

        End If


        ' urutan is i + 1, so the unit in row 0 gets 1. idrec_satuan is found by unit name through
        ' a subquery. Appending "" turns a Nothing cell into an empty string before escaping.
        For i = 0 To dgv_satuanDetil.Rows.Count - 2
            queriQty = queriQty & "insert into m_barang_detail (idrec_barang,harga_jual,harga_beli,idrec_satuan,urutan,qty_satuan,laba_persen,laba_selisih,harga_jual2,harga_jual3,harga_jual4,harga_jual5,barcode) values "

            queriQty = queriQty & " (XX11XXX," & SqlAngka(dgv_satuanDetil.Rows(i).Cells("harga_jual").Value) & "," & SqlAngka(dgv_satuanDetil.Rows(i).Cells("harga_beli").Value) & "" &
            ",(select idrec from m_satuan where nama_satuan='" & MySqlHelper.EscapeString(dgv_satuanDetil.Rows(i).Cells("nama_satuan").Value & "") & "')," &
            (i + 1) & "," & SqlAngka(dgv_satuanDetil.Rows(i).Cells("qty_satuan").Value) & "," & SqlAngka(dgv_satuanDetil.Rows(i).Cells("laba_persen").Value) &
            "," & SqlAngka(dgv_satuanDetil.Rows(i).Cells("laba_selisih").Value) & "," & SqlAngka(dgv_satuanDetil.Rows(i).Cells("harga_jual2").Value) & "," & SqlAngka(dgv_satuanDetil.Rows(i).Cells("harga_jual3").Value) & "," & SqlAngka(dgv_satuanDetil.Rows(i).Cells("harga_jual4").Value) & "," & SqlAngka(dgv_satuanDetil.Rows(i).Cells("harga_jual5").Value) &
            ",'" & MySqlHelper.EscapeString(dgv_satuanDetil.Rows(i).Cells("barcode").Value & "") & "'" &
            "); "
        Next

        Dim xHasil As Integer

        ' The main update or insert runs alone first, and a result above 0 is taken as success.
        xHasil = DataExecuteDML(xxQueriUpdate, False)

        If xHasil > 0 Then

            ' On edit XX11XXX becomes idEdit; on insert it becomes xHasil, the value returned for
            ' the insert.
            If StatusEdit = True Then
                queriQty = queriQty.Replace("XX11XXX", idEdit)
                SertaTabelHarga = SertaTabelHarga.Replace("XX11XXX", idEdit)
                xxqueriUpdateFoto = xxqueriUpdateFoto.Replace("XX11XXX", idEdit)
            Else
                queriQty = queriQty.Replace("XX11XXX", xHasil)
                SertaTabelHarga = SertaTabelHarga.Replace("XX11XXX", xHasil)
                xxqueriUpdateFoto = xxqueriUpdateFoto.Replace("XX11XXX", xHasil)
            End If

            ' Unit rows, price rows and the optional stock delete run in one call, in the order
            ' they were built: each DELETE comes before its inserts. The photo statement runs in
            ' its own call with True as the second argument.
            DataExecuteDML(QueriSatuan & queriQty & SertaTabelHarga & xxKetTambahan_PerbedaanJenisBarang, False)
            DataExecuteDML(xxqueriUpdateFoto, True)

            msgboxInfo(PesanSukses)

            ' PerluRefresh is set only on this success path, just before the form closes.
            PerluRefresh = True
            Close()
        Else
            ' When the main statement fails, none of the child or photo statements run and the
            ' form stays open.
            msgboxError(pesanGagal)
        End If

    End Sub


End Class
