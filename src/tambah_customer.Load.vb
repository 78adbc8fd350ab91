' The Load handler sets up one shared entry form for four kinds of record, chosen by the Darimana
' string: customer, supplier, employee ("pegawai") and fleet vehicle ("daftar_armada"). Each
' branch removes tab pages that do not apply, shows or relabels panels, sets the title and a
' numeric DarimanaStatus code, and puts the record kind in place of "XXXX" in the success and
' failure messages. It then binds lookup combo boxes to rows of m_satuan or m_supp_cust. When
' StatusEdit is set, the row with idrec = idEdit is read and copied into the controls; otherwise
' the form is cleared for a new record. Whenever SuksesKoneksi is false after a LoadTable call,
' Load exits at that point and every later step is skipped.
Partial Public Class tambah_customer
    Inherits Form


    Private Sub tambah_customer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'Format Profil Form
        UbahProfileForm(Me)
        'Urutkan Tabfocus
        TabOrdernya(Me)
        UbahTombolSimpan(btSimpan)
        UbahTombolBatal(btTutup)
        ' These start hidden; only the employee and fleet branches show Label17 and ComboBox1
        ' again. cbDefault is shown again by the employee, fleet and customer branches.
        Label17.Visible = False
        ComboBox1.Visible = False
        ' A SelectedIndex of -1 means neither vehicle combo shows a choice until a value is set
        ' further down.
        cbTipeKendaraan.SelectedIndex = -1
        cbJenisKendaraan.SelectedIndex = -1
        TabControl1.SelectedIndex = 0
        cbDefault.Visible = False
        ' The flag is set before any branch runs, so the level-name block at the end runs whenever
        ' Load reaches it.
        initPertamaSelesai = True

        If Not Modul_BengkelMotor Then
            TabControl1.Controls.Remove(TabPageBengkel)
        End If

        ' Employee mode uses DarimanaStatus 3. The code box is limited only when the configured
        ' limit is above zero; with 0 it keeps its existing MaxLength.
        If Darimana = "pegawai" Then

            TabControl1.Controls.Remove(TabPageBengkel)

            If var_limit_kode_pegawai > 0 Then
                tbkode.MaxLength = var_limit_kode_pegawai
            End If
            Label17.Visible = True
            ComboBox1.Visible = True
            cbDefault.Visible = True
            PanelPegawai.Visible = True

            Me.Text = "Tambah Pegawai"
            DarimanaStatus = 3
            ' With a message of "Data XXXX tersimpan", this gives "Data Pegawai tersimpan". Every
            ' "XXXX" in the text is replaced.
            PesanSukses = PesanSukses.Replace("XXXX", "Pegawai")
            pesanGagal = pesanGagal.Replace("XXXX", "Pegawai")

            ' Rows of m_satuan with status 2 fill ComboBox1, the list that Label17 captions in
            ' this mode. The whole statement is lowercased before it is run.
            Dim qS As String = "SELECT idrec,nama_satuan FROM m_satuan WHERE STATUS=2 AND aktif=1 ORDER BY nama_satuan ASC"
            qS = qS.ToLower
            Dim dt As New DataTable
            LoadTable(qS, dt)
            ' If the lookup failed, Load stops here. The panels shown above stay visible, but the
            ' target panel and the edit data are not loaded.
            If SuksesKoneksi = False Then
                Exit Sub
            End If
            ComboBox1.DataSource = dt
            ComboBox1.DisplayMember = "nama_satuan"
            ComboBox1.ValueMember = "idrec"
            PanelTarget.Visible = True
        End If

        ' Fleet mode uses DarimanaStatus 4. ComboBox1 then lists drivers instead of positions, and
        ' Label17 is relabelled "Sopir" further down.
        If Darimana = "daftar_armada" Then

            TabControl1.Controls.Remove(TabPageBengkel)
            TabControl1.Controls.Remove(TabPageTeknisi)
            Label17.Visible = True
            ComboBox1.Visible = True

            cbDefault.Visible = True
            PanelPegawai.Visible = True
            Panel13.Visible = True 'Jenis Kendaraan

            Me.Text = "Tambah Armada"
            DarimanaStatus = 4
            PesanSukses = PesanSukses.Replace("XXXX", "Armada")
            pesanGagal = pesanGagal.Replace("XXXX", "Armada")

            ' The driver list is the set of m_supp_cust rows with status 3, the same status code
            ' as employee mode. Only rows whose id_jabatan points to the status-2 m_satuan row
            ' named SOPIR are included.
            Dim qSopir As String = ""
            qSopir &= "SELECT idrec,nama FROM m_supp_cust"
            qSopir &= " WHERE `status`=3 AND aktif=1 and id_jabatan=(select idrec from m_satuan where `status`=2 and upper(nama_satuan)='SOPIR') "
            qSopir &= "  ORDER BY nama ASC"

            qSopir = qSopir.ToLower
            Dim dtSopir As New DataTable
            LoadTable(qSopir, dtSopir)
            If SuksesKoneksi = False Then
                Exit Sub
            End If
            ComboBox1.DataSource = dtSopir
            ComboBox1.DisplayMember = "nama"
            ComboBox1.ValueMember = "idrec"

            'tambahin jenis kendaraan
            Dim qS2 As String = "SELECT idrec,nama_satuan FROM m_satuan WHERE `status`=6 AND aktif=1 ORDER BY nama_satuan ASC"
            qS2 = qS2.ToLower
            Dim dt2 As New DataTable
            LoadTable(qS2, dt2)
            If SuksesKoneksi = False Then
                Exit Sub
            End If

            ComboBox2.DataSource = dt2
            ComboBox2.DisplayMember = "nama_satuan"
            ComboBox2.ValueMember = "idrec"

            ' The vehicle reuses the person fields. For example, the code box is captioned "Plat
            ' No" and the purchase-price field uses Label15, while the panels that do not apply
            ' are hidden.
            Label3.Text = "Plat No"
            Label15.Text = "Harga Beli"
            Label17.Text = "Sopir"
            Label27.Text = "Tanggal Beli"
            Label30.Text = "Tanggal STNK"
            Label31.Text = "Tanggal KIR"
            Panel7.Visible = False
            Panel9.Visible = False
            Panel11.Visible = False
            PanelLevelHarga.Visible = False

        End If

        ' Supplier mode uses DarimanaStatus 2 and loads no lookup lists.
        If Darimana = "supplier" Then
            TabControl1.Controls.Remove(TabPageBengkel)
            TabControl1.Controls.Remove(TabPageTeknisi)
            Me.Text = "Tambah Supplier"
            DarimanaStatus = 2
            PesanSukses = PesanSukses.Replace("XXXX", "Supplier")
            pesanGagal = pesanGagal.Replace("XXXX", "Supplier")
            If var_limit_kode_supplier > 0 Then
                tbkode.MaxLength = var_limit_kode_supplier
            End If
        End If

        ' Customer mode uses DarimanaStatus 1 and removes only the technician tab. The price-level
        ' panel is shown only when the hotel module is off.
        If Darimana = "customer" Then
            LoadLevelHarga()
            TabControl1.Controls.Remove(TabPageTeknisi)

            If Not Modul_Hotel Then
                PanelLevelHarga.Visible = True
            End If

            cbDefault.Visible = True
            If var_limit_kode_customer > 0 Then
                tbkode.MaxLength = var_limit_kode_customer
            End If
            Me.Text = "Tambah Customer"
            DarimanaStatus = 1
            PesanSukses = PesanSukses.Replace("XXXX", "Customer")
            pesanGagal = pesanGagal.Replace("XXXX", "Customer")

            ' Rows with status 5 fill cbTipeKendaraan and rows with status 6 fill
            ' cbJenisKendaraan. In both lists the name is displayed and idrec is the value.
            Dim qtp As String = "SELECT idrec,nama_satuan FROM m_satuan WHERE STATUS=5 AND aktif=1 ORDER BY nama_satuan ASC"
            qtp = qtp.ToLower
            Dim dt3 As New DataTable
            LoadTable(qtp, dt3)
            If SuksesKoneksi = False Then
                Exit Sub
            End If
            cbTipeKendaraan.DataSource = dt3
            cbTipeKendaraan.DisplayMember = "nama_satuan"
            cbTipeKendaraan.ValueMember = "idrec"

            Dim qjk As String = "SELECT idrec,nama_satuan FROM m_satuan WHERE STATUS=6 AND aktif=1 ORDER BY nama_satuan ASC"
            qjk = qjk.ToLower
            Dim dt4 As New DataTable
            LoadTable(qjk, dt4)
            If SuksesKoneksi = False Then
                Exit Sub
            End If
            cbJenisKendaraan.DataSource = dt4
            cbJenisKendaraan.DisplayMember = "nama_satuan"
            cbJenisKendaraan.ValueMember = "idrec"

        End If

        'Edit Data
        If StatusEdit = True Then
            ' The column list is passed to QueriCari together with the table and the condition
            ' "idrec=" & idEdit. When tgl_lahir is '0000-00-00' or NULL, the query returns NOW()
            ' in its place.
            Dim qcust As String = ""
            qcust &= "default_nota,level_harga,kode,nama,kota,alamat,telp1,telp2,telp3,handphone,email,longtitude,langtitude,npwp,ktp"
            qcust &= ",keterangan1,keterangan2,keterangan3,plat_nomer,no_rangka,no_mesin,IF(tgl_lahir='0000-00-00',NOW(),IFNULL(tgl_lahir,NOW())) AS tgl_lahir"
            qcust &= ",ifnull(id_tipekendaraan,0) as id_tipekendaraan,ifnull(id_jeniskendaraan,0) as id_jeniskendaraan,aktif"

            ' When the expedition module is on and the form is in fleet mode, id_jabatan is
            ' matched against a status-3 person's idrec, which yields the driver's name. In every
            ' other case it is matched against m_satuan, which yields the position name.
            If Modul_Expedisi And Darimana = "daftar_armada" Then
                qcust &= ",(select msc.nama from m_supp_cust msc where msc.`status`=3 and msc.idrec=m_supp_cust.id_jabatan) AS sopir"
            Else
                qcust &= ",(SELECT nama_satuan FROM m_satuan WHERE idrec=m_supp_cust.`id_jabatan`) AS nama_satuan"
            End If
            qcust &= ",(SELECT nama_satuan FROM m_satuan WHERE idrec=m_supp_cust.`id_tipekendaraan`) AS nama_tipe"
            qcust &= ",(SELECT nama_satuan FROM m_satuan WHERE idrec=m_supp_cust.`id_jeniskendaraan`) AS nama_jenis"
            ' The target and date columns are selected only for employees and fleet records. The
            ' blocks that read them are guarded by the same mode checks, so other modes never ask
            ' for a column that was not selected.
            If DarimanaStatus = 3 Or Darimana = "daftar_armada" Then
                qcust &= ",tanggal_masuk,tanggal_keluar,target_jasa,target_item,(target_jasa+target_item) as target_total"
                qcust &= ",target_item_hitungan_persen_nom,target_jasa_hitungan_persen_nom,target_item_hitung_nom,target_jasa_hitung_nom,metode_7_hr_bln_thn"
            End If
            qcust = QueriCari(qcust, "m_supp_cust", "idrec=" & idEdit & "", "")
            Dim dt As New DataTable
            LoadTable(qcust, dt)
            If SuksesKoneksi = False Then
                Exit Sub
            End If

            ' If no row matches idEdit, none of the controls are filled.
            If dt.Rows.Count > 0 Then
                tbkode.Text = antiNullString(dt(0)("kode"))
                ' The code, plate number, engine number and frame number are copied into the Awal_
                ' and KodeAwalEdit fields exactly as they were loaded.
                KodeAwalEdit = tbkode.Text
                tbnama.Text = antiNullString(dt(0)("nama"))
                tbkota.Text = antiNullString(dt(0)("kota"))
                tbAlamat.Text = antiNullString(dt(0)("alamat"))

                If antiNullString(dt(0)("tgl_lahir")) = "" Then
                    DateTimePicker1.Value = JamServer
                Else
                    DateTimePicker1.Value = dt(0)("tgl_lahir")
                End If
                ' A stored level of 0, or NULL, is shown as 1. A stored 3 stays 3.
                If antiNullNumber(dt(0)("level_harga")) = 0 Then
                    NumericUpDown1.Value = 1
                Else
                    NumericUpDown1.Value = antiNullNumber(dt(0)("level_harga"))
                End If
                If DarimanaStatus = 3 Then
                    tbTargetItem.Text = Format(antiNullNumber(dt(0)("target_item")), "#,0.###")
                    tbTargetJasa.Text = Format(antiNullNumber(dt(0)("target_jasa")), "#,0.###")
                    tbTotalTarget.Text = Format(antiNullNumber(dt(0)("target_total")), "#,0.###")
                    ' A value of 1 selects the nominal radio button and 2 selects the percent one.
                    ' Any other value leaves both buttons as they were.
                    If antiNullNumber(dt(0)("target_item_hitungan_persen_nom")) = 1 Then
                        Me.rbNomItem.Checked = True
                        Me.rbPersenNom.Checked = False
                    ElseIf antiNullNumber(dt(0)("target_item_hitungan_persen_nom")) = 2 Then
                        Me.rbNomItem.Checked = False
                        Me.rbPersenNom.Checked = True
                    End If
                    If antiNullNumber(dt(0)("target_jasa_hitungan_persen_nom")) = 1 Then
                        Me.rbNomJasa.Checked = True
                        Me.rbPersenJasa.Checked = False
                    ElseIf antiNullNumber(dt(0)("target_jasa_hitungan_persen_nom")) = 2 Then
                        Me.rbNomJasa.Checked = False
                        Me.rbPersenJasa.Checked = True
                    End If

                    tbNomItem.Text = Format(antiNullNumber(dt(0)("target_item_hitung_nom")), "#,0.###")
                    tbNomJasa.Text = Format(antiNullNumber(dt(0)("target_jasa_hitung_nom")), "#,0.###")

                    ' Method codes 1 to 4 map to "7 Hari", "Harian", "Bulan" and "Tahun". Any
                    ' other code leaves cbMetodeTarget unchanged.
                    Dim nilaimetode As Double = antiNullNumber(dt(0)("metode_7_hr_bln_thn"))
                    If nilaimetode = 1 Then
                        Me.cbMetodeTarget.Text = "7 Hari"
                    ElseIf nilaimetode = 2 Then
                        Me.cbMetodeTarget.Text = "Harian"
                    ElseIf nilaimetode = 3 Then
                        Me.cbMetodeTarget.Text = "Bulan"
                    ElseIf nilaimetode = 4 Then
                        Me.cbMetodeTarget.Text = "Tahun"
                    End If

                End If


                tbtelp1.Text = antiNullString(dt(0)("telp1"))
                tbtelp2.Text = antiNullString(dt(0)("telp2"))
                tbtelp3.Text = antiNullString(dt(0)("telp3"))
                tbhandphone.Text = antiNullString(dt(0)("handphone"))
                tbemail.Text = antiNullString(dt(0)("email"))
                tblongtitude.Text = antiNullString(dt(0)("longtitude"))
                tblangtitude.Text = antiNullString(dt(0)("langtitude"))
                tbnpwp.Text = antiNullString(dt(0)("npwp"))
                TBKTP.Text = antiNullString(dt(0)("ktp"))
                tbketerangan1.Text = antiNullString(dt(0)("keterangan1"))
                tbketeragan2.Text = antiNullString(dt(0)("keterangan2"))
                tbketerangan3.Text = antiNullString(dt(0)("keterangan3"))
                ' The driver is chosen by matching its displayed name, while the vehicle kind is
                ' chosen by its id through SelectedValue.
                If Modul_Expedisi And Darimana = "daftar_armada" Then
                    ComboBox1.Text = antiNullString(dt(0)("sopir"))

                    ComboBox2.SelectedValue = CInt(antiNullNumber(dt(0)("id_jeniskendaraan")))
                Else
                    ComboBox1.Text = antiNullString(dt(0)("nama_satuan"))
                End If


                ' The query already turned NULL into 0. The string is then converted implicitly to
                ' Integer before it becomes the selected value.
                Dim idTipeKendaraan As Integer = antiNullString(dt(0)("id_tipekendaraan"))
                cbTipeKendaraan.SelectedValue = idTipeKendaraan

                tbPlatNomer.Text = antiNullString(dt(0)("plat_nomer"))
                Awal_PlatNomer = tbPlatNomer.Text

                tbNoMesin.Text = antiNullString(dt(0)("no_mesin"))
                Awal_NoMesin = tbNoMesin.Text

                tbNoRangka.Text = antiNullString(dt(0)("no_rangka"))
                Awal_NoRangka = tbNoRangka.Text

                Dim idJnsKendaraan As Integer = antiNullString(dt(0)("id_jeniskendaraan"))
                cbJenisKendaraan.SelectedValue = idJnsKendaraan

                ' CheckBox1 shows the active flag. For a new record it is checked instead, in the
                ' Else branch.
                Dim aktif As Boolean = dt(0)("aktif")
                If aktif = True Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If

                ' Only a default_nota of 1 ticks cbDefault; every other value clears it.
                Dim defaultnota As Integer = dt(0)("default_nota")
                If defaultnota = 1 Then
                    cbDefault.Checked = True
                Else
                    cbDefault.Checked = False
                End If

                If Darimana = "daftar_armada" Or Darimana = "pegawai" Then
                    ' A NULL start date or end date leaves its picker at the value it already had.
                    If IsDBNull(dt(0)("tanggal_masuk")) Then
                    Else
                        dtp_pegawai_masuk.Value = dt(0)("tanggal_masuk")
                    End If
                    If IsDBNull(dt(0)("tanggal_keluar")) Then
                    Else
                        dtp_pegawai_keluar.Value = dt(0)("tanggal_keluar")
                    End If
                End If


                If Darimana = "pegawai" Then
                    ' The employee's detail rows are read with each option id resolved to its
                    ' m_satuan name. The three allowance boxes are then filled by looking up fixed
                    ' names such as 'UANG MAKAN', and the first match is used for each.
                    Dim qkom As String = "select `option`,(select nama_satuan from m_satuan where idrec=m_supp_cust_detail.option)as option_name,nilai from m_supp_cust_detail where idsuppcust=" & idEdit
                    Dim dtKom As New DataTable
                    LoadTable(qkom, dtKom)
                    If SuksesKoneksi = False Then
                        Exit Sub
                    End If
                    If dtKom.Rows.Count > 0 Then
                        Dim obj() As DataRow = Nothing
                        obj = dtKom.Select("option_name='UANG MAKAN'")
                        ' When no row has this name, the allowance box keeps its current text.
                        If obj.Length > 0 Then
                            Dim uangmakan As Double = obj(0)("nilai")
                            tbUangMakan.Text = Format(uangmakan, "#,0.###")
                        End If

                        obj = dtKom.Select("option_name='UANG TRANSPORT'")
                        If obj.Length > 0 Then
                            Dim uangtransport As Double = obj(0)("nilai")
                            tbUangTransport.Text = Format(uangtransport, "#,0.###")
                        End If
                        obj = dtKom.Select("option_name='UANG HADIR'")
                        If obj.Length > 0 Then
                            Dim uanghadir As Double = obj(0)("nilai")
                            tbUangHadir.Text = Format(uanghadir, "#,0.###")
                        End If
                    End If
                End If
            End If
        Else
            'jika bukan edit data
            CheckBox1.Checked = True
            ' A new record starts as active, and then clearData1 resets the other inputs.
            clearData1()
        End If

        If initPertamaSelesai = True Then
            If Darimana = "customer" Then
                ' The caption of the price level is computed from NumericUpDown1. In edit mode
                ' that control was already set from the loaded row above.
                Label29.Text = RubahNamaLevelHarga(NumericUpDown1.Value)
            End If
        End If


    End Sub


End Class
