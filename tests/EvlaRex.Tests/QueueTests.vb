' Covers the queue of sales the service has not confirmed. A sale made against a slow or absent
' service is written to EET.TXT and also to the file from QueueFile. CheckTimeOutData, called by
' reflection, resends that queue and appends a confirmed line, and the file is gone once it
' empties. RewriteTimeOutData is driven directly with g_DataDir and g_TimeOutData set, to check
' that only the line with the given uid is removed.
Imports System.IO

''' <summary>
''' Job 7: sales the service doesn't answer are printed with the PKP, queued and sent again.
''' </summary>
Public Class QueueTests
    ''' <summary>
    ''' 36 hex or hyphen characters, a hyphen, then 2 hex digits: the shape of the code that field
    ''' 27 gets once the service answers.
    ''' </summary>
    Private Const c_Fik As String = "^[0-9a-f-]{36}-[0-9a-f]{2}$"

    Private Shared Function QueueFile(ByVal p_Dir As String) As String
        ' The queued sales sit beside the request path under this suffix, and the tests check that
        ' the file is gone once every sale is resent.
        Return New clsAppData(p_Dir).GetRequestPath & "-TimeOut.Request"
    End Function

    Private Shared Function Lines(ByVal p_Dir As String) As String()()
        Return Till.DayFile(p_Dir, "EET.TXT").Select(Function(l) l.Split("|"c)).ToArray
    End Function

    <Fact>
    Public Sub SlowServiceGivesPkpReceiptAndQueueThatIsResentAsRepeat()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Since As Date = Now
        Dim l_Queued As String() = Nothing
        Ui.Run(Sub()
                   ' Service(5) answers too late, giving the TimeOut status, whereas NoService
                   ' gives Connection.
                   Env.SetTill(p_Service:=Env.Service(5))
                   Using l_Till As frmEET = Till.Open(l_Dir), l_Dialogs As New Dialogs
                       l_Till.txtS_Dani1.Numeric_setFormatedValue(121)
                       l_Till.btnOdeslat.PerformClick()
                       ' Read before the resend, since the file is removed once its queue empties.
                       l_Queued = File.ReadAllLines(QueueFile(l_Dir))
                       Env.Settings("EET_EET_Service_EETService") = Env.Service()
                       ' CheckTimeOutData is private, so it is called by reflection to resend at
                       ' once.
                       Priv.CallM(l_Till, "CheckTimeOutData")
                   End Using
               End Sub)
        Dim l_Lines As String()() = Lines(l_Dir)
        Assert.Equal(2, l_Lines.Length)
        ' On the first line field 1 is 1, field 27 has no code and field 28 says TimeOut.
        Assert.Equal({"1", "", "TimeOut"}, {l_Lines(0)(1), l_Lines(0)(27), l_Lines(0)(28)})
        Dim l_Queue As String() = l_Queued.Single.Split("|"c)
        ' The queued copy has field 1 set to 0 and keeps field 24, and the resent line in EET.TXT
        ' repeats both.
        Assert.Equal({"0", l_Lines(0)(24)}, {l_Queue(1), l_Queue(24)})
        Assert.Equal({"0", l_Lines(0)(24)}, {l_Lines(1)(1), l_Lines(1)(24)})
        Assert.Matches(c_Fik, l_Lines(1)(27))
        Assert.False(File.Exists(QueueFile(l_Dir)))
        ' The PKP is wrapped over several lines, under Mono with a hyphen at each break.
        Dim l_Pdf As String = Text.RegularExpressions.Regex.Replace(Env.Printed(l_Since, l_Lines(0)(26)), "[\s-]", "")
        ' Field 25 must be printed after PKP: on the paragon found by field 26.
        Assert.Contains("PKP:" & l_Lines(0)(25), l_Pdf)
    End Sub

    <Fact>
    Public Sub UnreachableServiceQueuesAsConnectionAndFailedResendAtCloseKeepsTheLine()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Queued As String = ""
        Dim l_Timer As Boolean
        Dim l_Messages As List(Of String) = Nothing
        Ui.Run(Sub()
                   Env.SetTill(p_Service:=Env.NoService())
                   Using l_Till As frmEET = Till.Open(l_Dir), l_Dialogs As New Dialogs
                       l_Till.txtS_Dani1.Numeric_setFormatedValue(50)
                       l_Till.btnOdeslat.PerformClick()
                       l_Queued = File.ReadAllText(QueueFile(l_Dir))
                       ' ResendTimeOut is in minutes, at 60000 ms each, so a value of 5 must give
                       ' an Interval of 300000.
                       l_Timer = l_Till.tmrResend.Enabled AndAlso l_Till.tmrResend.Interval = Env.Settings.ResendTimeOut * 60000
                       l_Till.Close()
                       l_Messages = l_Dialogs.Messages
                   End Using
               End Sub)
        Assert.Equal("Connection", Lines(l_Dir)(0)(28))
        ' An unreachable service queues the sale with field 1 at 2, against 0 for a timeout.
        Assert.Equal("2", l_Queued.Split("|"c)(1))
        Assert.True(l_Timer)
        Assert.Contains(l_Messages, Function(m) m.StartsWith("Existují nepotvrzené EET účtenky"))
        ' The failed resend at close leaves the queue file exactly as it was.
        Assert.Equal(l_Queued, File.ReadAllText(QueueFile(l_Dir)))
    End Sub

    <Fact>
    Public Sub QueueOfThreeIsSentInOnePassEachOnce()
        Dim l_Dir As String = Env.NewDir()
        Ui.Run(Sub()
                   Env.SetTill(p_Service:=Env.NoService())
                   Using l_Till As frmEET = Till.Open(l_Dir), l_Dialogs As New Dialogs
                       For l_Amount As Integer = 10 To 30 Step 10
                           l_Till.txtS_Dani1.Numeric_setFormatedValue(l_Amount)
                           l_Till.btnOdeslat.PerformClick()
                       Next
                       Env.Settings("EET_EET_Service_EETService") = Env.Service()
                       Priv.CallM(l_Till, "CheckTimeOutData")
                   End Using
               End Sub)
        ' Only lines with a code in field 27 were sent. Sorting the amounts in field 9 makes the
        ' check independent of the order of sending.
        Dim l_Sent = Lines(l_Dir).Where(Function(l) l(27) <> "").Select(Function(l) l(9)).OrderBy(Function(a) a)
        Assert.Equal({"10.00", "20.00", "30.00"}, l_Sent)
        Assert.False(File.Exists(QueueFile(l_Dir)))
    End Sub

    <Fact>
    Public Sub RewriteRemovesExactlyTheSentLine()
        Dim l_Dir As String = Env.NewDir()
        Dim l_After As New List(Of String)
        Ui.Run(Sub()
                   Env.Settings.PlayGround = True
                   Using l_Till As New frmEET
                       ' g_DataDir is set directly so that the rewrite writes the queue file that
                       ' QueueFile(l_Dir) names.
                       Priv.SetF(l_Till, "g_DataDir", l_Dir)
                       ' Four lines of 24 equal fields each end in a uid field, u1 to u4, which is
                       ' what RewriteTimeOutData matches.
                       Priv.SetF(l_Till, "g_TimeOutData", Enumerable.Range(1, 4).Select(Function(i) String.Join("|", Enumerable.Repeat(CStr(i), 24)) & "|u" & i).ToArray)
                       For Each l_Uid As String In {"u2", "u4", "u1"}
                           Priv.CallM(l_Till, "RewriteTimeOutData", l_Uid)
                           ' The last two characters of each remaining line are its uid.
                           l_After.Add(String.Join(",", File.ReadAllLines(QueueFile(l_Dir)).Select(Function(l) l.Substring(l.Length - 2))))
                       Next
                   End Using
               End Sub)
        ' Removing u2, then u4, then u1 shows that each rewrite drops only that line and keeps the
        ' order of the rest.
        Assert.Equal({"u1,u3,u4", "u1,u3", "u3"}, l_After)
    End Sub

End Class
