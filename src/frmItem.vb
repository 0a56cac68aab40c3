Imports System.Windows.Forms

''' <summary>
''' Edits either one quick-sale button row or one product-group row. The constructor picks the mode
''' once, and after that the save button and the save logic both read pnlKarta.Enabled to tell which
''' row they work on.
''' </summary>
Public Class frmItem
    Private g_Karta As DataRow
    Private g_Skupina As DataRow
    ''' <summary>
    ''' Kept in the same order as the cmbArea items, because a list index maps straight to the
    ''' stored Area code; reordering either list would save the wrong category.
    ''' </summary>
    Private g_EETAreas() As String = {"Zakl_nepodl_dph", "S_Dani1", "S_Dani2", "S_Dani3", "Cest_Sluz", _
                                      "Pouzit_Zboz1", "Pouzit_Zboz2", "Pouzit_Zboz3", "Urceno_cerp_zuct", "Cerp_zuct"}

    ''' <summary>
    ''' A missing button row, or one whose Zkratka is null, gets blank defaults. The group row is
    ''' read unconditionally. Passing "grdKarty" selects button mode; any other name selects group
    ''' mode.
    ''' </summary>
    Public Sub New(ByVal p_RowKarty As DataRow, ByVal p_RowSkupiny As DataRow, ByVal p_Name As String)
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidat libovolnou inicializaci po volání InitializeComponent().
        cmbBarva.Items.AddRange(System.Enum.GetNames(GetType(System.Drawing.KnownColor)))

        cmbArea.Items.AddRange(New Object() {"Osvobozeno od daně", "Základní sazba", "1. snížená sazba", "2. snížená sazba", _
                                           "Cestovní služba", _
                                               "Použité zboží - základní sazba", "Použité zboží - 1. snížená sazba", _
                                               "Použité zboží - 2. snížená sazba", "Platby k následnému čerpání", _
                                               "Následné čerpání"})

        g_Karta = p_RowKarty
        If g_Karta IsNot Nothing AndAlso Not IsDBNull(g_Karta("Zkratka")) Then
            txtNazev.Text = g_Karta("Zkratka")
            txtPopis.Text = g_Karta("Popis")
            txtValue.Text = g_Karta("Value")
            cmbBarva.SelectedItem = g_Karta("Color")
            ' IndexOf returns -1 when the stored Area is not in g_EETAreas, which leaves the combo
            ' with no selection.
            cmbArea.SelectedIndex = Array.IndexOf(g_EETAreas, g_Karta("Area"))
        Else
            txtNazev.Text = ""
            txtPopis.Text = ""
            txtValue.Text = ""
            ' Setting the initial texts fires the TextChanged handlers, so the save button's state
            ' and the preview are refreshed here.
            cmbBarva.SelectedItem = "Gainsboro"
            cmbArea.SelectedIndex = 0
        End If
        g_Skupina = p_RowSkupiny
        txtSkupinaNazev.Text = g_Skupina("Zkratka")
        txtSkupinaPopis.Text = g_Skupina("Popis")
        If p_Name = "grdKarty" Then
            pnlArea.Enabled = False
            pnlKarta.Enabled = True
            btnTlacitko.Visible = True
        Else
            pnlArea.Enabled = True
            pnlKarta.Enabled = False
            btnTlacitko.Visible = False
        End If
        ' The texts above were set before the mode, so the save button is judged again for it.
        txt_TextChanged(Nothing, EventArgs.Empty)
    End Sub
    Private Sub cmbBarva_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBarva.SelectedIndexChanged
        ' Items come from KnownColor names, so FromName resolves every choice to a real colour for
        ' the preview button.
        btnTlacitko.BackColor = System.Drawing.Color.FromName(CType(cmbBarva.SelectedItem, String))
    End Sub

    ''' <summary>
    ''' Tooltip text is the description, or the caption if the description is blank, plus the price
    ''' on a new line when it is nonzero; txtValue changes don't trigger this.
    ''' </summary>
    Private Sub txtNazev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNazev.TextChanged _
                                                                          , txtPopis.TextChanged
        Dim l_tipText As String = txtNazev.Text
        If txtPopis.Text.Trim <> "" Then
            l_tipText = txtPopis.Text
        End If
        If txtValue.Value <> 0 Then
            l_tipText &= ControlChars.CrLf & txtValue.Text
        End If
        ToolTip.SetToolTip(btnTlacitko, l_tipText)
        btnTlacitko.Text = txtNazev.Text
    End Sub

    ''' <summary>
    ''' Only the row for the active mode is written. The caller sees the changes in its own DataRow
    ''' once the dialog returns OK.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If pnlKarta.Enabled Then
            g_Karta("Zkratka") = txtNazev.Text
            g_Karta("Popis") = txtPopis.Text
            g_Karta("Value") = txtValue.Text
            g_Karta("Color") = cmbBarva.SelectedItem
            ' A stored Area that is not in the list (none, for example) stays until one is chosen.
            If cmbArea.SelectedIndex >= 0 Then g_Karta("Area") = g_EETAreas(cmbArea.SelectedIndex)
        Else
            g_Skupina("Zkratka") = txtSkupinaNazev.Text
            g_Skupina("Popis") = txtSkupinaPopis.Text
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Save is enabled only while the active mode's caption is non-blank; the designer starts it
    ''' disabled.
    ''' </summary>
    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.TextChanged _
                                                                                   , txtNazev.TextChanged, txtSkupinaNazev.TextChanged, txtSkupinaPopis.TextChanged
        If pnlKarta.Enabled Then
            btnSave.Enabled = txtNazev.Text.Trim <> ""
        Else
            btnSave.Enabled = txtSkupinaNazev.Text.Trim <> ""

        End If
    End Sub
End Class
