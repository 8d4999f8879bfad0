''' <summary>
''' Shared, project-wide state: connection and database-path settings, one OleDb connection,
''' card-reader options and a kernel32 tick-count import, all readable and writable from anywhere.
''' </summary>
Module Variaveis

    ''' <summary>
    ''' Returns milliseconds since Windows started as an unsigned 32-bit count, which wraps to zero
    ''' after about 49.7 days.
    ''' </summary>
    Declare Function GetTickCount Lib "kernel32" () As UInteger

    Public Global_TipoConexao As Byte
    Public Global_Mover As Integer = 0
    Public Global_PortaComunicacao As Integer
    Public Teste_template As String
    Public Global_StrConexao As String = String.Empty
    Public Global_DesconectarBD As Boolean = True

    Public Global_CaminhoBD As String = String.Empty

    ''' <summary>
    ''' Created once when the module is first used, so every caller shares this connection.
    ''' </summary>
    Public oDB As New OleDb.OleDbConnection

    Public CaminhoBanco() As String

    Public caminho As String
    Public UsaLeitorUSB As String = String.Empty

    Public TipoCartaoLido As SolveVan.Funcoes.TipoCartao
    Public ConverterCartaoPara As SolveVan.Funcoes.TipoCartao

End Module
