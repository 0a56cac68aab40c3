' Drives the large till layout through its controls and checks what it keeps. BigTill writes
' UserButton.XML with one priced button and any extra sections, opens the till, presses quick
' buttons through OnMouseUp and answers keypads and frmBack from a queue of keys, so the keys must
' follow the order in which the windows open. The tests then read EET.TXT and Shop.TXT, the
' printed slips and the saved cash balance Hotovost.
Imports System.IO

''' <summary>
''' The large layout with a priced user button (Knedlík, 45.50 in the basic rate) beside the
''' built-in amount buttons, and the answers to its keypads and to frmBack.
''' </summary>
Friend Module BigTill
    ''' <summary>
    ''' UserButton.XML is written beside the executable before the till opens. p_Sections is
    ''' appended as it is after the Standard section, so it must be whole Section elements.
    ''' </summary>
    Public Function Open(ByVal p_Dir As String, Optional ByVal p_Sections As String = "") As frmEET
        File.WriteAllText(Path.Combine(Application.StartupPath, "UserButton.XML"), "<Buttons><Section Id=""000000"" Name=""Standard"" Text=""Standardní"">" &
                          "<Button Id=""000101"" Color=""Orange"" Status=""Active"" Area=""S_Dani1"" Value=""45.50"" Text=""Knedlík"">Knedlík houskový</Button></Section>" & p_Sections & "</Buttons>")
        Env.SetTill(p_Big:=True)
        Return Till.Open(p_Dir)
    End Function

    ''' <summary>
    ''' Presses a quick button as the mouse does: the buttons act on MouseUp.
    ''' </summary>
    Public Sub Press(ByVal p_Till As frmEET, ByVal p_Id As String)
        ' The control is found by name, e.g. UserButton000101, or UserButtonEET003 for a built-in
        ' button, and it gets a left-button MouseUp.
        Priv.CallM(p_Till.grpButtons.Controls("UserButton" & p_Id), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ''' <summary>
    ''' Enters p_Keys in turn on the keypads that open (Nothing cancels one) and closes frmBack,
    ''' keeping its caption and amount in p_Shown.
    ''' </summary>
    Public Function Keys(ByVal p_Shown As List(Of String), ParamArray p_Keys() As String) As Func(Of Form, Boolean)
        ' One queue serves every call of the returned handler, so each keypad takes the next key;
        ' a keypad past the end of the list makes Dequeue throw.
        Dim l_Keys As New Queue(Of String)(p_Keys)
        Return Function(f)
                   If TypeOf f Is frmNumericKeypad Then
                       Dim l_Key As String = l_Keys.Dequeue
                       ' A Nothing key leaves Data unset and cancels the keypad, so the pressed
                       ' button adds nothing.
                       If l_Key IsNot Nothing Then CType(f, frmNumericKeypad).Data = l_Key
                       f.DialogResult = If(l_Key Is Nothing, DialogResult.Cancel, DialogResult.OK)
                   ElseIf TypeOf f Is frmBack Then
                       ' Caption and amount are joined by a space, e.g. Vrátit 79.00.
                       p_Shown.Add(CType(f, frmBack).lblText.Text & " " & CType(f, frmBack).lblVratit.Text)
                       f.DialogResult = DialogResult.Cancel
                   Else
                       Return False
                   End If
                   Return True
               End Function
    End Function
End Module

Public Class BigSaleTests

    <Fact>
    Public Sub CashSaleShowsChangeAndIsSentPrintedAndStored()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Since As Date = Now
        Dim l_Shown As New List(Of String)
        Ui.Run(Sub()
                   ' 2 x 45.50 + 30 at 15 % = 121.00, paid with 200
                   Using l_Till As frmEET = BigTill.Open(l_Dir), l_Dialogs As New Dialogs(BigTill.Keys(l_Shown, "2", "30", "200"))
                       ' 000101 takes the first key, 2, as a quantity, giving 91.00; EET003 takes
                       ' 30 as its amount; the cash payment takes 200.
                       BigTill.Press(l_Till, "000101")
                       BigTill.Press(l_Till, "EET003")
                       l_Till.btnHotove.PerformClick()
                       l_Till.btnOdeslatBig.PerformClick()
                   End Using
               End Sub)
        Assert.Equal({"Vrátit 79.00"}, l_Shown)
        ' EET.TXT has one line per sent sale, split on the bar: field 9 is the total, 26 the BKP
        ' and 27 the code printed under Fiskální kód, which also picks out the slip.
        Dim l_Eet As String() = Till.DayFile(l_Dir, "EET.TXT").Single.Split("|"c)
        Assert.Equal("121.00", l_Eet(9))
        ' Shop.TXT begins with the cash taken, the card amount and EET field 7, then
        ' tilde-separated items as quantity|id|price|area|text; EET003 keeps its entered 30 as the
        ' quantity, with price 0.
        Assert.Equal("121|0|" & l_Eet(7) & "~2|000101|45.50|S_Dani1|Knedlík houskový~30|EET003|0|S_Dani2|1. snížená sazba", Till.DayFile(l_Dir, "Shop.TXT").Single)
        Assert.Matches("(?s)2 \* 45.50\s+1\)Knedlík houskový +91.00\s+2\)1. snížená sazba +30.00\s+Celková tržba +: +121.00.*Fiskální kód\s+" &
                       l_Eet(27) & "\s+Hotovost +: +200.00\s+Vráceno +: +79.00", Env.Printed(l_Since, l_Eet(27)))
        ' The BKP is printed on two lines, split after its second dash, with no character lost.
        Assert.Matches("Bezpečnotní kód +: *" & l_Eet(26).Substring(0, 18) & "\s+" & l_Eet(26).Substring(18) & "\s", Env.Printed(l_Since, l_Eet(27)))
        ' The balance grows by the 121.00 total, not by the 200 tendered, since 79.00 went back.
        Assert.Equal(121D, Env.Settings.Hotovost)
    End Sub

    <Fact>
    Public Sub CashIsRoundedOnTheFirstUsedVatAreaCardIsNot()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Since As Date = Now
        Dim l_Shown As New List(Of String)
        Ui.Run(Sub()
                   ' 123.40 at 15 % by card, then in cash: 123 taken as offered, -0.40 on the 15 % area
                   Using l_Till As frmEET = BigTill.Open(l_Dir), l_Dialogs As New Dialogs(BigTill.Keys(l_Shown, "123.40", "123.40", "123"))
                       BigTill.Press(l_Till, "EET003")
                       ' Card payment opens no keypad, so the next key, 123.40, goes to the second
                       ' EET003 press.
                       l_Till.btnKartou.PerformClick()
                       l_Till.btnOdeslatBig.PerformClick()
                       BigTill.Press(l_Till, "EET003")
                       ' Cash takes 123 for 123.40, and the till adds the difference as a -0.40
                       ' USER99 item on S_Dani2, the area of the first item.
                       l_Till.btnHotove.PerformClick()
                       l_Till.btnOdeslatBig.PerformClick()
                   End Using
               End Sub)
        Assert.Empty(l_Shown)
        Dim l_Card As String() = Till.DayFile(l_Dir, "EET.TXT")(0).Split("|"c)
        Dim l_Cash As String() = Till.DayFile(l_Dir, "EET.TXT")(1).Split("|"c)
        ' The cash sale sits wholly at 15 %: 123.00 / 1.15 = 106.956, stored as 106.96, and 123.00
        ' − 106.96 = 16.04; the basic-rate base, field 11, is 0.00.
        Assert.Equal({"123.40", "123.00", "0.00", "106.96", "16.04"}, {l_Card(9), l_Cash(9), l_Cash(11), l_Cash(13), l_Cash(14)})
        Assert.Equal({"0|123.40|" & l_Card(7) & "~123.40|EET003|0|S_Dani2|1. snížená sazba",
                      "123|0|" & l_Cash(7) & "~123.40|EET003|0|S_Dani2|1. snížená sazba~-0.40|USER99||S_Dani2|Zaokrouhlení"}, Till.DayFile(l_Dir, "Shop.TXT"))
        Assert.Matches("Kartou +: +123.40", Env.Printed(l_Since, l_Card(27)))
        Assert.Matches("2\)Zaokrouhlení +-0.40\s+Celková tržba +: +123.00", Env.Printed(l_Since, l_Cash(27)))
        ' Only the cash sale's 123 enters the balance, not the card's 123.40.
        Assert.Equal(123D, Env.Settings.Hotovost)
    End Sub

    <Fact>
    Public Sub KeypadAmountWithItsDotIsReadUnderACommaCulture()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Line As String = ""
        Ui.Run(Sub()
                   ' 7.5 typed on the keypad at 15 % by card, on a till set to Czech
                   Dim l_Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                   ' Czech culture uses a decimal comma, while the keypad hands back 7.5 with a
                   ' dot.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
                   Try
                       Using l_Till As frmEET = BigTill.Open(l_Dir), l_Dialogs As New Dialogs(BigTill.Keys(New List(Of String), "7.5"))
                           BigTill.Press(l_Till, "EET003")
                           l_Line = l_Till.txtUctenka.Lines.Last(Function(l) l <> "")
                           l_Till.btnKartou.PerformClick()
                           l_Till.btnOdeslatBig.PerformClick()
                       End Using
                   Finally
                       ' The culture is restored in Finally so the change cannot leak into later
                       ' tests.
                       Threading.Thread.CurrentThread.CurrentCulture = l_Culture
                   End Try
               End Sub)
        ' The screen shows the amount in the culture's form, 7,50, while EET.TXT keeps 7.50 with a
        ' dot.
        Assert.Matches("^2\)1\. snížená sazba +7,50", l_Line)
        Assert.Equal("7.50", Till.DayFile(l_Dir, "EET.TXT").Single.Split("|"c)(9))
    End Sub

    <Fact>
    Public Sub ArrowsPageThroughTheSectionsThatHaveActiveButtons()
        ' The only button in section 000001 is not Active, so paging skips that section; each of
        ' the three other sections takes one page.
        Dim l_Sections As String = "<Section Id=""000001"" Name=""Stare"" Text=""Staré""><Button Id=""000102"" Color=""Red"" Status="""" Area=""S_Dani1"" Value=""10"" Text=""Staré"" /></Section>" &
            "<Section Id=""000002"" Name=""Jidlo"" Text=""Jídlo""><Button Id=""000103"" Color=""Yellow"" Status=""Active"" Area=""S_Dani2"" Value=""120"" Text=""Guláš"" /></Section>" &
            "<Section Id=""000003"" Name=""Napoje"" Text=""Nápoje""><Button Id=""000104"" Color=""Cyan"" Status=""Active"" Area=""S_Dani1"" Value=""25"" Text=""Kofola"" /></Section>"
        Dim l_Pages As New List(Of String)
        Dim l_Removed As Control = Nothing
        ' These shared settings are fixed for the run and restored in Finally for other tests.
        Dim l_Flags As Object() = {Env.Settings("p_Zakl_nepodl_dph"), Env.Settings("p_Cest_Sluz")}
        Env.Settings("p_Zakl_nepodl_dph") = False
        Env.Settings("p_Cest_Sluz") = True
        Try
            Ui.Run(Sub()
                       Using l_Till As frmEET = BigTill.Open(Env.NewDir(), l_Sections)
                           ' A page is recorded as previous arrow|caption|button names without the
                           ' ten-letter UserButton prefix|next arrow; the arrows show the
                           ' neighbouring sections' Name, the caption their Text.
                           Dim l_Page As Action = Sub() l_Pages.Add(String.Join("|", l_Till.btnPrev.Text, l_Till.grpButtons.Text, String.Join(" ", l_Till.grpButtons.Controls.Cast(Of Control).Select(Function(c) c.Name.Substring(10))), l_Till.btnNext.Text))
                           l_Page()
                           ' The first button of the Standard page is kept to check later that
                           ' paging disposed it.
                           l_Removed = l_Till.grpButtons.Controls(0)
                           ' Three Next presses pass Jidlo and Napoje and wrap back to Standard;
                           ' Prev then wraps backwards to Napoje.
                           For Each l_Arrow As Button In {l_Till.btnNext, l_Till.btnNext, l_Till.btnNext, l_Till.btnPrev}
                               l_Arrow.PerformClick()
                               l_Page()
                           Next
                       End Using
                   End Sub)
        Finally
            Env.Settings("p_Zakl_nepodl_dph") = l_Flags(0)
            Env.Settings("p_Cest_Sluz") = l_Flags(1)
        End Try
        ' The Standard page ends with the built-in EET005 and the priced 000101, after any of
        ' EET002 to EET004.
        Assert.Matches("^Napoje\|Standardní\|(EET00[2-4] )*EET005 000101\|Jidlo$", l_Pages(0))
        Assert.Equal({"Standard|Jídlo|000103|Napoje", "Jidlo|Nápoje|000104|Standard", l_Pages(0), "Jidlo|Nápoje|000104|Standard"}, l_Pages.Skip(1))
        ' A page's buttons are released when the next page replaces them.
        Assert.True(l_Removed.IsDisposed)
    End Sub

    <Fact>
    Public Sub StornoFirstDropsThePaymentThenTheReceipt()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Seen As New List(Of Object)
        Ui.Run(Sub()
                   ' a cancelled keypad, 2 x 45.50 paid with 100, storno, 1 more, storno
                   Using l_Till As frmEET = BigTill.Open(l_Dir), l_Dialogs As New Dialogs(BigTill.Keys(New List(Of String), Nothing, "2", "100", "1"))
                       BigTill.Press(l_Till, "000101")
                       l_Seen.Add(l_Till.pnlButtonZasuvka.Visible)
                       BigTill.Press(l_Till, "000101")
                       l_Till.btnHotove.PerformClick()
                       ' Once paid, with 100 for 91.00, the quick buttons are locked.
                       l_Seen.Add(l_Till.grpButtons.Enabled)
                       ' The first storno, after Pokračovat v prodeji ?, drops only the payment:
                       ' another press gives 3 x 45.50 = 136.50, and sending is disabled.
                       l_Till.btnStorno.PerformClick()
                       BigTill.Press(l_Till, "000101")
                       l_Seen.AddRange({l_Till.txtTrzba.Text, l_Till.btnOdeslatBig.Enabled})
                       ' The second storno, after Opravdu zrušit účtenku ?, clears the receipt.
                       l_Till.btnStorno.PerformClick()
                       l_Seen.AddRange({l_Till.txtTrzba.Text, l_Till.pnlButtonZasuvka.Visible})
                       l_Seen.AddRange(l_Dialogs.Messages)
                   End Using
               End Sub)
        Assert.Equal({True, False, "136.50", False, "0.00", True, "Pokračovat v prodeji ?", "Opravdu zrušit účtenku ?"}, l_Seen)
        ' A cancelled receipt writes no file under the data folder and leaves the balance at 0.
        Assert.Empty(Directory.GetFiles(l_Dir, "*", SearchOption.AllDirectories))
        Assert.Equal(0D, Env.Settings.Hotovost)
    End Sub

End Class

Public Class DrawerTests

    <Fact>
    Public Sub DepositAndWithdrawalMoveTheSavedBalanceWithSlipAndShopLine()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Since As Date = Now
        Dim l_Shown As New List(Of String)
        Ui.Run(Sub()
                   Using l_Till As frmEET = BigTill.Open(l_Dir), l_Dialogs As New Dialogs(BigTill.Keys(l_Shown, "4871", "1234"))
                       ' The balance is set after the till opens: 100 + 4871 = 4971 after the
                       ' deposit, and 4971 − 1234 = 3737 after the withdrawal.
                       Env.Settings.Hotovost = 100
                       l_Till.btnVklad.PerformClick()
                       l_Till.btnVyber.PerformClick()
                       l_Till.btnStav.PerformClick()
                   End Using
               End Sub)
        Assert.Equal({"Stav hotovosti 3737.00"}, l_Shown)
        ' Reload rereads the settings, so the saved balance is checked and not only the value in
        ' memory.
        Env.Settings.Reload()
        Assert.Equal(3737D, Env.Settings.Hotovost)
        Dim l_Shop As String() = Till.DayFile(l_Dir, "Shop.TXT")
        Assert.Equal(2, l_Shop.Length)
        ' Each drawer move is one Shop.TXT line: the amount as quantity, id VkladVyber, and empty
        ' price and area.
        Assert.EndsWith("~4871|VkladVyber|||Vklad hotovosti", l_Shop(0))
        Assert.EndsWith("~1234|VkladVyber|||Výběr hotovosti", l_Shop(1))
        Assert.Matches("Vklad hotovosti +4871.00\s+Stav pokladny +4971.00", Env.Printed(l_Since, "4971.00"))
        Assert.Matches("Výběr hotovosti +1234.00\s+Stav pokladny +3737.00", Env.Printed(l_Since, "3737.00"))
    End Sub

End Class

Public Class ReportTests

    <Fact>
    Public Sub ReportSumsTheDaysGoodsPaymentsAndSubmittedTotals()
        Dim l_Since As Date = Now
        Ui.Run(Sub()
                   ' 2 x 45.50 + 30 by card, 3 x 45.50 + 20 = 156.50 in cash, rounded to 156
                   Using l_Till As frmEET = BigTill.Open(Env.NewDir()), l_Dialogs As New Dialogs(BigTill.Keys(New List(Of String), "2", "30", "3", "20", "156"))
                       BigTill.Press(l_Till, "000101")
                       BigTill.Press(l_Till, "EET003")
                       l_Till.btnKartou.PerformClick()
                       l_Till.btnOdeslatBig.PerformClick()
                       BigTill.Press(l_Till, "000101")
                       BigTill.Press(l_Till, "EET003")
                       l_Till.btnHotove.PerformClick()
                       l_Till.btnOdeslatBig.PerformClick()
                       l_Till.btnZprava.PerformClick()
                   End Using
               End Sub)
        ' Cash 156 + card 121 = 277.00. The basic-rate base and tax, 187.59 + 39.41 = 227.00, are
        ' the 227.50 of five Knedlík less the 0.50 rounding, which sits on S_Dani1, the first area
        ' of the cash sale. At 15 %, 43.48 + 6.52 = 50.00.
        Assert.Matches("Uhrazeno hotově +156.00\s+Uhrazeno platební kartou +121.00\s+Prodané zboží\s+" &
                       "000101 Knedlík houskový\s+5.000 +227.50\s+EET003 1. snížená sazba\s+2.000 +50.00\s+USER99 Zaokrouhlení\s+1.000 +-0.50\s+" &
                       "Údaje předané na MFCR\s+Celková tržba +277.00\s+Základ v základní sazbě +187.59\s+Daň v základní sazbě +39.41\s+" &
                       "Základ v 1.snížené sazbě +43.48\s+Daň v 1.snížené sazbě +6.52", Env.Printed(l_Since, "000101 Knedlík houskový"))
    End Sub

    <Fact>
    Public Sub DayShopTakesTheDateOfAReceiptNumberPastTheFourteenth()
        ' The first line's third field is a receipt number that starts with the date, and the
        ' second's is a date and time written in the current culture; both must yield 18 December
        ' 2026.
        Dim l_File As String = Env.NewDir() & "Shop.TXT"
        File.WriteAllLines(l_File, {"0|25|2026-12-18-15~1|000104|25|S_Dani1|Kofola", "0|0|" & New Date(2026, 12, 18, 9, 5, 0).ToString & "~100|VkladVyber|||Vklad hotovosti"})
        Dim l_Dts As New dtsEET
        Call New clsDayShop(l_Dts).Fill(l_File)
        Assert.Equal({New Date(2026, 12, 18), New Date(2026, 12, 18)}, From r As DataRow In l_Dts.Tables("tblDoklady").Rows Select r("Datum"))
    End Sub

    <Fact>
    Public Sub ReportOfADayWithoutSalesIsRefused()
        Dim l_Messages As List(Of String) = Nothing
        Ui.Run(Sub()
                   ' No handler is given, and the refusal comes back in Messages with today's date
                   ' as dd.MM.yyyy.
                   Using l_Till As frmEET = BigTill.Open(Env.NewDir()), l_Dialogs As New Dialogs()
                       l_Till.btnZprava.PerformClick()
                       l_Messages = l_Dialogs.Messages
                   End Using
               End Sub)
        Assert.Equal({$"Zpráva pro den {Now:dd.MM.yyyy} neexistuje!"}, l_Messages)
    End Sub

End Class
