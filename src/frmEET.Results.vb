' Turns the outcome of one sale report into shared output, receipt text, printouts and saved
' records, and runs the startup checks on settings and registration. The sending code ends by
' calling EETResultOk or EETResultFalse. Both fill g_DataOut in the same field layout and append
' it through SaveData. In GUI mode they then print; without a GUI they write a short result file
' beside the ini file and delete the matching request file. A first send that fails by timeout or
' lost connection is queued by AddTimeOutData, which arms a resend timer.
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Drawing.Printing
Imports System.Text
Imports System.Web
Imports System.Net
Imports System.Threading
Partial Public Class frmEET
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends the sale as one pipe-joined line to the "-TimeOut.Request" file and arms tmrResend.
    ''' The first-send flag is written into the passed array itself, so the caller's g_DataIn
    ''' carries it afterwards. "0" marks a timeout and "2" a connection failure. SendDataToMFCR
    ''' treats only "0" as a repeat send.
    ''' </summary>
    Private Sub AddTimeOutData(ByVal p_Data() As String, ByVal p_TimeOut As Boolean)
        Dim l_TimeOutData As String
        Dim l_TimeOut As clsAppData
        Dim l_Ind As Integer

        l_TimeOutData = p_Data(0).ToString
        For l_Ind = 1 To p_Data.Length - 1
            If p_TimeOut Then
                p_Data(EET_DATA_IN.prvnizaslani) = "0"
            Else
                p_Data(EET_DATA_IN.prvnizaslani) = "2"
            End If
            l_TimeOutData &= "|" & p_Data(l_Ind).ToString
        Next
        l_TimeOut = New clsAppData(g_DataDir)
        System.IO.File.AppendAllText(l_TimeOut.GetRequestPath & "-TimeOut.Request", l_TimeOutData & vbNewLine)
        ' ResendTimeOut is in minutes and the timer counts milliseconds, so 5 becomes 5 * 60 *
        ' 1000 = 300000.
        tmrResend.Interval = My.Settings.ResendTimeOut * 60 * 1000
        tmrResend.Enabled = True
        tmrResend.Start()
    End Sub

    ''' <summary>
    ''' Adds the total and a VAT recap to the on-screen receipt, only for the big interface and only
    ''' on a first send, so a resend adds no duplicate lines. The recap header appears when at least
    ''' one of the three taxes is non-zero, and each rate gets a line only when its own tax is
    ''' non-zero.
    ''' </summary>
    Private Sub OutDPH(ByVal p_Retry As Boolean)

        If My.Settings.BigInterface AndAlso Not p_Retry Then
            txtUctenka.Text &= "Celková tržba     :" & g_DataIn(EET_DATA_IN.celk_trzba).PadLeft(21) & vbNewLine
            If CDbl(g_DataIn(EET_DATA_IN.dan1)) <> 0 Or CDbl(g_DataIn(EET_DATA_IN.dan2)) <> 0 Or CDbl(g_DataIn(EET_DATA_IN.dan3)) <> 0 Then
                txtUctenka.Text &= modExtensions.PadCenter("Rekapitulace DPH", 40) & vbNewLine
                If CDbl(g_DataIn(EET_DATA_IN.dan1)) <> 0 Then
                    ' With a rate of 21 the prefix "1)21% " is 6 characters, and with 18 and 16
                    ' for the padded amounts the line fills the 40-character receipt width.
                    txtUctenka.Text &= "1)" & My.Settings.Sazba1.ToString & "% " & g_DataIn(EET_DATA_IN.zakl_dan1).PadLeft(18) & g_DataIn(EET_DATA_IN.dan1).PadLeft(16) & vbNewLine

                End If
                If CDbl(g_DataIn(EET_DATA_IN.dan2)) <> 0 Then
                    txtUctenka.Text &= "2)" & My.Settings.Sazba2.ToString & "% " & g_DataIn(EET_DATA_IN.zakl_dan2).PadLeft(18) & g_DataIn(EET_DATA_IN.dan2).PadLeft(16) & vbNewLine

                End If
                If CDbl(g_DataIn(EET_DATA_IN.dan3)) <> 0 Then
                    txtUctenka.Text &= "3)" & My.Settings.Sazba3.ToString & "% " & g_DataIn(EET_DATA_IN.zakl_dan3).PadLeft(18) & g_DataIn(EET_DATA_IN.dan3).PadLeft(16) & vbNewLine

                End If
            End If
        End If
        ' Lets the form repaint the receipt box before the send that follows in SendDataToMFCR.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Records a failed or rejected send. -1000 means timeout and -1001 no connection; any other
    ''' non-zero code counts as a refusal, and 0 only informs the user. In GUI mode a timeout or
    ''' connection failure on a first send prints an unconfirmed receipt with the PKP and queues the
    ''' sale for a resend.
    ''' </summary>
    Private Sub EETResultFalse(ByVal p_Retry As EET_Retry, ByVal p_Err As Integer, ByVal p_BKP As String, ByVal p_PKP As String, ByVal p_Odeslano As DateTime, ByVal p_Odmitnuto As DateTime, ByVal p_uuid As String, ByVal p_ErrMessage As String)
        Dim l_Parametry As Dictionary(Of String, String)
        Dim l_ErrMessage As String
        Dim l_Cesta As String
        Dim l_Data() As String
        Dim l_Print As PrintDocument

        ' Line breaks become "~" so the message stays on one line in the non-GUI result file.
        l_ErrMessage = p_ErrMessage.Replace(vbNewLine, "~")

        g_DataOut(EET_DATA_OUT.bkp) = p_BKP
        g_DataOut(EET_DATA_OUT.fik) = ""
        ' For example, -1000 gives "TimeOut", -1001 "Connection" and 5 "Error".
        g_DataOut(EET_DATA_OUT.status) = IIf(p_Err = -1000, "TimeOut", IIf(p_Err = -1001, "Connection", "Error"))
        g_DataOut(EET_DATA_OUT.pkp) = p_PKP
        g_DataOut(EET_DATA_OUT.message) = p_ErrMessage
        g_DataOut(EET_DATA_OUT.dat_odeslani) = CStr(p_Odeslano)
        g_DataOut(EET_DATA_OUT.dat_prijeti) = CStr(p_Odmitnuto)

        If g_GUI Then
            ' Only real sales (verification flag "0") get their result saved. SaveData adds no
            ' leading newline here, so the result lands on the same line as the input record saved
            ' before the send.
            If g_DataIn(EET_DATA_IN.overeni) = "0" Then
                SaveData(CDate(g_DataIn(EET_DATA_IN.dat_trzby)), g_DataOut, False)
            End If

            If p_Err = -1000 Or p_Err = -1001 Then
                If My.Settings.BigInterface Then
                    txtUctenka.Text &= IIf(p_Err = -1000, "Server MFCR neodpověděl v limitu", "Není připojení k serveru MFCR") _
                                          & vbNewLine & "Podpisový kód" & vbNewLine & p_PKP.To40Char & vbNewLine
                    If Uhrada.Cash <> 0 Then
                        txtUctenka.Text &= "Hotovost          :" & Uhrada.CustomerStr & vbNewLine
                        txtUctenka.Text &= "Vráceno           :" & Uhrada.CashStr & vbNewLine
                    Else
                        txtUctenka.Text &= "Kartou            :" & Uhrada.CardStr & vbNewLine
                    End If
                    UctenkaFooter()
                End If

                ' A resend neither prints nor queues again.
                If p_Retry = EET_Retry.PrvniZaslani Then
                    AddTimeOutData(g_DataIn, p_Err = -1000)
                    If My.Settings.BigInterface Then
                        l_Print = New PrntParagon(txtUctenka.Text)
                        l_Print.DocumentName = "Paragon - daňový doklad"
                        l_Print.PrinterSettings.PrinterName = My.Settings.SelectedPrinter
                    Else
                        l_Parametry = LoadReportParameters()
                        l_Parametry.Add("txtPKP", p_PKP)
                        l_Print = New PrntUctenka(My.Resources.UctenkaTimeOut, l_Parametry)
                        l_Print.DocumentName = "Nepotvrzená EET účtenka"
                        l_Print.PrinterSettings.PrinterName = My.Settings.SelectedPrinter
                    End If
                    ' Printing repeats until the user answers Yes; No is the default button, so
                    ' pressing Enter reprints.
                    Do
                        l_Print.Print()
                    Loop Until MessageBox.Show("Tisk účtenky je vpořádku ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes
                End If

            ElseIf p_Err = 0 Then
                MessageBox.Show(l_ErrMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                txtUctenka.Text &= vbNewLine & modExtensions.PadCenter("MFCR účtenku odmítlo !", 40) & vbNewLine & vbNewLine
                MessageBox.Show("Chyba zpracování!" & vbNewLine & vbNewLine & l_ErrMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' A rejected resend is handed to RewriteTimeOutData with the sale's uid, the same
                ' call EETResultOk makes after a successful resend.
                If p_Retry = EET_Retry.OpakovaneZaslani Then
                    RewriteTimeOutData(g_DataIn(EET_DATA_IN.uid))
                End If
            End If
        Else
            ' Without a GUI the outcome goes to a .EEO file named after the ini file, in HomeDir
            ' or the startup folder. The first line is "Time", "Conn" or "Err", then come PKP,
            ' send time, uuid, BKP and message, one per line, in code page 852.
            If p_Err = -1000 Then
                l_Cesta = (IIf(HomeDir Is Nothing, Application.StartupPath, HomeDir) & "\" & IO.Path.GetFileNameWithoutExtension(g_IniFile) & ".EEO")
                l_Data = New String() {"Time" & vbNewLine, p_PKP, vbNewLine, p_Odeslano.ToString, vbNewLine, p_uuid, vbNewLine, p_BKP, vbNewLine, l_ErrMessage}
                File.WriteAllText(l_Cesta, String.Concat(l_Data), System.Text.Encoding.GetEncoding(852))
            ElseIf p_Err = -1001 Then
                l_Cesta = (IIf(HomeDir Is Nothing, Application.StartupPath, HomeDir) & "\" & IO.Path.GetFileNameWithoutExtension(g_IniFile) & ".EEO")
                l_Data = New String() {"Conn" & vbNewLine, p_PKP, vbNewLine, p_Odeslano.ToString, vbNewLine, p_uuid, vbNewLine, p_BKP, vbNewLine, l_ErrMessage}
                File.WriteAllText(l_Cesta, String.Concat(l_Data), System.Text.Encoding.GetEncoding(852))
            Else
                l_Cesta = (IIf(HomeDir Is Nothing, Application.StartupPath, HomeDir) & "\" & IO.Path.GetFileNameWithoutExtension(g_IniFile) & ".EEO")
                l_Data = New String() {"Err" & vbNewLine, p_PKP, vbNewLine, p_Odeslano.ToString, vbNewLine, p_uuid, vbNewLine, p_BKP, vbNewLine, l_ErrMessage}
                File.WriteAllText(l_Cesta, String.Concat(l_Data), System.Text.Encoding.GetEncoding(852))
            End If
            ' Removes the .EET file with the same base name.
            File.Delete(IIf(HomeDir Is Nothing, Application.StartupPath, HomeDir) & "\" & IO.Path.GetFileNameWithoutExtension(g_IniFile) & ".EET")
        End If
    End Sub

    ''' <summary>
    ''' Records a confirmed sale. g_DataOut gets FIK, BKP, PKP and both timestamps with an empty
    ''' status and message, and the FIK is shown at once. On a first send in GUI mode the receipt is
    ''' completed and printed with the same confirm loop as on failure. A resend only calls
    ''' RewriteTimeOutData. Without a GUI an "Ok" .EEO file is written and the .EET file deleted.
    ''' </summary>
    Private Sub EETResultOk(ByVal p_Retry As EET_Retry, ByVal p_Fik As String, ByVal p_BKP As String, ByVal p_PKP As String, ByVal p_Odeslano As DateTime, ByVal p_Prijato As DateTime, ByVal p_uuid As String)
        Dim l_Cesta As String
        Dim l_Data() As String
        Dim l_Print As PrintDocument
        Dim l_Parametry As Dictionary(Of String, String)


        g_DataOut(EET_DATA_OUT.bkp) = p_BKP
        g_DataOut(EET_DATA_OUT.fik) = p_Fik
        g_DataOut(EET_DATA_OUT.status) = ""
        g_DataOut(EET_DATA_OUT.pkp) = p_PKP
        g_DataOut(EET_DATA_OUT.message) = ""
        g_DataOut(EET_DATA_OUT.dat_odeslani) = CStr(p_Odeslano)
        g_DataOut(EET_DATA_OUT.dat_prijeti) = CStr(p_Prijato)
        If g_DataIn(EET_DATA_IN.overeni) = "0" Then
            SaveData(CDate(g_DataIn(EET_DATA_IN.dat_trzby)), g_DataOut, False)
        End If
        txtFIK.Text = p_Fik
        Application.DoEvents()
        If g_GUI Then
            If p_Retry = EET_Retry.PrvniZaslani Then
                If My.Settings.BigInterface Then
                    txtUctenka.Text &= "Fiskální kód" & vbNewLine & p_Fik & vbNewLine
                    If Uhrada.Cash <> 0 Then
                        txtUctenka.Text &= "Hotovost          :" & Uhrada.CustomerStr & vbNewLine
                        txtUctenka.Text &= "Vráceno           :" & Uhrada.CashStr & vbNewLine
                    Else
                        txtUctenka.Text &= "Kartou            :" & Uhrada.CardStr & vbNewLine
                    End If
                    UctenkaFooter()
                End If
                If My.Settings.BigInterface Then
                    l_Print = New PrntParagon(txtUctenka.Text)
                    l_Print.DocumentName = "Paragon - daňový doklad"
                    l_Print.PrinterSettings.PrinterName = My.Settings.SelectedPrinter
                Else
                    l_Parametry = LoadReportParameters()
                    l_Parametry.Add("txtFIK", p_Fik)
                    l_Print = New PrntUctenka(My.Resources.Uctenka, l_Parametry)
                    l_Print.DocumentName = "Potvrzená EET účtenka"
                    l_Print.PrinterSettings.PrinterName = My.Settings.SelectedPrinter
                End If
                Do
                    l_Print.Print()
                Loop Until MessageBox.Show("Tisk účtenky je vpořádku ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes
            Else
                RewriteTimeOutData(g_DataIn(EET_DATA_IN.uid))
            End If
        Else
            l_Cesta = (IIf(HomeDir Is Nothing, Application.StartupPath, HomeDir) & "\" & IO.Path.GetFileNameWithoutExtension(g_IniFile) & ".EEO")
            ' The order differs from the failure file: PKP, BKP, FIK, receive time, send time,
            ' uuid, written in the default encoding.
            l_Data = New String() {"Ok" & vbNewLine, p_PKP, vbNewLine, p_BKP, vbNewLine, p_Fik, vbNewLine, p_Prijato.ToString, vbNewLine, p_Odeslano.ToString, vbNewLine, p_uuid}
            File.WriteAllText(l_Cesta, String.Concat(l_Data))
            File.Delete(IIf(HomeDir Is Nothing, Application.StartupPath, HomeDir) & "\" & IO.Path.GetFileNameWithoutExtension(g_IniFile) & ".EET")
        End If
    End Sub

    Private Sub SaveData(ByVal p_Datum As Date, ByVal p_Data() As String, ByVal p_AddCrLf As Boolean)
        Dim l_DataOut As String
        Dim l_AppData As clsAppData
        Dim l_Ind As Integer

        If Not g_GUI Then
            Return
        End If
        l_DataOut = ""
        For l_Ind = 0 To p_Data.Length - 1
            l_DataOut &= p_Data(l_Ind).ToDottedDecimal & "|"
        Next
        l_AppData = New clsAppData(g_DataDir, p_Datum)
        If Not System.IO.File.Exists(l_AppData.GetPath & "EET.TXT") Then
            p_AddCrLf = False
        End If
        File.AppendAllText(l_AppData.GetPath & "EET.TXT", IIf(p_AddCrLf, vbNewLine, "") & l_DataOut)
    End Sub

    ''' <summary>
    ''' Appends the basket to Shop.TXT for the date, in GUI mode only, and only when g_Shoping is
    ''' set and NumberOfShoping is non-zero. The line is cash|card|receipt number, with the current
    ''' time instead of the number for a deposit or withdrawal, followed by each entry after a "~".
    ''' </summary>
    Private Sub SaveOneShop(ByVal p_Datum As Date, Optional ByVal p_VkladVyber As Boolean = False)
        Dim l_Ind As Integer
        Dim l_Line As Object
        Dim l_AppData As clsAppData

        If Not g_GUI Then
            Return
        End If

        If Not g_Shoping Is Nothing Then
            If NumberOfShoping = 0 Then
                Return
            End If
            l_Line = Uhrada.Cash.ToString & "|" & Uhrada.Card.ToString & "|" & IIf(p_VkladVyber, Now.ToString, g_DataIn(EET_DATA_IN.porad_cis))
            For l_Ind = 0 To g_Shoping.Length - 1
                l_Line &= "~" & g_Shoping(l_Ind).ToDottedDecimal
            Next
            l_AppData = New clsAppData(g_DataDir, p_Datum)
            File.AppendAllText(l_AppData.GetPath & "Shop.TXT", l_Line & vbNewLine)
        End If
    End Sub

    ''' <summary>
    ''' Checks settings in a fixed order and stops at the first gap: shop id, register id,
    ''' certificate (present and passing CertVerify), then printer. ParamsError reports the gap
    ''' before Err is returned. The ids are trimmed first, so whitespace counts as missing; the
    ''' certificate serial and printer are not trimmed.
    ''' </summary>
    Private Function CheckParams() As ERR_Status
        If My.Settings.ID_Provozovny.Trim = "" Then
            ParamsError(ERR_Params.Id_ProvozNotPreset)
            Return ERR_Status.Err
        End If
        If My.Settings.ID_Pokladny.Trim = "" Then
            ParamsError(ERR_Params.Id_PoklNotPreset)
            Return ERR_Status.Err
        End If
        If My.Settings.ID_Cert = "" Then
            ParamsError(ERR_Params.CertificatNotPresent)
            Return ERR_Status.Err
        Else
            Dim l_Cert As X509Certificate2 = CertGet(My.Settings.ID_Cert)
            If Not CertVerify(l_Cert) Then
                ParamsError(ERR_Params.CertificatNotValid)
                Return ERR_Status.Err
            End If
        End If
        If My.Settings.SelectedPrinter = "" Then
            ParamsError(ERR_Params.PrinterNoPresent)
            Return ERR_Status.Err
        End If
        Return ERR_Status.OK
    End Function

    ''' <summary>
    ''' Tests reachability by pinging a fixed public host; any exception counts as unreachable.
    ''' </summary>
    Private Function CheckMFCR() As Boolean
        Try
            Return My.Computer.Network.Ping("www.google.com")
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Every return path gives True; an unexpected reply ends the process instead. With no stored
    ''' serial, a new GUID is registered together with the taxpayer id from the certificate.
    ''' Otherwise the stored GUID is verified and the reply sets the activation level.
    ''' </summary>
    Private Function CheckGUID() As Boolean
        Dim l_Programs As String
        Dim l_UrlRequest As String
        Dim l_Vystup As String


        If My.Settings.cSerialNumber = "" Then
            If My.Settings.ID_Cert <> "" Then
                Dim myStore As New X509Store(StoreName.My, StoreLocation.CurrentUser)
                myStore.Open(OpenFlags.OpenExistingOnly)
                Dim myCerts As X509Certificate2Collection = myStore.Certificates.Find(X509FindType.FindBySerialNumber, My.Settings.ID_Cert, False)

                ' A certificate must be found by serial in the current user's store, pass
                ' CertVerify, and have no "Playground" in its issuer; otherwise the inactive
                ' message is shown and nothing is sent.
                If myCerts Is Nothing OrElse myCerts.Count = 0 OrElse Not CertVerify(myCerts(0)) OrElse myCerts(0).Issuer.Contains("Playground") Then
                    MessageBox.Show(My.Resources.Neaktivni.Replace("\n", vbNewLine) & vbNewLine & My.Resources.Zadost, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return True
                End If
                Dim l_GUID As Guid
                l_GUID = Guid.NewGuid
                ' Assigned now but persisted by Save only when the service answers "Ok".
                My.Settings.cSerialNumber = l_GUID.ToString
                ' The user value is the certificate subject line containing "DIC" minus its first
                ' three characters, URL-encoded in code page 1250; all values travel in the query
                ' string with an empty POST body.
                l_Programs = "acti=new&guid=" & HttpUtility.UrlEncode(l_GUID.ToString) & "&user=" & HttpUtility.UrlEncode(Array.Find(Split(myCerts(0).SubjectName.Decode(X500DistinguishedNameFlags.UseNewLines), Environment.NewLine), Function(s) s.Contains("DIC")).Substring(3), System.Text.Encoding.GetEncoding(1250)) & "&vers=" & HttpUtility.UrlEncode(Application.ProductVersion) & "&prog=" & HttpUtility.UrlEncode(Application.ProductName)
                Dim l_WS As New WebClient
                l_WS.Headers.Add("Content-Type", "multipart/form-data")
                l_Vystup = l_WS.UploadString("http://www.pelvovex.net/vb_prg.php?" & l_Programs, "POST", "")
                If l_Vystup = "Ok" Then
                    My.Settings.Save()
                    If Not My.Settings.bRegistrace Then
                        MessageBox.Show(My.Resources.Neaktivni.Replace("\n", vbNewLine) & vbNewLine & My.Resources.Zadost, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Using l_Registrace As New frmRegistr
                            l_Registrace.ShowDialog()
                        End Using
                    End If
                End If
            End If
        Else
            l_UrlRequest = "acti=ver&guid=" & HttpUtility.UrlEncode(My.Settings.cSerialNumber)
            Dim l_WS As New WebClient
            l_WS.Headers.Add("Content-Type", "multipart/form-data")
            Try
                ' On a WebException the result becomes "Err", which ends the check without
                ' touching settings.
                l_Vystup = l_WS.UploadString("http://www.pelvovex.net/vb_prg.php?" & l_UrlRequest, "POST", "")
            Catch ex As WebException
                MessageBox.Show("Chyba při ověření programu!" & System.Environment.NewLine & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                l_Vystup = "Err"
            End Try
            If l_Vystup = "Ok" Then
                If Not My.Settings.bRegistrace Then
                    MessageBox.Show(My.Resources.Neaktivni.Replace("\n", vbNewLine) & vbNewLine & My.Resources.Zadost, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Using l_Registrace As New frmRegistr
                        l_Registrace.ShowDialog()
                    End Using
                End If
            ElseIf l_Vystup = "Small" Then
                ' A downgrade from "Ok" also switches off the big interface and saves it before
                ' the activation is set to "Small".
                If My.Settings.cAktivace = "Ok" Then
                    My.Settings.BigInterface = False
                    My.Settings.Save()
                End If
                My.Settings.SaveAppSettings("cAktivace", "Small")
            ElseIf l_Vystup = "Full" Then
                My.Settings.SaveAppSettings("cAktivace", "Full")
            ElseIf l_Vystup = "Err" Then
                Return True
            Else
                ' Any other reply is shown as an error and End stops the process at once.
                MessageBox.Show(l_Vystup, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                End
            End If
        End If
        Return True
    End Function
End Class
