Imports System.Security.Cryptography.X509Certificates
Imports System.Xml
Imports System.Text
Imports System.IO
Imports System.Globalization

''' <summary>
''' Edits the till's settings, the tax categories allowed for entry, and the quick-sale groups and
''' items, then saves them all when Save is clicked. Load copies My.Settings into the controls and
''' finds the stored certificate by serial number. A caller fills DtsParametry from the buttons XML
''' through Fill, and both grids show those two tables. btnSave_Click writes the controls back to
''' settings and rebuilds UserButton.XML from the tables. CheckSave enables Save only once the IDs,
''' a printer and a certificate are all present, so every path that changes one of them calls it.
''' </summary>
Public Class frmParams

    ''' <summary>
    ''' The signing certificate currently chosen; while it is Nothing, CheckSave keeps Save
    ''' disabled.
    ''' </summary>
    Private g_Certifikat As X509Certificate2
    ''' <summary>
    ''' The control whose tooltip was last shown, so ctrl_GotFocus can hide it before showing the
    ''' next one.
    ''' </summary>
    Private g_LastSender As Object

#Region "Form"
    Private Sub frmParams_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtID_Provoz.Text = My.Settings.ID_Provozovny
        txtID_Pokl.Text = My.Settings.ID_Pokladny

        For Each printer As Object In Drawing.Printing.PrinterSettings.InstalledPrinters
            cmbPrinter.Items.Add(printer)
        Next

        ' If the saved name is not among the installed printers, nothing is selected and Save
        ' stays disabled until the user picks one.
        If My.Settings.SelectedPrinter <> "" Then
            cmbPrinter.SelectedItem = My.Settings.SelectedPrinter
        End If

        nudTimeout.Value = My.Settings.RequestTimeout
        nudResend.Value = My.Settings.ResendTimeOut
        ' Setting Checked raises chkPlayGroung_CheckedChanged, which sets the timeout minimum for
        ' the chosen mode.
        chkPlayGroung.Checked = My.Settings.PlayGround
        ' "Ok" locks the test/live choice, and "Small" removes the quick-button tab.
        If My.Settings.cAktivace = "Ok" Then
            chkPlayGroung.Enabled = False
        End If
        If My.Settings.cAktivace = "Small" Then
            chkBigInterface.Checked = False
            chkBigInterface.Enabled = False
            TabControl1.TabPages.Remove(Me.TabPage3)
        End If

        chkBigInterface.Checked = My.Settings.BigInterface
        txtUctenkaHeader.Text = My.Settings.UctenkaHeader
        txtUctenkaFooter.Text = My.Settings.UctenkaFooter

        txtCertifikat.Text = ""

        If My.Settings.VerticalPrint Then
            rbtVertical.Checked = True
        Else
            rbtHorizontal.Checked = True
        End If

        If My.Settings.ID_Cert <> "" Then
            Try
                ' The certificate is looked up in the current user's personal store by the serial
                ' number btnSave_Click stored; if the lookup fails or finds nothing, the box stays
                ' empty and Save stays disabled.
                Dim v_Store As X509Store = New X509Store(StoreName.My, StoreLocation.CurrentUser)
                v_Store.Open(OpenFlags.OpenExistingOnly)

                Dim v_List As X509Certificate2Collection = v_Store.Certificates.Find(X509FindType.FindBySerialNumber, My.Settings.ID_Cert, False)
                If Not v_List Is Nothing AndAlso v_List.Count > 0 Then
                    txtCertifikat.Text = v_List(0).Subject
                    g_Certifikat = v_List(0)
                End If
            Catch ex As Exception
            End Try
        Else
            g_Certifikat = Nothing
        End If

        chkP1.Checked = My.Settings.p_Zakl_nepodl_dph
        chkP2.Checked = My.Settings.p_S_Dani1
        chkP3.Checked = My.Settings.p_S_Dani2
        chkP4.Checked = My.Settings.p_S_Dani3
        chkP5.Checked = My.Settings.p_Cest_Sluz
        chkP6.Checked = My.Settings.p_Pouzit_Zboz1
        chkP7.Checked = My.Settings.p_Pouzit_Zboz2
        chkP8.Checked = My.Settings.p_Pouzit_Zboz3
        chkP9.Checked = My.Settings.p_Urceno_cerp_zuct
        chkP10.Checked = My.Settings.p_Cerp_zuct

        ' The TextChanged events raised above ran before the certificate was loaded, so the check
        ' is repeated here with the final state.
        CheckSave(Me.txtID_Provoz, New EventArgs)
        ' The event only fires when Checked actually changes, so this call makes sure the tab and
        ' the receipt text boxes match the loaded value.
        chkBigInterface_CheckedChanged(chkBigInterface, New EventArgs)

    End Sub

    ' Uklada hodnoty
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        My.Settings.ID_Provozovny = txtID_Provoz.Text
        My.Settings.ID_Pokladny = txtID_Pokl.Text

        ' The combo holds printer names as strings, so CStr gives back the name that Load matches
        ' against the installed printers.
        My.Settings.SelectedPrinter = CStr(cmbPrinter.SelectedItem)

        My.Settings.RequestTimeout = nudTimeout.Value
        ' The resend interval is stored as whole minutes, while the timeout keeps its one decimal
        ' place.
        My.Settings.ResendTimeOut = Convert.ToInt32(nudResend.Value)

        My.Settings.PlayGround = chkPlayGroung.Checked
        If g_Certifikat Is Nothing Then
            My.Settings.ID_Cert = ""
        Else
            My.Settings.ID_Cert = g_Certifikat.SerialNumber
        End If

        My.Settings.VerticalPrint = rbtVertical.Checked
        My.Settings.BigInterface = chkBigInterface.Checked

        ' Lines joined with CR LF: under Mono a typed line break is LF alone.
        My.Settings.UctenkaHeader = String.Join(vbCrLf, txtUctenkaHeader.Lines)
        My.Settings.UctenkaFooter = String.Join(vbCrLf, txtUctenkaFooter.Lines)
        My.Settings.Save()

        ' Uloz hodnoty
        My.Settings.SaveAppSettings("p_Zakl_nepodl_dph", (chkP1.Checked.ToString))
        ' Each flag is stored as the text "True" or "False".
        My.Settings.SaveAppSettings("p_S_Dani1", (chkP2.Checked.ToString))
        My.Settings.SaveAppSettings("p_S_Dani2", (chkP3.Checked.ToString))
        My.Settings.SaveAppSettings("p_S_Dani3", (chkP4.Checked.ToString))
        My.Settings.SaveAppSettings("p_Cest_Sluz", (chkP5.Checked.ToString))
        My.Settings.SaveAppSettings("p_Pouzit_Zboz1", (chkP6.Checked.ToString))
        My.Settings.SaveAppSettings("p_Pouzit_Zboz2", (chkP7.Checked.ToString))
        My.Settings.SaveAppSettings("p_Pouzit_Zboz3", (chkP8.Checked.ToString))
        My.Settings.SaveAppSettings("p_Urceno_cerp_zuct", (chkP9.Checked.ToString))
        My.Settings.SaveAppSettings("p_Cerp_zuct", (chkP10.Checked.ToString))

        Dim v_Sb As StringBuilder = New StringBuilder
        v_Sb.AppendLine("<?xml version=""1.0"" encoding=""utf-8""?>")
        v_Sb.AppendLine("<Buttons>")
        ' Each group becomes a Section, and its items become Button elements inside it, in the
        ' same attribute layout that Fill reads.
        For Each v_DR As dtsEET.tblSkupinyRow In Me.DtsParametry.tblSkupiny.Rows
            ' Free text is escaped so characters such as & or < in a name cannot break the XML.
            v_Sb.AppendLine(String.Format("<Section Id=""{0}"" Name=""{1}"" Text=""{2}"">", v_DR.Id_tblSkupiny, System.Security.SecurityElement.Escape(v_DR.Zkratka), System.Security.SecurityElement.Escape(v_DR.Popis)))
            Dim results() As DataRow = Me.DtsParametry.tblKarty.Select("Id_tblSkupiny='" + v_DR("Id_tblSkupiny") + "'")
            For Each v_DRK As dtsEET.tblKartyRow In results
                If v_DRK.Id_tblSkupiny = v_DR.Id_tblSkupiny Then
                    ' Zkratka goes in the Text attribute and Popis becomes the element's inner
                    ' text, which mirrors how Fill maps them back.
                    v_Sb.AppendLine(String.Format("<Button Id=""{0}"" Color=""{1}"" Status=""{6}"" Area=""{2}"" Value=""{3}"" Text=""{4}"">{5}</Button>",
                                                              v_DRK.Id_tblKarty, v_DRK.Color, v_DRK.Area, v_DRK.Value.ToDottedDecimal, System.Security.SecurityElement.Escape(v_DRK.Zkratka), System.Security.SecurityElement.Escape(v_DRK.Popis), v_DRK.Status))
                End If
            Next
            v_Sb.AppendLine("</Section>")
        Next
        v_Sb.AppendLine("</Buttons>")
        File.WriteAllText(Path.Combine(Application.StartupPath, "UserButton.XML"), v_Sb.ToString)

        Me.Close()
    End Sub

    Private Sub btnCertifikat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCertifikat.Click

        Dim v_Store As X509Store = New X509Store(StoreName.My, StoreLocation.CurrentUser)
        v_Store.Open(OpenFlags.OpenExistingOnly)

        Dim Certs As X509Certificate2Collection


        ' "VYBER" is a named store that is emptied and refilled on every click, so the picker only
        ' offers the current set of suitable certificates. Under Mono Certificates is the store's
        ' own list, which RemoveRange changes while it goes through it, so a copy is passed.
        Dim store As X509Store = New X509Store("VYBER")
        store.Open(OpenFlags.ReadWrite)
        store.RemoveRange(New X509Certificate2Collection(store.Certificates))

        Dim newCerts As X509Certificate2Collection = New X509Certificate2Collection
        For Each oCert As X509Certificate2 In v_Store.Certificates
            ' A certificate is kept only if it has not expired as of today, is already valid, has
            ' a private key for signing, and its issuer contains the tax authority's name.
            If oCert.NotAfter >= Now.Date AndAlso oCert.NotBefore < Now AndAlso oCert.HasPrivateKey AndAlso oCert.Issuer.Contains("Generální finanční ředitelství") Then
                newCerts.Add(oCert)
            End If
        Next
        store.AddRange(newCerts)

        Certs = X509Certificate2UI.SelectFromCollection(store.Certificates, "Certifikáty", "Vyberte certifikát pro podpis", X509SelectionFlag.SingleSelection)

        ' Cancelling returns an empty collection, so the previous certificate stays in place; the
        ' second check compares against the current time rather than just the date.
        If Certs.Count = 1 AndAlso Certs(0).NotAfter >= Now Then
            txtCertifikat.Text = Certs(0).Subject
            g_Certifikat = Certs(0)
        End If

        CheckSave(sender, e)

    End Sub

