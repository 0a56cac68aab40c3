' Builds one sale, sends it to the EET service and lays out the receipt around it, plus update and
' program-launch helpers. UctenkaHeader starts the receipt text. SendDataToMFCR reads the shared
' g_DataIn array, saves it, adds VAT lines and the BKP to the receipt, and sends through one of
' two clients chosen by the Windows major version. It passes the answer to EETResultOk or
' EETResultFalse, and only the first send creates the message uid that resends reuse.
' CheckForUpdate compares the running version with the server's and stages a newer package.
Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml


Partial Public Class frmEET
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds txtUctenka from scratch. Each configured header line is centred in 40 characters,
    ''' followed by the taxpayer id from the certificate, the shop and register ids, and optionally
    ''' the current time.
    ''' </summary>
    Private Sub UctenkaHeader(Optional ByVal p_Date As Boolean = False)
        Dim l_Uctenka() As String
        Dim l_Bod As String
        Dim l_Data = My.Settings.UctenkaHeader
        ' Passing a String where Split expects characters uses only its first character, so lines
        ' split at CR, and Trim below removes the LF left at the start of each following line.
        l_Uctenka = l_Data.Split(vbCrLf)
        txtUctenka.Text = ""
        For l_Index = 0 To l_Uctenka.Length - 1
            txtUctenka.Text += modExtensions.PadCenter(l_Uctenka(l_Index).Trim, 40) + vbCrLf
        Next l_Index

        ' Matches "CN=" and the text up to the next comma. Groups(0) is the whole match, so
        ' Substring(3) drops "CN=", and "CN=abc, O=x" prints "abc".
        l_Bod = "(?x)(CN)=([^,]+)"
        ' Any failure reading the certificate just leaves the taxpayer line out.
        Try
            Dim poleMatch As System.Text.RegularExpressions.Match
            Dim l_Cert = CertGet(My.Settings.ID_Cert)
            Dim regexBod As New System.Text.RegularExpressions.Regex(l_Bod)

            poleMatch = regexBod.Match(l_Cert.Subject)
            If poleMatch.Success Then
                txtUctenka.Text += "DIČ poplatníka    :" + poleMatch.Groups(0).Value.Substring(3) + vbCrLf
            End If
        Catch ex As Exception

        End Try
        txtUctenka.Text += "ID provozovny     :" + My.Settings.ID_Provozovny + vbCrLf
        txtUctenka.Text += "ID pokladny       :" + My.Settings.ID_Pokladny + vbCrLf
        If p_Date Then
            txtUctenka.Text += "Datum a čas       :" + Now.ToString + vbCrLf
        End If
    End Sub
    ''' <summary>
    ''' Splits a VAT-inclusive amount into base and tax. The tax share of the gross is rounded to 4
    ''' places, the tax to 2, and the base is the rest. For "121" at 21: 21/121 = 0.1736, 121 ×
    ''' 0.1736 = 21.0056 → 21.01, base 99.99. So p_Zaklad True gives 99.99 and False 21.01 (l_Zaklad
    ''' holds the tax), formatted by the current culture. CDec throws on empty or non-numeric text.
    ''' </summary>
    Private Function CalculateDPHDown(ByVal p_Value As String, ByVal p_Sazba As Integer, ByVal p_Zaklad As Boolean) As String
        Dim l_Hodnota As Decimal
        Dim l_Zaklad As Decimal
        Dim l_Sazba As Decimal

        l_Hodnota = CDec(p_Value)
        l_Sazba = CDec(Math.Round(p_Sazba / (100 + p_Sazba), 4))
        l_Zaklad = Math.Round(l_Hodnota * l_Sazba, 2)
        l_Hodnota = l_Hodnota - l_Zaklad
        Return IIf(p_Zaklad, l_Hodnota, l_Zaklad).ToString
    End Function
    ''' <summary>
    ''' Serialises the form into one pipe-terminated record. The fields run: certificate serial, a
    ''' constant "1", the verification flag, DIC, an empty field, shop and register ids, receipt
    ''' number, date, total and untaxed base. Then come base and tax for each of the three rates,
    ''' the remaining amounts, and the mode. Position is the only key, so adding or moving a field
    ''' shifts every later one.
    ''' </summary>
    Private Function FormDataToString() As String
        Dim l_TisText As New StringBuilder

        l_TisText.Append(My.Settings.ID_Cert)
        l_TisText.Append("|")
        l_TisText.Append("1")
        l_TisText.Append("|")
        l_TisText.Append(IIf(My.Settings.RezimOvereni, "1", "0"))
        l_TisText.Append("|")
        l_TisText.Append(txtDic_popl.Text)
        l_TisText.Append("|")
        l_TisText.Append("|")
        l_TisText.Append(My.Settings.ID_Provozovny)
        l_TisText.Append("|")
        l_TisText.Append(My.Settings.ID_Pokladny)
        l_TisText.Append("|")
        l_TisText.Append(txtPorad_cis.Text)
        l_TisText.Append("|")
        l_TisText.Append(itmDat_trzby.Text)
        l_TisText.Append("|")
        l_TisText.Append(txtCelk_trzba.Text)
        l_TisText.Append("|")
        l_TisText.Append(txtZakl_nepodl_dph.Text)
        l_TisText.Append("|")
        l_TisText.Append(CalculateDPHDown(txtS_Dani1.Text, My.Settings.Sazba1, True))
        l_TisText.Append("|")
        l_TisText.Append(CalculateDPHDown(txtS_Dani1.Text, My.Settings.Sazba1, False))
        l_TisText.Append("|")
        l_TisText.Append(CalculateDPHDown(txtS_Dani2.Text, My.Settings.Sazba2, True))
        l_TisText.Append("|")
        l_TisText.Append(CalculateDPHDown(txtS_Dani2.Text, My.Settings.Sazba2, False))
        l_TisText.Append("|")
        l_TisText.Append(CalculateDPHDown(txtS_Dani3.Text, My.Settings.Sazba3, True))
        l_TisText.Append("|")
        l_TisText.Append(CalculateDPHDown(txtS_Dani3.Text, My.Settings.Sazba3, False))
        l_TisText.Append("|")
        l_TisText.Append(txtCest_Sluz.Text)
        l_TisText.Append("|")
        l_TisText.Append(txtPouzit_zboz1.Text)
        l_TisText.Append("|")
        l_TisText.Append(txtPouzit_zboz2.Text)
        l_TisText.Append("|")
        l_TisText.Append(txtPouzit_zboz3.Text)
        l_TisText.Append("|")
        l_TisText.Append(txtUrceno_cerp_zuct.Text)
        l_TisText.Append("|")
        l_TisText.Append(txtCerp_zuct.Text)
        l_TisText.Append("|")
        l_TisText.Append(My.Settings.RezimPodani)
        l_TisText.Append("|")
        Return l_TisText.ToString
    End Function
    ''' <summary>
    ''' Gathers the values for the printed report. The BKP is read from g_DataOut, so this must run
    ''' after a result method has stored it. Callers add txtFIK or txtPKP themselves; Dictionary.Add
    ''' throws on a duplicate key, so those names must not also be added here.
    ''' </summary>
    Private Function LoadReportParameters() As Dictionary(Of String, String)
        Dim l_Parameters As Dictionary(Of String, String)
        l_Parameters = New Dictionary(Of String, String)
        l_Parameters.Add("txtDIC", g_DataIn(EET_DATA_IN.dic_popl))
        l_Parameters.Add("txtPor_Cislo", g_DataIn(EET_DATA_IN.porad_cis))
        l_Parameters.Add("txtID_Provozovny", g_DataIn(EET_DATA_IN.id_provoz))
        l_Parameters.Add("txtID_Pokladny", g_DataIn(EET_DATA_IN.id_pokl))
        l_Parameters.Add("txtDatum", g_DataIn(EET_DATA_IN.dat_trzby))
        l_Parameters.Add("txtTrzba", g_DataIn(EET_DATA_IN.celk_trzba))
        If g_DataIn(EET_DATA_IN.rezim) = "0" Then
            l_Parameters.Add("txtRezim", "Běžný")
        Else
            l_Parameters.Add("txtRezim", "Zjednodušený")
        End If
        l_Parameters.Add("txtBKP", g_DataOut(EET_DATA_OUT.bkp))

        Return l_Parameters
    End Function
    ''' <summary>
    ''' Sends g_DataIn as one sale and routes the answer. p_Retry decides whether a new uid is made
    ''' and whether the basket and VAT lines are written. It also sets the timeout: RequestTimeout
    ''' on a first send, 10 on a resend. Both branches append sale time, mode and BKP to the
    ''' receipt, then call EETResultOk on success or EETResultFalse otherwise.
    ''' </summary>
    Private Sub SendDataToMFCR(ByVal p_Retry As EET_Retry)
        Dim l_Parse As String()
        Dim l_Result As JADU.EETXP
        Dim l_PKP As String

        Dim l_Buffer() As Byte
        Dim l_Heslo As String
        Dim l_BKP As String
        Dim l_date As DateTime
        Dim l_varTestEET As String
        Dim l_Index As Integer, l_Index1 As Integer
        Dim l_odesl_date As Date
        Dim l_Date_txt As DateTime
        Dim l_EET_SL As EvlaRex.clsEET
        Dim l_Success As Boolean
        Dim l_ChybaText As String
        Dim l_VarovaniWrk As EET_Service.OdpovedVarovaniType

        ' pokud se jedna o DUS aplikaci -> neni dotnet 4 /windows Xp starsi/
        If Environment.OSVersion.Version.Major = 5 Then
            ' id_cert is either "file|password" for a ready certificate file, or a serial looked
            ' up in the store. Only the second case writes the temporary "eetjadu" file, which is
            ' deleted after the send.
            l_Parse = g_DataIn(EET_DATA_IN.id_cert).Split("|")
            l_Result = New JADU.EETXP
            If l_Parse.Length > 1 Then
                l_Result.CertHeslo = l_Parse(1)
                l_Result.CertSb = l_Parse(0)
            Else
                g_Certifikat = CertGet(g_DataIn(EET_DATA_IN.id_cert))
                ' The key leaves the store only for this sale, under a password of its own.
                l_Heslo = Guid.NewGuid.ToString
                l_Buffer = g_Certifikat.Export(X509ContentType.Pfx, l_Heslo)
                System.IO.File.WriteAllBytes(g_DataDir + "eetjadu", l_Buffer)
                l_Result.CertHeslo = l_Heslo
                l_Result.CertSb = g_DataDir + "eetjadu"
            End If
            l_Result.DIC = g_DataIn(EET_DATA_IN.dic_popl)
            l_Result.DICZast = g_DataIn(EET_DATA_IN.dic_poverujiciho)
            l_Result.IDProvoz = g_DataIn(EET_DATA_IN.id_provoz)
            l_Result.IDPokl = g_DataIn(EET_DATA_IN.id_pokl)
            l_Result.Overeni = CBool(g_DataIn(EET_DATA_IN.overeni))
            ' Seconds become milliseconds, so 10 on a resend gives 10000.
            l_Result.TimeOut = IIf(p_Retry = EET_Retry.PrvniZaslani, My.Settings.RequestTimeout, 10) * 1000
            If My.Settings.PlayGround = False Then
                ' Outside playground mode the configured address is switched to production by
                ' replacing "//pg." with "//prod.".
                l_Result.SetURL = My.Settings.EET_EET_Service_EETService.Replace("//pg.", "//prod.")
            End If

            ' A resend keeps the uid already in g_DataIn, so the service sees the same message id.
            If p_Retry = EET_Retry.PrvniZaslani Then
                g_DataIn(EET_DATA_IN.uid) = Guid.NewGuid.ToString
            End If
            ' Saved with a leading newline, so the result written later by the result methods
            ' joins this line.
            SaveData(g_DataIn(EET_DATA_IN.dat_trzby), g_DataIn, True)
            l_date = Now
            ' The round trip through ToString drops fractions of a second, and "K" appends the
            ' local UTC offset such as "+01:00". l_BKP holds this sending time and is passed to
            ' Trzba as such.
            Dim l_Date_tp = TimeZoneInfo.ConvertTime(DateTime.Parse(l_date.ToString), TimeZoneInfo.Local)
            l_BKP = l_Date_tp.ToString("yyyy-MM-ddTHH:mm:ssK")

            OutDPH(p_Retry)
            If p_Retry = EET_Retry.PrvniZaslani Then
                SaveOneShop(g_DataIn(EET_DATA_IN.dat_trzby), False)
            End If
            Dim l_Date_tb = TimeZoneInfo.ConvertTime(DateTime.Parse(g_DataIn(EET_DATA_IN.dat_trzby)), TimeZoneInfo.Local)
            ' The second argument is the first-send flag: "0", set by AddTimeOutData after a
            ' timeout, gives False, and any other value True.
            l_PKP = l_Result.Trzba(g_DataIn(EET_DATA_IN.uid), g_DataIn(EET_DATA_IN.prvnizaslani) <> "0", g_DataIn(EET_DATA_IN.porad_cis), l_Date_tb.ToString("yyyy-MM-ddTHH:mm:ssK"), l_BKP, g_DataIn(EET_DATA_IN.celk_trzba).ToDecimal(), g_DataIn(EET_DATA_IN.zakl_nepodl_dph).ToDecimal(), g_DataIn(EET_DATA_IN.zakl_dan1).ToDecimal(),
                                   g_DataIn(EET_DATA_IN.dan1).ToDecimal(), g_DataIn(EET_DATA_IN.zakl_dan2).ToDecimal(), g_DataIn(EET_DATA_IN.dan2).ToDecimal(), g_DataIn(EET_DATA_IN.zakl_dan3).ToDecimal(), g_DataIn(EET_DATA_IN.dan3).ToDecimal(),
                                   g_DataIn(EET_DATA_IN.pouzit_zboz1).ToDecimal(), g_DataIn(EET_DATA_IN.pouzit_zboz2).ToDecimal(), g_DataIn(EET_DATA_IN.pouzit_zboz3).ToDecimal(), g_DataIn(EET_DATA_IN.cest_sluz).ToDecimal(), g_DataIn(EET_DATA_IN.urceno_cerp_zuct).ToDecimal(), g_DataIn(EET_DATA_IN.cerp_zuct).ToDecimal())
            If l_Parse.Length = 1 Then System.IO.File.Delete(g_DataDir + "eetjadu")

            txtUctenka.Text += vbCrLf + "Datum a čas tržby :" + g_DataIn(EET_DATA_IN.dat_trzby) + vbCrLf
            txtUctenka.Text += "Režim evidence    :" + IIf(g_DataIn(EET_DATA_IN.rezim) = "0", "Běžný", "Zjednodušený") + vbCrLf
            ' The BKP is shown on two lines: the first 18 characters, then the rest.
            txtUctenka.Text += "Bezpečnotní kód   :" + l_Result.BKP.Substring(0, 18) + vbCrLf + l_Result.BKP.Substring(18) + vbCrLf

            If l_Result.Vysl = 0 Then
                EETResultOk(p_Retry, l_Result.FIK, l_Result.BKP, l_Result.PKP, l_Result.EETin, l_Result.EETout, l_Result.UUID)
            Else
                l_varTestEET = ""
                l_ChybaText = ""

                ' Messages are joined into one line, each followed by "~" under "Error:" and
                ' "Warning:" prefixes, so error "A" and warning "B" give "Error:A~Warning:B~".
                If Not l_Result.oChyba Is Nothing Then
                    l_ChybaText += "Error:"
                    l_varTestEET += "Error:"
                    For l_Index = 0 To l_Result.oChyba.Text.Length - 1
                        l_varTestEET += l_Result.oChyba.Text(l_Index) + vbCrLf
                        l_ChybaText += l_Result.oChyba.Text(l_Index).Replace(vbCrLf, "~") + "~"
                    Next
                End If
                If l_Result.VarovaniLen > 0 Then
                    l_ChybaText += "Warning:"
                    l_varTestEET += "Warning:"
                    For l_Index1 = 0 To l_Result.VarovaniLen - 1
                        l_varTestEET += l_Result.VarovaniText(l_Index1) + vbCrLf
                        l_ChybaText += l_Result.VarovaniText(l_Index1).Replace(vbCrLf, "~") + "~"
                    Next
                End If
                ' With no receive time from the service, the rejection is stamped with local time.
                If l_Result.EETout = "" Then
                    l_Date_txt = Now
                Else
                    l_Date_txt = DateTime.Parse(l_Result.EETout)
                End If
                ' -1 and -2 become -1000 (timeout) and -1001 (no connection), the codes
                ' EETResultFalse handles specially; other values pass through.
                EETResultFalse(p_Retry, IIf(l_Result.Vysl = -1, -1000, IIf(l_Result.Vysl = -2, -1001, l_Result.Vysl)), l_Result.BKP, l_Result.PKP, l_Result.EETin, l_Date_txt, l_Result.UUID, l_ChybaText)
            End If
        Else
            g_Certifikat = CertGet(g_DataIn(EET_DATA_IN.id_cert))
            ' This branch uses clsEET with the certificate taken from the store by the id_cert
            ' serial.
            l_EET_SL = New clsEET(IIf(p_Retry = EET_Retry.PrvniZaslani, My.Settings.RequestTimeout, 10))
            l_EET_SL.UrlAddress = My.Settings.EET_EET_Service_EETService
            If My.Settings.PlayGround = False Then
                l_EET_SL.UrlAddress = l_EET_SL.UrlAddress.Replace("//pg.", "//prod.")
            End If
            l_EET_SL.Certifikat = g_Certifikat
            If p_Retry = EET_Retry.PrvniZaslani Then
                g_DataIn(EET_DATA_IN.uid) = Guid.NewGuid.ToString
            End If
            With l_EET_SL.Hlavicka
                .uuid_zpravy = g_DataIn(EET_DATA_IN.uid)
                ' The sending time goes through DateAsText and is parsed back as local time.
                .dat_odesl = TimeZoneInfo.ConvertTime(DateTime.Parse(l_EET_SL.DateAsText(Now)), TimeZoneInfo.Local)
                .prvni_zaslani = g_DataIn(EET_DATA_IN.prvnizaslani) <> "0"
                ' Verification is set only for "1"; otherwise neither overeni nor overeniSpecified
                ' is touched.
                If g_DataIn(EET_DATA_IN.overeni) = "1" Then
                    .overeni = True
                    .overeniSpecified = True
                End If
            End With

            With l_EET_SL.Data
                .dic_popl = g_DataIn(EET_DATA_IN.dic_popl)
                If g_DataIn(EET_DATA_IN.dic_poverujiciho) <> "" Then
                    .dic_poverujiciho = g_DataIn(EET_DATA_IN.dic_poverujiciho)
                End If
                .id_provoz = g_DataIn(EET_DATA_IN.id_provoz)
                .id_pokl = g_DataIn(EET_DATA_IN.id_pokl)
                .porad_cis = g_DataIn(EET_DATA_IN.porad_cis)
                .dat_trzby = TimeZoneInfo.ConvertTime(DateTime.Parse(g_DataIn(EET_DATA_IN.dat_trzby)), TimeZoneInfo.Local)
                .celk_trzba = g_DataIn(EET_DATA_IN.celk_trzba).ToDecimal
                ' Each optional amount is copied only when its text is non-empty, with its
                ' Specified flag set beside it, so an empty field is left unset rather than sent
                ' as 0.
                If g_DataIn(EET_DATA_IN.zakl_nepodl_dph) <> "" Then
                    .zakl_nepodl_dph = g_DataIn(EET_DATA_IN.zakl_nepodl_dph).ToDecimal
                    .zakl_nepodl_dphSpecified = True
                End If
                If g_DataIn(EET_DATA_IN.zakl_dan1) <> "" Then
                    .zakl_dan1 = g_DataIn(EET_DATA_IN.zakl_dan1).ToDecimal
                    .zakl_dan1Specified = True
                End If

                If g_DataIn(EET_DATA_IN.dan1) <> "" Then
                    .dan1 = g_DataIn(EET_DATA_IN.dan1).ToDecimal
                    .dan1Specified = True
                End If

                If g_DataIn(EET_DATA_IN.zakl_dan2) <> "" Then
                    .zakl_dan2 = g_DataIn(EET_DATA_IN.zakl_dan2).ToDecimal
                    .zakl_dan2Specified = True
                End If
                If g_DataIn(EET_DATA_IN.dan2) <> "" Then
                    .dan2 = g_DataIn(EET_DATA_IN.dan2).ToDecimal
                    .dan2Specified = True
                End If

                If g_DataIn(EET_DATA_IN.zakl_dan3) <> "" Then
                    .zakl_dan3 = g_DataIn(EET_DATA_IN.zakl_dan3).ToDecimal
                    .zakl_dan3Specified = True
                End If
                If g_DataIn(EET_DATA_IN.dan3) <> "" Then
                    .dan3 = g_DataIn(EET_DATA_IN.dan3).ToDecimal
                    .dan3Specified = True
                End If
                If g_DataIn(EET_DATA_IN.cest_sluz) <> "" Then
                    .cest_sluz = g_DataIn(EET_DATA_IN.cest_sluz).ToDecimal
                    .cest_sluzSpecified = True
                End If

                If g_DataIn(EET_DATA_IN.pouzit_zboz1) <> "" Then
                    .pouzit_zboz1 = g_DataIn(EET_DATA_IN.pouzit_zboz1).ToDecimal
                    .pouzit_zboz1Specified = True
                End If

                If g_DataIn(EET_DATA_IN.pouzit_zboz2) <> "" Then
                    .pouzit_zboz2 = g_DataIn(EET_DATA_IN.pouzit_zboz2).ToDecimal
                    .pouzit_zboz2Specified = True
                End If

                If g_DataIn(EET_DATA_IN.pouzit_zboz3) <> "" Then
                    .pouzit_zboz3 = g_DataIn(EET_DATA_IN.pouzit_zboz3).ToDecimal
                    .pouzit_zboz3Specified = True
                End If

                If g_DataIn(EET_DATA_IN.urceno_cerp_zuct) <> "" Then
                    .urceno_cerp_zuct = g_DataIn(EET_DATA_IN.urceno_cerp_zuct).ToDecimal
                    .urceno_cerp_zuctSpecified = True
                End If

                If g_DataIn(EET_DATA_IN.cerp_zuct) <> "" Then
                    .cerp_zuct = g_DataIn(EET_DATA_IN.cerp_zuct).ToDecimal
                    .cerp_zuctSpecified = True
                End If

                .rezim = CInt(g_DataIn(EET_DATA_IN.rezim))
            End With

            ' Runs after every header and data field is set; the BKP it yields is shown at once
            ' and printed below.
            l_EET_SL.VypoctiPKPaBKP()
            txtBKP.Text = l_EET_SL.BKP
            OutDPH(p_Retry)
            l_odesl_date = DateTime.Parse(g_DataIn(EET_DATA_IN.dat_trzby))
            ' Here the input is saved only for real sales (flag "0"), the same condition the
            ' result methods use for the output half.
            If g_DataIn(EET_DATA_IN.overeni) = "0" Then
                SaveData(g_DataIn(EET_DATA_IN.dat_trzby), g_DataIn, True)
            End If
            Application.DoEvents()
            l_Success = False
            l_Success = l_EET_SL.OdeslaniTrzby

            ' The basket is saved after the send returns, still only on a first send.
            If p_Retry = EET_Retry.PrvniZaslani Then
                SaveOneShop(g_DataIn(EET_DATA_IN.dat_trzby), False)
            End If

            txtUctenka.Text += vbCrLf + "Datum a čas tržby :" + g_DataIn(EET_DATA_IN.dat_trzby) + vbCrLf
            txtUctenka.Text += "Režim evidence    :" + IIf(g_DataIn(EET_DATA_IN.rezim) = "0", "Běžný", "Zjednodušený") + vbCrLf
            txtUctenka.Text += "Bezpečnotní kód   :" + l_EET_SL.BKP.Substring(0, 18) + vbCrLf + l_EET_SL.BKP.Substring(18) + vbCrLf

            If l_Success Then
                EETResultOk(p_Retry, l_EET_SL.OdpovedPotvrzeni.fik, l_EET_SL.BKP, l_EET_SL.PKP, l_EET_SL.Hlavicka.dat_odesl, l_EET_SL.OdpovedHlavicka.dat_prij, l_EET_SL.Hlavicka.uuid_zpravy)
            Else
                l_varTestEET = ""
                l_ChybaText = ""

                If Not l_EET_SL.OdpovedChyba Is Nothing Then
                    l_ChybaText += "Error:"
                    l_varTestEET += "Error:"
                    For l_Index = 0 To l_EET_SL.OdpovedChyba.Text.Length - 1
                        l_varTestEET += l_EET_SL.OdpovedChyba.Text(l_Index) + vbCrLf
                        l_ChybaText += l_EET_SL.OdpovedChyba.Text(l_Index).Replace(vbCrLf, "~") + "~"
                    Next
                End If
                If Not l_EET_SL.OdpovedVarovani Is Nothing Then
                    l_ChybaText += "Warning:"
                    l_varTestEET += "Warning:"
                    For Each l_VarovaniWrk In l_EET_SL.OdpovedVarovani
                        For l_Index1 = 0 To l_VarovaniWrk.Text.Length - 1
                            l_varTestEET += l_VarovaniWrk.Text(l_Index1) + vbCrLf
                            l_ChybaText += l_VarovaniWrk.Text(l_Index1).Replace(vbCrLf, "~") + "~"
                        Next
                    Next
                End If

                ' The code passed on is OdpovedChyba.kod, so timeout and connection handling in
                ' EETResultFalse applies only when that code is -1000 or -1001.
                EETResultFalse(p_Retry, l_EET_SL.OdpovedChyba.kod, l_EET_SL.BKP, l_EET_SL.PKP, l_EET_SL.Hlavicka.dat_odesl, l_EET_SL.OdpovedHlavicka.dat_odmit, l_EET_SL.Hlavicka.uuid_zpravy, l_ChybaText)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Starts p_Application from p_Destination, which is also the working directory, with optional
    ''' arguments. If starting throws, the user gets Retry/Cancel. Retry jumps back to Start with a
    ''' fresh ProcessStartInfo; Cancel or a successful start returns.
    ''' </summary>
    Private Sub StartProcess(ByVal p_Destination As String, ByVal p_Application As String, Optional ByVal p_Params As String = "")
