' Resets the customer form's text inputs, vehicle fields and two checkboxes to a blank starting
' state for a new entry.
Partial Public Class tambah_customer
    Inherits System.Windows.Forms.Form

    Public Sub clearData1()
        tbkode.Text = ""
        tbnama.Text = ""
        tbkota.Text = ""
        tbAlamat.Text = ""
        tbtelp1.Text = ""
        tbtelp2.Text = ""
        tbtelp3.Text = ""
        tbhandphone.Text = ""
        tbemail.Text = ""
        tblongtitude.Text = ""
        tblangtitude.Text = ""
        tbnpwp.Text = ""
        TBKTP.Text = ""
        tbketerangan1.Text = ""
        tbketeragan2.Text = ""
        ' Unlike the other inputs, CheckBox1 is reset to checked rather than cleared.
        CheckBox1.Checked = True
        cbDefault.Checked = False

        tbNoMesin.Text = ""
        tbNoRangka.Text = ""
        ' Clearing Text leaves the combo box's item list in place.
        cbTipeKendaraan.Text = ""
        tbPlatNomer.Text = ""
    End Sub

End Class
