Imports System.Data.SqlClient
Imports Jadu
Imports System.Security.Cryptography.X509Certificates
Imports System.Text.RegularExpressions

Partial Public Class frmEET
    Inherits System.Windows.Forms.Form

    Private Sub btnStorno_Click(sender As Object, e As System.EventArgs) Handles btnStorno.Click
        ' An enabled button group decides between cancelling the whole receipt and only dropping
        ' the payment; in both dialogs the default button is No, so pressing Enter changes
        ' nothing.
        If grpButtons.Enabled Then
            If MessageBox.Show("Opravdu zrušit účtenku ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Besides zeroing the fields, ClearValues works out a new receipt number.
                ClearValues()
            End If
        Else
            '
            '   Pokud neni stolik zeleny, nemuze se pokud nestolikuje, pak jde pokracovat v prodeji
            '   vynum hodnotu uhrady pokud nakupuje
            ' 
            If MessageBox.Show("Pokračovat v prodeji ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Only the payment is reset to zero here; the entered amounts and the receipt
                ' number stay as they are, so the sale can go on.
                Dim l_Uhrada As New __Uhrada
                l_Uhrada.Cash = 0
                l_Uhrada.Card = 0
                l_Uhrada.Customer = 0

                Uhrada = l_Uhrada
            End If
        End If

    End Sub
    Private Sub btnHotove_Click(sender As Object, e As System.EventArgs) Handles btnHotove.Click
        Using k As New frmNumericKeypad(0)
            Dim l_Trzba As Decimal
            Dim l_Uhrada As Decimal

            Dim l_Result As DialogResult
            Dim l_Uh As New __Uhrada

            ' The keypad opens just below txtTrzba, 5 pixels under its bottom edge.
            k.Location = New Drawing.Point(txtTrzba.PointToScreen(New Drawing.Point(0, txtTrzba.Height + 5)))
            k.Size = New Drawing.Size(363, 563)
            ' Math.Round on a Decimal rounds to whole units, and a midpoint goes to the even
            ' neighbour: 12.50 becomes 12 and 13.50 becomes 14, so the cash amount can differ from
            ' the amount due on screen.
            l_Trzba = Math.Round(Decimal.Parse(txtTrzba.Text))
            ' The keypad starts with the rounded amount due already filled in, so the operator can
            ' confirm an exact payment at once.
            k.Data = l_Trzba
            k.Text = "Platba hotově"
            '
            '   Zjisti do jake vysky je ziskano menu
            '   Zobrazeni klavesnice
            '
            l_Result = k.ShowDialog

            ' Cancel and a zero entry both leave without assigning Uhrada, so the previous payment
            ' state is kept.
            If l_Result = Windows.Forms.DialogResult.Cancel Then Exit Sub
            l_Uhrada = k.Data.ToDecimal
            If l_Uhrada = 0 Then Exit Sub


            '   Zanamenej prevzalu castku
            l_Uh.Cash = l_Trzba
            ' Card is set to zero because a cash payment here never splits between cash and card.
            l_Uh.Card = 0

            '
            '   Zadal cislici a klikl na tlacitko Objem nebo Hodnota
            '

            l_Uh.Customer = l_Uhrada
            ' CustomerStr must be read before Data is replaced with the change; if these lines
            ' were swapped, both strings would show the change. Example: due 250, tendered 300
            ' gives Customer 300, Data 50, and CashStr built from 50.
            l_Uh.CustomerStr = k(2, 21)
            k.Data = l_Uhrada - l_Trzba
            l_Uh.CashStr = k(2, 21)

            ' The finished payment is assigned in one step, after every field of l_Uh is set.
            Uhrada = l_Uh

        End Using

    End Sub
    ''' <summary>
    ''' A card payment takes the amount due exactly as entered, with no rounding: 123.40 stays
    ''' 123.40 on card, while btnHotove_Click would record 123.
    ''' </summary>
    Private Sub btnKartou_Click(sender As Object, e As System.EventArgs) Handles btnKartou.Click
        Dim l_Uhrada As New __Uhrada
        l_Uhrada.Card = Decimal.Parse(txtTrzba.Text)
        ' The displayed text is right-aligned in 21 characters so that it lines up in the receipt
        ' columns.
        l_Uhrada.CardStr = txtTrzba.Text.PadLeft(21)
        l_Uhrada.Cash = 0
        l_Uhrada.Customer = 0
        Uhrada = l_Uhrada
    End Sub
    Private Sub btnStav_Click(sender As Object, e As System.EventArgs) Handles btnStav.Click
        '
        '   Zobrazeni stavu pokladny
        '
        Using frm As New frmBack(My.Settings.Hotovost, "Stav hotovosti")
            frm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnVklad_Click(sender As Object, e As System.EventArgs) Handles btnVklad.Click
        Penize(VkladVyber.Vklad)
    End Sub

    Private Sub btnVyber_Click(sender As Object, e As System.EventArgs) Handles btnVyber.Click
        Penize(VkladVyber.Vyber)
    End Sub

    Private Sub btnZprava_Click(sender As Object, e As System.EventArgs) Handles btnZprava.Click
        ' The report is always for the current day, because the data folder is chosen from Now.
        Dim l_Datum As Date = Now()
        Dim l_Data As New clsAppData(g_DataDir, l_Datum)
        ' Only Shop.TXT is checked before continuing; EET.TXT is read next without a check of its
        ' own.
        If Not IO.File.Exists(l_Data.GetPath + "Shop.TXT") Then
            MessageBox.Show($"Zpráva pro den {l_Datum:dd.MM.yyyy} neexistuje!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' clsDayShop loads the day's purchase and EET lines into the DtsMain tables, which the
        ' queries below then group.
        Dim l_DayShop As New clsDayShop(DtsMain)
        '
        '   Cteni obsahu nakupu
        '
        l_DayShop.Fill(l_Data.GetPath + "Shop.TXT")
        ' Both files go into the same dataset, so the product, document and submission queries
        ' below all see one day's data.
        l_DayShop.Fill(l_Data.GetPath + "EET.TXT")

        '
        '  3. Suma zbozi dle kodu
        '
        Dim l_tblPohyby = From a In DtsMain.tblPohyby
                          Group By a.Kod, a.Nazev, a.SazbaDPH Into Group
                          Select Kod, Nazev, SazbaDPH, Mnozstvi = Group.Sum(Function(t) t.Mnozstvi),
                                 Trzba = Group.Sum(Function(t) t.Celkem)
                          Order By Kod

        ' The report starts with the header, then a blank line, then the totals, the product list
        ' and finally the submitted figures.
        UctenkaHeader(True)
        txtUctenka.Text += vbNewLine

        '
        '   Suma zbozi podle sazeb
        '
        '
        '   Suma stravenek
        '
        Dim lstStravenky = From a In DtsMain.tblDoklady
                           Group By a.Datum Into g = Group
                           Select Castka = g.Sum(Function(m) m.Castka),
                                  CastkaKartou = g.Sum(Function(m) m.CastkaKartou)

        '
        '   Suma stravenek
        '
        PrintSumary("Castka", lstStravenky(0).Castka, "tblDoklady")
        ' Only the first date group of tblDoklady is printed, and PrintSumary drops a zero total,
        ' so a day with no card payments shows no card line.
        PrintSumary("CastkaKartou", lstStravenky(0).CastkaKartou, "tblDoklady")
        '
        '   Seznam zbozi
        '

        txtUctenka.Text += vbNewLine + modExtensions.PadCenter("Prodané zboží", 40) + vbNewLine
        ' Each product takes two lines: code and name cut to 40 characters, then quantity with 3
        ' decimals in 15 columns and revenue with 2 decimals in 25, which adds up to 40.
        For Each itm In l_tblPohyby
            With txtUctenka
                .Text += modExtensions.To40Char(itm.Kod + " " + itm.Nazev) & vbNewLine _
                             & modExtensions.ToLocalString(itm.Mnozstvi, 3, 15) & modExtensions.ToLocalString(itm.Trzba, 2, 25) & vbNewLine
            End With

        Next
        '
        '   Data z tblPodani
        '
        '   Suma zbozi podle sazeb
        '
        Dim lst = From a In DtsMain.tblPodani.Where(Function(a) (Not a.Isdat_odeslaniNull))
                  Group By a.id_cert, a.id_provoz, a.id_pokl Into Group
                  Select id_cert,
                  id_provoz,
                  id_pokl,
                  Celk_trzba = Group.Sum(Function(m) m.Celk_trzba),
                  Zakl_nepodl_dph = Group.Sum(Function(m) m.Zakl_nepodl_dph),
                  Zakl_dan1 = Group.Sum(Function(m) m.Zakl_dan1),
                  Dan1 = Group.Sum(Function(m) m.Dan1),
                  Zakl_dan2 = Group.Sum(Function(m) m.Zakl_dan2),
                  Dan2 = Group.Sum(Function(m) m.Dan2),
                  Zakl_dan3 = Group.Sum(Function(m) m.Zakl_dan3),
                  Dan3 = Group.Sum(Function(m) m.Dan3),
                  Cest_sluzba = Group.Sum(Function(m) m.Cest_sluzba),
                  Pouzit_zboz1 = Group.Sum(Function(m) m.Pouzit_zboz1),
                  Pouzit_zboz2 = Group.Sum(Function(m) m.Pouzit_zboz2),
                  Pouzit_zboz3 = Group.Sum(Function(m) m.Pouzit_zboz3),
                  Urceno_cerp_zust = Group.Sum(Function(m) m.Urceno_cerp_zust),
                  Cerp_zuct = Group.Sum(Function(m) m.Cerp_zuct)
        '
        '   Ziskani sumarnich hodnot
        '
        For Each itm In lst
            ' Rows were already limited to those with dat_odeslani set, and only the group whose
            ' certificate, premises and register IDs match the current settings is printed; rows
            ' saved under an earlier register ID are left out.
            If My.Settings.ID_Cert = itm.id_cert AndAlso My.Settings.ID_Provozovny = itm.id_provoz _
                AndAlso My.Settings.ID_Pokladny = itm.id_pokl Then
                txtUctenka.Text += vbNewLine + modExtensions.PadCenter("Údaje předané na MFCR", 40) + vbNewLine
                '
                '   tblPodani
                '
                PrintSumary("Celk_trzba", itm.Celk_trzba)
                PrintSumary("Zakl_nepodl_dph", itm.Zakl_nepodl_dph)
                PrintSumary("Zakl_dan1", itm.Zakl_dan1)
                PrintSumary("Dan1", itm.Dan1)
                PrintSumary("Zakl_dan2", itm.Zakl_dan2)
                PrintSumary("Dan2", itm.Dan2)
                PrintSumary("Zakl_dan3", itm.Zakl_dan3)
                PrintSumary("Dan3", itm.Dan3)
                PrintSumary("Cest_sluzba", itm.Cest_sluzba)
                PrintSumary("Pouzit_zboz1", itm.Pouzit_zboz1)
                PrintSumary("Pouzit_zboz2", itm.Pouzit_zboz2)
                PrintSumary("Pouzit_zboz3", itm.Pouzit_zboz3)
                PrintSumary("Urceno_cerp_zust", itm.Urceno_cerp_zust)
                PrintSumary("Cerp_zuct", itm.Cerp_zuct)
            End If
        Next

        ' The report is printed once, with no confirmation loop, unlike the deposit and withdrawal
        ' slips in Penize.
        Dim prnDoc As Drawing.Printing.PrintDocument = New PrntParagon(txtUctenka.Text)
        prnDoc.DocumentName = "Pokladní zpráva"
        prnDoc.PrinterSettings.PrinterName = My.Settings.SelectedPrinter
        prnDoc.Print()
        ' The report text is cleared afterwards, and a new receipt number is worked out, so the
        ' next sale does not start from report text.
        ClearValues()
    End Sub
    Private Sub Worker_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles Worker.DoWork
        ' CheckForUpdate runs on the BackgroundWorker thread, not the UI thread.
        CheckForUpdate()
    End Sub
    ''' <summary>
    ''' Zero values print nothing; otherwise the column caption, cut to 25 characters, is followed
    ''' by the value with 2 decimals in 15 columns, making a 40-character line. The table defaults
    ''' to tblPodani.
    ''' </summary>
    Private Sub PrintSumary(p_ColumnName As String, p_Value As Decimal, Optional p_Table As String = "tblPodani")
        If Not p_Value = 0 Then
            txtUctenka.Text += DtsMain.Tables(p_Table).Columns(p_ColumnName).Caption.Left(25) + modExtensions.ToLocalString(p_Value, 2, 15) + vbNewLine
        End If
    End Sub
    ''' <summary>
    ''' Maps a parameter error to a Czech message; a code not listed keeps status OK and shows no
    ''' dialog.
    ''' </summary>
    Public Sub ParamsError(p_Err As ERR_Params)
        Dim l_Msg As String = ""
        '
        '  Vypis chybove hlaseni
        '
        Dim l_Status As ERR_Status = ERR_Status.OK

        Select Case p_Err
            Case ERR_Params.PrinterNoPresent
                l_Msg = "Není definovaná tiskárna"
                l_Status = ERR_Status.Err
            Case ERR_Params.CertificatNotPresent
                l_Msg = "Není definovaný certifikát pro EET"
                l_Status = ERR_Status.Err
            Case ERR_Params.CertificatNotExists
                l_Msg = "Zadaný certifikát pro EET neexistuje"
                l_Status = ERR_Status.Err
            Case ERR_Params.CertificatNotValid
                l_Msg = "Zadaný certifikát pro EET není platný"
                l_Status = ERR_Status.Err
            Case ERR_Params.Id_PoklNotPreset
                l_Msg = "Není zadaná identifikace pokladního zařízení"
                l_Status = ERR_Status.Err
        End Select
        '
        '   Pokud je chyba tak zobraz message Box
        '
        If l_Status <> ERR_Status.OK Then
            MessageBox.Show(l_Msg, Me.Text, MessageBoxButtons.OK, IIf(l_Status = ERR_Status.Err, MessageBoxIcon.Error, MessageBoxIcon.Warning))
        End If
    End Sub
    ''' <summary>
    ''' Builds one of two layouts from My.Settings.BigInterface, then sets the mode and environment
    ''' labels, the IDs and the tax ID from the certificate.
    ''' </summary>
    Private Sub SetRezim()
        '
        '   Nastaveni rezimu
        '
        RemoveButton()

        ' The large touch layout uses a 1090x724 form with pnlBig shown and the card menu item
        ' visible.
        If My.Settings.BigInterface Then
            Me.Width = 1090
            Me.Height = 724
            pnlBig.Visible = True
            pnlBig.Location = New Drawing.Point(10, 30)
            pnlSmall.Visible = False
            '
            '    Nastaveni sekci na buttony
            '
            g_ButtonSection(0) = "Standard"
            CheckSection()
            '
            '   Vytvor defaultni buttony ktere se vždycky ukazou
            '
            CreateDefaultButton()
            '
            '    Vyrabi Section buttony
            '
            CreateUserButton("Standard")
            ' Section 0 is Standard, which matches the buttons just created.
            g_CurrentSection = 0

            itmKarty.Visible = True
            '
            '   Nastaveni sekci
            '
            If g_ButtonSection.Length = 1 Then
                ' With a single section the navigation buttons are hidden and grpButtons fills the
                ' full 625-pixel height from y=5.
                btnPrev.Visible = False
                btnNext.Visible = False
                grpButtons.Size = New Drawing.Size(610, 625)
                grpButtons.Location = New Drawing.Point(5, 5)
            Else
                ' With several sections the group starts at y=105 and is 525 pixels high, leaving
                ' the top 100 pixels for the previous/next buttons.
                btnPrev.Visible = True
                btnNext.Visible = True
                grpButtons.Size = New Drawing.Size(610, 525)
                grpButtons.Location = New Drawing.Point(5, 105)

                SetToolTipPrevNext()
            End If
        Else
            Me.Width = 580
            Me.Height = 700
            pnlBig.Visible = False
            pnlSmall.Visible = True
            itmKarty.Visible = False
            pnlSmall.Location = New Drawing.Point(10, 30)

            '
            '  Neviditelne polozky se ty ktere nejsou povinne a mohou tedy mit hodnotu
            '  rizenou diky parametrum
            '
            txtZakl_nepodl_dph.Enabled = My.Settings.p_Zakl_nepodl_dph
            ' In the small layout, each optional amount field can be edited only when its p_
            ' setting is on.
            txtS_Dani1.Enabled = My.Settings.p_S_Dani1
            txtS_Dani2.Enabled = My.Settings.p_S_Dani2
            txtS_Dani3.Enabled = My.Settings.p_S_Dani3
            txtCest_Sluz.Enabled = My.Settings.p_Cest_Sluz
            txtPouzit_zboz1.Enabled = My.Settings.p_Pouzit_Zboz1
            txtPouzit_zboz2.Enabled = My.Settings.p_Pouzit_Zboz2
            txtPouzit_zboz3.Enabled = My.Settings.p_Pouzit_Zboz3
            txtUrceno_cerp_zuct.Enabled = My.Settings.p_Urceno_cerp_zuct
            txtCerp_zuct.Enabled = My.Settings.p_Cerp_zuct
        End If

        ' The button text follows the same setting: verification mode shows Ověřit, submission
        ' mode shows Předat.
        lblRezim.Text = ", Režim : " + IIf(My.Settings.RezimOvereni, "Ověření", "Předání")
        itmRezim.Text = IIf(My.Settings.RezimOvereni, "Předání", "Ověření")
        btnOdeslat.Text = IIf(My.Settings.RezimOvereni, "Ověřit", "Předat") + " na MFCR"
        lblProstredi.Text = "Prostředí : " + IIf(My.Settings.PlayGround, "Testovací", "Živé")

        ' The register and premises IDs come straight from the settings, and ClearValues compares
        ' them with fields 6 and 5 of the EET file.
        txtID_Pokl.Text = My.Settings.ID_Pokladny
        txtID_Provoz.Text = My.Settings.ID_Provozovny

        '
        '    DIC model d2 3333
        '
        Try
            ' The pattern finds "CN=" and every character up to the next comma; Groups(0) is the
            ' whole match, so Substring(3) strips "CN=". Example: subject "CN=ABC123, O=X" gives
            ' "ABC123".
            Dim l_Pattern_d2 As String = "(?x)(CN)=([^,]+)"
            ' If getting the certificate or matching fails, the empty Catch leaves txtDic_popl as
            ' it was.
            Dim l_Crt As X509Certificate2 = CertGet(My.Settings.ID_Cert)
            Dim l_Regex As New Regex(l_Pattern_d2)
            Dim l_Match As Match = l_Regex.Match(l_Crt.Subject)
            If l_Match.Success Then
                txtDic_popl.Text = l_Match.Groups(0).Value.Substring(3) 'd2
            End If
        Catch ex As Exception
            '
            '   Chyba pri ziskani DICu
            '
        End Try
    End Sub
    ''' <summary>
    ''' Zeroes every amount and the payment, clears the codes and the line count, then works out
    ''' today's next receipt number.
    ''' </summary>
    Private Sub ClearValues()
        txtZakl_nepodl_dph.Numeric_setFormatedValue(0)
        txtS_Dani1.Numeric_setFormatedValue(0)
        txtS_Dani2.Numeric_setFormatedValue(0)
        txtS_Dani3.Numeric_setFormatedValue(0)
        txtCest_Sluz.Numeric_setFormatedValue(0)
        txtPouzit_zboz1.Numeric_setFormatedValue(0)
        txtPouzit_zboz2.Numeric_setFormatedValue(0)
        txtPouzit_zboz3.Numeric_setFormatedValue(0)
        txtUrceno_cerp_zuct.Numeric_setFormatedValue(0)
        txtCerp_zuct.Numeric_setFormatedValue(0)
        txtCelk_trzba.Numeric_setFormatedValue(0)
        txtTrzba.Numeric_setFormatedValue(0)

        ' Resetting the count means the next Penize call writes its record at index 0 of g_Shoping
        ' again.
        NumberOfShoping = 0
        txtBKP.Text = ""
        txtFIK.Text = ""
        Dim l_Uhrada As New __Uhrada
        l_Uhrada.Cash = 0
        l_Uhrada.Card = 0
        l_Uhrada.Customer = 0

        Uhrada = l_Uhrada

        Dim l_Now As Date = Now
        Dim l_Dir As String

        '
        '   Zjisteni n+1 poradoveho cisla eet
        '
        g_LastNumber = 0
        ' Test and live environments keep separate folders, so each one counts its receipts on its
        ' own.
        If My.Settings.PlayGround Then
            l_Dir = "PG-EET"
        Else
            l_Dir = "EET"
        End If


        '
        '   Zistena posledni uctenka pro tento den
        '
        If System.IO.File.Exists(g_DataDir + l_Dir + l_Now.Year.ToString + System.IO.Path.DirectorySeparatorChar + l_Now.Month.ToString + System.IO.Path.DirectorySeparatorChar + l_Now.Day.ToString + "EET.TXT") Then

            ' Month and day are not zero-padded, and no separator is added after g_DataDir, after
            ' the folder name or before the day; month 3, day 9 gives folder segment 3 and file
            ' name 9EET.TXT.
            Dim lData() As String = System.IO.File.ReadAllLines(g_DataDir + l_Dir + l_Now.Year.ToString + System.IO.Path.DirectorySeparatorChar + l_Now.Month.ToString + System.IO.Path.DirectorySeparatorChar + l_Now.Day.ToString + "EET.TXT")
            Dim lArr() As String

            ' Counts the lines whose field 5 is this premises, whose field 6 is this register and
            ' whose field 1 equals 1; other registers sharing the file do not move this number.
            For Each line As String In lData
                lArr = line.Split("|"c)
                '
                '   Ziskani posledniho cisla eet
                '
                If lArr(EET_DATA_IN.id_provoz) = My.Settings.ID_Provozovny And lArr(EET_DATA_IN.id_pokl) = My.Settings.ID_Pokladny And lArr(EET_DATA_IN.prvnizaslani) = 1 Then
                    g_LastNumber += 1
                End If
            Next
        End If

        ' Adding one gives the next free number; with no file or no matching line, numbering
        ' starts at 1.
        g_LastNumber += 1

        ' The number restarts every day and takes the form date plus dash plus count, for example
        ' the fourth receipt of the day ends in -4.
        txtPorad_cis.Text = l_Now.ToString("yyyy-MM-dd-") + g_LastNumber.ToString
        '
        '   Zacatek uctenky
        '
        If My.Settings.BigInterface Then
            '
            '   Zacatek uctenky
            '
            UctenkaHeader(False)

            ' Only the large layout starts the receipt text with a header and the receipt number.
            txtUctenka.Text += "Účtenka EET číslo :" + txtPorad_cis.Text + vbNewLine + vbNewLine
        End If
    End Sub
    ''' <summary>
    ''' Records a cash deposit or withdrawal: updates the saved balance, prints a slip and adds a
    ''' line for the day's records.
    ''' </summary>
    Private Sub Penize(p_Cinn As VkladVyber)
        Dim l_Text As String = IIf(p_Cinn = VkladVyber.Vklad, "Vklad", "Výběr") + " hotovosti"
        Dim l_Vklad As String = ""
        Using k As New frmNumericKeypad(0)
            k.Location = New Drawing.Point(txtTrzba.PointToScreen(New Drawing.Point(0, txtTrzba.Height + 5)))
            k.Size = New Drawing.Size(363, 563)
            k.Text = l_Text

            Dim r As DialogResult
            r = k.ShowDialog
            If r = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ' The balance is changed and saved before printing, so it stays changed even if
            ' printing fails. Example: 1000 in the drawer and a 200 withdrawal gives 800.
            My.Settings.Hotovost += IIf(p_Cinn = VkladVyber.Vklad, +1, -1) * k.Data.ToDecimal
            My.Settings.Save()
            ' A zero amount prints no slip and records nothing, but ClearValues below still runs.
            If k.Data.ToDecimal <> 0 Then
                l_Vklad = k.Data

                UctenkaHeader(True)

                ' The label is padded or cut to 25 characters and the amount fills 15, so the line
                ' is 40 characters wide like the receipt.
                txtUctenka.Text += vbNewLine + (l_Text + Space(25)).Substring(0, 25) + k(2, 0).PadLeft(15) + vbNewLine
                txtUctenka.Text += ("Stav pokladny" + Space(25)).Substring(0, 25) + My.Settings.Hotovost.ToLocalString(2, 15) + vbNewLine

                Dim prnDoc As Drawing.Printing.PrintDocument = New PrntParagon(txtUctenka.Text)
                prnDoc.DocumentName = l_Text
                prnDoc.PrinterSettings.PrinterName = My.Settings.SelectedPrinter
                '
                '   Kontrola ze tisk je OK
                '
                Do
                    prnDoc.Print()
                Loop Until MessageBox.Show("Tisk je vpořádku ?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes


                '
                '    Zvyseni poctu uctenek
                '
                NumberOfShoping += 1
                ' The array grows by one and the new record goes last, in the form
                ' amount|VkladVyber|||label, before SaveOneShop is called.
                ReDim Preserve g_Shoping(NumberOfShoping - 1)
                g_Shoping(NumberOfShoping - 1) = l_Vklad + "|VkladVyber|||" + l_Text
                '
                '   Zapsání vkldady/výběru do eet
                '
                SaveOneShop(Now(), True)
            End If
        End Using


        ' ClearValues always runs at the end, so the receipt number and shopping count are
        ' refreshed even after a cancel.
        ClearValues()
    End Sub
    Private Sub UctenkaFooter()

        ' The footer setting is split on carriage returns; Trim then drops the line feed left over
        ' from CRLF before each line is centred in 40 characters.
        Dim larr() As String = My.Settings.UctenkaFooter.Split(ControlChars.Cr)

        For I As Integer = 0 To larr.Length - 1
            txtUctenka.Text += modExtensions.PadCenter(larr(I).Trim, 40) + vbNewLine
        Next
    End Sub
End Class
