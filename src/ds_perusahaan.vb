Partial Class ds_perusahaan
End Class
