''' <summary>
''' The About window (frmAbout), opened from the main window's menu Nápověda.
''' </summary>
Public Class AboutTests

    <Fact>
    Public Sub AboutShowsNameVersionProgramIdAndHotline()
        Dim l_Texts As String() = Nothing
        ' The serial number is changed inside the run and put back in Finally, so a failed
        ' assertion cannot leave the altered Program ID in the settings other tests read.
        Dim l_Serial As String = Env.Settings.cSerialNumber
        Try
            Ui.Run(Sub()
                       Env.SetTill()
                       Env.Settings.cSerialNumber = "7F3A-0001"
                       Using l_Till As frmEET = Till.Open(Env.NewDir()),
                             l_Dialogs As New Dialogs(Function(f)
                                                          Dim l_About As frmAbout = TryCast(f, frmAbout)
                                                          If l_About Is Nothing Then Return False
                                                          ' The five texts are copied before OK closes the
                                                          ' window; returning True marks this form as handled.
                                                          l_Texts = {l_About.Text, l_About.LabelProductName.Text, l_About.LabelVersion.Text, l_About.LabelGUID.Text, l_About.labelHotline.Text}
                                                          l_About.OKButton.PerformClick()
                                                          Return True
                                                      End Function)
                           l_Till.AboutToolStripMenuItem.PerformClick()
                       End Using
                   End Sub)
        Finally
            Env.Settings.cSerialNumber = l_Serial
        End Try
        ' The version, at index 2, is skipped by the indexed Where and checked below by pattern
        ' only, as only its form is fixed.
        Assert.Equal({"O programu EvlaRex", "EvlaRex", "Program ID: 7F3A-0001", "Tel: +420 000 000 000, E-mail: podpora@vendor.example"}, l_Texts.Where(Function(t, i) i <> 2))
        ' The program splits its version into four parts.
        Assert.Matches("^Verse \d+\.\d+\.\d+\.\d+$", l_Texts(2))
    End Sub

End Class
