Imports System.Drawing
Imports System.Globalization
Imports System.IO

''' <summary>
''' Job 10, the overview of submissions (menu Přehled podání, frmPrehled, Denní tisk in frmReports),
''' and job 11, the goods overview (menu Přehled karet, frmPrehledKarty). Both read the data
''' folder by period and day, so their paths want MONO_IOMAP=all in the test process as in the
''' program's start.
''' </summary>
Public Class OverviewTests

    <Fact>
    Public Sub OverviewListsPeriodsAndDaysAndShowsTheDaysRecordsWithTheirStatus()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Today As String() = Sell(l_Dir, Env.Service(), Env.NoService(), Env.Service(5))
        EetDay(l_Dir, #3/5/2020#, "A-5")
        EetDay(l_Dir, #3/12/2020#, "A-12")
        EetDay(l_Dir, #12/1/2020#, "A-1")
        Directory.CreateDirectory(l_Dir & "EET2020/4")
        File.WriteAllText(l_Dir & "EET2020/4/1EET.TXT", l_Today(0))
        Dim l_Seen As New List(Of String())
        Dim l_Bkp As String = ""
        ' The status icons appear as the grid paints, so each view is read once it has painted.
        Open(l_Dir, Function(t) t.itmPrehled, Function(f)
                                                  Dim l_View As frmPrehled = f
                                                  If l_View.cmbDen.SelectedIndex < 0 OrElse l_View.grdPodani.Rows(0).Cells("colStatus").Value Is Nothing Then Return False
                                                  l_Seen.Add(Records(l_View))
                                                  If l_Seen.Count > 1 Then
                                                      l_View.Close()
                                                      Return True
                                                  End If
                                                  l_Seen.Add(Items(l_View.cmbObdobi))
                                                  l_View.grdPodani.CurrentCell = l_View.grdPodani.Rows(1).Cells(1)
                                                  l_Bkp = l_View.txtBKP.Text
                                                  l_View.cmbObdobi.SelectedIndex = 0
                                                  l_Seen.Add(Items(l_View.cmbDen))
                                                  Return False
                                              End Function)
        Dim l_Numbers As String() = l_Today.Select(Function(l) l.Split("|"c)(7)).ToArray
        Assert.Equal({l_Numbers(0) & " ok", l_Numbers(1) & " error", l_Numbers(2) & " timeout"}, l_Seen(0))
        Assert.Equal({"2020 - 03", "2020 - 12", Now.Year & " - " & Now.Month.ToString("00")}, l_Seen(1))
        Assert.Equal(l_Today(1).Split("|"c)(26), l_Bkp)
        Assert.Equal({" 5", "12"}, l_Seen(2))
        Assert.Equal({"A-12 ok"}, l_Seen(3))
    End Sub

    <Fact>
    Public Sub DailyPrintShowsTheDayInTheReportWindowAndReturnsToTheOverview()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Today As String() = Sell(l_Dir, Env.Service(), Env.NoService())
        EetDay(l_Dir, #3/5/2020#, "A-5")
        ReportsBesideTheHost()
        Dim l_Report As String() = Nothing
        Dim l_Hidden, l_Back As Boolean
        Open(l_Dir, Function(t) t.itmPrehled, Function(f)
                                                  If TypeOf f Is frmPrehled Then
                                                      Dim l_View As frmPrehled = f
                                                      If l_View.cmbDen.SelectedIndex < 0 Then Return False
                                                      l_View.BeginInvoke(Sub()
                                                                             l_View.btnDenniTisk.PerformClick()
                                                                             l_Back = l_View.Visible
                                                                             l_View.Close()
                                                                         End Sub)
                                                  Else
                                                      l_Hidden = Not Application.OpenForms.OfType(Of frmPrehled).Single.Visible
                                                      l_Report = CType(f, frmReports).crvReport.Controls.OfType(Of DataGridView).Single.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("porad_cis").Value & " " & Convert.ToString(r.Cells("fik").Value))).ToArray
                                                      f.Close()
                                                  End If
                                                  Return True
                                              End Function)
        Assert.Equal(l_Today.Select(Function(l) l.Split("|"c)(7) & " " & l.Split("|"c)(27)), l_Report)
        Assert.True(l_Hidden)
        Assert.True(l_Back)
    End Sub

    <Fact>
    Public Sub OverviewsOfAnEmptyDataFolderSaySoAndDoNotOpen()
        Dim l_Opened As Boolean
        Dim l_Messages As New List(Of String)
        For Each l_Menu As Func(Of frmEET, ToolStripMenuItem) In {Function(t As frmEET) t.itmPrehled, Function(t As frmEET) t.itmKarty}
            l_Messages.AddRange(Open(Env.NewDir(), l_Menu, Function(f)
                                                               l_Opened = True
                                                               f.Close()
                                                               Return True
                                                           End Function))
        Next
        Assert.Equal({"Nejsou žádné podání", "Nejsou žádné prodeje karet"}, l_Messages)
        Assert.False(l_Opened)
    End Sub

    <Fact>
    Public Sub GoodsOverviewShowsEachDayAndThePeriodWithCashAndCardTotals()
        Dim l_Dir As String = Env.NewDir()
        Env.SetTill(True, Env.NoService())
        ' Lines as SaveOneShop writes them: cash|card|receipt number, then amount or count|id|price|
        ' tax area|text per item; an empty or zero price is an amount button.
        ShopDay(l_Dir, #3/5/2020#, "100|0|2020-03-05-14~2|K1|15.50|S_Dani1|Rohlík~1|K2|30|S_Dani2|Mléko", "0|45|2020-03-05-15~45|EET002|0|S_Dani1|Základní sazba")
        ShopDay(l_Dir, #3/12/2020#, "50|0|2020-03-12-1~3|K1|15.50|S_Dani1|Rohlík~20|EET002||S_Dani1|Základní sazba")
        ' A cash deposit and a withdrawal share the code VkladVyber and differ by their text.
        ShopDay(l_Dir, #4/1/2020#, "10|0|2020-04-01-1~1|K2|10|S_Dani2|Mléko", "0|0|1.4.2020 9:00:00~500|VkladVyber|||Vklad hotovosti", "0|0|1.4.2020 9:05:00~200|VkladVyber|||Výběr hotovosti")
        Dim l_Seen As New List(Of String())
        Open(l_Dir, Function(t) t.itmKarty, Function(f)
                                                Dim l_View As frmPrehledKarty = f
                                                If l_View.cmbDen.SelectedIndex < 0 Then Return False
                                                l_Seen.Add(Items(l_View.cmbDen))
                                                l_Seen.Add(Goods(l_View))
                                                l_View.cmbObdobi.SelectedIndex = 0
                                                l_Seen.Add(Items(l_View.cmbDen))
                                                l_View.cmbDen.SelectedItem = "Celkem"
                                                l_Seen.Add(Goods(l_View))
                                                l_View.cmbDen.SelectedIndex = 0
                                                l_Seen.Add(Goods(l_View))
                                                l_View.Close()
                                                Return True
                                            End Function)
        Assert.Equal({" 1"}, l_Seen(0))
        Assert.Equal({"K2 S_Dani2 Mléko 1 10", "VkladVyber  Vklad hotovosti 1 500", "VkladVyber  Výběr hotovosti 1 200", "cash 10 card 0"}, l_Seen(1))
        Assert.Equal({" 5", "12", "Celkem"}, l_Seen(2))
        Assert.Equal({"K1 S_Dani1 Rohlík 5 77.5", "K2 S_Dani2 Mléko 1 30", "EET002 S_Dani1 Základní sazba 2 65", "cash 150 card 45"}, l_Seen(3))
        Assert.Equal({"K1 S_Dani1 Rohlík 2 31", "K2 S_Dani2 Mléko 1 30", "EET002 S_Dani1 Základní sazba 1 45", "cash 100 card 45"}, l_Seen(4))
    End Sub

    ''' <summary>
    ''' Sells 121 Kč through the small layout once per service address and returns the day's
    ''' EET.TXT lines the till wrote.
    ''' </summary>
    Private Shared Function Sell(ByVal p_Dir As String, ParamArray p_Services() As String) As String()
        Ui.Run(Sub()
                   Env.SetTill()
                   Using l_Till As frmEET = Till.Open(p_Dir), l_Dialogs As New Dialogs()
                       For Each l_Service As String In p_Services
                           Env.Settings("EET_EET_Service_EETService") = l_Service
                           l_Till.txtS_Dani1.Numeric_setFormatedValue(121)
                           l_Till.btnOdeslat.PerformClick()
                       Next
                   End Using
               End Sub)
        Return Till.DayFile(p_Dir, "EET.TXT")
    End Function

    ''' <summary>
    ''' A day file of another date holding the till's first line of today under receipt number p_Number.
    ''' </summary>
    Private Shared Sub EetDay(ByVal p_Dir As String, ByVal p_Date As Date, ByVal p_Number As String)
        Dim l_Line As String() = Till.DayFile(p_Dir, "EET.TXT")(0).Split("|"c)
        l_Line(7) = p_Number
        File.WriteAllText(New clsAppData(p_Dir, p_Date).GetPath & "EET.TXT", String.Join("|", l_Line))
    End Sub

    Private Shared Sub ShopDay(ByVal p_Dir As String, ByVal p_Date As Date, ParamArray p_Lines() As String)
        File.WriteAllLines(New clsAppData(p_Dir, p_Date).GetPath & "Shop.TXT", p_Lines)
    End Sub

    ''' <summary>
    ''' frmReports loads its report relative to Application.StartupPath, which in the test process
    ''' is the test host's folder; the program's reports folder is put there, as it lies next to
    ''' EvlaRex.exe where the program is installed.
    ''' </summary>
    Private Shared Sub ReportsBesideTheHost()
        Dim l_Target As String = Path.Combine(Application.StartupPath, "reports")
        Directory.CreateDirectory(l_Target)
        For Each l_File As String In Directory.GetFiles(Path.Combine(Env.Program, "reports"))
            File.Copy(l_File, Path.Combine(l_Target, Path.GetFileName(l_File)), True)
        Next
    End Sub

    ''' <summary>
    ''' Opens the till on p_Dir and clicks the menu item, with p_Handle dealing with the dialogs;
    ''' returns the messages shown.
    ''' </summary>
    Private Shared Function Open(ByVal p_Dir As String, ByVal p_Menu As Func(Of frmEET, ToolStripMenuItem), ByVal p_Handle As Func(Of Form, Boolean)) As List(Of String)
        Dim l_Messages As List(Of String) = Nothing
        Ui.Run(Sub()
                   Env.SetTill(True, Env.NoService())
                   Using l_Till As frmEET = Till.Open(p_Dir), l_Dialogs As New Dialogs(p_Handle)
                       p_Menu(l_Till).PerformClick()
                       Assert.True(l_Till.Visible)
                       l_Messages = l_Dialogs.Messages
                   End Using
               End Sub)
        Return l_Messages
    End Function

    Private Shared Function Items(ByVal p_Combo As ComboBox) As String()
        Return p_Combo.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray
    End Function

    ''' <summary>
    ''' Receipt number and status icon of each row of the overview's grid: the icon is told by its
    ''' place in the form's list of status images (0 unknown, 1 error, 2 ok).
    ''' </summary>
    Private Shared Function Records(ByVal p_View As frmPrehled) As String()
        Dim l_Icons As List(Of Bitmap) = Priv.GetF(p_View, "g_ImageStatus")
        Dim l_Records As New List(Of String)
        For Each l_Row As DataGridViewRow In p_View.grdPodani.Rows
            Dim l_Index As Integer = l_Icons.IndexOf(TryCast(l_Row.Cells("colStatus").Value, Bitmap))
            l_Records.Add(l_Row.Cells("PoradcisDataGridViewTextBoxColumn").Value & " " & If(l_Index < 0, "none", {"timeout", "error", "ok"}(l_Index)))
        Next
        Return l_Records.ToArray
    End Function

    ''' <summary>
    ''' The goods overview's rows (code, tax area, text, quantity, takings) and its cash and card
    ''' totals.
    ''' </summary>
    Private Shared Function Goods(ByVal p_View As frmPrehledKarty) As String()
        Dim l_Rows As New List(Of String)
        For Each l_Row As DataGridViewRow In p_View.ClsDataGrid1.Rows
            l_Rows.Add(String.Join(" ", l_Row.Cells.Cast(Of DataGridViewCell).Select(Function(c) Text(c.Value))))
        Next
        l_Rows.Add("cash " & Text(p_View.txtCash.Value) & " card " & Text(p_View.txtCard.Value))
        Return l_Rows.ToArray
    End Function

    Private Shared Function Text(ByVal p_Value As Object) As String
        Return If(TypeOf p_Value Is Decimal, CDec(p_Value).ToString("0.###", CultureInfo.InvariantCulture), CStr(p_Value))
    End Function

End Class
