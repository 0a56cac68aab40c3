''' <summary>
''' Lists the saved receipt records by period and day, and shows the chosen day in the grid and
''' detail boxes. The constructor scans the data folder and fills the period combo. Choosing a
''' period fills the day combo, and choosing a day loads that day's file into the shared dtsPodani
''' dataset, which feeds the grid, the bound boxes and the printed report. Each of the pairs
''' g_ItemDir/g_FilesDir and g_Day/g_DayFiles holds parallel arrays, so a combo index picks the
''' matching path. Load must fill g_ImageStatus before any status cell is painted.
''' </summary>
Public Class frmPrehled
    Protected g_DataDir As String
    Protected g_FilesDir() As String
    Protected g_ItemDir() As String
    Protected g_Day() As String
    Protected g_DayFiles() As String
    Protected g_Table As DataTable
    Private g_ImageStatus As List(Of Bitmap)

    Private g_LastRow As Long
    Private g_Color As Color
    Private g_ColorBack As Color
    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <param name="p_DataDir">velpnaj cesta kde se maji hl;edat data</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal p_DataDir As String)

        ' Volání metody InitializeComponent je vyžadováno návrháøem formuláøù.
        InitializeComponent()

        ' Inicializace chce prostor.
        g_DataDir = p_DataDir

        Dim l_Dir() As String
        ' Playground mode reads only folders starting with PG-EET; otherwise it reads folders
        ' starting with EET.
        If My.Settings.PlayGround Then
            l_Dir = IO.Directory.GetDirectories(g_DataDir, "PG-EET*")
        Else
            l_Dir = IO.Directory.GetDirectories(g_DataDir, "EET*")
        End If
        ' With no period folders, the form shows an error and returns before anything is added to
        ' the period combo.
        If l_Dir.Length = 0 Then
            MessageBox.Show("Nejsou žádné podání", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        Dim l_SubDir() As String
        Dim l_Files() As String
        Dim l_idx As Integer = -1
        Dim idx As Integer
        For idx = 0 To l_Dir.Length - 1
            l_SubDir = IO.Directory.GetDirectories(l_Dir(idx))
            For idx2 As Integer = 0 To l_SubDir.Length - 1
                l_Files = IO.Directory.GetFiles(l_SubDir(idx2) & "\", "*EET.TXT")
                ' Only subfolders holding at least one *EET.TXT day file become periods.
                If l_Files.Length > 0 Then
                    l_idx += 1
                    ReDim Preserve g_FilesDir(l_idx)
                    ReDim Preserve g_ItemDir(l_idx)
                    g_FilesDir(l_idx) = l_SubDir(idx2)
                    ' The label is the folder name without its prefix (6 or 3 characters) plus the
                    ' subfolder name padded to two digits, so folder EET2017 with subfolder 3
                    ' gives "2017 - 03".
                    g_ItemDir(l_idx) = IO.Path.GetFileName(l_Dir(idx)).Substring(CInt(IIf(My.Settings.PlayGround, 6, 3))) & " - " & IO.Path.GetFileName(l_SubDir(idx2)).PadLeft(2, "0"c)
                End If
            Next
        Next

        ' Add any initialization after the InitializeComponent() call.
        If l_idx >= 0 Then
            ' Sorting with keys reorders g_FilesDir in step with the labels, so the sorted combo's
            ' index still finds the right folder.
            Array.Sort(g_ItemDir, g_FilesDir)
        End If
        For idx = 0 To l_idx
            cmbObdobi.Items.Add(g_ItemDir(idx))
        Next


    End Sub

    Private Sub frmPrehled_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        g_ImageStatus = New List(Of Bitmap)
        g_ImageStatus.Add(My.Resources.pngUnknow)

        g_ImageStatus.Add(My.Resources.pngError)

        g_ImageStatus.Add(My.Resources.pngOk)

    End Sub
    ''' <summary>
    ''' Do comboBoxu s obdobím se podle indexu vyhledají jednotlivé dny a
    ''' pak se do druhého combaBoxu vypíšou
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbObdobi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbObdobi.SelectedIndexChanged
        Dim l_Files() As String
        l_Files = IO.Directory.GetFiles(g_FilesDir(cmbObdobi.SelectedIndex) & "\", "*EET.TXT")
        cmbDen.Items.Clear()
        ' Both arrays are resized to the number of day files found, and each day label is paired
        ' with its path at the same index.
        ReDim Preserve g_Day(l_Files.Length - 1)
        ReDim Preserve g_DayFiles(l_Files.Length - 1)
        Dim idx As Integer
        For idx = 0 To l_Files.Length - 1
            ' The day label is the file name with "EET" removed, left-padded with spaces to two
            ' characters, so 5EET.TXT becomes " 5".
            g_Day(idx) = IO.Path.GetFileNameWithoutExtension(l_Files(idx)).Replace("EET", "").PadLeft(2)
            g_DayFiles(idx) = l_Files(idx)
        Next
        Array.Sort(g_Day, g_DayFiles)
        For idx = 0 To l_Files.Length - 1
            cmbDen.Items.Add(g_Day(idx))
        Next
        ' Selecting the last day raises cmbDen_SelectedIndexChanged, which loads that day straight
        ' away.
        cmbDen.SelectedIndex = l_Files.Length - 1
    End Sub
    ''' <summary>
    ''' pokud uzivatel vybere z comboBoxu danu polozku prebehne nacitani dat
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbDen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDen.SelectedIndexChanged
        Dim l_Shop As clsDayShop
        ' Each day gets a fresh clsDayShop over the same dataset, given the file path that matches
        ' the chosen day index.
        l_Shop = New clsDayShop(dtsPodani)
        l_Shop.Fill(g_DayFiles(cmbDen.SelectedIndex))
        ' The highlight tracking starts again at row 0 after a reload.
        g_LastRow = 0
        btnDenniTisk.Enabled = grdPodani.Rows.Count > 0
        With grdPodani
            ' The status image column is declared last but is shown first.
            .Columns("colStatus").DisplayIndex = 0
        End With

    End Sub
    ''' <summary>
    ''' Pokud vibehne udalost kresleni bunky 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Naplnim pokud vim ktera ma vubek bejt 
    ''' nebo index 
    ''' </remarks>
    Private Sub grdPodani_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles grdPodani.CellPainting

        ' Only data rows of the status column are handled; header cells have RowIndex -1.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = grdPodani.Columns("colStatus").Index Then

            Dim l_cell As DataGridViewCell = grdPodani.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim l_Status As Object = grdPodani.Rows(e.RowIndex).Cells("img_Status").Value

            If Not IsDBNull(l_Status) Then
                ' The hidden img_Status value picks the image: 0 unknown (tooltip: time limit
                ' expired), 1 error (not accepted), 2 ok (accepted without error).
                l_cell.Value = g_ImageStatus.Item(CInt(l_Status))
                l_cell.ToolTipText = CStr(IIf(l_Status = 0, "Vypršel časový limit", IIf(l_Status = 1, "Nepřijato", "Přijato bez chyby")))
            End If

        End If
    End Sub

    Private Sub grdPodani_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPodani.SelectionChanged
        Dim l_Grid As DataGridView = CType(sender, DataGridView)

        If Not l_Grid Is Nothing Then

            If Not l_Grid.CurrentRow Is Nothing Then

                If l_Grid.CurrentRow.Index <> g_LastRow Then
                    ' The bound check guards against a stale index when the new day has fewer
                    ' rows.
                    If (g_LastRow >= 0) And (g_LastRow < l_Grid.RowCount) Then
                        l_Grid.Rows(CInt(g_LastRow)).DefaultCellStyle.BackColor = g_Color
                    End If
                    l_Grid.CurrentRow.DefaultCellStyle.BackColor = g_ColorBack
                    g_LastRow = l_Grid.CurrentRow.Index
                End If

            End If

        End If

    End Sub

    Private Sub btnDenniTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDenniTisk.Click
        Dim l_Reports As frmReports
        l_Reports = New frmReports

        l_Reports.Setup("reports\rptPrehled.rpt", dtsPodani)
        ' This form stays hidden while the modal report window is open and reappears when it
        ' closes.
        Me.Visible = False

        l_Reports.ShowDialog()
        l_Reports.Dispose()
        Me.Visible = True
    End Sub

    Private Sub frmPrehled_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' On first show with nothing selected, the form opens the latest period, and through it
        ' the latest day.
        If cmbObdobi.Items.Count > 0 AndAlso cmbObdobi.SelectedIndex < 0 Then
            cmbObdobi.SelectedIndex = cmbObdobi.Items.Count - 1
            cmbDen.SelectedIndex = cmbDen.Items.Count - 1
        End If
    End Sub
End Class
