''' <summary>
''' Loads exported text files into the shared dtsEET: submission log lines go to tblPodani, and day
''' sales lines go to tblDoklady plus their items in tblPohyby.
''' </summary>
Public Class clsDayShop
    Private g_Dts As dtsEET

    ''' <summary>
    ''' Every table of the caller's dataset is emptied, so each new instance starts from a clean
    ''' dataset that is then filled in place.
    ''' </summary>
    Public Sub New(ByRef p_Dts As dtsEET)
        Me.g_Dts = p_Dts

        For Each lcTable As DataTable In Me.g_Dts.Tables
            lcTable.Rows.Clear()
        Next
    End Sub

    ''' <summary>
    ''' The file name chooses the format: a name ending in EET.TXT, in any case, is a submission
    ''' log, and every other file is read as day sales, one record per line.
    ''' </summary>
    Public Sub Fill(ByVal p_DataFile As String)
        Dim lcLines As String() = IO.File.ReadAllLines(p_DataFile)
        For i = 0 To lcLines.Length - 1
            If p_DataFile.ToUpper.EndsWith("EET.TXT") Then
                Me.FillPodani(lcLines(i))
            Else
                Me.FillDay(lcLines(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Expects at least 32 pipe-separated fields; a short line or a failed parse drops the whole
    ''' line silently through the empty Catch.
    ''' </summary>
    Private Sub FillPodani(ByVal p_Item As String)
        Dim lcHlavicka As String() = p_Item.Split(CChar("|"))
        Try
            Dim lcODatum As Date? = Nothing
            Dim lcPDatum As Date? = Nothing
            Dim lcRet As String = ""

            ' Fields 30 and 31 are optional dates; an empty field leaves the column null.
            lcRet = lcHlavicka(30)
            If lcRet <> "" Then lcODatum = Date.Parse(lcRet)

            lcRet = lcHlavicka(31)
            If lcRet <> "" Then lcPDatum = Date.Parse(lcRet)

            ' Field 29 holds "~" in place of line breaks, which are restored as CRLF. The status
            ' column is 2 when field 28 is empty, 0 when it is "TimeOut", and 1 otherwise. The
            ' last column is "P" when field 1 is "1", otherwise "O".
            Me.g_Dts.tblPodani.Rows.Add(lcHlavicka(0),
                                        lcHlavicka(1),
                                        lcHlavicka(2),
                                        lcHlavicka(3),
                                        lcHlavicka(4),
                                        Integer.Parse(lcHlavicka(5)),
                                        lcHlavicka(6),
                                        lcHlavicka(7),
                                        Date.Parse(lcHlavicka(8)),
                                        lcHlavicka(9).ToDecimal,
                                        lcHlavicka(10).ToDecimal,
                                        lcHlavicka(11).ToDecimal,
                                        lcHlavicka(12).ToDecimal,
                                        lcHlavicka(13).ToDecimal,
                                        lcHlavicka(14).ToDecimal,
                                        lcHlavicka(15).ToDecimal,
                                        lcHlavicka(16).ToDecimal,
                                        lcHlavicka(17).ToDecimal,
                                        lcHlavicka(18).ToDecimal,
                                        lcHlavicka(19).ToDecimal,
                                        lcHlavicka(20).ToDecimal,
                                        lcHlavicka(21).ToDecimal,
                                        lcHlavicka(22).ToDecimal,
                                        lcHlavicka(23),
                                        lcHlavicka(24),
                                        lcHlavicka(25),
                                        lcHlavicka(26),
                                        lcHlavicka(27),
                                        lcHlavicka(28),
                                        lcHlavicka(29).Replace("~", vbCrLf),
                                        lcODatum,
                                        lcPDatum,
                                        IIf(lcHlavicka(28) = "", 2, IIf(lcHlavicka(28) = "TimeOut", 0, 1)),
                                        IIf(lcHlavicka(1) = "1", "P", "O")
                                       )
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FillDay(ByVal p_Item As String)
        ' The first "~" segment is the document header (Castka|CastkaKartou|number); each further
        ' segment is one item.
        Dim lcItems As String() = p_Item.Split(CChar("~"))
        Dim lcDoklad As String() = lcItems(0).Split(CChar("|"))
        Dim lcRowDoklad As dtsEET.tblDokladyRow
        lcRowDoklad = Me.g_Dts.tblDoklady.NewRow
        ' Ids are the row count plus one, so they run 1, 2, 3 only while rows are just appended
        ' after the tables were cleared.
        lcRowDoklad.id_tblDoklady = Me.g_Dts.tblDoklady.Rows.Count + 1
        lcRowDoklad.CisloDokladu = lcDoklad(2)
        lcRowDoklad.Castka = lcDoklad(0).ToDecimal
        lcRowDoklad.CastkaKartou = lcDoklad(1).ToDecimal
        ' The same header field is stored as the document number, and its first ten characters
        ' give the date: a receipt number starts with yyyy-MM-dd ("2017-03-05-15"), a drawer line
        ' with the short date. Nothing here catches an error, so a bad date stops Fill.
        lcRowDoklad.Datum = CDate(lcDoklad(2).Substring(0, 10))
        lcRowDoklad.Datum = lcRowDoklad.Datum.Date
        Me.g_Dts.tblDoklady.Rows.Add(lcRowDoklad)

        Dim lcRowPohyb As dtsEET.tblPohybyRow
        For iPol As Integer = 1 To lcItems.Length - 1
            lcRowPohyb = Me.g_Dts.tblPohyby.NewRow

            ' Item layout: first value|Kod|price|OblastDPH|Nazev.
            Dim lcDataPolozka As String() = lcItems(iPol).Split(CChar("|"))
            lcRowPohyb.Id_tblPohyby = Me.g_Dts.tblPohyby.Rows.Count + 1
            lcRowPohyb.Kod = lcDataPolozka(1)
            ' With an empty or zero price field (a button that asks for the amount), the first value
            ' is the price and the quantity is 1: "120|A1||21|X" gives Mnozstvi 1, Cena 120, while
            ' "2|A1|60|21|X" gives Mnozstvi 2, Cena 60.
            If lcDataPolozka(2).ToDecimal = 0 Then
                lcRowPohyb.Mnozstvi = 1
                lcRowPohyb.Cena = lcDataPolozka(0).ToDecimal
            Else
                lcRowPohyb.Mnozstvi = lcDataPolozka(0).ToDecimal
                lcRowPohyb.Cena = lcDataPolozka(2).ToDecimal
            End If
            lcRowPohyb.OblastDPH = lcDataPolozka(3)
            lcRowPohyb.Nazev = lcDataPolozka(4)
            ' Items take the document's date with its time removed.
            lcRowPohyb.Datum = lcRowDoklad.Datum

            Me.g_Dts.tblPohyby.Rows.Add(lcRowPohyb)
        Next

    End Sub

End Class