Start:
        Dim oStart As New ProcessStartInfo
        Dim l_Rslt As DialogResult
        oStart.FileName = IO.Path.Combine(p_Destination, p_Application)
        oStart.WorkingDirectory = p_Destination
        If p_Params.Trim <> "" Then
            oStart.Arguments = p_Params
        End If
        l_Rslt = DialogResult.OK
        Try
            Process.Start(oStart) ' spustit instalaci
        Catch ex As Exception
            l_Rslt = MessageBox.Show("Váš antivir pravděpodobně blokuje spuštění programu!" + vbCrLf + "V nastavení antiviru umožněte přístup k souboru " + vbCrLf + IO.Path.Combine(p_Destination, p_Application), Me.Text, MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning)
        End Try
        If l_Rslt = DialogResult.OK Or l_Rslt = DialogResult.Cancel Then
            Exit Sub
        Else
            GoTo Start
        End If
    End Sub
    Private Sub CheckForUpdate()

        Dim Mv As String
        Dim Av As String
        Dim Av_arr() As String
        Dim Mv_arr() As String
        Dim strOdpoved As String

        ' takhle se stáhne xml s instalací

        Try
            ' Any failure in the whole check falls to the outer Catch and is ignored: network,
            ' XML, a version with fewer than four parts, extraction or copying.
            Dim myClientFile As New System.Net.WebClient
            myClientFile.DownloadFile("http://" + My.Settings.cDownloadUrl + Application.ProductName + "\INSTALL.XML", CESTY.Temp + "INSTALL.XML")
            Dim myDoc As New XmlDocument
            myDoc.Load(CESTY.Temp & "INSTALL.XML")
            ' The server version is the Version attribute of the root Instalation element.
            Mv = myDoc.SelectSingleNode("Instalation").Attributes("Version").Value
            Mv_arr = Mv.Split(".")
            Av = Application.ProductVersion
            Av_arr = Av.Split(".")

            ' A later part counts only where the earlier ones are equal.
            If Val(Av_arr(0)) < Val(Mv_arr(0)) OrElse Val(Av_arr(0)) = Val(Mv_arr(0)) AndAlso
                (Val(Av_arr(1)) < Val(Mv_arr(1)) OrElse Val(Av_arr(1)) = Val(Mv_arr(1)) AndAlso
                (Val(Av_arr(2)) < Val(Mv_arr(2)) OrElse Val(Av_arr(2)) = Val(Mv_arr(2)) AndAlso
                Val(Av_arr(3)) < Val(Mv_arr(3)))) Then
                ' The package is unpacked into a temp INSTALL folder, then the installer
                ' executable, the whole folder and INSTALL.XML are copied under the application
                ' path. Nothing is run here; the message tells the user installation follows after
                ' the program ends.
                myClientFile.DownloadFile("http://" + My.Settings.cDownloadUrl + Application.ProductName + "\__INSTALL.ZIP", CESTY.Temp + "\__INSTALL.ZIP")
                Dim Unzip As New ICSharpCode.SharpZipLib.Zip.FastZip
                Unzip.ExtractZip(CESTY.Temp & "__INSTALL.ZIP", CESTY.Temp & "INSTALL", "")
                Unzip = Nothing
                System.IO.File.Delete(CESTY.Temp & "__INSTALL.ZIP")
                If System.IO.Directory.Exists(CESTY.AppPath & "\install\") = False Then System.IO.Directory.CreateDirectory(CESTY.AppPath & "\install\")
                System.IO.File.Copy(CESTY.Temp & "INSTALL\PelvoVexInstall.Exe", CESTY.AppPath & "\PelvoVexInstall.exe", True)
                My.Computer.FileSystem.CopyDirectory(CESTY.Temp & "INSTALL\", CESTY.AppPath & "\install\", True)
                System.IO.File.Copy(CESTY.Temp & "INSTALL.XML", CESTY.AppPath & "\INSTALL.XML", True)
                MessageBox.Show("Je k dispozici nová verze programu!" & Environment.NewLine & "Po ukončení programu bude nainstalována", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Once the files are staged, the service is told of the update with the stored
                ' GUID and current version; the reply is not used and a WebException is ignored.
                Dim strpost As String = _
                                        "acti=upd" & _
                                           "&guid=" & System.Web.HttpUtility.UrlEncode(My.Settings.cSerialNumber) & _
                                           "&vers=" & System.Web.HttpUtility.UrlEncode(Application.ProductVersion)

                Using client = New System.Net.WebClient()
                    client.Headers.Add("Content-Type", "multipart/form-data")
                    Try
                        strOdpoved = client.UploadString("http://www.update-server.example/vb_prg.php?" & strpost, "POST", "")
                    Catch ex As System.Net.WebException
                    End Try
                End Using

            End If
        Catch ex As Exception
            ' něco se stalo, prostě se nic nestane

        End Try
    End Sub
End Class
