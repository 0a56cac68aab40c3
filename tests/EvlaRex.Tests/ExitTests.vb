' Checks exiting the till while a receipt is still unconfirmed. A 242 sale is made with the
' service unreachable, the service address is then restored, and Exit is clicked twice. The dialog
' hook answers No to the first quit question, so the window must stay open, and gives None once
' l_Quit is set, so the second Exit closes it. Closing must then resend the queued sale.
Imports System.IO

Public Class ExitTests

    <Fact>
    Public Sub ExitAsksFirstAndOffersTheUnsentSalesAtClose()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Messages As New List(Of String)
        Dim l_Quit As Boolean = False
        Ui.Run(Sub()
                   Env.SetTill(p_Service:=Env.NoService())
                   Using l_Till As frmEET = Till.Open(l_Dir),
                         l_Dialogs As New Dialogs(p_Answer:=Function(t) If(t.StartsWith("Opravdu ukončit") AndAlso Not l_Quit, DialogResult.No, DialogResult.None))
                       l_Till.txtS_Dani1.Numeric_setFormatedValue(242)
                       l_Till.btnOdeslat.PerformClick()
                       ' Set after the sale so that sale is queued, yet the resend at close
                       ' reaches a service.
                       Env.Settings("EET_EET_Service_EETService") = Env.Service()
                       l_Till.ExitToolStripMenuItem.PerformClick()
                       Ui.Pump(500)
                       Assert.True(l_Till.Visible)
                       l_Quit = True
                       l_Till.ExitToolStripMenuItem.PerformClick()
                       Ui.Pump(500)
                       Assert.False(l_Till.Visible)
                       l_Messages.AddRange(l_Dialogs.Messages)
                   End Using
               End Sub)
        Assert.Equal(2, l_Messages.Where(Function(m) m.StartsWith("Opravdu ukončit práci")).Count)
        Assert.Contains(l_Messages, Function(m) m.StartsWith("Existují nepotvrzené EET účtenky"))
        Assert.False(File.Exists(New clsAppData(l_Dir).GetRequestPath & "-TimeOut.Request"))
        ' The 39 characters are the 36 of c_Fik's first part, a hyphen and 2 more, so the last
        ' line written holds a code from the resend.
        Assert.Matches("^[0-9a-f-]{39}$", Till.DayFile(l_Dir, "EET.TXT").Last.Split("|"c)(27))
    End Sub

End Class
