' Loads the equipment rows linked to the employee whose code is in txtCodigo and turns them into
' ten 0/1 flags plus a count, stored in fields the rest of the form reads. The BaseFirebird value
' picks the connection string and query. Both paths read rows into an in-memory DataTable, close
' the connection, reset the flags and then scan the rows. txtCodigo must hold the employee code
' before the call, and the flags are only current after it returns.
Imports System.Data

Partial Public Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets EquipamentoCadastrado1..10 to 1 for each code "0001".."0010" found for the employee.
    ''' ContadorEquipamentos receives the number of matching rows.
    ''' </summary>
    Private Sub VerificaEquipamentosUsados()
        Dim oDataSet As DataSet
        Dim oDataAdapter As OleDb.OleDbDataAdapter
        Dim oSql As String
        Dim oCommand As OleDb.OleDbCommand
        Dim oConecta As OleDb.OleDbConnection
        Dim sConexao As String
        Dim oLinha As DataRow
        Dim oTabelaConsulta As DataTable

        ' A value of 1 uses RetornaStrConexao with an unfiltered query; any other value uses
        ' RetornaStrConexaoSAPEwin and skips rows with an empty CODEQUIPAMENTO.
        If BaseFirebird = 1 Then
            'FIREBIRD 

            ' Inicializa variáveis
            sConexao = RetornaStrConexao()

            ' Inicializa as variáveis que irão receber os dados
            oConecta = New OleDb.OleDbConnection(sConexao)
            ' The connection is opened here and stays open until after Fill, then closed before
            ' the rows are scanned.
            oConecta.Open()

            oDataSet = New DataSet()
            oDataAdapter = New OleDb.OleDbDataAdapter()

            ' Parâmetros da consulta SQL
            oDataAdapter.TableMappings.Add("Table", " CAD_FUNCIONARIOS_EQUIP")
            ' OleDb binds "?" placeholders by position, so the order of Parameters matters, not
            ' the name given to AddWithValue.
            oSql = "Select * from  CAD_FUNCIONARIOS_EQUIP where COD_FUNCIONARIO = ?"
            oCommand = New OleDb.OleDbCommand(oSql, oConecta)
            oCommand.CommandType = CommandType.Text
            ' The employee code is passed as the text box string, so the match depends on how the
            ' database compares it with COD_FUNCIONARIO.
            oCommand.Parameters.AddWithValue("COD_FUNCIONARIO", txtCodigo.Text)

            oDataAdapter.SelectCommand = oCommand
            ' Fill puts the result into a new table in the DataSet. Tables(0) below is that table
            ' even when no rows match.
            oDataAdapter.Fill(oDataSet)
            oDataAdapter.Dispose()
            oDataAdapter = Nothing

            ' Marks the loaded rows as unchanged. This table is only read, never saved back.
            oDataSet.AcceptChanges()
            ' The table reference is kept, so its rows can still be scanned after the DataSet is
            ' disposed.
            oTabelaConsulta = oDataSet.Tables(0)

            oDataSet.Dispose()

            ' The connection is closed before the loop, so the scan runs only on the in-memory
            ' rows.
            oConecta.Close()
            ' Resetting every flag first keeps values from a previously loaded employee from
            ' carrying over.
            EquipamentoCadastrado1 = 0
            EquipamentoCadastrado2 = 0
            EquipamentoCadastrado3 = 0
            EquipamentoCadastrado4 = 0
            EquipamentoCadastrado5 = 0
            EquipamentoCadastrado6 = 0
            EquipamentoCadastrado7 = 0
            EquipamentoCadastrado8 = 0
            EquipamentoCadastrado9 = 0
            EquipamentoCadastrado10 = 0
            ' Counts matching rows, not distinct codes. For rows "0002", "0005", "0002", flags 2
            ' and 5 become 1 and the count becomes 3.
            ContadorEquipamentos = 0
            For Each oLinha In oTabelaConsulta.Rows
                ' The comparison is an exact string match. Codes such as "1" or "0011" set no flag
                ' and add nothing to the count.
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0001" Then
                    EquipamentoCadastrado1 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0002" Then
                    EquipamentoCadastrado2 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0003" Then
                    EquipamentoCadastrado3 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0004" Then
                    EquipamentoCadastrado4 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0005" Then
                    EquipamentoCadastrado5 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0006" Then
                    EquipamentoCadastrado6 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0007" Then
                    EquipamentoCadastrado7 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0008" Then
                    EquipamentoCadastrado8 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0009" Then
                    EquipamentoCadastrado9 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0010" Then
                    EquipamentoCadastrado10 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
            Next
        Else
            'SQL SERVER E MYSQL 

            ' Inicializa variáveis
            sConexao = RetornaStrConexaoSAPEwin()

            ' Inicializa as variáveis que irão receber os dados
            oConecta = New OleDb.OleDbConnection(sConexao)
            oConecta.Open()

            oDataSet = New DataSet()
            oDataAdapter = New OleDb.OleDbDataAdapter()

            ' Parâmetros da consulta SQL
            oDataAdapter.TableMappings.Add("Table", " CAD_FUNCIONARIOS_EQUIP")
            ' Besides the employee filter, this query drops rows whose CODEQUIPAMENTO is an empty
            ' string. Those rows would match no code in the loop anyway.
            oSql = "Select * from  CAD_FUNCIONARIOS_EQUIP where CODEQUIPAMENTO <> '' and COD_FUNCIONARIO = ?"
            oCommand = New OleDb.OleDbCommand(oSql, oConecta)
            oCommand.CommandType = CommandType.Text
            ' The same single positional parameter as in the Firebird branch, filled from the text
            ' box.
            oCommand.Parameters.AddWithValue("COD_FUNCIONARIO", txtCodigo.Text)

            oDataAdapter.SelectCommand = oCommand
            oDataAdapter.Fill(oDataSet)
            oDataAdapter.Dispose()
            oDataAdapter = Nothing

            oDataSet.AcceptChanges()
            oTabelaConsulta = oDataSet.Tables(0)

            oDataSet.Dispose()

            ' As in the other branch, the connection closes before the flags are rebuilt from
            ' memory.
            oConecta.Close()
            ' The flags are reset again here because this branch runs on its own. Both branches
            ' leave the same fields in the same state for equal rows.
            EquipamentoCadastrado1 = 0
            EquipamentoCadastrado2 = 0
            EquipamentoCadastrado3 = 0
            EquipamentoCadastrado4 = 0
            EquipamentoCadastrado5 = 0
            EquipamentoCadastrado6 = 0
            EquipamentoCadastrado7 = 0
            EquipamentoCadastrado8 = 0
            EquipamentoCadastrado9 = 0
            EquipamentoCadastrado10 = 0
            ContadorEquipamentos = 0
            ' The same matching as the Firebird loop. An empty result leaves all flags and the
            ' count at 0.
            For Each oLinha In oTabelaConsulta.Rows
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0001" Then
                    EquipamentoCadastrado1 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0002" Then
                    EquipamentoCadastrado2 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0003" Then
                    EquipamentoCadastrado3 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0004" Then
                    EquipamentoCadastrado4 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0005" Then
                    EquipamentoCadastrado5 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0006" Then
                    EquipamentoCadastrado6 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0007" Then
                    EquipamentoCadastrado7 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0008" Then
                    EquipamentoCadastrado8 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0009" Then
                    EquipamentoCadastrado9 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
                If oLinha.Item("CODEQUIPAMENTO").ToString = "0010" Then
                    EquipamentoCadastrado10 = 1
                    ContadorEquipamentos = ContadorEquipamentos + 1
                End If
            Next
        End If

    End Sub

End Class
