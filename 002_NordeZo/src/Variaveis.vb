''' <summary>
''' Holds state shared across modules. CarregarVariaveis fills the port, the connection type and
''' Global_Cod_Referencia_Bio, and RetornaStrConexao sets caminho.
''' </summary>
Module Variaveis

    Public Global_TipoConexao As Byte
    Public Global_PortaComunicacao As Integer
    Public Global_Mover As Int32 = 0
    Public Teste_template As String
    Public Global_StrConexao As String = String.Empty
    Public Global_DesconectarBD As Boolean = True
    Public Global_CaminhoBD As String = String.Empty
    Public oDB As New System.Data.OleDb.OleDbConnection
    Public CaminhoBanco() As String
    Public caminho As String
    Public Usuario As String = String.Empty
    Public Senha As String = String.Empty
    Public Global_Cod_Referencia_Bio As String = String.Empty

    ''' <summary>
    ''' The kernel32 count of milliseconds since system start, returned as UInteger.
    ''' </summary>
    Public Declare Function GetTickCount Lib "kernel32" () As UInteger

End Module
