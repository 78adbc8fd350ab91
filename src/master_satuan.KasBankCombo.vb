' Hands the cbKasBankFilter combo and a new, empty DataTable to isiComboKasbank_module.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Data.Odbc

Partial Public Class master_satuan
    Inherits System.Windows.Forms.Form

    Sub isiComboKasbank()
        Dim dt As New DataTable
        Call isiComboKasbank_module(cbKasBankFilter, dt)
    End Sub
End Class
