Imports System.Globalization
Public Class frmBack
    Private g_NumberFormat As NumberFormatInfo = CType(NumberFormatInfo.CurrentInfo.Clone(), NumberFormatInfo)

    ''' <summary>
    ''' Caption and amount overwrite the designer placeholder texts, so they must be set after
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New(ByVal p_value As Decimal, ByVal p_Text As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.lblText.Text = p_Text
        Me.lblVratit.Text = p_value.ToLocalString(2, 0)
    End Sub
    ''' <summary>
    ''' Button1's DialogResult Cancel already ends a modal ShowDialog; Close also closes the form
    ''' when it is shown modeless.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
