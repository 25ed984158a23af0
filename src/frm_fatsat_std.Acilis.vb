' On load, sizes the form, fills the type and depot combo boxes with fixed choices defaulting to
' the first, loads stock and account lists via Mod_combo, then calls xacilisset.
Imports IXVOZA.DB_INP
Partial Public Class frm_fatsat_std
    Inherits System.Windows.Forms.Form

    Private Sub frm_fatsat_std_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 1016
        Me.Height = 675

        cmbtip.Items.Clear()
        cmbtip.Items.Add("AKR")
        cmbtip.Items.Add("EMT")
        cmbtip.Items.Add("HZM")
        ' Index 0 makes "AKR" the default, matching lblsttip below.
        cmbtip.SelectedIndex = 0

        cmbdepo.Items.Clear()
        cmbdepo.Items.Add("1")
        cmbdepo.Items.Add("2")
        cmbdepo.Items.Add("3")
        cmbdepo.Items.Add("4")
        cmbdepo.Items.Add("5")
        cmbdepo.Items.Add("6")
        cmbdepo.SelectedIndex = 0

        Mod_combo.cmb_yukleakrstok(cmbstok)

        Mod_combo.cmb_yuklechkmstSatici(cmbch)

        lblsttip.Text = "AKR"

        ' Called last, after every combo box is filled and selected.
        xacilisset()
    End Sub

End Class
