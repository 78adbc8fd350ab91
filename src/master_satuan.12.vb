Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queri daftar transaksi untuk DariMana (dipanggil loadnya1 bila QueriDaftarMaster kosong); "" bila bukan daftar transaksi.
    ''' </summary>
    Private Function QueriDaftarTransaksi() As String
        Return ""
    End Function

End Class
