' Declares the controls of a Windows Forms window class, plus one data table field. The controls
' are text boxes, combo boxes, numeric up-downs, check boxes, radio buttons, a checked list box,
' panels, buttons, a tab control with tab pages, a DataGridView and typed grid columns. Each
' control sits in a Friend WithEvents field, so handlers in the class that use Handles clauses
' follow whichever instance the field holds, and code elsewhere in the assembly can read or set
' the controls directly. The DesignerGenerated attribute marks these declarations as maintained by
' the Windows Forms designer, which rewrites them when the form is edited there.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class opsion
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' In Visual Basic a WithEvents field is a property: assigning a new control to it detaches
    ''' every Handles-clause handler from the old control and attaches it to the new one, and
    ''' assigning Nothing leaves those handlers attached to nothing, so replacing a control at run
    ''' time must go through the field.
    ''' </summary>
    Friend WithEvents tb3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tb5 As System.Windows.Forms.TextBox
    Friend WithEvents tb4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A Button raises Click both when pressed and when its PerformClick method is called, so any
    ''' code that triggers it that way runs the same handler as a mouse press.
    ''' </summary>
    Friend WithEvents btTutup As System.Windows.Forms.Button
    Friend WithEvents btSimpan As System.Windows.Forms.Button
    ''' <summary>
    ''' The tab control's Selecting event fires before the selected page changes and can cancel the
    ''' switch, while SelectedIndexChanged fires after it; SelectedIndex is -1 only when the control
    ''' has no pages.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Controls on a tab page that has never been shown may not have their window handles created
    ''' yet, so code that reads values or data bindings on an unvisited page can see them before
    ''' they are fully populated.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A NumericUpDown keeps its Value as a Decimal inside Minimum to Maximum, which default to 0
    ''' and 100. Assigning a Value outside that range throws ArgumentOutOfRangeException, so loading
    ''' a stored number of 150 fails unless Maximum is at least 150. Typed text is clamped into
    ''' range when it is validated.
    ''' </summary>
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' With the default DropDown style a combo box accepts typed text that matches no item, so Text
    ''' can hold a value while SelectedIndex is -1 and SelectedItem is Nothing; code reading these
    ''' boxes must choose which of the two it trusts.
    ''' </summary>
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ComboBox42 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox41 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox33 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox34 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox35 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox36 As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ComboBox38 As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ComboBox39 As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents ComboBox40 As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Visible or Enabled on a Panel applies to every control placed inside it, so one
    ''' assignment can show, hide, enable or disable a whole group.
    ''' </summary>
    Friend WithEvents PanelBengkelSetting As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    ''' <summary>
    ''' These are TextBox fields; unless Multiline is set a TextBox keeps a single line, and
    ''' MaxLength, 32767 by default, limits what the user can type but not what code assigns to
    ''' Text.
    ''' </summary>
    Friend WithEvents tbfooter3 As System.Windows.Forms.TextBox
    Friend WithEvents tbfooter2 As System.Windows.Forms.TextBox
    Friend WithEvents tbfooter1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents tbnamahjual5 As System.Windows.Forms.TextBox
    Friend WithEvents tbnamahjual3 As System.Windows.Forms.TextBox
    Friend WithEvents tbnamahjual4 As System.Windows.Forms.TextBox
    Friend WithEvents tbnamahjual2 As System.Windows.Forms.TextBox
    Friend WithEvents tbnamahjual1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons placed directly in the same container clear each other automatically, so at
    ''' most one in a container is checked; buttons in different panels are independent even when
    ''' they sit next to each other on screen.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code assigns it while loading
    ''' settings, so a handler cannot tell a user click from a programmatic load without extra
    ''' state.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox43 As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Value is a Decimal, so reading it into an Integer needs an explicit conversion, which rounds
    ''' a fractional value; DecimalPlaces only changes how the number is displayed, not what Value
    ''' stores.
    ''' </summary>
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox45 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox44 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' With DecimalPlaces at 0 and Increment at 1, each arrow press changes the value by one whole
    ''' unit. For example, 11 becomes 12, and it stops at Maximum instead of wrapping to Minimum.
    ''' </summary>
    Friend WithEvents nudJamCheckout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TabPoin As System.Windows.Forms.TabPage
    Friend WithEvents Label72 As System.Windows.Forms.Label
    ''' <summary>
    ''' These four up-downs hold plain Decimal quantities; if any value is ever used as a divisor, a
    ''' Value of 0, which the default Minimum allows, makes Decimal division throw
    ''' DivideByZeroException.
    ''' </summary>
    Friend WithEvents nud_tukar_poin As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_tukar_rupiah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents nud_dapat_poin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents NUD_Rupiah_Poin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checked reports only True or False; when ThreeState is enabled, CheckState also
    ''' distinguishes the Indeterminate state, which Checked reports as True.
    ''' </summary>
    Friend WithEvents cb_kategori_poin As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ItemCheck on a CheckedListBox fires before the item's state changes, so inside that handler
    ''' CheckedItems and CheckedIndices still show the old state and e.NewValue holds the incoming
    ''' one; CheckedItems is reliable only after the event returns.
    ''' </summary>
    Friend WithEvents checklistDaftarKategori As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabCicilan As System.Windows.Forms.TabPage
    Friend WithEvents TabModul As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The column fields below are DataGridViewColumn objects, so code can compare e.ColumnIndex
    ''' with a column's Index or read cells by column instead of by a hard-coded position, and this
    ''' stays correct if columns are reordered.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents tabDatabase As System.Windows.Forms.TabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TabSistem As System.Windows.Forms.TabPage
    Friend WithEvents nud_limit_kodepegawai As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbLimitKodePegawai As System.Windows.Forms.CheckBox
    Friend WithEvents nud_limit_kodecustomer As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbLimitKodeCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents nud_limit_kodesupplier As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbLimitKodeSupplier As System.Windows.Forms.CheckBox
    Friend WithEvents nud_limit_kodebarang As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbLimitKodeBarang As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A DataGridViewTextBoxColumn shows each cell's Value as text, and a cell's Value can be
    ''' Nothing or DBNull.Value for rows whose source field is empty, so converting a cell must
    ''' handle both before calling ToString or a numeric conversion.
    ''' </summary>
    Friend WithEvents dgvcabang_idcabang As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_kode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_nama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_alamat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_telp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_keterangan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_kodenota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_hurufnota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_namafilelogo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_ip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_userdb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_passdb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama_db As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_portdb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvcabang_networkname As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box cell commits its new value only when the cell leaves edit mode, so
    ''' CellValueChanged fires late unless CommitEdit is called from CurrentCellDirtyStateChanged;
    ''' the value is a Boolean, or a CheckState when ThreeState is on.
    ''' </summary>
    Friend WithEvents dgvcabang_aktif As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Pressing a cell of a button column raises the grid's CellContentClick and CellClick events,
    ''' not a Button.Click. A handler must check both that e.ColumnIndex equals this column's Index
    ''' and that e.RowIndex is at least 0, because a header click reports a row index of -1.
    ''' </summary>
    Friend WithEvents btHapus As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents kolom_footer1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kolom_footer2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kolom_footer3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents default_kolom As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level declares a Private field, and it has no WithEvents, so no Handles clause
    ''' can attach to its events. Because it is declared without New, it stays Nothing until a table
    ''' is assigned, and any member access before then throws NullReferenceException.
    ''' </summary>
    Dim dtKategori As DataTable

End Class
