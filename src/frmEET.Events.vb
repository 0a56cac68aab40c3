Option Explicit On
Option Infer Off

Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading

Imports System.Xml


Partial Public Class frmEET
    Inherits System.Windows.Forms.Form

#Region "Nested"
    Public Property EETStatus As Object
        Get
            Return _EETStatus
        End Get
        Set(value As Object)
            _EETStatus = value
        End Set
    End Property

    ''' <summary>
    ''' Count of items on the current receipt, kept equal to the length of g_Shoping because every
    ''' add increments it just before ReDim Preserve. The setter also switches the UI on every
    ''' assignment. At zero the drawer panel and the parameters menu are enabled and the sales panel
    ''' is hidden. Any other value does the reverse, so settings cannot be changed while a receipt
    ''' is open.
    ''' </summary>
    Public Property NumberOfShoping As Integer
        Get
            Return _NumberOfShoping
        End Get
        Set(value As Integer)
            _NumberOfShoping = value
            If value = 0 Then
                pnlButtonProdeje.Enabled = False
                pnlButtonProdeje.Visible = False


                itmParams.Enabled = True
                pnlButtonZasuvka.Enabled = True
                pnlButtonZasuvka.Visible = True

            Else
                pnlButtonProdeje.Enabled = True
                pnlButtonProdeje.Visible = True
                pnlButtonZasuvka.Enabled = False
                pnlButtonZasuvka.Visible = False
                itmParams.Enabled = False
            End If
        End Set
    End Property
    ''' <summary>
    ''' Setting a payment with a nonzero Cash or Card puts the form into a paid state. The big send
    ''' button is enabled, and the quick buttons and paging are locked so the receipt cannot change
    ''' once payment is chosen. Setting both to zero returns to editing.
    ''' </summary>
    Public Property Uhrada As __Uhrada
        Get
            Return _Uhrada
        End Get
        Set(value As __Uhrada)
            _Uhrada = value
            If _Uhrada.Cash <> 0 Or _Uhrada.Card <> 0 Then
                btnOdeslatBig.Enabled = True
                btnPrev.Enabled = False
                btnNext.Enabled = False
                grpButtons.Enabled = False
                ' Cash takes precedence here: when both Cash and Card are nonzero, only the cash
                ' panel is shown.
                If Uhrada.Cash <> 0 Then
                    pnlPlatbaCash.Visible = True
                    pnlPlatbaCard.Visible = False
                Else
                    pnlPlatbaCash.Visible = False
                    pnlPlatbaCard.Visible = True
                End If
                ' The storno button keeps the same handler, but its tooltip changes meaning. In
                ' the paid state it clears the sale flag and lets the receipt continue; otherwise
                ' it drops the receipt unsent.
                ToolTipsStandard.SetToolTip(Me.btnStorno, "Zruší příznak prodeje a umožní pokračovat v účtence")
            Else
                btnOdeslatBig.Enabled = False
                grpButtons.Enabled = True
                btnPrev.Enabled = True
                btnNext.Enabled = True
                pnlPlatbaCash.Visible = False
                pnlPlatbaCard.Visible = False
                ToolTipsStandard.SetToolTip(Me.btnStorno, "Zruší aktuální účtenku bez odeslání")
            End If
        End Set
    End Property

#End Region


