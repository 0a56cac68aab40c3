Imports System.Drawing.Printing

Public Class PrntParagon
    Inherits PrintDocument

    Private g_Paragon As String()

    '##############################################################################
    Public Sub New(p_Paragon As String)
        MyBase.new()
        MyBase.OriginAtMargins = False
        ' The text is split only on CRLF pairs, one printed line each; empty entries are kept so
        ' blank lines keep their spacing.
        g_Paragon = p_Paragon.Split({vbCrLf}, StringSplitOptions.None)
    End Sub

    Protected Overrides Sub OnBeginPrint(e As System.Drawing.Printing.PrintEventArgs)
        MyBase.OnBeginPrint(e)
    End Sub

    Protected Overrides Sub OnEndPrint(e As System.Drawing.Printing.PrintEventArgs)
        MyBase.OnEndPrint(e)
    End Sub

    Protected Overrides Sub OnPrintPage(e As System.Drawing.Printing.PrintPageEventArgs)
        Dim l_f As New Font("courier new", 8)

        Dim l_g As Drawing.Graphics = e.Graphics
            ' Unless VerticalPrint is set, the drawing is rotated by -90 degrees around point
            ' 200,200 in page units.
            If Not My.Settings.VerticalPrint Then
                Dim l_m As System.Drawing.Drawing2D.Matrix = l_g.Transform
                l_m.RotateAt(-90, New Point(200, 200), Drawing.Drawing2D.MatrixOrder.Append)
                l_g.Transform = l_m
            End If


            ' Lines are 15 units apart from the top left; HasMorePages is never set, so everything
            ' goes on one page and lines beyond it are cut off.
            For l_i As Integer = 0 To g_Paragon.Length - 1
                l_g.DrawString(g_Paragon(l_i), l_f, Brushes.Black, New Point(0, l_i * 15))
            Next
        l_f.Dispose()
        MyBase.OnPrintPage(e)
    End Sub
End Class
