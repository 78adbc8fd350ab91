Public Class formAvaibleKamar

    Private Sub formAvaibleKamar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UbahProfileForm(Me)
        dtpMasuk.Value = Date.Today
        dtpKeluar.Value = Date.Today.AddDays(1)
        LoadKamarKosong()
    End Sub

    Private Sub btCari_Click(sender As Object, e As EventArgs) Handles btCari.Click
        LoadKamarKosong()
    End Sub

    ''' <summary>
    ''' Active rooms (status 16) with no booking that is not checked out and overlaps the range, by
    ''' the rule of transakiFormHotel.CekApakahAdaJadwal: a stay leaving on the in date or arriving
    ''' on the out date does not block.
    ''' </summary>
    Sub LoadKamarKosong()
        Dim SqL As String = "select nama_satuan from m_satuan where status=16 and aktif=1 and not exists" _
            & " (select idrec from transaksi_detail where selesai_checkout=0 and idbarang=m_satuan.idrec" _
            & " and tanggal_in < @p1 and tanggal_out > @p0) order by nama_satuan"
        DataGridView1.DataSource = BacaTabel(SqL, dtpMasuk.Value.Date, dtpKeluar.Value.Date)
    End Sub
End Class