#Region "Public"
    ''' <summary>
    ''' Registered in Load for Application.ThreadException, so unhandled UI-thread exceptions end
    ''' here. The event log entry is written only in GUI mode, but the message box with the full
    ''' exception text is always shown, and then the form closes.
    ''' </summary>
    Private Sub GlobalErrorHandling(ByVal Sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)


        If g_GUI Then
            EventLog.WriteEntry(Application.ProductName, e.Exception.ToString, EventLogEntryType.Error)
        End If

        MessageBox.Show(e.Exception.ToString, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs CheckTimeOutData on every close, not only at start. If both PelvoVexInstall.exe and
    ''' INSTALL.XML sit in the application folder, it launches the installer with one comma-joined
    ''' argument: this executable's full path, "INSTALL.XML" and the original command line. The
    ''' installer starts just before this process exits.
    ''' </summary>
    Private Sub frmEET_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Je kontrolováno každým spuštením
        CheckTimeOutData()

        If IO.File.Exists(CESTY.AppPath & "\PelvoVexInstall.exe") Then
            If IO.File.Exists(CESTY.AppPath & "\INSTALL.XML") Then
                EventLog.WriteEntry(Application.ProductName, "Start instalace nové verze", EventLogEntryType.Information)
                Dim currentProc As Process = Process.GetCurrentProcess()
                StartProcess(CESTY.AppPath, "PelvoVexInstall.exe", currentProc.MainModule.FileName & ",INSTALL.XML," & Command())
            End If
        End If
	End Sub

    ''' <summary>
    ''' A pending install (installer plus INSTALL.XML) ends the process at once; the install itself
    ''' is started from FormClosing. An installer without INSTALL.XML is deleted, and a failed
    ''' delete is ignored.
    ''' </summary>
    Private Sub frmEET_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim Vendor() As String

        ' Handle the ThreadException event.
        AddHandler Application.ThreadException, AddressOf GlobalErrorHandling

        If IO.File.Exists(CESTY.AppPath & "\PelvoVexInstall.exe") Then
            If IO.File.Exists(CESTY.AppPath & "\INSTALL.XML") Then
                Me.Close()
                End
            End If
            Try
                IO.File.Delete(CESTY.AppPath & "\PelvoVexInstall.exe")
            Catch ex As Exception
            End Try
        End If

        ' Vendor.txt is a one-time, pipe-separated override merged into the three-part
        ' Vendor_Email setting, so that setting must already hold at least three parts. One field
        ' replaces only the third part. Two fields set the first and second parts and copy the
        ' first into the third, so "a|b" gives "a|b|a". Three or more fields set all three, and
        ' extra fields are ignored. The file is deleted afterwards, so the merge happens once.
        If IO.File.Exists(CESTY.AppPath & "\Vendor.txt") Then
            Vendor = IO.File.ReadAllText(CESTY.AppPath & "\Vendor.txt").Split("|"c)
            Dim s() As String = My.Settings.Vendor_Email.Split("|"c)
            If Vendor.Length = 1 Then
                s(2) = Vendor(0)
            ElseIf Vendor.Length = 2 Then
                s(0) = Vendor(0)
                s(1) = Vendor(1)
                s(2) = Vendor(0)
            Else
                s(0) = Vendor(0)
                s(1) = Vendor(1)
                s(2) = Vendor(2)
            End If
            My.Settings.SaveAppSettings("Vendor_Email", s(0) & "|" & s(1) & "|" & s(2))
            IO.File.Delete(CESTY.AppPath & "\Vendor.txt")
        End If

        ' If PelvoVexDir is unset, HomeDir is Nothing, which VB treats as equal to "". The data
        ' directory then falls back to the parent of CommonAppDataPath, with a trailing separator.
        HomeDir = Environment.GetEnvironmentVariable("PelvoVexDir")    'engo pro Citrix
        g_DataDir = HomeDir
        If HomeDir = "" Then
            g_DataDir = IO.Path.GetDirectoryName(Application.CommonAppDataPath) & IO.Path.DirectorySeparatorChar
        End If

        ' The command line selects the mode. "/Setup" opens the parameter dialog. An empty line
        ' means interactive GUI mode, and any other text is taken as the name of a batch input
        ' file.
        g_IniFile = Command()
        If g_IniFile = "/Setup" Then
            ' The program ends with the dialog: the rest of Load would take "/Setup" for a batch
            ' file. The dialog is disposed here; left to the finalizer, Mono's Form.Dispose
            ' crashes the process.
            Using ip As New frmEET_Params
                ip.ShowDialog()
            End Using
            Me.Close()
            Exit Sub
        End If
        g_GUI = g_IniFile.Trim = ""

        ' Only the status icon depends on this connection check; startup continues either way.
        If CheckMFCR() Then
            StatusConnected.BackgroundImage = My.Resources.Resources.net_ok
        Else
            StatusConnected.BackgroundImage = My.Resources.Resources.net_false
        End If

        ' Runs on every start; certificates already in the store are skipped inside.
        AddPlayGroundCertificate()


        If g_GUI Then
            ' A failed CheckGUID ends the process before the worker starts or any button data is
            ' loaded.
            If CheckGUID() = False Then
                Me.Close()
                End
            End If
            Worker.RunWorkerAsync()
            g_UserButon = New XmlDocument

            ' g_UserButon holds the quick-button definitions that frmParams edits. A missing file
            ' is first created with a single empty "Standard" section so that Load always has a
            ' valid document.
            If Not (IO.File.Exists(IO.Path.Combine(Application.StartupPath, "UserButton.XML"))) Then
                'Pokud neexistuje tlačítka pro rychlý povel vytvořím prázdné.
                IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "UserButton.XML"), "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf & "<Buttons>" & vbCrLf & "<Section Id=""000000"" Name=""Standard"" Text=""Standardní"" />" & vbCrLf & "</Buttons>")

            End If
            g_UserButon.Load(IO.Path.Combine(Application.StartupPath, "UserButton.XML"))

            ' Incomplete parameters force the parameter dialog, and they are checked again after
            ' it closes. Err still aborts. Otherwise CheckGUID runs only when the configured
            ' certificate's issuer does not contain "Playground" and bRegistrace is off; its
            ' result is ignored here.
            If (CheckParams()) <> ERR_Status.OK Then
                Using f As New frmParams
                    f.Fill(g_UserButon)
                    f.ShowDialog()
                    ' The dialog may rewrite UserButton.XML, so it is read again, as in itmParams_Click.
                    g_UserButon.Load(IO.Path.Combine(Application.StartupPath, "UserButton.XML"))
                    If CheckParams() = ERR_Status.Err Then
                        MessageBox.Show("Nejsou nastaveny potřebné parametry, nelze pokračovat!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Close()
                        Exit Sub
                    Else
                        If CheckPlayGroung(My.Settings.ID_Cert) = False Then
                            If My.Settings.bRegistrace = False Then
                                CheckGUID()
                            End If
                        End If
                    End If

                End Using
            End If
            Me.Visible = True
            SetRezim()
            ' Both panels share one position because the NumberOfShoping setter shows only one of
            ' them at a time.
            pnlButtonProdeje.Location = pnlButtonZasuvka.Location

            ClearValues()

            ' Unsent data is offered for resending right after startup, once the receipt is empty.
            CheckTimeOutData()
        Else
            ' Batch mode: the form stays hidden and the clock timer stops. The input file's lines
            ' become g_DataIn and are sent through the same handler as the send button, then the
            ' form closes.
            Me.Visible = False
            tmrDatum.Stop()
            g_DataIn = IO.File.ReadAllLines(IIf(HomeDir Is Nothing, Application.StartupPath, HomeDir) + "\" + g_IniFile)
            btnOdeslat_Click(btnOdeslat, New System.EventArgs)
            Me.Close()
        End If


    End Sub
    ''' <summary>
    ''' Imports three embedded PFX resources into the current user's personal store as exportable,
    ''' persisted keys. Each is added only when its serial number is not already present, so
    ''' repeated starts add no duplicates. Any failure is swallowed and startup continues without
    ''' them.
    ''' </summary>
    Private Sub AddPlayGroundCertificate()
        Try
            Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
            store.Open(OpenFlags.ReadWrite Or OpenFlags.MaxAllowed)
            Dim cert1 As New X509Certificate2(My.Resources.Cert1, "eet", X509KeyStorageFlags.Exportable Or X509KeyStorageFlags.PersistKeySet)
            If store.Certificates.Find(X509FindType.FindBySerialNumber, cert1.SerialNumber, False).Count = 0 Then
                store.Add(cert1)
            End If

            Dim cert2 As New X509Certificate2(My.Resources.Cert2, "eet", X509KeyStorageFlags.Exportable Or X509KeyStorageFlags.PersistKeySet)
            If store.Certificates.Find(X509FindType.FindBySerialNumber, cert2.SerialNumber, False).Count = 0 Then
                store.Add(cert2)
            End If

            Dim cert3 As New X509Certificate2(My.Resources.Cert3, "eet", X509KeyStorageFlags.Exportable Or X509KeyStorageFlags.PersistKeySet)
            If store.Certificates.Find(X509FindType.FindBySerialNumber, cert3.SerialNumber, False).Count = 0 Then
                store.Add(cert3)
            End If
            store.Close()
        Catch ex As Exception

        End Try
    End Sub

#Region "Certifikát"

    ''' <summary>
    ''' Accepts two forms of ID. "file|password" imports the file and returns its first certificate
    ''' without opening the store and without CertVerify. Any other value is treated as a serial
    ''' number and searched in the current user's personal store. It returns Nothing when there is
    ''' no match, the store cannot be opened, or CertVerify rejects the certificate.
    ''' </summary>
    Private Function CertGet(ByVal p_IDCERT As String) As X509Certificate2
        Dim store As X509Store
        Dim col As X509Certificate2Collection = Nothing
        Dim s As String()
        If p_IDCERT.Contains("|") Then
            s = p_IDCERT.Split("|"c)
            col = New X509Certificate2Collection
            col.Import(s(0), s(1), X509KeyStorageFlags.Exportable)
            Return col.Item(0)
        Else
            Try
                'Nalezení certifikátu
                store = New X509Store(StoreName.My, StoreLocation.CurrentUser)
                store.Open(OpenFlags.OpenExistingOnly)
                col = store.Certificates.Find(X509FindType.FindBySerialNumber, p_IDCERT, False)
                If col Is Nothing OrElse col.Count = 0 OrElse Not CertVerify(col.Item(0)) Then
                    Return Nothing
                End If
            Catch ex As Exception
                Return Nothing
            End Try
            Return col.Item(0)
        End If

    End Function

    ''' <summary>
    ''' Compares NotAfter with today's date at midnight. An expired certificate shows a message and
    ''' is rejected. One ending within 30 days shows a warning but is still accepted; for example,
    ''' NotAfter ten days ahead warns and returns True.
    ''' </summary>
    Private Function CertVerify(ByVal p_CERT As X509Certificate2) As Boolean

        If p_CERT.NotAfter < Now.Date Then
            MessageBox.Show("Certifikát je neplatný od " & p_CERT.NotAfter.ToString, "EET", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf p_CERT.NotAfter < DateAdd(DateInterval.Day, 30, Now.Date) Then
            MessageBox.Show("Platnost certifikátu skončí k " & p_CERT.NotAfter.ToString, "EET", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Return True


    End Function

    ''' <summary>
    ''' True when the certificate's issuer name contains "Playground". The callers in this file use
    ''' it to skip the CheckGUID registration step.
    ''' </summary>
    Private Function CheckPlayGroung(p_IdCert As String) As Boolean
        Dim strCert As X509Certificate2 = CertGet(p_IdCert)
        Return strCert.Issuer.Contains("Playground")

    End Function
#End Region

#End Region

#Region "Menu"

    Private Sub itmRezim_Click(sender As Object, e As EventArgs) Handles itmRezim.Click
        ' The verification mode is flipped, persisted immediately, and applied to the form through
        ' SetRezim.
        My.Settings.RezimOvereni = Not (My.Settings.RezimOvereni)
        My.Settings.Save()
        SetRezim()
    End Sub

    Private Sub itmParams_Click(sender As Object, e As EventArgs) Handles itmParams.Click
        ' The dialog may rewrite UserButton.XML, so the document is reloaded from disk rather than
        ' reusing the instance passed to Fill.
        Dim ip As New frmParams
        ip.Fill(g_UserButon)
        ip.ShowDialog()
        ip.Dispose()
        g_UserButon = New XmlDocument
        g_UserButon.Load(IO.Path.Combine(Application.StartupPath, "UserButton.XML"))
        SetRezim()
        ' Only a running resend timer is restarted with the new ResendTimeOut minutes; for
        ' example, 5 gives 300000 ms. A stopped timer stays stopped.
        If tmrResend.Enabled = True Then
            tmrResend.Stop()
            tmrResend.Enabled = False
            tmrResend.Interval = My.Settings.ResendTimeOut * 60 * 1000
            tmrResend.Enabled = True
            tmrResend.Start()
        End If
        ClearValues()
        ' Repeats the registration check from Load, since the dialog may have changed the
        ' certificate.
        If CheckPlayGroung(My.Settings.ID_Cert) = False Then
            If My.Settings.bRegistrace = False Then
                CheckGUID()
            End If
        End If
    End Sub

    Private Sub itmPrehled_Click(sender As Object, e As EventArgs) Handles itmPrehled.Click
        ' A dialog that disposed itself while being constructed is not shown. The main form is
        ' hidden only for the duration of the modal dialog.
        Using oPrehled As New frmPrehled(g_DataDir)
            If oPrehled.IsDisposed Then Exit Sub
            Me.Visible = False
            oPrehled.ShowDialog()
            Me.Visible = True
        End Using
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' No is the default button, so pressing Enter does not quit.
        If MessageBox.Show("Opravdu ukončit práci ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub itmKarty_Click(sender As System.Object, e As System.EventArgs) Handles itmKarty.Click
        Using oKarty As New frmPrehledKarty(g_DataDir)
            If oKarty.IsDisposed Then Exit Sub
            Me.Visible = False
            oKarty.ShowDialog()
            Me.Visible = True
        End Using

    End Sub

#End Region


#Region "Data"
    ''' <summary>
    ''' Fires on every change to any of the ten amount boxes. The send button is enabled only when
    ''' at least one box is nonzero, and the total box is set to their sum; for example, 100 and 21
    ''' give 121. Text that fails conversion leaves the send button disabled and the total
    ''' unchanged.
    ''' </summary>
    Private Sub ValuesChanged(sender As Object, e As EventArgs) Handles txtZakl_nepodl_dph.TextChanged, txtS_Dani1.TextChanged, txtS_Dani2.TextChanged, txtS_Dani3.TextChanged, txtCest_Sluz.TextChanged, txtPouzit_zboz1.TextChanged, txtPouzit_zboz2.TextChanged, txtPouzit_zboz3.TextChanged, txtUrceno_cerp_zuct.TextChanged, txtCerp_zuct.TextChanged
        btnOdeslat.Enabled = False
        Try
            If txtZakl_nepodl_dph.Text.ToDecimal <> 0 Or txtS_Dani1.Text.ToDecimal <> 0 Or txtS_Dani2.Text.ToDecimal <> 0 Or txtS_Dani3.Text.ToDecimal <> 0 Or txtCest_Sluz.Text.ToDecimal <> 0 Or txtPouzit_zboz1.Text.ToDecimal <> 0 Or txtPouzit_zboz2.Text.ToDecimal <> 0 Or txtPouzit_zboz3.Text.ToDecimal <> 0 Or txtUrceno_cerp_zuct.Text.ToDecimal <> 0 Or txtCerp_zuct.Text.ToDecimal <> 0 Then
                btnOdeslat.Enabled = True
            End If
            txtCelk_trzba.Numeric_setFormatedValue(txtZakl_nepodl_dph.Text.ToDecimal + txtS_Dani1.Text.ToDecimal + txtS_Dani2.Text.ToDecimal + txtS_Dani3.Text.ToDecimal + txtCest_Sluz.Text.ToDecimal + txtPouzit_zboz1.Text.ToDecimal + txtPouzit_zboz2.Text.ToDecimal + txtPouzit_zboz3.Text.ToDecimal + txtUrceno_cerp_zuct.Text.ToDecimal + txtCerp_zuct.Text.ToDecimal)
        Catch ex As Exception
            'Chybná vstupní data
        End Try
    End Sub
#End Region


#Region "Odeslání dat"

    <DebuggerHidden>
    Private Sub tmrDatum_Tick(sender As System.Object, e As System.EventArgs) Handles tmrDatum.Tick
        ' The trailing space is part of the displayed text of the clock menu item.
        itmDat_trzby.Text = Now.ToString("yyyy-MM-dd HH:mm:ss") & " "
    End Sub

    ''' <summary>
    ''' The timer stops itself on each tick. While a receipt is open it re-arms at one second, so
    ''' resending waits until the receipt is finished instead of interrupting it. With an empty
    ''' receipt it hands over to CheckTimeOutData.
    ''' </summary>
    Private Sub tmrResend_Tick(sender As System.Object, e As System.EventArgs) Handles tmrResend.Tick
        tmrResend.Enabled = False
        tmrResend.Stop()
        If NumberOfShoping <> 0 Then
            tmrResend.Interval = 1000
            tmrResend.Enabled = True
            tmrResend.Start()
        Else
            CheckTimeOutData()
        End If
    End Sub

    Private Sub btnOdeslat_Click(sender As System.Object, e As System.EventArgs) Handles btnOdeslat.Click
        If g_GUI Then
            ' GUI mode builds the record from the form fields. Field 7 is overwritten with the
            ' receipt serial number, and the record is always a first sending.
            g_DataIn = FormDataToString.Split("|"c)
            g_DataIn(EET_DATA_IN.porad_cis) = txtPorad_cis.Text  'Pořadové Číslo účtenky
            SendDataToMFCR(EET_Retry.PrvniZaslani)
        Else
            ' In batch mode, field 1 of the input file decides: "1" means a first sending, and
            ' anything else means a repeated one.
            SendDataToMFCR(IIf(g_DataIn(EET_DATA_IN.prvnizaslani) = "1", EET_Retry.PrvniZaslani, EET_Retry.OpakovaneZaslani))
        End If
        ClearValues()
        Application.DoEvents()
        txtZakl_nepodl_dph.Focus()
        If g_GUI = False Then
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Sends a paid receipt. When the customer's payment differs from Cash, frmBack shows the
    ''' difference to return. Any gap between Cash and the receipt total is booked as a rounding
    ''' line before sending, so the reported totals match the cash taken.
    ''' </summary>
    Private Sub btnOdeslatBig_Click(sender As System.Object, e As System.EventArgs) Handles btnOdeslatBig.Click
        Dim Zaokrouhleni As Decimal
        g_DataIn = FormDataToString.Split("|"c)
        g_DataIn(EET_DATA_IN.porad_cis) = txtPorad_cis.Text  'Pořadové Číslo účtenky
        If Uhrada.Cash <> 0 Then
            If Uhrada.Customer - Uhrada.Cash <> 0 Then

                Using f As New frmBack(Uhrada.Customer - Uhrada.Cash, "Vrátit")
                    f.ShowDialog(Me)
                End Using
            End If
        End If

        ' Rounding is Cash minus the receipt total; for example, a total of 123.40 paid as 123
        ' gives -0.40. It is only applied when Cash is nonzero, so card payments are sent
        ' unrounded.
        Zaokrouhleni = Uhrada.Cash - Decimal.Parse(txtTrzba.Text)
        If Uhrada.Cash <> 0 Then
            If Zaokrouhleni <> 0 Then
                ' The rounding goes to the first nonzero VAT area. S_Dani1 is the default and is
                ' kept even when all three are zero.
                Dim prefix As String = "S_Dani1"
                If txtS_Dani1.Value = 0 Then
                    If txtS_Dani2.Value <> 0 Then
                        prefix = "S_Dani2"
                    ElseIf txtS_Dani3.Value <> 0 Then
                        prefix = "S_Dani3"
                    End If
                End If
                ' The area digit is the last character of the prefix. The receipt line is a
                ' 25-character name, padded or cut, followed by the amount right-aligned in 15
                ' characters.
                Dim szAreaName As String = modExtensions.Right(prefix, 1) & ")Zaokrouhlení"
                txtUctenka.Text &= (szAreaName & Space(25)).Substring(0, 25) & Zaokrouhleni.ToString.PadLeft(15) & vbCrLf
                CType(grpFinance.Controls("txt" & prefix), NumericBox).AddValue(Zaokrouhleni)
                NumberOfShoping += 1
                ReDim Preserve g_Shoping(0 To NumberOfShoping - 1)
                ' The rounding entry uses the same amount|id|value|area|text layout as quick
                ' buttons, with id USER99 and an empty value field.
                g_Shoping(NumberOfShoping - 1) = Zaokrouhleni.ToString & "|" & "USER99" & "||" & prefix & "|" & "Zaokrouhlení"
                txtTrzba.Numeric_setFormatedValue(txtCelk_trzba.Text.ToDecimal)
                ' The record is rebuilt so that the send uses the totals that include rounding;
                ' field 7 set earlier is not reapplied.
                g_DataIn = FormDataToString.Split("|"c)
            End If
        End If


        With My.Settings
            ' The cash drawer balance is updated and saved before sending, so it changes even if
            ' the send fails.
            .Hotovost += Uhrada.Cash
        End With
        My.Settings.Save()

        SendDataToMFCR(EET_Retry.PrvniZaslani)

        ClearValues()
        ' Toggling TopMost brings the form back in front of the dialogs just closed, without
        ' leaving it permanently on top.
        Me.TopMost = True
        Application.DoEvents()
        Me.TopMost = False

    End Sub

    ''' <summary>
    ''' Handler for quick buttons built at run time; it has no Handles clause. Each button's Tag is
    ''' an XmlElement with Id, Value, Area and Text attributes. Value 0 asks for an amount, and any
    ''' other value asks for a count that multiplies it. Cancel or a zero entry leaves the receipt
    ''' unchanged. Otherwise the amount is added to the box for Area, and a receipt line and a
    ''' g_Shoping entry are appended.
    ''' </summary>
    Private Sub btnQuick_MouseUp(sender As Object, e As System.EventArgs)
        Dim DataTag As XmlElement = sender.tag
        Dim Kategorie As String = ""
        Dim KategorieText As String
        Dim KategorieText2 As String
        KategorieText = DataTag.InnerText
        If KategorieText.Trim = "" Then
            KategorieText = DataTag.Attributes("Text").Value
        End If
        KategorieText2 = KategorieText
        If DataTag.Attributes("Area").Value.StartsWith("S_Dani") Then
            ' VAT-area labels get the area digit in front; for example, Area "S_Dani2" and text
            ' "Pivo" give "2)Pivo".
            KategorieText = DataTag.Attributes("Area").Value.Substring(6, 1) & ")" & KategorieText
        End If

        If DataTag.Attributes("Value").Value.ToDecimal = 0 Then
            Using oCastka As New frmNumericKeypad(2)
                oCastka.Location = grpButtons.PointToScreen(New Point(0, 0))
                oCastka.Size = New Size(363, 563)
                oCastka.Text = "Částka - " & KategorieText2
                If oCastka.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                Dim dCASTKA As Decimal = oCastka.Data.ToDecimal
                ' The first g_Shoping field is the text typed on the keypad: an amount here, a
                ' count in the other branch.
                Kategorie = oCastka.Data
                If dCASTKA <> 0 Then
                    CType(grpFinance.Controls("txt" & DataTag.Attributes("Area").Value), NumericBox).AddValue(dCASTKA)

                    txtUctenka.Text &= (KategorieText & Space(25)).Substring(0, 25) & oCastka(2, 0).PadLeft(15) & vbCrLf
                Else
                    Exit Sub
                End If
            End Using
        Else
            Dim dSazba As Decimal = DataTag.Attributes("Value").Value.ToDecimal
            Using oPocet As New frmNumericKeypad(3)
                oPocet.Location = grpButtons.PointToScreen(New Point(0, 0))
                oPocet.Size = New Size(363, 563)
                oPocet.Text = "Počet - " & KategorieText2
                If oPocet.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                Kategorie = oPocet.Data
                Dim dPocet As Decimal = oPocet.Data.ToDecimal
                ' The amount is added before the zero-count check below, which is harmless because
                ' zero times the price adds nothing.
                CType(grpFinance.Controls("txt" & DataTag.Attributes("Area").Value), NumericBox).AddValue(dSazba * dPocet)

                If dPocet = 1 Then
                    txtUctenka.Text &= (KategorieText & Space(25)).Substring(0, 25) & DataTag.Attributes("Value").Value.PadLeft(15) & vbCrLf
                ElseIf dPocet = 0 Then
                    Exit Sub
                Else
                    ' A count other than one prints two lines; for example, count 3 at 25 prints
                    ' "3 * 25" and then the item line.
                    txtUctenka.Text &= oPocet.Data & " * " & DataTag.Attributes("Value").Value & vbCrLf
                    ' Data is replaced with count times price before oPocet(2, 0) is read, so the
                    ' item line shows 75 rather than 3.
                    oPocet.Data = (dPocet * dSazba).ToString

                    txtUctenka.Text &= (KategorieText & Space(25)).Substring(0, 25) & oPocet(2, 0).PadLeft(15) & vbCrLf
                End If
            End Using
        End If
        NumberOfShoping += 1
        ReDim Preserve g_Shoping(0 To NumberOfShoping - 1)
        g_Shoping(NumberOfShoping - 1) = Kategorie & "|" & DataTag.Attributes("Id").Value & "|" & DataTag.Attributes("Value").Value & "|" & DataTag.Attributes("Area").Value & "|" & KategorieText2
        ' txtTrzba follows the running total that ValuesChanged recalculates after each AddValue.
        txtTrzba.Numeric_setFormatedValue(txtCelk_trzba.Text.ToDecimal)

    End Sub

    Private Sub btnPrev_Click(sender As Object, e As System.EventArgs) Handles btnPrev.Click
        ' False pages the quick buttons backwards and True forwards; both are locked while a
        ' payment is set.
        ChangeButtons(False)
    End Sub

    Private Sub btnNext_Click(sender As Object, e As System.EventArgs) Handles btnNext.Click
        ChangeButtons(True)
    End Sub

#Region "Zobrazení účteneky"
    Private Sub txtUctenka_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtUctenka.TextChanged
        ' Keeps the receipt scrolled to the newest line. DoEvents repaints it at once, even while
        ' a dialog or send is still running.
        txtUctenka.SelectionStart = txtUctenka.Text.Length
        txtUctenka.ScrollToCaret()
        Application.DoEvents()
    End Sub
#End Region

#End Region
End Class
