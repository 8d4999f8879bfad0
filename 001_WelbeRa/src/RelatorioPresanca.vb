''' <summary>
''' Attendance report over RELATORIO_PRESENCA, filled by ChamaRelatoriodepresenca.
''' </summary>
Public Class RelatorioPresanca
    Inherits RelatorioTabela

    Public Sub New()
        Tabela = "RELATORIO_PRESENCA"
        Text = "Relatório de Presença"
    End Sub
End Class
