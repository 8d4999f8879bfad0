' Loads access schedules and checks registration codes for the employee form, reading from either
' the Firebird connection or the SAPEwin connection according to the shared BaseFirebird flag.
' Every query uses the same steps: open an OleDb connection, fill a DataSet through a
' parameterized adapter, close the connection in a Finally block, then walk the rows of the one
' table that comes back. Schedule lookups filter on the class-level EscalaFuncionario value and
' write "Codigo - Descricao" strings into the ten cmbEscalaAcesso combos. The code checks format
' txtCodigo's text before querying and report through the shared confirma and
' MostraFuncionarioCadastrado fields as well as their return values. A key-press filter admits
' only digits and backspace, a lost-focus handler pads txtCodigo to eight digits, and NOVO resets
' the ten rows of access controls.
Imports System.Data.OleDb
Imports ComponentFactory.Krypton.Toolkit
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DirectShowLib
Partial Public Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fetches the CAD_ESCALADEACESSO rows whose CODIGO equals EscalaFuncionario and shows them in
    ''' the schedule combos, with the Nth row going to cmbEscalaAcessoN. The two branches use the
    ''' same query but show the result differently: the Firebird branch appends list items, and the
    ''' other branch overwrites the visible Text.
    ''' </summary>
    Private Sub ModificaEscalaAcesso()

        ' BaseFirebird = 1 picks the RetornaStrConexao connection string. Any other value,
        ' including 0, falls to the SAPEwin branch below.
        If BaseFirebird = 1 Then
            Dim strconexao As String
            strconexao = RetornaStrConexao()
            Dim dbconexao As OleDbConnection

            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                ' Maps the adapter's default "Table" result name to CAD_ESCALADEACESSO, so the
                ' filled table takes that name. It is still read back positionally as Tables(0).
                .TableMappings.Add("Table", "CAD_ESCALADEACESSO")

                Dim sql As String
                sql = "Select * from CAD_ESCALADEACESSO where CODIGO = ?"
                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                ' OleDb binds "?" placeholders by position, not by name, so this single parameter
                ' fills the only placeholder in the WHERE clause.
                cmd.Parameters.AddWithValue("?", EscalaFuncionario)

                .SelectCommand = cmd
                ' The connection was opened explicitly, so Fill leaves it open. The Finally closes
                ' it even when Fill throws, and the exception then propagates before .Dispose
                ' runs.
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()


            Dim LINHA As DataRow
            Dim TABELA As DataTable
            ' Fill always creates the mapped table, even when no row matches. An unmatched
            ' EscalaFuncionario gives an empty Rows collection and the loop below does nothing,
            ' rather than failing here.
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()

            dbconexao.Close()

            ' i is a 1-based row counter that routes each row to one combo. Rows past the tenth
            ' match no If and are ignored. For example, with three matching rows, combos 1, 2 and
            ' 3 each get one entry and combos 4 to 10 are untouched.
            Dim i As Integer = 1
            For Each LINHA In TABELA.Rows
                If i = 1 Then
                    ' Items.Add appends without clearing the list first, so each call adds the
                    ' entry again. Two calls with the same EscalaFuncionario leave the same
                    ' "Codigo - Descricao" item twice in cmbEscalaAcesso1.
                    cmbEscalaAcesso1.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If
                If i = 2 Then
                    cmbEscalaAcesso2.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If
                If i = 3 Then
                    cmbEscalaAcesso3.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If
                If i = 4 Then
                    cmbEscalaAcesso4.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If
                If i = 5 Then
                    cmbEscalaAcesso5.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If
                If i = 6 Then
                    cmbEscalaAcesso6.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If
                If i = 7 Then
                    cmbEscalaAcesso7.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If
                If i = 8 Then
                    cmbEscalaAcesso8.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If
                If i = 9 Then
                    cmbEscalaAcesso9.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If
                If i = 10 Then
                    cmbEscalaAcesso10.Items.Add(LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString)
                End If

                i = i + 1
            Next

        Else

            ' This branch runs the same query against the SAPEwin connection string, then writes
            ' into each combo's Text instead of its item list.
            Dim strconexao As String
            strconexao = RetornaStrConexaoSAPEwin()
            Dim dbconexao As OleDbConnection
            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                .TableMappings.Add("Table", "CAD_ESCALADEACESSO")

                Dim sql As String
                sql = "Select * from CAD_ESCALADEACESSO where CODIGO = ?"
                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("?", EscalaFuncionario)

                .SelectCommand = cmd
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()

            Dim LINHA As DataRow
            Dim TABELA As DataTable
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()
            dbconexao.Close()

            Dim i As Integer = 1
            For Each LINHA In TABELA.Rows
                If i = 1 Then
                    ' Setting Text only changes the displayed string. A row with Codigo 5 shows "5
                    ' - " followed by its Descricao, whether or not that string exists among the
                    ' combo's items.
                    cmbEscalaAcesso1.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 2 Then
                    cmbEscalaAcesso2.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 3 Then
                    cmbEscalaAcesso3.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 4 Then
                    cmbEscalaAcesso4.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 5 Then
                    cmbEscalaAcesso5.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 6 Then
                    cmbEscalaAcesso6.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 7 Then
                    cmbEscalaAcesso7.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 8 Then
                    cmbEscalaAcesso8.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 9 Then
                    cmbEscalaAcesso9.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 10 Then
                    cmbEscalaAcesso10.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                i = i + 1
            Next

        End If
    End Sub

    ''' <summary>
    ''' Fills the schedule combos' Text from the CAD_ESCALADEACESSO row or rows matching
    ''' EscalaFuncionario, for use when an existing record is edited. The two branches choose the
    ''' target combo differently.
    ''' </summary>
    Private Sub CarregaEscalaAcessoAltera()

        If BaseFirebird = 1 Then
            Dim strconexao As String
            strconexao = RetornaStrConexao()
            Dim dbconexao As OleDbConnection

            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                .TableMappings.Add("Table", "CAD_ESCALADEACESSO")

                Dim sql As String
                sql = "Select * from CAD_ESCALADEACESSO where CODIGO = ?"

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("?", EscalaFuncionario)

                .SelectCommand = cmd
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()


            Dim LINHA As DataRow
            Dim TABELA As DataTable
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()

            dbconexao.Close()

            For Each LINHA In TABELA.Rows
                ' In this branch the target combo is chosen by the class-level field x, not by a
                ' row counter. Every row writes to the same combo, so with several matches the
                ' last row's text is the one left. When x is outside 1..10, nothing is written.
                If x = 1 Then
                    cmbEscalaAcesso1.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If x = 2 Then
                    cmbEscalaAcesso2.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If x = 3 Then
                    cmbEscalaAcesso3.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If x = 4 Then
                    cmbEscalaAcesso4.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If x = 5 Then
                    cmbEscalaAcesso5.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If x = 6 Then
                    cmbEscalaAcesso6.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If x = 7 Then
                    cmbEscalaAcesso7.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If

                If x = 8 Then
                    cmbEscalaAcesso8.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If x = 9 Then
                    cmbEscalaAcesso9.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If x = 10 Then
                    cmbEscalaAcesso10.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
            Next


        Else

            Dim strconexao As String
            strconexao = RetornaStrConexaoSAPEwin()
            Dim dbconexao As OleDbConnection
            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                .TableMappings.Add("Table", "CAD_ESCALADEACESSO")

                Dim sql As String
                sql = "Select * from CAD_ESCALADEACESSO where CODIGO = ?"

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("?", EscalaFuncionario)

                .SelectCommand = cmd
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()


            Dim LINHA As DataRow
            Dim TABELA As DataTable
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()
            dbconexao.Close()

            ' This branch uses a local 1-based counter, as in ModificaEscalaAcesso. The first row
            ' goes to cmbEscalaAcesso1 and so on, and any rows past the tenth are dropped.
            Dim i As Integer = 1
            For Each LINHA In TABELA.Rows
                If i = 1 Then
                    cmbEscalaAcesso1.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 2 Then
                    cmbEscalaAcesso2.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 3 Then
                    cmbEscalaAcesso3.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 4 Then
                    cmbEscalaAcesso4.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 5 Then
                    cmbEscalaAcesso5.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 6 Then
                    cmbEscalaAcesso6.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 7 Then
                    cmbEscalaAcesso7.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If

                If i = 8 Then
                    cmbEscalaAcesso8.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 9 Then
                    cmbEscalaAcesso9.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                If i = 10 Then
                    cmbEscalaAcesso10.Text = LINHA("Codigo").ToString & " - " & LINHA("Descricao").ToString
                End If
                i = i + 1
            Next


        End If

    End Sub



    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged

    End Sub

    ''' <summary>
    ''' Filters typed characters down to single digits and backspace. A rejected key has its KeyChar
    ''' replaced with Chr(0), which the text box then treats as nothing typed.
    ''' </summary>
    Private Sub txtcodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim tempVar As String
        tempVar = e.KeyChar
        ' KeyChar holds exactly one character, so Mid(...,1,1) tests that character. For '7',
        ' IsNumeric is true and this branch decides the outcome, then exits.
        If IsNumeric(Mid(tempVar, 1, 1)) Then
            tempVar = Val(Strings.Left(e.KeyChar, 2))
            ' Val of a single digit is always between 0 and 9, so any character that passed
            ' IsNumeric is kept. For example, '7' gives Val 7, the range test holds, and the key
            ' is left unchanged.
            If tempVar >= 0 And tempVar <= 9 Then
            Else
                e.KeyChar = Chr(0)
            End If
            Exit Sub
        End If
        ' For non-numeric keys, only backspace (Chr(8)) survives, so editing still works. For
        ' example, 'a' or '-' is replaced with Chr(0).
        If Not tempVar = Chr(8) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Normalises the code box to the eight-digit form used by the employee lookups. An empty box
    ''' is left empty, so clearing the field does not turn it into "00000000".
    ''' </summary>
    Private Sub txtcodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtCodigo.Text = "" Then Exit Sub
        ' Val reads leading digits and stops at the first non-digit, then Format pads to eight
        ' places. "123" becomes "00000123" and "12a3" becomes "00000012". Longer numbers are not
        ' cut: "123456789" stays "123456789".
        txtCodigo.Text = Format(Val(txtCodigo.Text), "00000000")
    End Sub

    ''' <summary>
    ''' Returns True when no Cad_Funcionarios row has the code in txtCodigo, meaning the code is
    ''' free. On the first match it shows that employee's Nome and Codigo, sets
    ''' MostraFuncionarioCadastrado and confirma to 1, and returns False.
    ''' </summary>
    Private Function VerificaCodigoCadastrado() As Boolean
        ' MostraFuncionarioCadastrado is reset on every call, so after a True result it reads 0.
        ' confirma is only written when a match is found, so on a True result it keeps whatever
        ' value it had before.
        MostraFuncionarioCadastrado = 0
        If BaseFirebird = 1 Then
            Dim strconexao As String
            strconexao = RetornaStrConexao()

            Dim dbconexao As OleDbConnection

            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                .TableMappings.Add("Table", "Cad_Funcionarios")

                Dim sql As String
                sql = "Select * from Cad_Funcionarios where Codigo = ? "

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                ' The parameter is formatted exactly as the lost-focus handler would format it. A
                ' box still holding "123" is therefore compared as "00000123" and matches the
                ' stored eight-digit code.
                cmd.Parameters.AddWithValue("?", Format(Val(txtCodigo.Text), "00000000"))

                .SelectCommand = cmd
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()


            Dim LINHA As DataRow
            Dim TABELA As DataTable
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()
            dbconexao.Close()

            ' Return False inside the loop means only the first matching row is reported, however
            ' many rows share the code.
            For Each LINHA In TABELA.Rows
                MsgBox("Este Codigo Ja esta sendo Usado Por outro Funcionario" & " - " & LINHA("Nome").ToString & " - " & LINHA("Codigo").ToString, MsgBoxStyle.Information, "Atenção")
                MostraFuncionarioCadastrado = 1
                confirma = 1
                Return False
            Next


        Else

            Dim strconexao As String
            strconexao = RetornaStrConexaoSAPEwin()
            Dim dbconexao As OleDbConnection
            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                .TableMappings.Add("Table", "Cad_Funcionarios")

                Dim sql As String
                sql = "Select * from Cad_Funcionarios where Codigo = ?"

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("?", Format(Val(txtCodigo.Text), "00000000"))

                .SelectCommand = cmd
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()

            Dim LINHA As DataRow
            Dim TABELA As DataTable
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()
            dbconexao.Close()


            For Each LINHA In TABELA.Rows
                MostraFuncionarioCadastrado = 1

                MsgBox("Este Codigo Ja esta sendo Usado Por outro Funcionario" & " - " & LINHA("Nome").ToString & " - " & LINHA("Codigo").ToString, MsgBoxStyle.Information, "Atenção")
                confirma = 1
                Return False

            Next
        End If
        ' Reached only when the query returned no rows. Assigning to the function name sets the
        ' return value to True.
        VerificaCodigoCadastrado = True
    End Function
    ''' <summary>
    ''' Checks the same txtCodigo value against Cad_Visitantes and follows the same contract as
    ''' VerificaCodigoCadastrado: True when free, otherwise a message, both shared flags set to 1,
    ''' and False.
    ''' </summary>
    Private Function VerificaCodigoCadastradoVisitante() As Boolean
        MostraFuncionarioCadastrado = 0
        If BaseFirebird = 1 Then
            Dim strconexao As String
            strconexao = RetornaStrConexao()

            Dim dbconexao As OleDbConnection

            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                .TableMappings.Add("Table", "Cad_Visitantes")

                Dim sql As String
                sql = "Select * from Cad_Visitantes where Codigo = ? "

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                ' Visitor codes are compared in four-digit form, so "123" and "00000123" both
                ' become "0123". Values above 9999 keep all their digits, for example 12345 stays
                ' "12345", so they cannot match a four-digit stored code.
                cmd.Parameters.AddWithValue("?", Format(Val(txtCodigo.Text), "0000"))

                .SelectCommand = cmd
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()


            Dim LINHA As DataRow
            Dim TABELA As DataTable
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()
            dbconexao.Close()

            ' Only the first visitor row is reported, because of the Return False. The message
            ' names the visitor rather than an employee.
            For Each LINHA In TABELA.Rows
                MsgBox("Este Codigo Ja esta sendo Usado Por um Visitante" & " - " & LINHA("Nome").ToString & " - " & LINHA("Codigo").ToString, MsgBoxStyle.Information, "Atenção")
                MostraFuncionarioCadastrado = 1
                confirma = 1
                Return False
            Next


        Else

            Dim strconexao As String
            strconexao = RetornaStrConexaoSAPEwin()
            Dim dbconexao As OleDbConnection
            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                .TableMappings.Add("Table", "Cad_Visitantes")

                Dim sql As String
                sql = "Select * from Cad_Visitantes where Codigo = ?"

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("?", Format(Val(txtCodigo.Text), "0000"))

                .SelectCommand = cmd
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()

            Dim LINHA As DataRow
            Dim TABELA As DataTable
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()
            dbconexao.Close()


            For Each LINHA In TABELA.Rows
                MostraFuncionarioCadastrado = 1
                MsgBox("Este Codigo Ja esta sendo Usado Por um Visitante" & " - " & LINHA("Nome").ToString & " - " & LINHA("Codigo").ToString, MsgBoxStyle.Information, "Atenção")
                confirma = 1
                Return False

            Next
        End If
        ' Reached only when no visitor row matched, so the code counts as free from the visitor
        ' side.
        VerificaCodigoCadastradoVisitante = True
    End Function


    ''' <summary>
    ''' Checks silently whether an employee already uses the eight-digit form of txtCodigo, with no
    ''' message and no return value. The only output is the shared confirma field;
    ''' MostraFuncionarioCadastrado is not touched.
    ''' </summary>
    Private Sub AlmentaCodigoCadastrado()
        If BaseFirebird = 1 Then
            Dim strconexao As String
            strconexao = RetornaStrConexao()

            Dim dbconexao As OleDbConnection

            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                .TableMappings.Add("Table", "Cad_Funcionarios")

                Dim sql As String
                sql = "Select * from Cad_Funcionarios where Codigo = ? "

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("?", Format(Val(txtCodigo.Text), "00000000"))

                .SelectCommand = cmd
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()

            Dim LINHA As DataRow
            Dim TABELA As DataTable
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()
            dbconexao.Close()

            ' confirma is cleared before the loop, so after the call it is 1 when at least one row
            ' matched and 0 otherwise, whatever it held before. Several matching rows still give
            ' 1.
            confirma = 0
            For Each LINHA In TABELA.Rows
                confirma = 1
            Next


        Else

            Dim strconexao As String
            strconexao = RetornaStrConexaoSAPEwin()
            Dim dbconexao As OleDbConnection
            dbconexao = New OleDbConnection(strconexao)

            dbconexao.Open()

            Dim dataSet As DataSet
            dataSet = New DataSet
            Dim adapter As OleDbDataAdapter
            adapter = New OleDbDataAdapter

            With adapter
                .TableMappings.Add("Table", "Cad_Funcionarios")

                Dim sql As String
                sql = "Select * from Cad_Funcionarios where Codigo = ?"

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, dbconexao)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("?", Format(Val(txtCodigo.Text), "00000000"))

                .SelectCommand = cmd
                Try
                    .Fill(dataSet)
                Finally
                    dbconexao.Close()
                End Try
                .Dispose()
            End With
            dataSet.AcceptChanges()


            Dim LINHA As DataRow
            Dim TABELA As DataTable
            TABELA = dataSet.Tables(0)
            dataSet.Dispose()
            dbconexao.Close()

            ' This branch follows the same rule against the SAPEwin connection: confirma is reset
            ' to 0, then set to 1 if any row exists.
            confirma = 0
            For Each LINHA In TABELA.Rows
                confirma = 1
            Next
        End If

    End Sub
    ''' <summary>
    ''' Resets the ten rows of access controls for a new entry. Every combo goes back to its first
    ''' item and every access, time-clock and equipment checkbox is unchecked.
    ''' </summary>
    Private Sub NOVO()
        ' Setting SelectedIndex to 0 throws ArgumentOutOfRangeException on a combo with no items.
        ' Each of these combos must therefore hold at least one item before NOVO runs.
        cmbEscalaAcesso1.SelectedIndex = 0
        cmbEscalaAcesso2.SelectedIndex = 0
        cmbEscalaAcesso3.SelectedIndex = 0
        cmbEscalaAcesso4.SelectedIndex = 0
        cmbEscalaAcesso5.SelectedIndex = 0
        cmbEscalaAcesso6.SelectedIndex = 0
        cmbEscalaAcesso7.SelectedIndex = 0
        cmbEscalaAcesso8.SelectedIndex = 0
        cmbEscalaAcesso9.SelectedIndex = 0
        cmbEscalaAcesso10.SelectedIndex = 0

        ' The quantity combos follow the same rule as the schedule combos: each needs at least one
        ' item, which becomes the default choice.
        cmbQtdAcessos1.SelectedIndex = 0
        cmbQtdAcessos2.SelectedIndex = 0
        cmbQtdAcessos3.SelectedIndex = 0
        cmbQtdAcessos4.SelectedIndex = 0
        cmbQtdAcessos5.SelectedIndex = 0
        cmbQtdAcessos6.SelectedIndex = 0
        cmbQtdAcessos7.SelectedIndex = 0
        cmbQtdAcessos8.SelectedIndex = 0
        cmbQtdAcessos9.SelectedIndex = 0
        cmbQtdAcessos10.SelectedIndex = 0


        ' Unchecking raises each checkbox's CheckedChanged event if it was checked. Any handlers
        ' attached to these boxes run during the reset.
        checkacesso1.Checked = False
        checkacesso2.Checked = False
        checkacesso3.Checked = False
        checkacesso4.Checked = False
        checkacesso5.Checked = False
        checkacesso6.Checked = False
        checkacesso7.Checked = False
        checkacesso8.Checked = False
        checkacesso9.Checked = False
        checkacesso10.Checked = False


        Checkponto1.Checked = False
        Checkponto2.Checked = False
        Checkponto3.Checked = False
        Checkponto4.Checked = False
        Checkponto5.Checked = False
        Checkponto6.Checked = False
        Checkponto7.Checked = False
        Checkponto8.Checked = False
        checkponto9.Checked = False
        Checkponto10.Checked = False

        ' The cmbAcesso combos are reset to their first item, so each also needs at least one
        ' item.
        cmbAcesso1.SelectedIndex = 0
        cmbAcesso2.SelectedIndex = 0
        cmbAcesso3.SelectedIndex = 0
        cmbAcesso4.SelectedIndex = 0
        cmbAcesso5.SelectedIndex = 0
        cmbAcesso6.SelectedIndex = 0
        cmbAcesso7.SelectedIndex = 0
        cmbAcesso8.SelectedIndex = 0
        cmbAcesso9.SelectedIndex = 0
        cmbAcesso10.SelectedIndex = 0

        ' The equipment checkboxes are cleared last. The ten slots of each kind of control are
        ' reset together, so no row keeps values from the previous record.
        checkEquipamento1.Checked = False
        checkEquipamento2.Checked = False
        checkEquipamento3.Checked = False
        checkEquipamento4.Checked = False
        checkEquipamento5.Checked = False
        checkEquipamento6.Checked = False
        checkEquipamento7.Checked = False
        checkEquipamento8.Checked = False
        checkEquipamento9.Checked = False
        checkEquipamento10.Checked = False

    End Sub
End Class
