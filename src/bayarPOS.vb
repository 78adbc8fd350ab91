''' <summary>
''' Runs the payment step of a point-of-sale sale and saves the resulting invoice. The caller sets
''' the pre-discount total, the detail-item and stock SQL, and the vehicle, customer and sales ids,
''' then shows the form. The cashier enters a percent or flat discount and either spreads the
''' payment over cash/bank accounts in DataGridView1 or picks an instalment plan shown in
''' DataGridView2. Text and grid edits feed the shared fields diskon, Tunai, diskon_nominal and
''' NominalAfterDiskon through HitungKembali. On save, btSimpan_Click validates and recalculates,
''' then queriSimpanTransaksi inserts the invoice head and uses its id to run the details, stock,
''' money-movement and points statements in one batch.
''' </summary>
Public Class bayarPOS
    ''' <summary>
    ''' Pre-discount sale total supplied by the caller. It is the base for a percent discount and
    ''' for the starting change shown on load.
    ''' </summary>
    Public Property TotalTPOS As Double
    ''' <summary>
    ''' Discount exactly as typed, such as "5000" or "10%". It is not a number, so HitungKembali
    ''' parses it each time.
    ''' </summary>
    Dim diskon As String
    Dim diskon_nominal As Double
    ''' <summary>
    ''' Change, worked out as Tunai - NominalAfterDiskon. A negative value means the amount paid is
    ''' still short.
    ''' </summary>
    Dim kembalian As Double
    Dim Tunai As Double
    Dim NominalAfterDiskon As Double

    Public Property idCustomer_bayarPOS As Integer
    ''' <summary>
    ''' SQL text that contains the placeholder "xx11xx". queriSimpanTransaksi swaps the placeholder
    ''' for the new invoice head id before running it; QueriPotongStok works the same way.
    ''' </summary>
    Public Property QueriDetailItem As String
    Public Property QueriPotongStok As String
    Public Property IDTeknisivar As Integer
    Public Property IDTipeKendaraanVar As Integer
    Public Property KMSekarangVar As Double
    Public Property NoRangkaVar As String
    Public Property NoPlatVar As String
    Public Property NoMesinVar As String
    Public Property idJenisKendaraan As Integer
    Public Property isKSG As Integer
    Public Property idSalesBayar As Integer
    Public Property var_KSG_Ke As Integer

    ''' <summary>
    ''' One row per active cash/bank account (m_satuan with status 4), bound to DataGridView1.
    ''' Cashier edits in the grid therefore land here, and CellEndEdit sums the nominal column from
    ''' this table rather than from the grid.
    ''' </summary>
    Dim dtKB As New DataTable
    ''' <summary>
    ''' Invoice number generated at save time. It is reused in the AUTO CHARGE description, the
    ''' success message and the printed report.
    ''' </summary>
    Dim NotaSekarangVar As String


    ''' <summary>
    ''' Recomputes the discount amount, the grand total and the change from TotalTPOS, diskon and
    ''' Tunai. Example: TotalTPOS 100000 with "10%" gives 10000 off and a grand total of 90000;
    ''' Tunai 100000 then gives change 10000. Non-numeric discount text makes CDbl throw, and every
    ''' caller catches that.
    ''' </summary>
    Sub HitungKembali()
        If diskon.Contains("%") Then
            ' The % is stripped only for the calculation; the diskon field keeps it, and
            ' queriSimpanTransaksi passes that value to the invoice head.
            diskon_nominal = CDbl(diskon.Replace("%", ""))
            diskon_nominal = diskon_nominal / 100 * TotalTPOS
        Else
            diskon_nominal = CDbl(diskon)
        End If

        NominalAfterDiskon = TotalTPOS - diskon_nominal
        kembalian = Tunai - NominalAfterDiskon

        tbnominalDiskon.Text = Format(diskon_nominal, "#,0.###")
        ' Writing this box raises tbGrandTotal.TextChanged, which runs HitungKembali again. The
        ' chain stops because on the second pass the text no longer changes, so no further event
        ' fires.
        tbGrandTotal.Text = Format(NominalAfterDiskon, "#,0.###")
        tbKembali.Text = Format(kembalian, "#,0.###")
    End Sub

    ''' <summary>
    ''' Defines the kasbank columns only while the table has no rows. nomer_kartu and nama_kartu are
    ''' not selected by the load query, so they exist only here, for card details the cashier types
    ''' in.
    ''' </summary>
    Sub BuatTableYangperlu()
        If dtKB.Rows.Count > 0 Then

        Else

            dtKB.Columns.Add("idrec", GetType(Integer))
            dtKB.Columns.Add("nama_satuan", GetType(String))
            dtKB.Columns.Add("komisi", GetType(Double))
            dtKB.Columns.Add("nominal", GetType(Double))
            dtKB.Columns.Add("default_pakai", GetType(Integer))
            dtKB.Columns.Add("hasil_charge", GetType(Double))
            dtKB.Columns.Add("nomer_kartu", GetType(String))
            dtKB.Columns.Add("nama_kartu", GetType(String))


            ' Clearing the DataSource before rebinding makes the grid regenerate its columns from
            ' the table.
            DataGridView1.DataSource = Nothing
            DataGridView1.DataSource = dtKB
        End If
    End Sub
    Sub loadDGVKasbank()
        Dim ada_komisi As Integer
        ' Accounts flagged default_pakai sort to the top and the rest sort by name. A null
        ' commission becomes 0, and nominal and hasil_charge start at 0 for the cashier to fill
        ' in.
        Dim bk As String = QueriCari("idrec,nama_satuan, ifnull(komisi,0) as komisi,0 as nominal,0 as hasil_charge,default_pakai", "m_satuan", "aktif=1 and status=4", "order by default_pakai desc,nama_satuan asc")

        LoadTable(bk, dtKB)
        ' SuksesKoneksi reports the outcome of the last database call. On failure the grid columns
        ' are left without formatting.
        If Not SuksesKoneksi Then
            Exit Sub
        End If
        If dtKB.Rows.Count > 0 Then
        Else
            msgboxError("Data Kasbank Pembayaran tidak ada, harap isi master Kasbank !")
            Exit Sub
        End If

        ' The commission columns are shown only when at least one account has a positive
        ' commission percent.
        ada_komisi = 0
        For i As Integer = 0 To dtKB.Rows.Count - 1
            If dtKB(i)("komisi") > 0 Then
                ada_komisi = 1
                Exit For
            End If
        Next

        If ada_komisi > 0 Then
            DataGridView1.Columns("komisi").Visible = True
            DataGridView1.Columns("hasil_charge").Visible = True

            DataGridView1.Columns("komisi").DefaultCellStyle.Format = "#,0.###"
            DataGridView1.Columns("hasil_charge").DefaultCellStyle.Format = "#,0.###"
            DataGridView1.Columns("hasil_charge").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("komisi").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Else
            DataGridView1.Columns("komisi").Visible = False
            DataGridView1.Columns("hasil_charge").Visible = False
        End If
        DataGridView1.Columns("nominal").DefaultCellStyle.Format = "#,0.###"
        DataGridView1.Columns("nominal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        For i As Integer = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        Next
    End Sub

    ''' <summary>
    ''' F10 saves and Escape closes, both by routing through the buttons so that the same click
    ''' logic and validation run.
    ''' </summary>
    Private Sub KeydownNya(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyData
            Case Keys.F10
                btSimpan.PerformClick()
                e.Handled = False

            Case Keys.Escape
                btTutup.PerformClick()
        End Select

    End Sub

    ''' <summary>
    ''' The instalment option is available only when a global instalment surcharge percent is
    ''' configured (nonzero).
    ''' </summary>
    Sub CicilanViewnya1()
        If var_persen_cicilan_pembayaran = 0 Then
            PanelTabelCicilan.Visible = False
            RadioButton3.Visible = False
            LbInfoCicicilanBawah.Visible = False
        Else
            LbInfoCicicilanBawah.Visible = True
            RadioButton3.Visible = True
        End If
    End Sub
    Private Sub bayarPOS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabOrdernya(Me)
        UbahDgv(DataGridView1)

        CicilanViewnya1()

        UbahProfileForm(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)

        lbNominal.Text = Format(TotalTPOS, "#,0.###")
        tbdiskon.Text = 0
        tbnominalDiskon.Text = 0
        tbTunai.Text = 0
        ' Nothing has been paid yet, so the starting change is minus the full total, e.g. -90,000
        ' for a 90000 sale.
        tbKembali.Text = Format(-1 * TotalTPOS, "#,0.###")

        ' The table must be built and loaded before IsiDataGridDefault can find the default
        ' account row. Passing False leaves that cell open in edit mode, ready for typing.
        BuatTableYangperlu()
        loadDGVKasbank()

        IsiDataGridDefault(0, False)
    End Sub
    ''' <summary>
    ''' Writes NominalIsi into the nominal cell of the first row with default_pakai = 1, using an
    ''' edit so that the grid and its editor agree. With selesaiisi True, EndEdit raises
    ''' CellEndEdit, which updates the charge and the paid total. If no row is flagged default,
    ''' nothing happens.
    ''' </summary>
    Sub IsiDataGridDefault(ByVal NominalIsi As Double, ByVal selesaiisi As Boolean)

        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells("default_pakai").Value = 1 Then
                DataGridView1.Select()
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells("nominal")
                DataGridView1.BeginEdit(True)
                DataGridView1.Rows(i).Cells("nominal").Value = NominalIsi
                If DataGridView1.EditingControl IsNot Nothing Then DataGridView1.EditingControl.Text = NominalIsi 'Mono: the open editor keeps its own text
                If selesaiisi = True Then
                    DataGridView1.EndEdit()
                End If
                Exit For
            End If
        Next

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles btTutup.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a single-quoted SQL literal;
    ''' for example O'Neil becomes O''Neil.
    ''' </summary>
    Private Function AmanSql(ByVal nilai As Object) As String
        Return Convert.ToString(nilai).Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds, without running them, the concatenated transaksi_uang inserts tied to the invoice
    ''' head id. If neither the cash/tempo branch nor the instalment branch matches, an empty string
    ''' is returned.
    ''' </summary>
    Function UntukQueriBayar(ByVal IdrecHeadInsert As Integer)
        Dim Hasil As String = ""


        If (RadioButton1.Checked = True Or RadioButton2.Checked = True) And RadioButton3.Checked = False Then


            ' For each account row, a nonzero nominal is recorded as incoming money (status 1)
            ' with the account looked up by name. A nonzero card charge is recorded as outgoing
            ' money (status 2) against that row's idrec.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                'Insert Transaksi Uang untuk Iventory Selanjutnya
                If DataGridView1.Rows(i).Cells("nominal").Value <> 0 Then
                    Hasil = Hasil & QueriInsert("transaksi_uang", "kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx,nomer_kartu,nama_kartu", "'" & NoBayarTerimaDana(JamServer, "terimadana") & "','" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & CDbl(DataGridView1.Rows(i).Cells("nominal").Value) & ",1,(select idrec from m_satuan where status=4 and nama_satuan='" & AmanSql(DataGridView1.Rows(i).Cells("nama_satuan").Value) & "'),'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "','TERIMA DANA POS'," & idlogin & ",0,0," & IdrecHeadInsert & ",'" & AmanSql(DataGridView1.Rows(i).Cells("nomer_kartu").Value) & "','" & AmanSql(DataGridView1.Rows(i).Cells("nama_kartu").Value) & "'", False)
                End If


                'Insert Transaksi Uang untuk Charge Kartu Kredit
                If DataGridView1.Rows(i).Cells("hasil_charge").Value <> 0 Then
                    Hasil = Hasil & QueriInsert("transaksi_uang", "kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx", "'" & NoBayarTerimaDana(JamServer, "bayardana") & "','" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & CDbl(DataGridView1.Rows(i).Cells("hasil_charge").Value) & ",2," & CInt(DataGridView1.Rows(i).Cells("idrec").Value) & ",'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "','AUTO CHARGE " & AmanSql(NotaSekarangVar) & "'," & idlogin & ",0,0," & IdrecHeadInsert, False)
                End If
            Next

            'Insert Transaksi Uang untuk Kembalian

            If tbKembali.Text > 0 Then

                ' Only a positive change is recorded, as money paid back out of the CASH account.
                ' Zero change, or a shortfall in tempo mode, adds no row.
                Hasil = Hasil & QueriInsert("transaksi_uang", "kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx", "'" & NoBayarTerimaDana(JamServer, "bayardana") & "','" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & CDbl(tbKembali.Text) & ",2,(select idrec from m_satuan where status=4 and nama_satuan='CASH'),'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "','KEMBALIAN POS'," & idlogin & ",0,0," & IdrecHeadInsert, False)

            End If


        ElseIf RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = True Then
            'Insert Transaksi Uang untuk Cicilan 1 (BarangMuka)

            Hasil = Hasil & QueriInsert("transaksi_uang", "cicilan_ke,kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx", "1,'" & NoBayarTerimaDana(JamServer, "terimadana") & "','" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & CDbl(DataGridView2.Rows(0).Cells("dgv_nominal_cicilan").Value) & ",1,(select idrec from m_satuan where status=4 and nama_satuan='CASH'),'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "','CICILAN 1'," & idlogin & ",0,0," & IdrecHeadInsert, False)

            ' The first instalment is stored as two incoming CASH rows: the principal from
            ' DataGridView2 row 0 and its surcharge. The surcharge row is marked jangan_jumlah =
            ' 1.
            Hasil = Hasil & QueriInsert("transaksi_uang", "cicilan_ke,jangan_jumlah,kode_trx,waktu,nominal,status,idkasbank,waktu_input,keterangan,user,idbiaya,id_pegawai,id_reftrx", "1,1,'" & NoBayarTerimaDana(JamServer, "terimadana") & "','" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "'," & CDbl(DataGridView2.Rows(0).Cells("dgv_charge_cicilan").Value) & ",1,(select idrec from m_satuan where status=4 and nama_satuan='CASH'),'" & Format(JamServer, "yyyy-MM-dd HH:mm:ss") & "','CICILAN 1 (CHARGE)'," & idlogin & ",0,0," & IdrecHeadInsert, False)
        End If


        Return Hasil
    End Function
    Sub queriSimpanTransaksi()


        ' Refreshes JamServer so the invoice number, the due date and every timestamp in the batch
        ' share the current server time.
        CekJamServer()
        NotaSekarangVar = NoNotaJualBeli(JamServer, "salesinvoice")

        'ini mencari mana tanggal jatuh tempo dan durasi harinya
        Dim hari As Integer

        Dim jmlh_cicilan As Integer
        Dim persen_cicilan As Double

        Dim QueriHeadInsert As String
        Dim IdrecHeadInsert As Integer

        Dim UntukCicilan As String = ""

        Dim TanggalSurat As String

        Dim pakePembayaran As Integer
        ' Cash sets a due date of today and pakePembayaran 1. Any other mode, instalments
        ' included, adds NumericUpDown1 days; for example 30 on the 1st of a month gives a due
        ' date on the 31st.
        If RadioButton1.Checked = True Then
            hari = 0
            TanggalSurat = Format(JamServer, "yyyy-MM-dd")
            pakePembayaran = 1
        Else
            hari = CInt(NumericUpDown1.Value)
            TanggalSurat = Format(JamServer.AddDays(hari), "yyyy-MM-dd")
            pakePembayaran = 0
        End If
        UntukCicilan = ""
        jmlh_cicilan = 0
        persen_cicilan = 0



        If RadioButton3.Checked = True Then
            jmlh_cicilan = CInt(NumericUpDown2.Value)
            ' The saved surcharge percent is read from TextBox1. PanelAktifTabelNormal fills
            ' TextBox1 with the global percent when instalment mode opens.
            persen_cicilan = antiNullNumber(TextBox1.Text)
        End If


        ' Relies on diskon_nominal and NominalAfterDiskon as computed by HitungKembali in
        ' btSimpan_Click just before this call.
        QueriHeadInsert = QueriInsertHeadPOS(1, idSalesBayar, NotaSekarangVar, TotalTPOS, diskon, diskon_nominal, idCustomer_bayarPOS, hari, NominalAfterDiskon, TanggalSurat, IDTipeKendaraanVar, IDTeknisivar, NoPlatVar, NoRangkaVar, KMSekarangVar, NoMesinVar, idJenisKendaraan, isKSG, pakePembayaran, jmlh_cicilan, persen_cicilan, var_KSG_Ke)

        'eksekusi insert transaksiawal(head invoice)
        IdrecHeadInsert = DataExecuteDML(QueriHeadInsert, False)

        ' A result above zero is taken as the new head id. Any other result shows the failure
        ' message and re-enables the save button for another try.
        If IdrecHeadInsert > 0 Then
            UntukCicilan = UntukQueriBayar(IdrecHeadInsert)
            QueriDetailItem = QueriDetailItem.Replace("xx11xx", IdrecHeadInsert)
            QueriPotongStok = QueriPotongStok.Replace("xx11xx", IdrecHeadInsert)
            Dim QueriPoinnya As String = ""

            If Modul_Poin_Var_Sistem_aktif Then
                ' Points are based on the grand total after discount, read back from the formatted
                ' text box.
                QueriPoinnya = SimpanPoin(idCustomer_bayarPOS, IdrecHeadInsert, CekTotalPoinNonKategori(CDbl(tbGrandTotal.Text)))
            End If

            'ini untuk insert detail item , update status primary , soalnya di insert pertama semua di status 0
            DataExecuteDML(QueriDetailItem & QueriPotongStok _
                           & UntukCicilan _
                           & QueriPoinnya _
                           , False)
            ' If the batch fails, the method returns before the success flag, printing and
            ' closing.
            If Not SuksesKoneksi Then Exit Sub

            msgboxInfo("Payment " & NotaSekarangVar & " Berhasil")
            ' Global flag the calling form can check after this dialog closes.
            PaymentSukses = True

            'dialog untuk pertanyaan cetak
            Dim dr As DialogResult = MessageBox.Show("Apakah Mau Cetak Nota ?", "Konfirmasi Cetak Nota", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If dr = Windows.Forms.DialogResult.No Then
            Else
                'Ini untuk cetak nota
                If Modul_BengkelMotor Then
                    Dim salesinvoicenya As New formReport
                    salesinvoicenya.Darimana = "salesinvoice"
                    salesinvoicenya.NomerNota = NotaSekarangVar
                    salesinvoicenya.WindowState = FormWindowState.Maximized
                    salesinvoicenya.MdiParent = Me.MdiParent
                    salesinvoicenya.ShowDialog()
                Else


                    If var_cb_tanya_mode_print Then
                        Dim tanyaprint As New formTanyaPrint
                        tanyaprint.StatusSukses = IdrecHeadInsert
                        tanyaprint.ShowDialog()
                    Else
                        CetakStrukPOS(IdrecHeadInsert, 1, False)
                    End If
                End If

            End If

            Me.Close()
        Else
            msgboxError("Payment Gagal, Silakan Coba Bayar Kembali")
            btSimpan.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Validates and then saves. An empty discount counts as 0, and a discount that cannot be
    ''' parsed stops the save.
    ''' </summary>
    Private Sub btSimpan_Click(sender As Object, e As EventArgs) Handles btSimpan.Click
        If tbdiskon.Text = "" Then tbdiskon.Text = 0
        diskon = tbdiskon.Text
        Try
            HitungKembali()
        Catch ex As Exception
            msgboxError("Diskon tidak valid" & vbCrLf & "Harap Isi Diskon Yang benar !")
            Exit Sub
        End Try

        ' Cash mode requires full payment; for example, a grand total of 90000 with 85000 tendered
        ' is rejected. Tempo and instalment modes accept any amount.
        If RadioButton1.Checked = True Then
            If CDbl(tbTunai.Text) >= CDbl(tbGrandTotal.Text) Then

            Else
                msgboxError("Pembayaran Kurang untuk Tunai Cash" & vbCrLf & "Harap Isi Nominal Yang benar !")
                Exit Sub
            End If
        Else

        End If

        ' Disabled before saving so a second click or F10 cannot create a duplicate invoice. It is
        ' re-enabled only when the head insert fails.
        btSimpan.Enabled = False
        queriSimpanTransaksi()


    End Sub
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyData
            Case Keys.Enter


        End Select
    End Sub

    ''' <summary>
    ''' Handles both the tendered box and the grand total box. Text that is not yet a number, such
    ''' as an empty box, throws and is ignored, and Tunai keeps its last valid value.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles tbTunai.TextChanged, tbGrandTotal.TextChanged
        Try
            Tunai = CDbl(tbTunai.Text)
            HitungKembali()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Partial input such as "10." or "%" fails to parse and is ignored until it forms a valid
    ''' discount.
    ''' </summary>
    Private Sub tbdiskon_TextChanged(sender As Object, e As EventArgs) Handles tbdiskon.TextChanged
        Try
            diskon = tbdiskon.Text
            HitungKembali()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbnominalDiskon_TextChanged(sender As Object, e As EventArgs) Handles tbnominalDiskon.TextChanged

    End Sub

    ''' <summary>
    ''' Card charge as a percent of the amount paid through that account; for example, 2% of 500000
    ''' is 10000. A zero or negative amount gives no charge.
    ''' </summary>
    Function HitungChargePotong(ByVal PersenCharge As Double, ByVal NominalCharge As Double)
        Dim hasilHitung As Double
        If NominalCharge > 0 Then
            hasilHitung = PersenCharge / 100 * NominalCharge
        Else
            hasilHitung = 0
        End If
        Return hasilHitung
    End Function
    ''' <summary>
    ''' Recomputes the edited row's charge, then sums nominal across all accounts into tbTunai. That
    ''' change raises tbTunai.TextChanged and refreshes the change. Example: 50000 cash plus 40000
    ''' card gives Tunai 90000.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        DataGridView1.CurrentRow.Cells("hasil_charge").Value = HitungChargePotong(DataGridView1.CurrentRow.Cells("komisi").Value, DataGridView1.CurrentRow.Cells("nominal").Value)

        Dim tot_bayar As Double = 0

        Try
            For i1 As Integer = 0 To dtKB.Rows.Count - 1
                tot_bayar += dtKB(i1)("nominal")
            Next
            Label7.Text = "Total Bayar Rp." & Format(tot_bayar, "#,0.###")

            tbTunai.Text = Format(tot_bayar, "#,0.###")
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Pays the exact grand total through the default account.
        IsiDataGridDefault(tbGrandTotal.Text, True)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Quick-cash buttons replace the default account's amount with a fixed value instead of
        ' adding to it.
        IsiDataGridDefault(5000, True)
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        IsiDataGridDefault(10000, True)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        IsiDataGridDefault(20000, True)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        IsiDataGridDefault(50000, True)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        IsiDataGridDefault(100000, True)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        IsiDataGridDefault(200000, True)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        IsiDataGridDefault(300000, True)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        IsiDataGridDefault(400000, True)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        IsiDataGridDefault(500000, True)
    End Sub

    ''' <summary>
    ''' Splits the grand total evenly over NumericUpDown2 months and adds the global surcharge to
    ''' each share. Example: 1200000 over 3 months at 2% gives 400000 principal plus 8000 charge, so
    ''' 408000 a month. The first due date is the current server date and each later one is a month
    ''' on. Row 0 feeds the first-instalment insert.
    ''' </summary>
    Sub HitungCicilanKetabel()
        If tbGrandTotal.Text = "" Then
            Exit Sub
        End If
        DataGridView2.Rows.Clear()

        Dim nominal_pokok As Double = CDbl(tbGrandTotal.Text) / CDbl(NumericUpDown2.Value)
        Dim nominal_charge As Double = nominal_pokok * var_persen_cicilan_pembayaran / 100
        Dim total_cicilan As Double = nominal_pokok + nominal_charge


        For i As Integer = 0 To CInt(NumericUpDown2.Value - 1)
            DataGridView2.Rows.Add(Format(JamServer.AddMonths(i), "yyyy-MM-dd"), nominal_pokok, nominal_charge, total_cicilan)
        Next

        LabelBayarCicilan.Text = "Bayar Cicilan Rp." & Format(total_cicilan, "#,0.###")
    End Sub


    ''' <summary>
    ''' True shows the normal payment-method panels. False swaps in the instalment panels, copies
    ''' the global surcharge percent into TextBox1 and rebuilds the schedule.
    ''' </summary>
    Sub PanelAktifTabelNormal(ByVal Aktif As Boolean)
        If Aktif = True Then
            PanelMetodeBayar.Visible = True
            PanelTabelCicilan.Visible = False
            PanelCicilan.Visible = False
            Panel1.Visible = True
        Else
            PanelMetodeBayar.Visible = False
            PanelTabelCicilan.Visible = True
            PanelCicilan.Visible = True
            Panel1.Visible = False

            TextBox1.Text = var_persen_cicilan_pembayaran
            HitungCicilanKetabel()
        End If
    End Sub
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        PanelAktifTabelNormal(False)
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        PanelAktifTabelNormal(True)
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        PanelAktifTabelNormal(True)
    End Sub

    ''' <summary>
    ''' Changing the number of instalments rebuilds the schedule and the per-month amount.
    ''' </summary>
    Private Sub NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown2.ValueChanged
        HitungCicilanKetabel()
    End Sub
End Class
