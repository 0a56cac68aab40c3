' Drives frmParams in UI runs and checks what reaches the disk and the main window. WithButtons
' writes UserButton.XML beside the test host, hands the loaded document to a test, and then
' restores the earlier file, so every test that touches buttons goes through it. SelectRow and
' MenuClick stand in for choosing a row and opening the grid's menu, and the button editor's
' handlers act on that choice. The settings tests reset the till with Env.SetTill first and then
' blank or break single values before the dialog is shown.
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml

''' <summary>
''' The settings dialog frmParams: settings, the certificate picker, the allowed tax categories and
''' the quick buttons in UserButton.XML. That file lives in the test host's folder, which other runs
''' share, so each test puts back what it found there.
''' </summary>
Public Class ParamsTests
    ''' <summary>
    ''' Application.StartupPath is the test host's folder here, and it is the file that Save
    ''' rewrites and that a freshly opened till reads its buttons from.
    ''' </summary>
    Private ReadOnly g_File As String = Path.Combine(Application.StartupPath, "UserButton.XML")

    ''' <summary>
    ''' Writes p_Lines as UserButton.XML in the layout that Save writes, runs p_Test with the
    ''' document read from it, as the main window passes it to Fill, and restores the file.
    ''' </summary>
    Private Sub WithButtons(ByVal p_Lines As String(), ByVal p_Test As Action(Of XmlDocument, String))
        ' Nothing records that no file existed, and the Finally turns that into a delete rather
        ' than a rewrite.
        Dim l_Old As String = If(File.Exists(g_File), File.ReadAllText(g_File), Nothing)
        ' The trailing empty element leaves a final line break, so the text can equal a file Save
        ' writes, character for character, as the first test compares.
        Dim l_Xml As String = String.Join(Environment.NewLine, {"<?xml version=""1.0"" encoding=""utf-8""?>", "<Buttons>"}.Concat(p_Lines).Concat({"</Buttons>", ""}))
        Try
            File.WriteAllText(g_File, l_Xml)
            Dim l_Doc As New XmlDocument
            l_Doc.Load(g_File)
            p_Test(l_Doc, l_Xml)
        Finally
            ' This runs even when an assertion inside p_Test fails, so the shared folder is left
            ' as it was found.
            If l_Old Is Nothing Then File.Delete(g_File) Else File.WriteAllText(g_File, l_Old)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the grid's context menu as the menu key does (WM_CONTEXTMENU without a position),
    ''' which also sets the menu's SourceControl that the handlers read (under Mono a plain Show
    ''' does not), and clicks p_Item in it.
    ''' </summary>
    Private Sub MenuClick(ByVal p_Grid As DataGridView, ByVal p_Item As ToolStripMenuItem)
        ' 0x7B is WM_CONTEXTMENU, and an lParam of -1 marks a menu raised from the keyboard, so
        ' the grid places it itself. WndProc is protected, hence the reflective call.
        Priv.CallM(p_Grid, "WndProc", Message.Create(p_Grid.Handle, &H7B, p_Grid.Handle, New IntPtr(-1)))
        p_Item.PerformClick()
        ' Each click ends with the menu closed, so the next MenuClick starts from the same state.
        p_Grid.ContextMenuStrip.Close()
    End Sub

    Private Sub SelectRow(ByVal p_Grid As DataGridView, ByVal p_Zkratka As String)
        ' Rows are matched on the bound item's Zkratka, and First throws if no row has it, failing
        ' the test at the step that expected the row.
        Dim l_Row As DataGridViewRow = p_Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.DataBoundItem("Zkratka") = p_Zkratka)
        ' Setting CurrentCell to a hidden cell throws, so the first visible cell is used to make
        ' this the current row.
        p_Grid.CurrentCell = l_Row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    <Fact>
    Public Sub SaveWritesTheSettingsTheChosenCertificateAndTheButtonsUnchanged()
        Dim l_Offered As New List(Of String)
        Dim l_Enabled As New List(Of Boolean)
        ' The simple name is how the picker lists certificates, so it is the key both for choosing
        ' one and for checking what was offered.
        Dim l_Name As String = Env.Cert(2).GetNameInfo(X509NameType.SimpleName, False)
        ' Counts only the calls that found the picker's ListView.
        Dim l_Picks As Integer = 0
        ' The first pick is cancelled, the second chooses playground certificate 2.
        Dim l_Picker As Func(Of Form, Boolean) = Function(f)
                                                     Dim l_List As ListView = f.Controls.OfType(Of ListView).FirstOrDefault
                                                     ' Any form without a ListView is not the picker;
                                                     ' returning False passes it back to the Dialogs
                                                     ' helper.
                                                     If l_List Is Nothing Then Return False
                                                     l_Picks += 1
                                                     l_Offered.AddRange(l_List.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                                                     ' Cleared first so that only certificate 2 is
                                                     ' selected, whatever the list selected on opening.
                                                     l_List.SelectedItems.Clear()
                                                     l_List.Items.Cast(Of ListViewItem).First(Function(i) i.Text = l_Name).Selected = True
                                                     ' The cancelled first pick must leave Save off, and
                                                     ' the OK on the second pick fills the last gap.
                                                     f.DialogResult = If(l_Picks = 1, DialogResult.Cancel, DialogResult.OK)
                                                     Return True
                                                 End Function
        Try
            ' The &amp; entity, the empty Status and the Area and Value attributes must all come
            ' through Fill and Save unchanged, which the comparison with p_Xml checks.
            WithButtons({"<Section Id=""000000"" Name=""Standard"" Text=""Standardní"">",
                         "<Button Id=""000101"" Color=""Orange"" Status=""Active"" Area=""S_Dani1"" Value=""45.50"" Text=""Knedlík"">Knedlík &amp; zelí</Button>",
                         "</Section>",
                         "<Section Id=""000001"" Name=""Napoje"" Text=""Teplé nápoje"">",
                         "<Button Id=""000102"" Color=""Gainsboro"" Status="""" Area=""S_Dani2"" Value=""30.00"" Text=""Čaj"">Čaj černý</Button>",
                         "</Section>"},
                        Sub(p_Doc, p_Xml)
                            Ui.Run(Sub()
                                       Env.SetTill()
                                       With Env.Settings
                                           ' Blanking these makes Save start disabled. The IDs and
                                           ' printer are filled before the picker, so the
                                           ' certificate is the last gap, giving l_Enabled False,
                                           ' False, True.
                                           .ID_Provozovny = "" : .ID_Pokladny = "" : .ID_Cert = "" : .SelectedPrinter = ""
                                       End With
                                       Using l_Form As New frmParams, l_Dialogs As New Dialogs(l_Picker)
                                           ' Fill gets the document before Show, as the main
                                           ' window passes it.
                                           l_Form.Fill(p_Doc)
                                           l_Form.Show()
                                           l_Enabled.Add(l_Form.btnSave.Enabled)
                                           l_Form.txtID_Provoz.Text = "12"
                                           l_Form.txtID_Pokl.Text = "Pokl7"
                                           l_Form.cmbPrinter.SelectedItem = "PDF"
                                           l_Form.btnCertifikat.PerformClick()
                                           l_Enabled.Add(l_Form.btnSave.Enabled)
                                           l_Form.btnCertifikat.PerformClick()
                                           l_Enabled.Add(l_Form.btnSave.Enabled)
                                           ' Checking chkP1 is what must turn p_Zakl_nepodl_dph to
                                           ' True in the config file below.
                                           l_Form.chkP1.Checked = True
                                           l_Form.btnSave.PerformClick()
                                       End Using
                                   End Sub)
                            ' No button was touched, so the buttons file must come back exactly as
                            ' written.
                            Assert.Equal(p_Xml, File.ReadAllText(g_File))
                        End Sub)
            Assert.Equal({False, False, True}, l_Enabled)
            ' Each of the playground certificates 1 to 3 must have been offered, not only the one
            ' chosen.
            For l_Cert As Integer = 1 To 3
                Assert.Contains(Env.Cert(l_Cert).GetNameInfo(X509NameType.SimpleName, False), l_Offered)
            Next
            ' Save and SaveAppSettings reload the settings from the files they wrote.
            Assert.Equal({"12", "Pokl7", "PDF", Env.Cert(2).SerialNumber}, {Env.Settings.ID_Provozovny, Env.Settings.ID_Pokladny, Env.Settings.SelectedPrinter, Env.Settings.ID_Cert})
            ' The flag goes into the config file of the process, here the test assembly's. Mono's
            ' settings provider reads application settings in the test host from another file
            ' (there is no entry assembly), so the file is read.
            Dim l_Config As New XmlDocument
            ' The config file of the current AppDomain is where the flag is written in this
            ' process.
            l_Config.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
            Assert.Equal("True", l_Config.SelectSingleNode("//EvlaRex.My.MySettings/setting[@name='p_Zakl_nepodl_dph']/value").InnerText)
        Finally
            ' Put back in Finally so that later tests and runs start from False even after a
            ' failed assertion.
            Env.Settings.SaveAppSettings("p_Zakl_nepodl_dph", "False")
        End Try
    End Sub

    <Fact>
    Public Sub ButtonsAddedEditedMovedAndSwitchedOffReachTheMainWindow()
        Dim l_Standard As String() = Nothing, l_Napoje As String() = Nothing
        Dim l_Title As String = ""
        Dim l_Saved As New XmlDocument
        ' frmItem answers: the edit of a button without an area, a new group, a new item, then the
        ' edit of that item.
        Dim l_Item As Func(Of Form, Boolean) = Function(f)
                                                   Dim l_Form As frmItem = TryCast(f, frmItem)
                                                   If l_Form Is Nothing Then Return False
                                                   If l_Form.txtNazev.Text = "Sleva" Then
                                                       l_Form.txtPopis.Text = "Sleva 10 %"
                                                   ElseIf Not l_Form.pnlKarta.Enabled Then
                                                       l_Form.txtSkupinaNazev.Text = "Jidlo"
                                                       l_Form.txtSkupinaPopis.Text = "Jídlo"
                                                   ElseIf l_Form.txtNazev.Text = "" Then
                                                       l_Form.txtNazev.Text = "Kafe"
                                                       l_Form.txtPopis.Text = "Káva presso"
                                                       l_Form.txtValue.Numeric_setFormatedValue(39)
                                                       ' Index 1 of the area list ends up as Area S_Dani1
                                                       ' in the saved file, as the Káva assertion shows.
                                                       l_Form.cmbArea.SelectedIndex = 1
                                                   Else
                                                       ' Renaming Kafe to Káva checks that an edit changes
                                                       ' the name that the later lookups use.
                                                       l_Form.txtNazev.Text = "Káva"
                                                   End If
                                                   l_Form.btnSave.PerformClick()
                                                   ' If Save did not end the form with OK, it is
                                                   ' cancelled so the dialog still closes and the test
                                                   ' goes on.
                                                   If l_Form.DialogResult <> DialogResult.OK Then l_Form.DialogResult = DialogResult.Cancel
                                                   Return True
                                               End Function
        ' Sleva has an empty Area and Value, which is the button without an area that the first
        ' frmItem answer edits.
        WithButtons({"<Section Id=""000000"" Name=""Standard"" Text=""Standardní"">",
                     "<Button Id=""000101"" Color=""Orange"" Status=""Active"" Area=""S_Dani1"" Value=""20.00"" Text=""Rohlík"">Rohlík</Button>",
                     "<Button Id=""000103"" Color=""Yellow"" Status=""Active"" Area="""" Value="""" Text=""Sleva"">Sleva</Button>",
                     "</Section>",
                     "<Section Id=""000001"" Name=""Napoje"" Text=""Teplé nápoje"">",
                     "<Button Id=""000102"" Color=""Gainsboro"" Status=""Active"" Area=""S_Dani2"" Value=""30.00"" Text=""Čaj"">Čaj</Button>",
                     "</Section>"},
                    Sub(p_Doc, p_Xml)
                        Ui.Run(Sub()
                                   Env.SetTill(p_Big:=True)
                                   Using l_Form As New frmParams, l_Dialogs As New Dialogs(l_Item)
                                       l_Form.Fill(p_Doc)
                                       l_Form.Show()
                                       ' TabPage3 is selected so that grdKarty is shown before its
                                       ' rows are chosen.
                                       l_Form.TabControl1.SelectedTab = l_Form.TabPage3
                                       SelectRow(l_Form.grdKarty, "Sleva")
                                       ' The order matters: Kafe exists only after the add, the
                                       ' move acts on the current row, and Rohlík is switched off
                                       ' before a group is added.
                                       MenuClick(l_Form.grdKarty, l_Form.itmOprav)
                                       MenuClick(l_Form.grdKarty, l_Form.itmPridej)
                                       SelectRow(l_Form.grdKarty, "Kafe")
                                       MenuClick(l_Form.grdKarty, l_Form.itmOprav)
                                       ' The item is named after the Id of the Napoje section, so
                                       ' the current button Kafe moves there, and the saved Káva
                                       ' has ../@Id 000001.
                                       l_Form.itmZmena.DropDownItems("itm000001").PerformClick()
                                       SelectRow(l_Form.grdKarty, "Rohlík")
                                       ' itmZrus keeps Rohlík in the file with an empty Status
                                       ' rather than deleting it, as the first assertion shows.
                                       MenuClick(l_Form.grdKarty, l_Form.itmZrus)
                                       ' The new group takes the next Id, 000002 after 000000 and
                                       ' 000001.
                                       MenuClick(l_Form.grdSkupiny, l_Form.itmS_Pridej)
                                       l_Form.btnSave.PerformClick()
                                   End Using
                                   ' Read once the form is disposed, so the file holds what Save
                                   ' wrote.
                                   l_Saved.Load(g_File)
                                   ' A till in a fresh data folder reads UserButton.XML from the
                                   ' host folder, so its buttons come only from what was saved.
                                   Using l_Till As frmEET = Till.Open(Env.NewDir())
                                       l_Standard = l_Till.grpButtons.Controls.Cast(Of Control).Select(Function(c) c.Text).ToArray
                                       ' btnNext moves to the next section, whose title and
                                       ' buttons show Káva moved in beside Čaj.
                                       l_Till.btnNext.PerformClick()
                                       l_Title = l_Till.grpButtons.Text
                                       l_Napoje = l_Till.grpButtons.Controls.Cast(Of Control).Select(Function(c) c.Text).ToArray
                                   End Using
                               End Sub)
                    End Sub)
        ' An empty Status marks a switched-off button, and the till then leaves it out of
        ' Standardní.
        Assert.Equal("", l_Saved.SelectSingleNode("//Button[@Text='Rohlík']/@Status").Value)
        Assert.Equal("000001|39.00|S_Dani1|Káva presso", String.Join("|", From a In {"../@Id", "@Value", "@Area", "."} Select l_Saved.SelectSingleNode("//Button[@Text='Káva']/" & a).InnerText))
        ' The area stays empty while only the text changes, so editing a button without an area
        ' does not give it one.
        Assert.Equal("|Sleva 10 %", l_Saved.SelectSingleNode("//Button[@Text='Sleva']/@Area").Value & "|" & l_Saved.SelectSingleNode("//Button[@Text='Sleva']").InnerText)
        Assert.Equal("000002", l_Saved.SelectSingleNode("//Section[@Name='Jidlo' and @Text='Jídlo']/@Id").Value)
        Assert.DoesNotContain("Rohlík", l_Standard)
        Assert.Equal("Teplé nápoje", l_Title)
        Assert.Equal({"Čaj", "Káva"}, l_Napoje)
    End Sub

    <Fact>
    Public Sub HeaderAndFooterOfSeveralLinesReachTheParagonOneLineEach()
        Dim l_Dir As String = Env.NewDir()
        ' Env.Printed searches only prints made from this moment on.
        Dim l_Since As Date = Now
        Dim l_Keys As Func(Of Form, Boolean) = BigTill.Keys(New List(Of String), "1")
        Dim l_Handle As Func(Of Form, Boolean) = Function(f)
                                                     Dim l_Form As frmParams = TryCast(f, frmParams)
                                                     ' Any form other than frmParams goes to
                                                     ' BigTill.Keys.
                                                     If l_Form Is Nothing Then Return l_Keys(f)
                                                     ' Under Mono a line break typed into these boxes is LF alone.
                                                     l_Form.txtUctenkaHeader.Text = "Obchod U Lipy" & vbLf & "Testovaci 1"
                                                     l_Form.txtUctenkaFooter.Text = "Dekujeme" & vbLf & "Na shledanou"
                                                     l_Form.btnSave.PerformClick()
                                                     Return True
                                                 End Function
        Ui.Run(Sub()
                   Using l_Till As frmEET = BigTill.Open(l_Dir), l_Dialogs As New Dialogs(l_Handle)
                       l_Till.itmParams.PerformClick()
                       ' Save reloads the settings from the config file, which has no stand-in address.
                       Env.Settings("EET_EET_Service_EETService") = Env.Service()
                       ' Pressing button 000101 and paying by card sends one sale, so EET.TXT gets
                       ' a single line.
                       BigTill.Press(l_Till, "000101")
                       l_Till.btnKartou.PerformClick()
                       l_Till.btnOdeslatBig.PerformClick()
                   End Using
               End Sub)
        ' The printed paragon is found by the code the sale received, which is field 27 of that
        ' line.
        Dim l_Paragon As String = Env.Printed(l_Since, Till.DayFile(l_Dir, "EET.TXT").Single.Split("|"c)(27))
        ' Each header line must stand alone, indented by at least ten spaces, directly above the
        ' DIČ line, so an LF break becomes its own printed line.
        Assert.Matches("(?m)^ {10,}Obchod U Lipy *\n {10,}Testovaci 1 *\nDIČ poplatníka", l_Paragon)
        Assert.Matches("(?m)^ {10,}Dekujeme *\n {10,}Na shledanou *$", l_Paragon)
    End Sub

    <Fact>
    Public Sub SaveStaysOffWhileAnIdThePrinterOrTheCertificateIsMissing()
        Dim l_Enabled As New List(Of Boolean)
        Ui.Run(Sub()
                   ' Nothing gives the baseline of a complete setup. Each later entry breaks one
                   ' value after SetTill has reset them all.
                   For Each l_Gap As Action In {Nothing,
                                                Sub() Env.Settings.ID_Provozovny = " ",
                                                Sub() Env.Settings.ID_Pokladny = "",
                                                Sub() Env.Settings.SelectedPrinter = "NotInstalled",
                                                Sub() Env.Settings.ID_Cert = "0123"}
                       Env.SetTill()
                       If l_Gap IsNot Nothing Then l_Gap()
                       Using l_Form As New frmParams
                           l_Form.Show()
                           l_Enabled.Add(l_Form.btnSave.Enabled)
                       End Using
                   Next
               End Sub)
        ' Only the untouched setup enables Save.
        Assert.Equal({True, False, False, False, False}, l_Enabled)
    End Sub

End Class
