''' <summary>
''' Entry and key-driven editing of the amount, kept as text in txtData, and closing with OK or
''' Cancel. Every handler reads and writes the amount only through Data.
''' </summary>
Public Class frmNumericKeypad
    ''' <summary>
    ''' Maps straight onto the read-only txtData. Whatever this holds is the value the keypad rules
    ''' below test against.
    ''' </summary>
    Public Property Data() As String
        Get
            Data = txtData.Text
        End Get
        Set(ByVal value As String)
            txtData.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The form has no border or caption bar, so the caption is also copied into lblPopis to stay
    ''' visible above the display.
    ''' </summary>
    Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            lblPopis.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Parses the displayed text again on every read and passes it to ToLocalString with the given
    ''' precision and length. The keypad's dot is read as the decimal separator in any culture.
    ''' </summary>
    Default ReadOnly Property DataFormated(ByVal p_Precision As Integer, Optional p_Length As Integer = 0) As String
        Get
            Return ToLocalString(Me.Data.ToDecimal, p_Precision, p_Length)
        End Get
    End Property

    ''' <summary>
    ''' Highest number of digits allowed after the dot. Zero disables the dot key entirely.
    ''' </summary>
    Property Precision() As Integer

    Sub New(ByVal p_Precision As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Precision = p_Precision
    End Sub

    ''' <summary>
    ''' Resets to "0" and selects it. In btnNumeric_MouseUp the next digit then replaces the
    ''' selection instead of being appended.
    ''' </summary>
    Private Sub Clear()
        Data = "0"
        txtData.SelectionStart = 0
        txtData.SelectionLength = Data.Length
    End Sub

    ''' <summary>
    ''' Shared handler for the digit and dot buttons. The label of the sender button is the
    ''' character added, so callers must pass the matching button. It beeps and changes nothing for
    ''' a second leading zero, a second dot, any dot when Precision is 0, or a digit once the
    ''' fraction is full. With Precision 2, "12.34" splits into two parts whose second has length 2,
    ''' so "5" is refused.
    ''' </summary>
    Sub btnNumeric_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.MouseUp, btn9.MouseUp, btn8.MouseUp, btn6.MouseUp, btn5.MouseUp, btn4.MouseUp, btn3.MouseUp, btn2.MouseUp, btn0.MouseUp, btn1.MouseUp, btnDott.MouseUp
        If sender Is btn0 And Data = "0" Then
            Media.SystemSounds.Exclamation.Play()
        ElseIf (Data.Contains(".") Or Precision = 0) And sender Is btnDott Then
            Media.SystemSounds.Exclamation.Play()
        ElseIf Data.Split(".").Length = 2 AndAlso Data.Split(".")(1).Length = Precision Then
            Media.SystemSounds.Exclamation.Play()
        Else
            ' A digit replaces a lone "0" or a fully selected text. A dot is always appended, so
            ' "0" plus "." gives "0.".
            If (Data = "0" OrElse txtData.SelectedText = txtData.Text) And Not sender Is btnDott Then
                Me.Data = sender.text
            Else
                Me.Data += sender.text
            End If
        End If
    End Sub

    Private Sub btnClear_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClear.MouseUp
        Clear()
    End Sub

    Private Sub btnBackSpace_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBackSpace.MouseUp
        ' Deleting the last character, or leaving only a bare sign, falls back to "0". For
        ' example, "-5" becomes "-" and then "0".
        If Data.Length = 1 Then
            Clear()
        Else
            Data = Data.Substring(0, Data.Length - 1)
            If Data = "-" Then
                Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes with OK, so the caller can then read Data or DataFormated.
    ''' </summary>
    Private Sub btnEnter_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnEnter.MouseUp
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseUp
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Prefixes the sign once. It beeps if the amount is already negative.
    ''' </summary>
    Private Sub btnMinus_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMinus.MouseUp
        If Data.StartsWith("-") Then
            Media.SystemSounds.Exclamation.Play()
        Else
            Me.Data = "-" & Me.Data
        End If
    End Sub

    ''' <summary>
    ''' Removes the sign. It beeps if the amount is not negative.
    ''' </summary>
    Private Sub btnPlus_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlus.MouseUp
        If Not Data.StartsWith("-") Then
            Media.SystemSounds.Exclamation.Play()
        Else
            Me.Data = Me.Data.Substring(1)
        End If
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so keys arrive here whatever control has focus. Each key
    ''' calls the same handler as its on-screen button, passing that button so the digit text is
    ''' taken from it.
    ''' </summary>
    Private Sub frmNumericKeypad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Windows.Forms.Keys.D1, Windows.Forms.Keys.NumPad1
                btnNumeric_MouseUp(btn1, New EventArgs)
            Case Windows.Forms.Keys.D2, Windows.Forms.Keys.NumPad2
                btnNumeric_MouseUp(btn2, New EventArgs)
            Case Windows.Forms.Keys.D3, Windows.Forms.Keys.NumPad3
                btnNumeric_MouseUp(btn3, New EventArgs)
            Case Windows.Forms.Keys.D4, Windows.Forms.Keys.NumPad4
                btnNumeric_MouseUp(btn4, New EventArgs)
            Case Windows.Forms.Keys.D5, Windows.Forms.Keys.NumPad5
                btnNumeric_MouseUp(btn5, New EventArgs)
            Case Windows.Forms.Keys.D6, Windows.Forms.Keys.NumPad6
                btnNumeric_MouseUp(btn6, New EventArgs)
            Case Windows.Forms.Keys.D7, Windows.Forms.Keys.NumPad7
                btnNumeric_MouseUp(btn7, New EventArgs)
            Case Windows.Forms.Keys.D8, Windows.Forms.Keys.NumPad8
                btnNumeric_MouseUp(btn8, New EventArgs)
            Case Windows.Forms.Keys.D9, Windows.Forms.Keys.NumPad9
                btnNumeric_MouseUp(btn9, New EventArgs)
            Case Windows.Forms.Keys.D0, Windows.Forms.Keys.NumPad0
                btnNumeric_MouseUp(btn0, New EventArgs)
            Case Windows.Forms.Keys.C
                btnClear_MouseUp(btnClear, Nothing)
            Case Windows.Forms.Keys.Back
                btnBackSpace_MouseUp(btnBackSpace, Nothing)
            Case Windows.Forms.Keys.Add, Windows.Forms.Keys.Oemplus
                btnPlus_MouseUp(btnPlus, Nothing)
            Case Windows.Forms.Keys.Subtract, Windows.Forms.Keys.OemMinus
                btnMinus_MouseUp(btnMinus, Nothing)
            Case Windows.Forms.Keys.Decimal, Windows.Forms.Keys.OemPeriod
                btnNumeric_MouseUp(btnDott, Nothing)
            Case Windows.Forms.Keys.Enter, Windows.Forms.Keys.Return
                btnEnter_MouseUp(btnEnter, Nothing)
        End Select
    End Sub
End Class
