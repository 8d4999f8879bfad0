''' <summary>
''' Report screen for the current company's free badges (Usado = 'N'), into RELATORIO_CRACHAS_NAO_USADO.
''' </summary>
Public Class ChamaRelatorioCrachaNaoUsado
    Inherits ChamaRelatorioCrachasUsados

    Public Sub New()
        Usado = "N"
        Tabela = "RELATORIO_CRACHAS_NAO_USADO"
        hdkRelCrachas.Values.Heading = "Relatório Crachás Não Usados"
    End Sub
End Class
