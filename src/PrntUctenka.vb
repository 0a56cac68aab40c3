Imports System.Drawing.Printing
Imports System.Xml

Public Class PrntUctenka
    Inherits PrintDocument

    Protected g_Params As Dictionary(Of String, String)
    Protected g_Report As XmlDocument

    '##############################################################################
    Sub New(p_Report As String, p_Params As Dictionary(Of String, String))
        MyBase.New()
        MyBase.OriginAtMargins = False

        g_Params = p_Params
        g_Report = New Xml.XmlDocument()
        ' With no XmlResolver, external DTDs and entities referenced by the layout are not
        ' fetched.
        g_Report.XmlResolver = Nothing
        g_Report.LoadXml(p_Report)
    End Sub

    '##############################################################################
    Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
        MyBase.OnBeginPrint(e)
    End Sub

    Protected Overrides Sub OnEndPrint(e As PrintEventArgs)
        MyBase.OnEndPrint(e)
    End Sub

    '##############################################################################
    Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
        Dim l_f As New Font("courier new", 8)

        Dim l_g As Drawing.Graphics = e.Graphics
        ' Mono places text on a printer's page in points although its Display unit there is a
        ' hundredth of an inch, so the layout is drawn in points, which both agree on.
        l_g.PageUnit = GraphicsUnit.Point
            If Not My.Settings.VerticalPrint Then
                Dim l_m As System.Drawing.Drawing2D.Matrix = l_g.Transform
                l_m.RotateAt(-90, New Point(200, 200), Drawing.Drawing2D.MatrixOrder.Append)
                l_g.Transform = l_m
            End If

            ' Each Textbox element under Report/Body/Items is drawn in document order; text of the
            ' form Params!key is replaced by the value for key, and a missing key throws
            ' KeyNotFoundException.
            For Each l_xmi As XmlElement In g_Report.SelectNodes("Report/Body/Items/Textbox")
                Dim l_txt As String = l_xmi.InnerText
                If l_txt.StartsWith("Params!") Then
                    l_txt = g_Params(l_txt.Substring(7))
                End If
                Dim l_sf As New StringFormat()
                Dim l_al As String = l_xmi.GetAttribute("Align")
                ' Align must name a StringAlignment member (Near, Center, Far) with exact case,
                ' else Enum.Parse throws; without it the text stays left-aligned.
                If l_al <> "" Then l_sf.Alignment = CType([Enum].Parse(GetType(StringAlignment), l_al), StringAlignment)
                l_g.DrawString(l_txt, l_f, Brushes.Black, getsize(l_xmi), l_sf)
            Next
        l_f.Dispose()
        MyBase.OnPrintPage(e)
    End Sub

    '##############################################################################
    Private Function getsize(p_item As System.Xml.XmlElement) As RectangleF
        ' Val reads the leading number of each attribute with "." as separator whatever the
        ' culture, and gives 0 for a missing or non-numeric one.
        Dim l_f As Double = Val(p_item.GetAttribute("Left"))
        Dim l_t As Double = Val(p_item.GetAttribute("Top"))
        Dim l_w As Double = Val(p_item.GetAttribute("Width"))
        Dim l_h As Double = Val(p_item.GetAttribute("Height"))

        ' Layout units are scaled so that 210 of them span the printable width (given in hundredths
        ' of an inch, drawn in points); e.g. a width of 875 is 630 points, a factor of 3, so Left 10
        ' prints at 30. Mono reports no printable area; the paper's width stands in for it there.
        Dim l_pw As Single = PrinterSettings.DefaultPageSettings.PrintableArea.Width
        If l_pw = 0 Then l_pw = PrinterSettings.DefaultPageSettings.PaperSize.Width
        Dim l_s As Single = l_pw * 72 / 100 / 210
        Return New RectangleF(l_f * l_s, l_t * l_s, l_w * l_s, l_h * l_s)
    End Function
End Class
