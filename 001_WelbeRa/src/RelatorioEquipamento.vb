''' <summary>
''' Points the viewer at Relatorios\DORSANEX_003.rpt under the startup path when the viewer loads;
''' the form's own Load handler is empty.
''' </summary>
Public Class RelatorioEquipamento

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
        CrystalReportViewer1.ReportSource = Application.StartupPath + "\Relatorios\DORSANEX_003.rpt"
        
    End Sub

    Private Sub RelatorioEquipamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
