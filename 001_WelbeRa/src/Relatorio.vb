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


''' <summary>
''' Reads sql from the main database (valores bound to its ? markers in order) and writes each row, plus
''' the program version, into tabela of the report database; colunas follow the select's order. Leaves oDB
''' on the report database.
''' </summary>
Public Sub GeraTabelaRelatorio(ByVal tabela As String, ByVal colunas As String, ByVal sql As String, ByVal ParamArray valores() As Object)
    Dim cn As New OleDb.OleDbConnection(RetornaStrConexao())
    Dim cmd As New OleDb.OleDbCommand(sql, cn)
    Dim da As New OleDb.OleDbDataAdapter
    Dim dt As New DataTable
    For Each v As Object In valores
        cmd.Parameters.AddWithValue("?", v)
    Next
    cn.Open()
    da.SelectCommand = cmd
    da.Fill(dt)
    cn.Close()
    GeraRelatorio()
    For Each r As DataRow In dt.Rows
        cmd = New OleDb.OleDbCommand("INSERT INTO " & tabela & " (" & colunas & ", VERSAO) VALUES (" & New String("?"c, dt.Columns.Count).Replace("?", "?, ") & "?)", oDB)
        For Each v As Object In r.ItemArray
            cmd.Parameters.AddWithValue("?", v.ToString)
        Next
        cmd.Parameters.AddWithValue("?", "WelbeRa V." & strMajorVersion & "." & strMinorVersion & "." & strRevisionVersion)
        cmd.ExecuteNonQuery()
    Next
End Sub

End Module
