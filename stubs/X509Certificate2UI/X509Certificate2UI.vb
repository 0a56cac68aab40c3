' Stand-in for X509Certificate2UI.SelectFromCollection, the Windows certificate picker, which Mono does
' not implement. It is compiled into the program, so the call in frmParams stays as written: the
' platform's picker is asked first, and where it throws NotImplementedException a small list of the
' given certificates (subject, issuer, valid to) is shown instead.
Imports System.Security.Cryptography.X509Certificates

Public NotInheritable Class X509Certificate2UI

    ''' <summary>
    ''' Returns the chosen certificate, or an empty collection when the dialog is cancelled.
    ''' </summary>
    Public Shared Function SelectFromCollection(ByVal p_Certificates As X509Certificate2Collection, ByVal p_Title As String, ByVal p_Message As String, ByVal p_SelectionFlag As X509SelectionFlag) As X509Certificate2Collection
        Try
            Return Global.System.Security.Cryptography.X509Certificates.X509Certificate2UI.SelectFromCollection(p_Certificates, p_Title, p_Message, p_SelectionFlag)
        Catch ex As NotImplementedException
        End Try

        Dim l_Result As New X509Certificate2Collection
        Using l_Form As New Form, l_List As New ListView, l_Ok As New Button, l_Cancel As New Button, l_Message As New Label
            l_Form.Text = p_Title
            l_Form.ClientSize = New Size(640, 300)
            l_Form.StartPosition = FormStartPosition.CenterParent
            l_Form.MinimizeBox = False
            l_Form.MaximizeBox = False
            l_Message.Text = p_Message
            l_Message.Dock = DockStyle.Top
            l_List.View = View.Details
            l_List.FullRowSelect = True
            l_List.MultiSelect = p_SelectionFlag = X509SelectionFlag.MultiSelection
            l_List.HideSelection = False
            l_List.Location = New Point(5, 25)
            l_List.Size = New Size(630, 230)
            l_List.Columns.Add("Vystaveno pro", 220)
            l_List.Columns.Add("Vystavitel", 300)
            l_List.Columns.Add("Platnost do", 100)
            For Each l_Cert As X509Certificate2 In p_Certificates
                l_List.Items.Add(New ListViewItem(New String() {l_Cert.GetNameInfo(X509NameType.SimpleName, False), l_Cert.GetNameInfo(X509NameType.SimpleName, True), l_Cert.NotAfter.ToShortDateString}))
            Next
            If l_List.Items.Count > 0 Then l_List.Items(0).Selected = True
            l_Ok.Text = "OK"
            l_Ok.DialogResult = DialogResult.OK
            l_Ok.Location = New Point(470, 265)
            l_Cancel.Text = "Storno"
            l_Cancel.DialogResult = DialogResult.Cancel
            l_Cancel.Location = New Point(555, 265)
            l_Form.AcceptButton = l_Ok
            l_Form.CancelButton = l_Cancel
            l_Form.Controls.AddRange(New Control() {l_Message, l_List, l_Ok, l_Cancel})
            If l_Form.ShowDialog() = DialogResult.OK Then
                For Each l_Index As Integer In l_List.SelectedIndices
                    l_Result.Add(p_Certificates(l_Index))
                Next
            End If
        End Using
        Return l_Result
    End Function

End Class
