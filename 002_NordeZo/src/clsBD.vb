Imports System
Imports System.Data
Imports System.Data.OleDb


Public Class clsBD
    ''' <summary>
    ''' Shared, so every clsBD instance uses this one connection. conecta creates it on first use.
    ''' </summary>
    Private Shared cn As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dt As DataTable
    Dim da As OleDbDataAdapter
    ''' <summary>
    ''' Callers fill this from index 0 with entries shaped "Campo = Valor", with one space on each
    ''' side of the equals sign, and the first blank entry ends the list. The array has 501 slots (0
    ''' to 500). Incluir, Alterar and AlterarInnerJoin replace it with an empty array before they
    ''' run their SQL.
    ''' </summary>
    Public Atribuicao(500) As String

    ' Função Genérica para Inserção
    Public Function Incluir(ByVal Tabela As String) As Boolean
        Dim Count As Integer
        Dim strCampos As String = ""
        Dim Sql, Valor As String
        Dim strValores As String = ""
        Dim Vet() As String

        Try
            Count = 0
            ' If all 501 slots are filled, reading index 501 throws, and the Catch turns that into
            ' False.
            While Trim(Atribuicao(Count)) <> "" 'VETOR 500 POSIÇÕES (TABLESPACE 2K PORT SQL-SERVER)
                ' The field name is the trimmed text before the first "=". An entry with no "="
                ' makes Substring throw, so the function returns False.
                strCampos = IIf(strCampos = "", "", strCampos & ",") & Trim(Atribuicao(Count).Substring(0, Atribuicao(Count).IndexOf("=")))
                ' The value starts two characters after "=", skipping the space. Example: in "Nome
                ' = 'Ana'" the "=" is at index 5, so the value is taken from index 7 for 12-5-2 =
                ' 5 characters, giving "'Ana'".
                Valor = Trim(Atribuicao(Count).Substring(Atribuicao(Count).IndexOf("=") + 2, Atribuicao(Count).Length - Atribuicao(Count).IndexOf("=") - 2))
                Vet = Valor.Split("'"c)
                ' Splitting on apostrophes gives exactly 3 parts only when there are two of them,
                ' and such a value is kept as is. Any other count above zero strips every
                ' apostrophe and wraps the value once. Example: "'D'Avila'" has 4 parts and
                ' becomes "'DAvila'".
                If Vet.Length > 1 And Vet.Length <> 3 Then Valor = "'" & Valor.Replace("'", "") & "'"
                ' An empty quoted value stops the whole insert. The array is cleared and nothing
                ' is executed.
                If Valor = "''" Then Atribuicao = New String(500) {} : Return False

                strValores = IIf(strValores = "", "", strValores & ",") & Valor
                strValores = strValores.Replace(",''", ",Null")
                Count += 1
            End While
            Sql = "Insert Into " & Tabela & "(" & strCampos & ") VALUES (" & strValores & ")"
            ' Every double-quote character is removed from the finished statement, including any
            ' inside values.
            Sql = Sql.Replace(Chr(34), "")
            Atribuicao = New String(500) {} : Return ExecutaSQL(Sql) 'LIMPA O VETOR DE ATRIBUIÇÃO DEPOIS DA INSERÇÃO DE DADOS
        Catch
            ' On this error path Atribuicao is not cleared, so its entries remain for the next
            ' call.
            Return False
        End Try
    End Function

    ' Função Genérica para Alteração
    Public Function Alterar(ByVal Tabela As String, Optional ByVal Condicao As String = "")
        Dim Virg As String = ""
        Dim strCampos As String = ""
        Dim Sql As String
        Dim Count As Integer
        Dim Vet() As String

        Try
            Count = 0
            While Trim(Atribuicao(Count)) <> "" 'VETOR 500 POSIÇÕES (TABLESPACE 2K PORT SQL-SERVER)
                Vet = Atribuicao(Count).Split("'"c)
                If Vet.Length > 1 And Vet.Length <> 3 Then _
                Atribuicao(Count) = Left(Atribuicao(Count).Replace("'", "").Replace(" = ", " = '"), Len(Atribuicao(Count)) + 1) & "'"
                ' Returns False without executing. Unlike Incluir, it leaves Atribuicao as it is.
                If Atribuicao(Count).IndexOf(" = ''") <> -1 Then Return False
                strCampos = IIf(strCampos = "", "", strCampos & ",") & Atribuicao(Count)
                Count += 1
            End While
            ' Callers write literals in the condition with "#". Example: "Id = #5#" becomes "Id =
            ' '5'".
            Sql = "Update " & Tabela & " Set " & strCampos & IIf(Condicao = "", "", " Where " & Condicao.Replace("#", "'"))
            Sql = Sql.Replace(Chr(34), "")
            Atribuicao = New String(500) {} : Return ExecutaSQL(Sql) 'LIMPA O VETOR DE ATRIBUIÇÃO DEPOIS DA ALTERAÇÃO DE DADOS
        Catch
            Return False
        End Try
    End Function

    ' Função Genérica para Alteração com Inner Join
    Public Function AlterarInnerJoin(ByVal TabelaAlt As String, ByVal JoinTabela As String, ByVal JoinCamposOn As String, Optional ByVal Condicao As String = "")
        Dim Virg As String = ""
        Dim strCampos As String = ""
        Dim Sql As String
        Dim Count As Integer
        Dim Vet() As String

        Try
            Count = 0
            While Trim(Atribuicao(Count)) <> "" 'VETOR 500 POSIÇÕES (TABLESPACE 2K PORT SQL-SERVER)
                Vet = Atribuicao(Count).Split("'"c)
                If Vet.Length > 1 And Vet.Length <> 3 Then _
                Atribuicao(Count) = Left(Atribuicao(Count).Replace("'", "").Replace(" = ", " = '"), Len(Atribuicao(Count)) + 1) & "'"
                If Atribuicao(Count).IndexOf(" = ''") <> -1 Then Return False
                strCampos = IIf(strCampos = "", "", strCampos & ",") & Atribuicao(Count)
                Count += 1
            End While
            ' Entries follow the same rules as in Alterar. The statement uses the UPDATE ... FROM
            ' ... INNER JOIN form, with TabelaAlt named twice.
            Sql = "Update " & TabelaAlt & " Set " & strCampos & " From " & TabelaAlt & " Inner Join " & JoinTabela & " On " & JoinCamposOn & IIf(Condicao = "", "", " Where " & Condicao.Replace("#", "'"))
            Sql = Sql.Replace(Chr(34), "")
            Atribuicao = New String(500) {} : Return ExecutaSQL(Sql) 'LIMPA O VETOR DE ATRIBUIÇÃO DEPOIS DA ALTERAÇÃO DE DADOS
        Catch
            Return False
        End Try
    End Function

    ' Função Genérica para Exclusão
    Public Function Excluir(ByVal Tabela As String, Optional ByVal Condicao As String = "")
        Dim Sql As String
        ' An empty Condicao produces a DELETE with no WHERE clause, which affects every row.
        ' Atribuicao is not used here and double quotes are not removed.
        Sql = "Delete from " & Tabela & IIf(Condicao = "", "", " Where " & Condicao.Replace("#", "'"))

        Return Me.ExecutaSQL(Sql)
    End Function

    ' Função Genérica para Return um DataTable
    Public Function RetornaTabela(ByVal sql As String,
 Optional ByVal desconectar As Boolean = True) As DataTable
        ' The search is case-sensitive, so only an uppercase "WHERE" is found. Its 0-based index
        ' is then used as a 1-based Mid position.
        Dim Count As Integer = sql.IndexOf("WHERE")
        Dim Pos, PosLast As Integer
        Dim Expressao As String = ""
        If Count > 0 Then
            While Count < Len(sql)
                ' From an opening apostrophe, characters are gathered until " AND ", " OR ", "
                ' ORDER BY " or the end of the string. PosLast tracks the last apostrophe seen
                ' along the way.
                If Mid(sql, Count, 1) = "'" Then
                    While Count <= Len(sql)
                        Expressao &= Mid(sql, Count, 1)
                        If Mid(sql, Count, 1) = "'" Then PosLast = Count
                        If Mid(sql, Count, 5) = " AND " Or Mid(sql, Count, 4) = " OR " Or Mid(sql, Count, 10) = " ORDER BY " Or Count = Len(sql) Then
                            Expressao = (Mid(sql, Count - Len(Expressao) + 1, PosLast - (Count - Len(Expressao))))
                            sql = sql.Replace(Expressao, "'" & Expressao.Replace("'", "") & "'")
                            Expressao = ""
                            Exit While
                        End If
                        Count += 1
                    End While
                End If
                Count += 1
            End While
        End If

        sql = sql.Replace(Chr(34), "")
        dt = New DataTable
        Try
            If Not Me.conecta Then Return Nothing


            ' "#" becomes an apostrophe only after the apostrophe pass above, so literals written
            ' with "#" are left untouched by it.
            sql = sql.Replace("#", "'")
            da = New System.Data.OleDb.OleDbDataAdapter(sql, cn)
            da.Fill(dt)
            Return dt
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Errors are shown to the user and Nothing is returned, so callers must test for
            ' Nothing.
            Return Nothing
        Finally
            ' Passing False keeps the shared connection open for the calls that follow.
            If desconectar Then
                Me.desconecta()
            End If
        End Try

    End Function

    ' Função genérica para rodar comandos SQL
    Public Function ExecutaSQL(ByVal sql As String) As Boolean
        Try
            If Not Me.conecta Then Return False

            cmd = New System.Data.OleDb.OleDbCommand(sql, cn)
            cmd.ExecuteNonQuery()
            cmd.Dispose()

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            ' Runs on success, on failure and when conecta fails.
            Me.desconecta()
        End Try
    End Function
    ''' <summary>
    ''' Returns "" on any failure, without the message box the other methods show. A DBNull result
    ''' fails the string conversion and also yields "".
    ''' </summary>
    Public Function ExecutaScalar(ByVal sql As String,
 Optional ByVal desconectar As Boolean = True) As String
        Try
            If Not Me.conecta Then Return ""

            cmd = New System.Data.OleDb.OleDbCommand(sql, cn)
            Dim obj As Object = cmd.ExecuteScalar()
            cmd.Dispose()

            Return CType(obj, String)
        Catch ex As Exception
            Return ""
        Finally
            If desconectar Then
                Me.desconecta()
            End If

        End Try
    End Function

    ' Função genérica para conectar ao banco de dados
    Private Function conecta() As Boolean
        ' The connection string is read only when the connection is created. A later change to
        ' Global_StrConexao has no effect while cn exists.
        If cn Is Nothing Then
            cn = New OleDbConnection(Variaveis.Global_StrConexao)
        End If

        Try
            ' The connection is opened only when it is Closed. In any other state it is reused as
            ' it is.
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ' Função genérica para desconectar da banco de dados. O fechamento da conexão 
    ' é configurável, através da variável global
    Public Function desconecta() As Boolean
        Try
            ' The connection is closed only when it is open and Global_DesconectarBD is True.
            ' Otherwise it stays open for the next call.
            If cn.State = ConnectionState.Open AndAlso Global_DesconectarBD Then
                cn.Close()
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ' Função genérica para ler as variáveis de conexão com o banco de dados a partir 
    ' do arquivo .ini
    Public Sub CarregaIni()
        Dim sr As System.IO.StreamReader
        Dim sConteudo() As String

        If Not System.IO.File.Exists(Application.StartupPath & "\WelbeRa.ini") Then
            MsgBox("ARQUIVO WELBERA.INI NÃO ENCONTRADO", MsgBoxStyle.Critical, "Atenção")
            End
        End If

        sr = New System.IO.StreamReader(Application.StartupPath & "\WelbeRa.ini")
        sConteudo = sr.ReadToEnd.Split(vbCrLf)
        sr.Close()

        ' TESTA A QUANTIDADE DE LINHAS DO ARQUIVO POIS PODERÁ OCORRER O ARQUIVO ESTAR HABILITADO PARA SOMENTE LEITURA
        If sConteudo.Length < 2 Then
            MsgBox("ARQUIVO WELBERA.INI INCORRETO", MsgBoxStyle.Critical, "Atenção")
            End
        End If

        ' The connection string comes from RetornaStrConexao. conecta uses it when it first
        ' creates the shared connection.
        Global_StrConexao = RetornaStrConexao()


    End Sub
End Class
