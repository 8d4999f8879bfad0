Option Strict On
Option Explicit On


Module Relatorio

''' <summary>
''' These fields start as Nothing and keep their last value until overwritten.
''' </summary>
Public CrachaCadastradoRelatorio As String
Public EquipamentoRelatorio As String
Public NomeRelatorio As String
Public CrachaUsadoRelatorio As String
Public GirouaCatracaRelatorio As String
Public DataMarcacaoRelatorio As String
Public HoraRelatorio As String
Public FuncionarioRelatorio As String
Public VisitanteRelatorio As String
Public EntradaSaidaRelatorio As String
Public CodigoFuncionarioRelatorio As String
Public EmpresaFuncionarioRelatorio As String
Public SetorRelatorio As String
Public NomeEmpresaRelatorio As String
Public CNPJRelatorio As String
Public ENDERECORelatorio As String
Public UFRelatorio As String


''' <summary>
''' Each of the four indexes runs 0 to 1, giving 2×2×2×2 = 16 strings, all Nothing until assigned.
''' </summary>
Public VerificaDados(,,,) As String = New String(1, 1, 1, 1) {}


End Module