#End Region

#Region "XML"

    ''' <summary>
    ''' Handler for the "Změň skupinu" submenu items built in Fill, which moves the selected item
    ''' into another group.
    ''' </summary>
    Private Sub ZmenaClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim v_DRK As DataRow = grdKarty.CurrentDataRow
        ' Each submenu item is named "itm" plus the group Id, so dropping the first three
        ' characters gives the Id, for example "itm000003" gives "000003".
        v_DRK("Id_tblSkupiny") = sender.name.substring(3)
        grdKarty.Refresh()
    End Sub

    ''' <summary>
    ''' Replaces both tables with the content of a Buttons document and adds one "Změň skupinu"
    ''' submenu entry per section.
    ''' </summary>
    Public Sub Fill(ByVal p_Doc As XmlDocument)
        Me.DtsParametry.tblSkupiny.Rows.Clear()
        Me.DtsParametry.tblKarty.Rows.Clear()
        For Each v_SubTab As XmlElement In p_Doc.SelectNodes("Buttons/Section")
            ' The order of the values must match the column order of tblSkupiny: Name maps to
            ' Zkratka, Text to Popis, then Id.
            Me.DtsParametry.tblSkupiny.Rows.Add(New Object() {v_SubTab.Attributes("Name").Value,
                                                    v_SubTab.Attributes("Text").Value, _
                                                    v_SubTab.Attributes("Id").Value})
            Dim v_Txt As String = v_SubTab.Attributes("Text").Value
            ' A section with blank Text is shown in the menu under its Name.
            If v_Txt.Trim = "" Then v_Txt = v_SubTab.Attributes("Name").Value
            Dim v_Itm As New ToolStripMenuItem(v_Txt, Nothing, AddressOf ZmenaClick, "itm" & v_SubTab.Attributes("Id").Value)
            Me.itmZmena.DropDownItems.Add(v_Itm)
            For Each v_ElementKarta As XmlElement In v_SubTab.SelectNodes("Button")
                ' Values are given in tblKarty column order: Color, Area, Value, Zkratka, Popis,
                ' item Id, group Id, Status.
                Me.DtsParametry.tblKarty.Rows.Add(New Object() {v_ElementKarta.Attributes("Color").Value,
                                                    v_ElementKarta.Attributes("Area").Value,
                                                    v_ElementKarta.Attributes("Value").Value.Replace(".", NumberFormatInfo.CurrentInfo.NumberDecimalSeparator),
                                                    v_ElementKarta.Attributes("Text").Value, _
                                                    v_ElementKarta.InnerText, _
                                                    v_ElementKarta.Attributes("Id").Value, _
                                                    v_SubTab.Attributes("Id").Value, _
                                                    v_ElementKarta.Attributes("Status").Value})
            Next
        Next
    End Sub

