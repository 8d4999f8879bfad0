''' <summary>
''' Visitor passage report over RELATORIO_VISITANTE, filled by ChamaRelatorioMonVisitantes.
''' </summary>
Public Class RelatorioMonVisitante
    Inherits RelatorioTabela

    Public Sub New()
        Tabela = "RELATORIO_VISITANTE"
        Text = "Relatório de Monitoramento de Visitantes"
    End Sub
End Class
