Public Class frmEET_Params

    Private Sub frmEET_Params_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The dialog always opens showing the stored values, not any earlier unsaved choices.
        chkPlayGroung.Checked = My.Settings.PlayGround
        chkVerify.Checked = My.Settings.RezimOvereni
        nudTimeout.Value = My.Settings.RequestTimeout
    End Sub

    Private Sub btnNastav_Click(sender As Object, e As EventArgs) Handles btnNastav.Click
        Dim l_msg As String = ""

        ' Each enabled non-standard mode adds a warning line; with neither set, the settings are
        ' saved without asking.
        If chkPlayGroung.Checked Then l_msg += "Komunikace bude prováděna s testovacím prostředím!" & vbCrLf
        If chkVerify.Checked Then l_msg += "Podání bude ověřeno na portále, ale nebude evidováno!" & vbCrLf
        Dim l_btn As DialogResult
        If l_msg <> "" Then
            l_btn = MessageBox.Show(l_msg + "Opravdu chcete nastavit ?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Else
            l_btn = DialogResult.Yes
        End If

        ' No closes the form without saving, Yes saves and closes, and Cancel leaves the form open
        ' for further changes.
        If l_btn = Windows.Forms.DialogResult.No Then
            Me.Close()
        ElseIf l_btn = Windows.Forms.DialogResult.Yes Then
            My.Settings.PlayGround = chkPlayGroung.checked
            My.Settings.RezimOvereni = chkVerify.checked
            My.Settings("RequestTimeout") = nudTimeout.Value
            My.Settings.RequestTimeout = nudTimeout.Value
            ' Save writes the user-scoped values so they survive a restart and are read back on
            ' the next load.
            My.Settings.Save()
            Me.Close()
        End If
    End Sub
End Class
