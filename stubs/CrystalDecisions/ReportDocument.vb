' Stand-in for the Crystal Reports engine's ReportDocument (a report renderer that is not served here).
' A report file is a plain XML layout: <Report Title="..." Table="..."><Column Name="..." Text="..."/></Report>.
' Load reads it, SetDataSource takes the data set; CrystalReportViewer lists the table's rows.
Imports System.Xml

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Friend g_Title As String
        Friend g_Table As String
        Friend g_Columns As New List(Of String())
        Friend g_Data As DataSet

        Public Sub Load(ByVal filename As String)
            Dim l_Xml As New XmlDocument
            l_Xml.Load(filename)
            g_Title = l_Xml.DocumentElement.GetAttribute("Title")
            g_Table = l_Xml.DocumentElement.GetAttribute("Table")
            g_Columns.Clear()
            For Each l_Column As XmlElement In l_Xml.SelectNodes("Report/Column")
                g_Columns.Add(New String() {l_Column.GetAttribute("Name"), l_Column.GetAttribute("Text")})
            Next
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            g_Data = dataSet
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>
    ''' Shows the loaded report's title and, in a read-only grid, the listed columns of every row of
    ''' the report's table.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private g_Title As New Label
        Private g_Grid As New DataGridView
        Private g_Source As Object

        Public Sub New()
            g_Title.Dock = DockStyle.Top
            g_Title.Height = 30
            g_Title.Font = New Drawing.Font("Courier New", 12, Drawing.FontStyle.Bold)
            g_Grid.Dock = DockStyle.Fill
            g_Grid.ReadOnly = True
            g_Grid.AllowUserToAddRows = False
            g_Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Controls.Add(g_Grid)
            Controls.Add(g_Title)
        End Sub

        Public Property ReportSource As Object
            Get
                Return g_Source
            End Get
            Set(ByVal value As Object)
                g_Source = value
                Dim l_Report As CrystalReports.Engine.ReportDocument = value
                g_Title.Text = l_Report.g_Title
                g_Grid.Columns.Clear()
                For Each l_Column As String() In l_Report.g_Columns
                    g_Grid.Columns.Add(l_Column(0), l_Column(1))
                Next
                For Each l_Row As DataRow In l_Report.g_Data.Tables(l_Report.g_Table).Rows
                    g_Grid.Rows.Add(l_Report.g_Columns.Select(Function(c) l_Row(c(0))).ToArray)
                Next
            End Set
        End Property
    End Class

End Namespace
