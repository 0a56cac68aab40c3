''' <summary>
''' Sells one small amount on a till window opened in the test process and follows it from sending
''' to storing and printing. The form is driven on the shared UI thread while Dialogs answers its
''' message boxes. The FIK is read from the form when the print message appears, then checked
''' against the day file's line and the printed PDF.
''' </summary>
Public Class SmallSaleTests

    <Fact>
    Public Sub SaleIsSentStoredAndPrintedWithItsFik()
        Dim l_Dir As String = Env.NewDir()
        Dim l_Fik As String = ""
        ' Printed only reads PDFs written from a second before this moment, so older receipts are
        ' passed over.
        Dim l_Since As Date = Now
        Ui.Run(Sub()
                   Env.SetTill()
                   Using l_Till As frmEET = Till.Open(l_Dir),
                         l_Dialogs As New Dialogs(p_Answer:=Function(t)
                                                                ' Returning None leaves Dialogs to give its default
                                                                ' answer, Yes or OK.
                                                                If t.StartsWith("Tisk") Then l_Fik = l_Till.txtFIK.Text
                                                                Return DialogResult.None
                                                            End Function)
                       ' Typed as a user does: a click selects the amount, then 1, 2, 1, and Delete at
                       ' the separator joins the decimals to the whole part.
                       l_Till.txtS_Dani1.Focus()
                       Priv.CallM(l_Till.txtS_Dani1, "OnClick", EventArgs.Empty)
                       For Each l_Key As Char In "121"
                           Priv.CallM(l_Till.txtS_Dani1, "OnKeyPress", New KeyPressEventArgs(l_Key))
                       Next
                       Priv.CallM(l_Till.txtS_Dani1, "OnKeyDown", New KeyEventArgs(System.Windows.Forms.Keys.Delete))
                       l_Till.btnOdeslat.PerformClick()
                   End Using
               End Sub)
        Assert.Matches("^[0-9a-f-]{36}-[0-9a-f]{2}$", l_Fik)
        ' Single fails unless the sale was stored exactly once.
        Dim l_Line As String() = Till.DayFile(l_Dir, "EET.TXT").Single.Split("|"c)
        Assert.Equal(l_Fik, l_Line(27))
        ' Delete joined the decimals, so the typed 121 becomes 12100, stored with two decimal
        ' places.
        Assert.Equal("12100.00", l_Line(9))
        Assert.Contains("ÚČTENKA EET", Env.Printed(l_Since, l_Fik))
    End Sub

End Class
