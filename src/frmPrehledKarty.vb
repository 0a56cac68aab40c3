Imports System.IO

''' <summary>
''' Lists stored sales periods in cmbObdobi, then the days of the chosen period in cmbDen, and shows
''' the goods sold that day, or on all days for "Celkem", in the grid bound to tblPohybDenni.
''' </summary>
Public Class frmPrehledKarty

    Protected Friend g_DataDir As String    'Adresar, ktery obsahuje adresare jednotlivych obdobi
    Protected Friend g_FilesDir() As String 'Pole adresaru s daty z jednotlivych dni (optimize - jen adresare, kde existuji *.TXT)
    Protected Friend g_ItemDir() As String  'Pole polozek v comboboxu
    ''' <summary>
    ''' Day labels shown in cmbDen, kept index-aligned with g_DayFiles so the combo index finds the
    ''' file.
    ''' </summary>
    Protected Friend g_Day() As String
    Protected Friend g_DayFiles() As String

    Public Sub New()

        ' Tato metoda volá Návrháře Windows Form.
        InitializeComponent()
        ' Sem přidejte všechny inicializace po volání metody InitializeComponent().

    End Sub

    Public Sub New(ByVal p_DataDir As String)

        ' toto volání je vyžadováno Návrhářem Windows Form.
        InitializeComponent()
        ' Přidat jakékoliv inicializace po volání metody InitializeComponent()
        g_DataDir = p_DataDir

        'Nacist adresare jednotlivych obdobi
        Dim l_EetDirs(-1) As String
        If My.Settings.PlayGround = True Then
            l_EetDirs = Directory.GetDirectories(g_DataDir, "PG-EET*")
        Else
            l_EetDirs = Directory.GetDirectories(g_DataDir, "EET*")
        End If

        'Pokud neni platny adresar
        If l_EetDirs.Length = 0 Then
            MessageBox.Show("Nejsou žádné prodeje karet", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        'Nalezeni dostupnych obdobi
        Dim l_Idx As Integer = -1

        Dim i As Integer
        Dim l_SubDir() As String
        Dim j As Integer
        Dim l_Files() As String
        For i = 0 To l_EetDirs.Length - 1
            ' Only subdirectories holding at least one *Shop.TXT file become selectable periods.
            l_SubDir = Directory.GetDirectories(l_EetDirs(i))

            For j = 0 To l_SubDir.Length - 1
                l_Files = Directory.GetFiles(l_SubDir(j) & "\", "*Shop.TXT")
                If l_Files.Length > 0 Then
                    l_Idx = l_Idx + 1
                    ReDim Preserve g_FilesDir(l_Idx), g_ItemDir(l_Idx)
                    g_FilesDir(l_Idx) = l_SubDir(j)
                    ' Example: period directory "EETabc" with subdirectory "7" gives the item "abc
                    ' - 07".
                    g_ItemDir(l_Idx) = Path.GetFileName(l_EetDirs(i)).Substring(IIf(My.Settings.PlayGround, 6, 3)) & " - " & Path.GetFileName(l_SubDir(j)).PadLeft(2, "0")
                End If
            Next j
        Next i

        ' Reached when period directories exist but none holds a shop file.
        If l_Idx < 0 Then
            MessageBox.Show("Nejsou žádné podání", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        ' Sorts the labels and carries the paths along, so the combo index still indexes
        ' g_FilesDir.
        Array.Sort(g_ItemDir, g_FilesDir)
        For i = 0 To l_Idx
            cmbObdobi.Items.Add(g_ItemDir(i))
        Next i

    End Sub

    Private Sub frmPrehledKarty_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Selecting the last period runs cmbObdobi_SelectedIndexChanged, which fills cmbDen; the
        ' last cmbDen entry is then "Celkem" when there are several days.
        If cmbObdobi.Items.Count > 0 AndAlso cmbObdobi.SelectedIndex < 0 Then
            cmbObdobi.SelectedIndex = cmbObdobi.Items.Count - 1
            cmbDen.SelectedIndex = cmbDen.Items.Count - 1
        End If
    End Sub

    Private Sub cmbObdobi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbObdobi.SelectedIndexChanged
        'Nacteni souboru dnu
        Dim l_File() As String = Directory.GetFiles(g_FilesDir(cmbObdobi.SelectedIndex) & "\", "*Shop.TXT")
        cmbDen.Items.Clear()
        ReDim Preserve g_Day(l_File.Length - 1)
        ReDim Preserve g_DayFiles(l_File.Length - 1)

        Dim i As Integer
        For i = 0 To l_File.Length - 1
            ' Example: "5Shop.TXT" gives " 5"; the space padding makes " 5" sort before "12".
            g_Day(i) = Path.GetFileNameWithoutExtension(l_File(i)).Replace("Shop", "").PadLeft(2)
            g_DayFiles(i) = l_File(i)
        Next i

        System.Array.Sort(g_Day, g_DayFiles)

        For i = 0 To l_File.Length - 1
            cmbDen.Items.Add(g_Day(i))
        Next i

        ' "Celkem" is offered only with two or more days; it sorts after the padded day numbers.
        If cmbDen.Items.Count > 1 Then cmbDen.Items.Add("Celkem")
        ' Selects the last real day, not "Celkem".
        cmbDen.SelectedIndex = l_File.Length - 1

    End Sub

    Private Sub cmbDen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDen.SelectedIndexChanged
        ' The query below reads tblPohyby and tblDoklady from the same DtsPrehled passed here.
        Dim l_DayShop As New clsDayShop(DtsPrehled)

        Dim i As Integer
        If cmbDen.SelectedItem = "Celkem" Then
            For i = 0 To g_DayFiles.Length - 1
                l_DayShop.Fill(g_DayFiles(i))
            Next i
        Else
            l_DayShop.Fill(g_DayFiles(cmbDen.SelectedIndex))
        End If

        ' Example: rows of one code with 2 at 10 and 1 at 12 give Mnozstvi 3 and Trzba 32.
        Dim l_PohybyDenni = From l_Row As dtsEET.tblPohybyRow In DtsPrehled.tblPohyby _
                            Group By Kod = l_Row.Kod, OblastDPH = l_Row.OblastDPH, Nazev = l_Row.Nazev Into Group _
                            Select Kod, OblastDPH, Nazev = Group.Last.Nazev, Mnozstvi = Group.Sum(Function(p) p.Mnozstvi), Trzba = Group.Sum(Function(p) p.Mnozstvi * p.Cena)

        ' Clearing first keeps rows from an earlier selection out of the grid.
        DtsPrehled.tblPohybDenni.Rows.Clear()
        For Each l_Row In l_PohybyDenni
            Me.DtsPrehled.tblPohybDenni.Rows.Add(l_Row.Kod, l_Row.OblastDPH, l_Row.Nazev, l_Row.Mnozstvi, l_Row.Trzba)
        Next

        'Naplneni logu
        txtCash.Numeric_setFormatedValue(Me.DtsPrehled.tblDoklady.Sum(Function(p) p.Castka))
        ' Both totals sum every tblDoklady row, so they cover all files filled above.
        txtCard.Numeric_setFormatedValue(Me.DtsPrehled.tblDoklady.Sum(Function(p) p.CastkaKartou))

    End Sub

End Class
