''' <summary>
''' Points the viewer at Relatorios\DORSANEX_002.rpt under the startup path when the viewer loads.
''' </summary>
Public Class RelatoriodeFuncionarios

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
        CrystalReportViewer1.ReportSource = Application.StartupPath + "\Relatorios\DORSANEX_002.rpt"
    End Sub

End Class