#End Region


#Region " Kontrola a gridy"
    ''' <summary>
    ''' Also wired to the ID boxes and the printer combo, so the Save button updates as the user
    ''' types.
    ''' </summary>
    Private Sub CheckSave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID_Provoz.TextChanged, txtID_Pokl.TextChanged, cmbPrinter.SelectedIndexChanged
        If txtID_Provoz.Text.Trim = "" Then
            btnSave.Enabled = False
            Exit Sub
        End If
        If txtID_Pokl.Text.Trim = "" Then
            btnSave.Enabled = False
            Exit Sub
        End If
        If g_Certifikat Is Nothing Then
            btnSave.Enabled = False
            Exit Sub
        End If
        If cmbPrinter.SelectedItem = "" Then
            btnSave.Enabled = False
            Exit Sub
        End If
        btnSave.Enabled = True
    End Sub

    Private Sub grdSkupiny_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grdSkupiny.SelectionChanged
        If grdSkupiny.CurrentRow Is Nothing Then Exit Sub
        ' The group abbreviated "Standard" cannot be edited.
        Dim b_Standard As Boolean = DirectCast(grdSkupiny.CurrentRow.DataBoundItem.row, dtsEET.tblSkupinyRow).Zkratka = "Standard"
        itmS_Oprav.Enabled = Not b_Standard
        ' Filters the item grid to the items of the selected group.
        bsKarty.Filter = "Id_tblSkupiny='" + grdSkupiny.CurrentDataRow("Id_tblSkupiny") + "'"
    End Sub

    Private Sub itmOprav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmOprav.Click, itmS_Oprav.Click
        ' One handler serves both context menus, and the grid that opened the menu decides whether
        ' a group or an item is edited.
        Dim v_grid As DataGridView = DirectCast(DirectCast(DirectCast(sender, ToolStripMenuItem).Owner, ContextMenuStrip).SourceControl, DataGridView)
        If v_grid.Name = "grdSkupiny" Then
            Using v_frmItem As New frmItem(Nothing, grdSkupiny.CurrentDataRow, "grdSkupiny")
                v_frmItem.ShowDialog()
                grdSkupiny.Refresh()
            End Using
        Else
            Using v_frmItem As New frmItem(grdKarty.CurrentDataRow, grdSkupiny.CurrentDataRow, "grdKarty")
                v_frmItem.ShowDialog()
                grdKarty.Refresh()
            End Using
        End If
    End Sub

    Private Sub itmPridej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmPridej.Click, itmS_Pridej.Click
        Dim v_grid As DataGridView = DirectCast(DirectCast(DirectCast(sender, ToolStripMenuItem).Owner, ContextMenuStrip).SourceControl, DataGridView)
        If v_grid.Name = "grdSkupiny" Then
            Dim v_DR As dtsEET.tblSkupinyRow = DirectCast(DtsParametry.tblSkupiny.NewRow, dtsEET.tblSkupinyRow)
            ' A new Id is the current maximum plus one, padded to six digits, for example "000007"
            ' gives "000008".
            Dim v_ID As Object = DtsParametry.tblSkupiny.Compute("Max(ID_tblSkupiny)", Nothing)
            v_DR("Id_tblSkupiny") = (Val(v_ID) + 1).ToString.PadLeft(6, "0"c)
            Using v_frmItem As New frmItem(Nothing, v_DR, "grdSkupiny")
                Dim v_DialogResult As DialogResult
                v_DialogResult = v_frmItem.ShowDialog()
                ' The new row is added to the table only when the dialog returns OK; otherwise it
                ' is dropped.
                If v_DialogResult = Windows.Forms.DialogResult.OK Then
                    DtsParametry.tblSkupiny.Rows.Add(v_DR)
                End If
                grdSkupiny.Refresh()
            End Using
        Else
            Dim v_DR As dtsEET.tblKartyRow = DirectCast(DtsParametry.tblKarty.NewRow, dtsEET.tblKartyRow)
            Dim v_ID As Object = DtsParametry.tblKarty.Compute("Max(ID_tblKarty)", Nothing)
            ' With no items yet, numbering starts from 100, so the first Id is "000101".
            If IsDBNull(v_ID) Then v_ID = "100"
            v_DR.Status = "Active"
            v_DR.Id_tblKarty = (Val(v_ID) + 1).ToString.PadLeft(6, "0"c)
            ' A new item belongs to the group currently selected in grdSkupiny.
            v_DR.Id_tblSkupiny = CStr(grdSkupiny.CurrentDataRow("Id_tblSkupiny"))

            Using v_frmItem As frmItem = New frmItem(v_DR, grdSkupiny.CurrentDataRow, "grdKarty")
                Dim v_DialogResult As DialogResult
                v_DialogResult = v_frmItem.ShowDialog
                If v_DialogResult = Windows.Forms.DialogResult.OK Then
                    DtsParametry.tblKarty.Rows.Add(v_DR)
                End If
                grdSkupiny.Focus()
                grdKarty.Refresh()
            End Using
        End If
    End Sub

    Private Sub itmZrus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmZrus.Click
        Dim v_grid As DataGridView = DirectCast(DirectCast(DirectCast(sender, ToolStripMenuItem).Owner, ContextMenuStrip).SourceControl, DataGridView)
        ' Switches Status between "Active" and an empty string; items that are not active are
        ' still saved with their Status.
        grdKarty.CurrentDataRow("Status") = IIf(grdKarty.CurrentDataRow("Status") = "Active", "", "Active")
        grdKarty.Refresh()
    End Sub

    Private Sub grdKarty_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles grdKarty.CellFormatting
        ' Items that are not active are shown struck through, based on the hidden Status column.
        If grdKarty.Rows(e.RowIndex).Cells("colStatus").Value <> "Active" Then
            e.CellStyle.Font = New Font(e.CellStyle.Font.Name, e.CellStyle.Font.Size, e.CellStyle.Font.Style Or Drawing.FontStyle.Strikeout)
        End If
    End Sub

    Private Sub grdKarty_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdKarty.SelectionChanged
        ' Editing, moving and toggling an item need a current row, so they are disabled when the
        ' grid has none.
        Dim v_NoRow As Boolean = grdKarty.CurrentDataRow Is Nothing
        itmOprav.Enabled = Not v_NoRow
        itmZmena.Enabled = Not v_NoRow
        itmZrus.Enabled = Not v_NoRow
    End Sub

