Public Class frmRegistr
    ''' <summary>
    ''' Holds the control whose tooltip ctrl_GotFocus showed last, so the next focus change can hide
    ''' it first. It stays Nothing until the first focus event.
    ''' </summary>
    Private g_LastSender As Object

    ''' <summary>
    ''' Saves the entered fields to settings before anything is sent, so frmRegistr_Load shows them
    ''' again next time, even if the send fails.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        My.Settings.cFirma = txtFirma.Text
        My.Settings.cSidloUlice = txtSidloUlice.Text
        My.Settings.cSidloPSC = txtSidloPSC.Text
        My.Settings.cSidloMesto = txtSidloMesto.Text
        My.Settings.cICO = txtICO.Text
        My.Settings.cDIC = txtDIC.Text
        My.Settings.cEMAIL = txtEmail.Text
        My.Settings.bRezim = chkBig.Checked
        My.Settings.Save()
        ' Vendor_Email is split on "|" and only its third part is used. For example, "a|b|c" gives
        ' "c"; any other part count leaves it empty.
        Dim vendor_info As String() = My.Settings.Vendor_Email.Split("|"c)
        Dim VendorFromZadost As String = ""
        If vendor_info.Length = 3 Then VendorFromZadost = vendor_info(2)
        Dim url As Object
        ' Each field is URL-encoded on its own, but the "<br>" separators are not. CR LF in the
        ' firm name becomes "<br>" before encoding. chkBig picks "Plny" or "Omezeny", and the
        ' e-mail and vendor part share the vers parameter, joined by "|".
        url = "acti=req&guid=" + System.Web.HttpUtility.UrlEncode(My.Settings.cSerialNumber) + "&user=" + (IIf(chkBig.Checked, "Plny", "Omezeny")) + "<br>" + System.Web.HttpUtility.UrlEncode(txtFirma.Text.Replace(Chr(13) & Chr(10), "<br>")) + "<br>" + System.Web.HttpUtility.UrlEncode(txtSidloUlice.Text) + "<br>" + System.Web.HttpUtility.UrlEncode(txtSidloPSC.Text) + "<br>" + System.Web.HttpUtility.UrlEncode(txtSidloMesto.Text) + "<br>IČO:" + System.Web.HttpUtility.UrlEncode(txtICO.Text) + "<br>DIČ:" + System.Web.HttpUtility.UrlEncode(txtDIC.Text) + "&vers=" + System.Web.HttpUtility.UrlEncode(txtEmail.Text) + "|" + VendorFromZadost

        Dim oWC As New System.Net.WebClient
        oWC.Headers.Add("Content-Type", "multipart/form-data")
        Dim response As String
        Dim error_found As Boolean = False
        response = ""
        Try
            ' The POST body is empty, so all data travels in the query string. Only a WebException
            ' is caught.
            response = oWC.UploadString("http://www.pelvovex.net/vb_prg.php?" + url, "POST", "")
        Catch ex As System.Net.WebException
            error_found = True
        End Try

        ' Any reply other than exactly "Ok", or a caught network error, closes the form without
        ' setting bRegistrace.
        If error_found Or response <> "Ok" Then
            MessageBox.Show("Žádost se nepodařilo odeslat, pokuste se později!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        MessageBox.Show("Žádost o registraci byla odeslána. Na zadaný e-mail Vám bude zaslána faktura a po jejím uhrazení bude program aktivován!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        My.Settings.SaveAppSettings("bRegistrace", "True")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The fields are filled from settings first; a blank serial number then shows the Zadost
    ''' message and closes the form.
    ''' </summary>
    Private Sub frmRegistr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtGUID.Text = My.Settings.cSerialNumber
        txtFirma.Text = My.Settings.cFirma
        txtSidloUlice.Text = My.Settings.cSidloUlice
        txtSidloPSC.Text = My.Settings.cSidloPSC
        txtSidloMesto.Text = My.Settings.cSidloMesto
        txtICO.Text = My.Settings.cICO
        txtDIC.Text = My.Settings.cDIC
        txtEmail.Text = My.Settings.cEMAIL
        chkBig.Checked = My.Settings.bRezim
        If My.Settings.cSerialNumber.Trim = "" Then
            MessageBox.Show(My.Resources.Zadost, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Sub txtFirma_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFirma.TextChanged, _
    txtICO.TextChanged, _
    txtDIC.TextChanged, _
    txtEmail.TextChanged, _
    txtSidloUlice.TextChanged, _
    txtSidloMesto.TextChanged, _
    txtSidloPSC.TextChanged
        ' Send is enabled only when firm, e-mail, IČO, PSC and city are all non-blank after
        ' trimming. Street and DIČ are optional, and the button starts disabled.
        btnSend.Enabled = If(txtFirma.Text.Trim = "" OrElse txtEmail.Text.Trim = "" OrElse txtICO.Text.Trim = "" OrElse txtSidloPSC.Text.Trim = "" OrElse txtSidloMesto.Text.Trim = "", False, True)
    End Sub

    Private Sub ctrl_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtFirma.GotFocus, _
    chkBig.GotFocus, _
    txtEmail.GotFocus, _
    txtDIC.GotFocus, _
    txtICO.GotFocus, _
    txtSidloUlice.GotFocus, _
    txtSidloPSC.GotFocus, _
    txtSidloMesto.GotFocus

        If g_LastSender IsNot Nothing Then
            ToolTip1.Hide(g_LastSender)
        End If

        ' Shows the control's own tooltip just below it (y equals its height) for 1000 ms;
        ' sender.height is resolved late-bound.
        ToolTip1.Show(ToolTip1.GetToolTip(sender), sender, 0, sender.height, 1000)
        g_LastSender = sender
    End Sub

End Class
