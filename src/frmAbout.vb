Public NotInheritable Class frmAbout

    ''' <summary>
    ''' The form disposes itself as soon as it closes, so a caller must create a new instance to
    ''' show it again.
    ''' </summary>
    Private Sub frmAbout_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nastaví název formuláře pomocí informací obsažených v assembly
        Dim appTitle As String
        ' If the assembly has no title, the assembly name without its extension is used instead.
        If My.Application.Info.Title <> "" Then
            appTitle = My.Application.Info.Title
        Else
            appTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("O programu {0}", appTitle)

        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Verse {0}", Application.ProductVersion)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelWWW.Text = "http://www.vendor.example"
        Me.LabelGUID.Text = String.Format("Program ID: {0}", My.Settings.cSerialNumber)
        ' The setting must hold email and phone joined by '|', for example "x@y|555", which shows
        ' "Tel: 555, E-mail: x@y"; without a '|' there is no second part for {1}.
        Me.labelHotline.Text = String.Format("Tel: {1}, E-mail: {0}", My.Settings.Vendor_Email.Split("|"c))
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Closing raises FormClosed, which disposes the form.
        Me.Close()
    End Sub

    Private Sub LabelWWW_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LabelWWW.LinkClicked
        ' The shell opens the label text with its default handler.
        Process.Start(Me.LabelWWW.Text)
    End Sub

End Class