#End Region

#Region " Prepinace pro testovaci prostredi a BigInterface"

    Private Sub chkPlayGroung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayGroung.CheckedChanged
        If Not chkPlayGroung.Checked Then
            ' In live mode the timeout cannot go below 2 seconds, and a lower value is raised to
            ' this minimum; in test mode it may go down to 0.
            nudTimeout.Minimum = 2
        Else
            nudTimeout.Minimum = 0
        End If
    End Sub

    Private Sub chkBigInterface_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBigInterface.CheckedChanged
        If chkBigInterface.Checked Then
            ' The check stops the tab from being added twice.
            If TabControl1.TabPages.Item("TabPage3") Is Nothing Then
                Me.TabControl1.TabPages.Add(Me.TabPage3)
            End If
            txtUctenkaHeader.Enabled = True
            txtUctenkaFooter.Enabled = True
        Else
            Me.TabControl1.TabPages.Remove(Me.TabPage3)
            txtUctenkaHeader.Enabled = False
            txtUctenkaFooter.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the focused control's tooltip without waiting for the mouse, so keyboard users see the
    ''' hints too.
    ''' </summary>
    Private Sub ctrl_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkP1.GotFocus, chkP10.GotFocus, chkP2.GotFocus, chkP3.GotFocus, chkP4.GotFocus, chkP5.GotFocus, chkP6.GotFocus, chkP7.GotFocus, chkP8.GotFocus, chkP9.GotFocus, chkBigInterface.GotFocus, chkPlayGroung.GotFocus, btnCertifikat.GotFocus, nudResend.GotFocus, nudTimeout.GotFocus, rbtHorizontal.GotFocus, rbtVertical.GotFocus, txtUctenkaFooter.GotFocus, txtUctenkaHeader.GotFocus, txtID_Pokl.GotFocus, txtID_Provoz.GotFocus, cmbPrinter.GotFocus
        If Not g_LastSender Is Nothing Then ToolTip1.Hide(DirectCast(g_LastSender, IWin32Window))
        ' The tip is placed just below the control, at a y offset equal to the control's height,
        ' and hides after 1000 ms.
        ToolTip1.Show(ToolTip1.GetToolTip(DirectCast(sender, Control)), DirectCast(sender, IWin32Window), 0, sender.height, 1000)
        g_LastSender = sender
    End Sub

#End Region

End Class
