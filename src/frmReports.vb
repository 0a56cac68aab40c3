Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Shows one report over a data set in the viewer that fills the form.
''' </summary>
Public Class frmReports

    ''' <summary>
    ''' The report file is named relative to the program's folder, for example
    ''' "reports\rptPrehled.rpt".
    ''' </summary>
    Public Sub Setup(ByVal p_Report As String, ByVal p_Data As DataSet)
        Dim l_Report As New ReportDocument
        l_Report.Load(IO.Path.Combine(Application.StartupPath, p_Report))
        l_Report.SetDataSource(p_Data)
        crvReport.ReportSource = l_Report
    End Sub

End Class
