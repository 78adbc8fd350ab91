Public Class enum_global
    'jenis nota untuk CetakStrukPOS (mod_print)
    Public Enum enum_kode_transaksi
        jual = 1
        beli = 2
        retur_jual = 5
        retur_beli = 6
        order_beli = 9
        order_jual = 10
    End Enum
End Class
