Public Class NumericBox
    Inherits MyTextBox

    ''' <summary>
    ''' Working number format; the constructor replaces it with a new clone of the current culture's
    ''' format whose group separator is empty, so amounts are never grouped.
    ''' </summary>
    Private g_NumberFormat As Globalization.NumberFormatInfo = DirectCast(Globalization.NumberFormatInfo.CurrentInfo.Clone(), Globalization.NumberFormatInfo)
    Private g_Focused As Boolean = False

    ''' <summary>
    ''' Copied into NumberDecimalDigits only in the constructor; later changes affect just the
    ''' truncation check in Numeric_SetFormatedText.
    ''' </summary>
    Public Property DecimalDigits As Integer = 2

    '##############################################################################
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            ' Lets callers reset with the literal "0.00" under any culture, e.g. "0,00" where the
            ' separator is a comma; other values are stored unformatted.
            If value = "0.00" AndAlso g_NumberFormat.NumberDecimalSeparator <> "." Then
                MyBase.Text = "0" & g_NumberFormat.NumberDecimalSeparator & "00"
            Else
                MyBase.Text = value
            End If
        End Set
    End Property
    Public ReadOnly Property Value As Decimal
        Get
            Return Text.ToDecimal()
        End Get
    End Property
    Public Sub New()
        g_NumberFormat = DirectCast(Globalization.NumberFormatInfo.CurrentInfo.Clone(), Globalization.NumberFormatInfo)
        g_NumberFormat.NumberGroupSeparator = ""
        g_NumberFormat.NumberDecimalDigits = DecimalDigits
        ScrollBars = ScrollBars.Both
        Text = "0" & g_NumberFormat.NumberDecimalSeparator & "00"
    End Sub

    '##############################################################################
    Public Sub AddValue(p_Value As Decimal)
        ' Adds to the parsed amount and reformats, e.g. 12.50 plus 3 shows 15.50.
        Numeric_setFormatedValue(Value + p_Value)
    End Sub

    '##############################################################################
    Protected Overrides Sub OnClick(e As EventArgs)
        ' The first click after focus selects all so typing replaces the amount; later clicks
        ' clear the selection until OnLostFocus resets the flag.
        If Not g_Focused Then
            g_Focused = True
            SelectionStart = 0
            SelectionLength = Text.Length
        Else
            SelectionLength = 0
        End If
        MyBase.OnClick(e)
    End Sub
    Protected Overrides Sub OnGotFocus(e As System.EventArgs)
        SelectionStart = 0
        SelectionLength = Text.Length
        MyBase.OnGotFocus(e)
    End Sub
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        If Not Enabled Then
            e.Handled = True
            e.SuppressKeyPress = True
            Beep()
            Return
        End If

        Dim l_SelectionStartOrg As Integer = SelectionStart

        ' Enter without Ctrl and Down move to the next control in tab order and Up to the previous
        ' one, wrapping around at either end.
        If e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Enter And Not e.Control) Then
            e.Handled = True
            e.SuppressKeyPress = True
            FindForm.SelectNextControl(Me, True, True, True, True)
        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
            e.SuppressKeyPress = True
            FindForm.SelectNextControl(Me, False, True, True, True)
        ElseIf e.Control And (e.KeyCode = Keys.W Or e.KeyCode = Keys.Enter Or e.KeyCode = Keys.End) Then
            e.Handled = True
            e.SuppressKeyPress = True
            FindForm.SelectNextControl(Me, True, True, True, True)
            DirectCast(FindForm(), frmEET).btnOdeslat.PerformClick()
        ElseIf e.KeyCode = Keys.Back Then

            If SelectionStart > 0 Then
                ' A selection is ignored. With the caret just right of the separator nothing is
                ' removed and the caret only steps left, e.g. "12.50" with caret 3 moves it to 2.
                If SelectionStart <> Text.IndexOf(g_NumberFormat.NumberDecimalSeparator) + 1 Then
                    Numeric_SetFormatedText(Text.Remove(SelectionStart - 1, 1))
                End If

                e.Handled = True
                e.SuppressKeyPress = True
                ' The caret comes from the position saved before reformatting, which can change
                ' the length: removing the only digit of "5.00" gives "0.00".
                SelectionStart = l_SelectionStartOrg - 1

            Else
                e.Handled = True
                e.SuppressKeyPress = True
                Beep()
            End If
        ElseIf e.KeyCode = Keys.Delete Then
            If SelectionStart <> Text.Length Then
                ' Removes the selection, or one character if there is none, from the caret on,
                ' then reformats.
                Numeric_SetFormatedText(Text.Substring(0, SelectionStart) & Text.Substring(SelectionStart + Math.Max(1, SelectionLength)))
                e.Handled = True
                e.SuppressKeyPress = True
                SelectionStart = l_SelectionStartOrg
            Else
                e.Handled = True
                e.SuppressKeyPress = True
                Beep()
            End If
        Else
            MyBase.OnKeyDown(e)
        End If
    End Sub
    Protected Overrides Sub OnKeyPress(e As System.Windows.Forms.KeyPressEventArgs)
        Dim l_lwr As String = "-1234567890" + g_NumberFormat.NumberDecimalSeparator + g_NumberFormat.NumberDecimalSeparator
        ' Characters of the second string map by position to l_lwr: "=" gives "-", "+" gives "1",
        ' and both "," and "." give the culture's separator.
        If "=+ěščřžýáíé,.".Contains(e.KeyChar) Then
            e.KeyChar = l_lwr(("=+ěščřžýáíé,.".IndexOf(e.KeyChar)))
        End If

        Dim l_SeparatorPosN As Integer = Text.IndexOf(g_NumberFormat.NumberDecimalSeparator)
        Dim l_SelectionStartO As Integer = SelectionStart

        ' The separator is never inserted twice; a selection without it is deleted first, then the
        ' caret position decides the result.
        If e.KeyChar = g_NumberFormat.NumberDecimalSeparator And g_NumberFormat.NumberDecimalDigits > 0 Then
            If SelectionLength > 0 And Not SelectedText.Contains(g_NumberFormat.NumberDecimalSeparator) Then
                Numeric_SetFormatedText(Text.Substring(0, SelectionStart) & Text.Substring(SelectionStart + SelectionLength))
                SelectionLength = 0
                SelectionStart = l_SelectionStartO
                l_SeparatorPosN = Text.IndexOf(g_NumberFormat.NumberDecimalSeparator)
            End If
            If SelectionLength = 0 Then
                If SelectionStart < l_SeparatorPosN Then
                    ' Caret in the whole part: digits from caret to separator go and the caret
                    ' jumps to the decimals, e.g. "123.45" with caret 1 gives "1.45", caret 0
                    ' gives "0.45".
                    Text = IIf(SelectionStart = 0, "0", Text.Substring(0, SelectionStart)) + Text.Substring(l_SeparatorPosN)
                    SelectionStart = Text.IndexOf(g_NumberFormat.NumberDecimalSeparator) + 1
                    e.Handled = True
                    Return
                ElseIf SelectionStart = l_SeparatorPosN Then
                    SelectionStart = l_SeparatorPosN + 1
                    e.Handled = True
                    Return
                Else
                    ' Caret in the decimals: digits between separator and caret go, e.g. "1.45"
                    ' with caret 3 gives "1.5", shown as "1.50".
                    Numeric_SetFormatedText(Text.Substring(0, l_SeparatorPosN + 1) + Text.Substring(SelectionStart))
                    SelectionStart = Text.IndexOf(g_NumberFormat.NumberDecimalSeparator) + 1
                    e.Handled = True
                    Return
                End If
            ElseIf SelectedText.Contains(g_NumberFormat.NumberDecimalSeparator) Then
                Numeric_SetFormatedText(Text.Substring(0, SelectionStart) & g_NumberFormat.NumberDecimalSeparator & Text.Substring(SelectionStart + SelectionLength))
                SelectionStart = Text.IndexOf(g_NumberFormat.NumberDecimalSeparator) + 1
                e.Handled = True
                Return
            End If
        End If

        Dim ValidChars As String = "0123456789"
        ' Minus is accepted only at position 0, and only when the text has none yet or is entirely
        ' selected.
        If SelectionStart = 0 And (Not Text.StartsWith("-") Or SelectedText = Text) Then ValidChars += "-"
        If ValidChars.IndexOf(e.KeyChar) < 0 Then
            e.Handled = True
            Beep()
            Return
        End If

        If SelectionLength > 0 Then
            Numeric_SetFormatedText(Text.Substring(0, SelectionStart) & e.KeyChar & Text.Substring(SelectionStart + SelectionLength))
            SelectionStart = l_SelectionStartO + 1
            e.Handled = True
        Else
            ' At MaxLength only digits in the whole part are refused; in the decimals the reformat
            ' drops the last character, so the length holds.
            If Text.Length = MaxLength And SelectionStart < l_SeparatorPosN Then
                Beep()
            Else
                Numeric_SetFormatedText(Text.Insert(SelectionStart, e.KeyChar))
                SelectionStart = l_SelectionStartO + 1
            End If
            e.Handled = True
        End If
    End Sub

    '##############################################################################
    Protected Overrides Sub OnLostFocus(e As System.EventArgs)
        g_Focused = False
        MyBase.OnLostFocus(e)
    End Sub

    '##############################################################################
    <DebuggerNonUserCode()>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Messages with id 10 never reach the base text box.
        If m.Msg <> 10 Then MyBase.WndProc(m)
    End Sub
    '##############################################################################
    Private Function Numeric_SetFormatedText(p_TXT As String) As Boolean
        ' An OverflowException or FormatException leaves the text unchanged and returns False, a
        ' result the callers here ignore.
        Try
            Dim l_v As Decimal
            If p_TXT.Trim() = "" Then
                l_v = 0
            Else
                ' One decimal too many, as after typing into a full fractional part, cuts the last
                ' character: inserting 5 after the separator of "0.00" gives "0.500", parsed as
                ' 0.50. A text without the separator has no decimals to cut: "1250" stays 1250.
                If p_TXT.Contains(g_NumberFormat.NumberDecimalSeparator) AndAlso p_TXT.Length - p_TXT.IndexOf(g_NumberFormat.NumberDecimalSeparator) - 1 > DecimalDigits Then
                    l_v = Decimal.Parse(p_TXT.Substring(0, p_TXT.Length - 1))
                Else
                    l_v = 0
                    Decimal.TryParse(p_TXT, l_v)
                End If
            End If
            MyBase.Text = l_v.ToString("N", g_NumberFormat)
            ' Mono keeps the old selection length when Text is set; .NET clears it.
            SelectionLength = 0
            Return True
        Catch ex As OverflowException
        Catch ex As FormatException
        End Try
        Return False
    End Function

    Public Sub Numeric_setFormatedValue(p_Value As Decimal)
        ' Format "N" with the box's format info: no grouping and NumberDecimalDigits decimals,
        ' e.g. 1234.5 shows "1234.50".
        MyBase.Text = p_Value.ToString("N", g_NumberFormat)
    End Sub
End Class
