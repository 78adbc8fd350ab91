Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queri daftar laporan untuk DariMana (dipanggil loadnya1 bila queri master dan transaksi kosong); "" bila bukan laporan.
    ''' </summary>
    Private Function QueriDaftarLaporan() As String
        Return ""
    End Function

    ''' <summary>
    ''' Dipanggil loadnya1 setelah daftar dimuat dan ditampilkan.
    ''' </summary>
    Private Sub OlahHasilDaftar()
    End Sub

End Class
