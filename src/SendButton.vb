Imports System.Windows.Forms

Public Class SendButton
    Inherits Button
    ''' <summary>
    ''' Up and Down move focus backward and forward through tab stops, including nested ones and
    ''' wrapping around, and return True so the key goes no further.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = Keys.Up) Then
            FindForm().SelectNextControl(Me, False, True, True, True)
            Return True
        End If
        If (keyData = Keys.Down) Then
            FindForm().SelectNextControl(Me, True, True, True, True)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Protected Overrides Sub OnKeyDown(ByVal kevent As System.Windows.Forms.KeyEventArgs)
        ' Ctrl with W, Enter or End clicks btnOdeslat on the owning form; the cast means this
        ' button must sit on a frmEET.
        If kevent.Control And (kevent.KeyCode = Keys.W Or kevent.KeyCode = Keys.Return Or kevent.KeyCode = Keys.End) Then
            kevent.Handled = True
            kevent.SuppressKeyPress = True
            CType(FindForm(), frmEET).btnOdeslat.PerformClick()
        Else
            MyBase.OnKeyDown(kevent)
        End If
    End Sub
End Class
