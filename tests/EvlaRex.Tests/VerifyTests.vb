' Verification mode must only check a sale with the service. After the mode menu item is clicked,
' the send button reads "Ověřit na MFCR". Sending an amount of 121 must yield one message about
' processing in verification mode. The day's EET.TXT must stay empty, and no .Request file may be
' written.
Imports System.IO

''' <summary>
''' Job 6: in verification mode the service only checks the sale; nothing is stored or printed.
''' </summary>
Public Class VerifyTests

    <Fact>
    Public Sub VerificationModeOnlyChecksTheSale()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Button As String = ""
        Dim l_Messages As List(Of String) = Nothing
        Ui.Run(Sub()
                   Env.SetTill()
                   Using l_Till As frmEET = Till.Open(l_Dir), l_Dialogs As New Dialogs
                       l_Till.itmRezim.PerformClick()
                       l_Button = l_Till.btnOdeslat.Text
                       l_Till.txtS_Dani1.Numeric_setFormatedValue(121)
                       l_Till.btnOdeslat.PerformClick()
                       ' The message list is taken while the dialogs object is still open.
                       l_Messages = l_Dialogs.Messages
                   End Using
                   ' Env.Settings outlives the till, so verification mode is switched back off
                   ' here.
                   Env.Settings.RezimOvereni = False
               End Sub)
        Assert.Equal("Ověřit na MFCR", l_Button)
        Assert.Contains("v overovacim modu se podarilo zpracovat", l_Messages.Single)
        Assert.Empty(Till.DayFile(l_Dir, "EET.TXT"))
        Assert.Empty(Directory.GetFiles(l_Dir, "*.Request"))
    End Sub

End Class
