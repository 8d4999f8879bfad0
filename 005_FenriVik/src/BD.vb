Imports System.Data.OleDb

Public Class BD

    Private Shared cmd As OleDbCommand
    Private Shared cn As New OleDbConnection(RetornaStrConexao)
    Private Shared da As OleDbDataAdapter
    Private Shared dt As DataTable
    Private Shared leitor As OleDbDataReader

    Public Shared Function retTabela(ByVal sql As String) As DataTable
        'Cria um novo datatable vazio
        dt = New DataTable
        Try
            da = New OleDbDataAdapter(sql, cn)
            da.Fill(dt)
            Return dt
        Catch ex As Exception
            'Mostra a mensagem de erro
            MsgBox(ex.Message)
            Return Nothing
        Finally
            'Caso necessite fechar a conexão deve ser colocado neste local.
        End Try
    End Function
End Class
