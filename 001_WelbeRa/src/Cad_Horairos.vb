Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' A Windows Forms screen that keeps the work-schedule records in Cad_Horarios for the current
''' Empresa. BaseFirebird decides the back end in every method: when it is 1 the code uses
''' AbrirBanco, RetornaStrConexao and columns such as PERIODOINI1; otherwise it uses
''' AbrirBancoAcess, RetornaStrConexaoSAPEwin and columns such as 1PERIODOINI. Clicking a grid row
''' copies that row's CODIGO into txtcodigo, and CarregaHorario then fills the text boxes. The New
''' and Alter buttons move the form into an editing state; Save checks the times and then inserts or
''' updates the record. Save, Cancel and Delete all return the form to the browsing state, where
''' TabControl1 is disabled and Save and Cancel are off.
''' </summary>
Public Class Cad_Horairos
    ''' <summary>
    ''' Clearing txtcodigo is what sends the next Save down the INSERT branch, which takes a fresh
    ''' code from AumentaCODIGOs.
    ''' </summary>
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnovo.Click
        btnnovo.Enabled = False
        btn_alterar.Enabled = False
        btn_cancelar.Enabled = True
        btn_excluir.Enabled = False
        btn_salvar.Enabled = True
        TabControl1.Enabled = True
        txtdescricao.Text = ""
        txtcodigo.Text = ""
        txtentrada1.Text = ""
        txtentradaintervalo.Text = ""
        txtsaida.Text = ""
        txtsaidaintervalo.Text = ""
    End Sub
    ''' <summary>
    ''' Closes and reopens the connection that matches BaseFirebird, puts the form in the browsing
    ''' state and fills the grid.
    ''' </summary>
    Private Sub Cad_Horairos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If BaseFirebird = 1 Then
            FecharBanco()
            AbrirBanco()
        Else
            FecharBanco()
            AbrirBancoAcess()
        End If
        btnnovo.Enabled = True
        btn_alterar.Enabled = True
        btn_cancelar.Enabled = False
        btn_excluir.Enabled = True
        btn_salvar.Enabled = False
        TabControl1.Enabled = False
        sql = ""
        ' The grid is limited to rows of the current Empresa. Save and Delete repeat this exact
        ' query to refresh the grid, so a change to the filter must be made in all three places.
        ' sql is a variable declared outside this class.
        sql = "select DESCRICAO,CODIGO from Cad_Horarios where DESCRICAO <> 'impossivelacharisso' and CodEmpresa = '" & Empresa & "'"
        DataGridView1.DataSource = (BD.retTabela(sql))
        DataGridView1.Columns(0).Width = 340
        ' CODIGO stays in the grid's source but has zero width, so it is hidden.
        ' DataGridView1_CellClick reads it from the bound row by name.
        DataGridView1.Columns(1).Width = 0
        DataGridView1.Columns(0).HeaderText = "Descrição"
        DataGridView1.Columns(1).HeaderText = ""


    End Sub

    ''' <summary>
    ''' Editing is allowed only once a record has been loaded. txtcodigo is left filled, which makes
    ''' Save take the UPDATE branch.
    ''' </summary>
    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_alterar.Click
        If txtcodigo.Text <> "" Then
            btnnovo.Enabled = False
            btn_alterar.Enabled = False
            btn_cancelar.Enabled = True
            btn_excluir.Enabled = False
            btn_salvar.Enabled = True
            TabControl1.Enabled = True
        Else
            MsgBox("Selecione Algum Horario Para Aterar", MsgBoxStyle.Critical, "Atenção")
        End If
    End Sub
    ''' <summary>
    ''' Each check below stops at the first failure with a message and leaves the form in the
    ''' editing state. Only after all checks pass is anything written.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salvar.Click
        Dim sqll As String = ""

            'verifica se esta correta a entrada e a saida
            If Microsoft.VisualBasic.Left(txtentrada1.Text, 2) <= "23" Then
                If Microsoft.VisualBasic.Right(txtentrada1.Text, 2) <= "59" Then

                Else
                    MsgBox("Horarios Invalidos", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                MsgBox("Horarios Invalidos", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Microsoft.VisualBasic.Left(txtentradaintervalo.Text, 2) <= "23" Then
                If Microsoft.VisualBasic.Right(txtentradaintervalo.Text, 2) <= "59" Then

                Else
                    MsgBox("Horarios Invalidos", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                MsgBox("Horarios Invalidos", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The literal "  :" is treated as a blank exit field. In that case the second period
            ' is skipped completely, both here and when the SQL is built.
            If txtsaida.Text <> "  :" Then
                If Microsoft.VisualBasic.Left(txtsaidaintervalo.Text, 2) <= "23" Then
                    If Microsoft.VisualBasic.Right(txtsaidaintervalo.Text, 2) <= "59" Then

                    Else
                        MsgBox("Horarios Invalidos", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Else
                    MsgBox("Horarios Invalidos", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If Microsoft.VisualBasic.Left(txtsaida.Text, 2) <= "23" Then
                    If Microsoft.VisualBasic.Right(txtsaida.Text, 2) <= "59" Then

                    Else
                        MsgBox("Horarios Invalidos", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Else
                    MsgBox("Horarios Invalidos", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

            End If

            If txtdescricao.Text <> "" Then

            Else
                MsgBox("O Campo Descrição não pode Ficar em Branco , Atenção", MsgBoxStyle.Information, "ATENÇÃO")
                Exit Sub
            End If
            ' IsDate rejects text that cannot be read as a time, so an incomplete entry fails here
            ' even if it got past the hour and minute checks.
            If txtentrada1.Text <> "" And IsDate(txtentrada1.Text) = True Then

            Else
                MsgBox("O Campo Entrada não pode Ficar em Branco , Atenção", MsgBoxStyle.Information, "ATENÇÃO")
                Exit Sub
            End If
            If txtentradaintervalo.Text <> "  :" And IsDate(txtentradaintervalo.Text) = True Then

            Else
                MsgBox("O Campo Entrada Intervalo não pode Ficar em Branco , Atenção", MsgBoxStyle.Information, "ATENÇÃO")
                Exit Sub
            End If
            ' A blank or invalid txtsaidaintervalo is tolerated only when txtsaida is blank too.
            If txtsaidaintervalo.Text <> "" And IsDate(txtsaidaintervalo.Text) = True Then

            Else
                If txtsaida.Text = "  :" Then

                Else
                    MsgBox("O Campo Saida Intervalo não pode Ficar em Branco , Atenção", MsgBoxStyle.Information, "ATENÇÃO")
                    Exit Sub
                End If
            End If
            ' Once txtsaidaintervalo holds anything other than the blank "  :", txtsaida must also
            ' hold a valid time. Together with the check above, this means the second period is
            ' saved with both of its ends or with neither.
            If txtsaidaintervalo.Text <> "  :" Then
                If txtsaida.Text <> "  :" And IsDate(txtsaida.Text) = True Then

                Else
                    MsgBox("O Campo Saida não pode Ficar em Branco , Atenção", MsgBoxStyle.Information, "ATENÇÃO")
                    Exit Sub
                End If
            End If


        ' An empty code means a new record; a filled code comes from a grid selection and leads to
        ' an UPDATE.
        If txtcodigo.Text = "" Then
            'GRAVA O CADASTRO
            Call AumentaCODIGOs()
            sqll = ""
            sqll = sqll & "INSERT INTO CAD_HORARIOS(" & "CODEMPRESA" & ","
            sqll = sqll & " " & "CODIGO" & ","
            sqll = sqll & " " & "DESCRICAO" & ","
            ' The column lists depend on the back end, but the mapping does not: txtentrada1 goes
            ' to the first period's start, txtentradaintervalo to its end, txtsaidaintervalo to
            ' the second period's start and txtsaida to its end.
            If BaseFirebird = 1 Then
                If txtsaida.Text = "  :" Then
                    sqll = sqll & " " & "PERIODOINI1" & ","
                    sqll = sqll & " " & "PERIODOFIM1" & ")"

                Else
                    sqll = sqll & " " & "PERIODOINI1" & ","
                    sqll = sqll & " " & "PERIODOFIM1" & ","
                    sqll = sqll & " " & "PERIODOINI2" & ","
                    sqll = sqll & " " & "PERIODOFIM2" & ")"


                End If
            Else
                If txtsaida.Text = "  :" Then
                    sqll = sqll & " " & "1PERIODOINI" & ","
                    sqll = sqll & " " & "1PERIODOFIM" & ")"

                Else
                    sqll = sqll & " " & "1PERIODOINI" & ","
                    sqll = sqll & " " & "1PERIODOFIM" & ","
                    sqll = sqll & " " & "2PERIODOINI" & ","
                    sqll = sqll & " " & "2PERIODOFIM" & ")"


                End If
            End If

            sqll = sqll & " " & "VALUES (" & "'" & Empresa & "'" & ","
            ' Pads the code to four digits; for example, 7 is written as '0007'.
            sqll = sqll & " " & "" & "'" & Format(Val(txtcodigo.Text), "0000") & "'" & ","
            ' Single quotes in the description are doubled so the SQL literal stays whole; D'Ana
            ' becomes D''Ana.
            sqll = sqll & " " & "" & "'" & Replace(txtdescricao.Text, "'", "''") & "'" & ","
            ' This test is the same txtsaida test used for the column list above. That keeps two
            ' values with two columns, and four values with four columns.
            If txtsaida.Text = "  :" Then
                sqll = sqll & " " & "" & "'" & txtentrada1.Text & "'" & ","
                sqll = sqll & " " & "" & "'" & txtentradaintervalo.Text & "')" & "   "
            Else
                sqll = sqll & " " & "" & "'" & txtentrada1.Text & "'" & ","
                sqll = sqll & " " & "" & "'" & txtentradaintervalo.Text & "'" & ","
                sqll = sqll & " " & "" & "'" & txtsaidaintervalo.Text & "'" & ","
                sqll = sqll & " " & "" & "'" & txtsaida.Text & "')" & "   "
            End If

            ExecutarComando(sqll)

        Else
            ' The one-period UPDATE leaves the second-period columns out of SET, so values already
            ' stored there stay as they were.
            If BaseFirebird = 1 Then
                If txtsaida.Text = "  :" Then
                    sqll = "UPDATE CAD_HORARIOS Set CODEMPRESA = '" & Empresa & "', CODIGO = '" & Format(txtcodigo.Text, "0000") & "', DESCRICAO = '" & Replace(txtdescricao.Text, "'", "''") & "', PERIODOINI1 = '" & txtentrada1.Text & "', PERIODOFIM1 = '" & txtentradaintervalo.Text & "' WHERE CODIGO = '" & txtcodigo.Text & "'"

                Else
                    sqll = "UPDATE CAD_HORARIOS Set CODEMPRESA = '" & Empresa & "', CODIGO = '" & Format(txtcodigo.Text, "0000") & "', DESCRICAO = '" & Replace(txtdescricao.Text, "'", "''") & "', PERIODOINI1 = '" & txtentrada1.Text & "', PERIODOFIM1 = '" & txtentradaintervalo.Text & "', PERIODOINI2 = '" & txtsaidaintervalo.Text & "', PERIODOFIM2 = '" & txtsaida.Text & "' WHERE CODIGO = '" & txtcodigo.Text & "'"
                End If
            Else
                If txtsaida.Text = "  :" Then
                    sqll = "UPDATE CAD_HORARIOS Set CODEMPRESA = '" & Empresa & "', CODIGO = '" & Format(txtcodigo.Text, "0000") & "', DESCRICAO = '" & Replace(txtdescricao.Text, "'", "''") & "', 1PERIODOINI = '" & txtentrada1.Text & "', 1PERIODOFIM = '" & txtentradaintervalo.Text & "' WHERE CODIGO = '" & txtcodigo.Text & "'"

                Else
                    sqll = "UPDATE CAD_HORARIOS Set CODEMPRESA = '" & Empresa & "', CODIGO = '" & Format(txtcodigo.Text, "0000") & "', DESCRICAO = '" & Replace(txtdescricao.Text, "'", "''") & "', 1PERIODOINI = '" & txtentrada1.Text & "', 1PERIODOFIM = '" & txtentradaintervalo.Text & "', 2PERIODOINI = '" & txtsaidaintervalo.Text & "', 2PERIODOFIM = '" & txtsaida.Text & "' WHERE CODIGO = '" & txtcodigo.Text & "'"
                End If
            End If

            ExecutarComando(sqll)
        End If
        ' After writing, the form goes back to the browsing state. The connection is reopened
        ' before the grid query, so the grid shows the row just saved.
        btnnovo.Enabled = True
        btn_alterar.Enabled = True
        btn_cancelar.Enabled = False
        btn_excluir.Enabled = True
        btn_salvar.Enabled = False
        TabControl1.Enabled = False
        txtdescricao.Text = ""
        txtcodigo.Text = ""
        txtentrada1.Text = ""
        txtentradaintervalo.Text = ""
        txtsaida.Text = ""
        txtsaidaintervalo.Text = ""
        If BaseFirebird = 1 Then
            FecharBanco()
            AbrirBanco()
        Else
            FecharBanco()
            AbrirBancoAcess()
        End If
        sql = "select DESCRICAO,CODIGO from Cad_Horarios where DESCRICAO <> 'impossivelacharisso' and CodEmpresa = '" & Empresa & "'"
        DataGridView1.DataSource = BD.retTabela(sql)
        DataGridView1.Columns(0).Width = 340
        DataGridView1.Columns(1).Width = 0
        DataGridView1.Columns(0).HeaderText = "Descrição"
        DataGridView1.Columns(1).HeaderText = ""

    End Sub
    ''' <summary>
    ''' Leaves editing without writing anything and clears the fields, so the next Save only follows
    ''' a fresh New or Alter.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancelar.Click
        btnnovo.Enabled = True
        btn_alterar.Enabled = True
        btn_cancelar.Enabled = False
        btn_excluir.Enabled = True
        btn_salvar.Enabled = False
        TabControl1.Enabled = False
        txtdescricao.Text = ""
        txtcodigo.Text = ""
        txtentrada1.Text = ""
        txtentradaintervalo.Text = ""
        txtsaida.Text = ""
        txtsaidaintervalo.Text = ""
    End Sub
    ''' <summary>
    ''' Without a selected record only the message is shown, but the reset and grid reload below
    ''' still run in both cases.
    ''' </summary>
    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_excluir.Click
        If txtcodigo.Text <> "" Then

            Dim sqll As String = ""
            sqll = ""
            sqll = sqll & " DELETE FROM Cad_Horarios"
            sqll = sqll & " WHERE Codigo    = '" & txtcodigo.Text & "'  "

            ExecutarComando(sqll)

        Else
            MsgBox("Selecione algum Horario Para excluir", MsgBoxStyle.Information, "Atenção")
        End If
        btnnovo.Enabled = True
        btn_alterar.Enabled = True
        btn_cancelar.Enabled = False
        btn_excluir.Enabled = True
        btn_salvar.Enabled = False
        TabControl1.Enabled = False
        txtdescricao.Text = ""
        txtcodigo.Text = ""
        txtentrada1.Text = ""
        txtentradaintervalo.Text = ""
        txtsaida.Text = ""
        txtsaidaintervalo.Text = ""
        If BaseFirebird = 1 Then
            FecharBanco()
            AbrirBanco()
        Else
            FecharBanco()
            AbrirBancoAcess()
        End If
        sql = "select DESCRICAO,CODIGO from Cad_Horarios where DESCRICAO <> 'impossivelacharisso' and CodEmpresa = '" & Empresa & "'"
        DataGridView1.DataSource = BD.retTabela(sql)
        DataGridView1.Columns(0).Width = 340
        DataGridView1.Columns(1).Width = 0
        DataGridView1.Columns(0).HeaderText = "Descrição"
        DataGridView1.Columns(1).HeaderText = ""
    End Sub

    ''' <summary>
    ''' Works out the next schedule code. It opens its own connection using the back-end-specific
    ''' string and reads the Parametros rows whose Horario is not empty. The value from the last row
    ''' read goes into AumentaCodigoParametros, a variable declared outside this class. That value
    ''' plus one becomes the new code in txtcodigo and is written back to Parametros.
    ''' </summary>
    Private Sub AumentaCODIGOs()
        Dim sql As String
        Dim oCmd As OleDbCommand
        Dim oDs As OleDbDataAdapter
        Dim oConn As OleDbConnection
        Dim ods2 As System.Data.DataSet
        Dim strconn As String
        Dim strsql As String
        Dim rs As DataRow
        Dim dt As DataTable

        If BaseFirebird = 1 Then
            strconn = funcoes.RetornaStrConexao()
            oConn = New OleDbConnection(strconn)
            oConn.Open()

            ods2 = New DataSet
            oDs = New OleDbDataAdapter
            With oDs
                .TableMappings.Add("Table", "Parametros")
                strsql = "Select * from Parametros where Horario<> ''"
                oCmd = New OleDbCommand(strsql, oConn)
                oCmd.CommandType = CommandType.Text
                .SelectCommand = oCmd
                .Fill(ods2)
                .Dispose()
                oDs = Nothing
            End With

            ' The DataTable is kept in dt and read after the DataSet is disposed and the
            ' connection is closed; its rows are already in memory.
            ods2.AcceptChanges()

            dt = ods2.Tables(0)
            ods2.Dispose()

            oConn.Close()


            ' When several rows match, the last one read sets the value. When none match,
            ' AumentaCodigoParametros keeps whatever value it held before.
            For Each rs In dt.Rows

                AumentaCodigoParametros = rs.Item("Horario").ToString


            Next
        Else


            strconn = funcoes.RetornaStrConexaoSAPEwin()
            oConn = New OleDbConnection(strconn)
            oConn.Open()

            ods2 = New DataSet
            oDs = New OleDbDataAdapter
            With oDs
                .TableMappings.Add("Table", "Parametros")
                strsql = "Select * from Parametros where Horario <> ''"
                oCmd = New OleDbCommand(strsql, oConn)
                oCmd.CommandType = CommandType.Text
                .SelectCommand = oCmd
                .Fill(ods2)
                .Dispose()
                oDs = Nothing
            End With

            ods2.AcceptChanges()

            dt = ods2.Tables(0)
            ods2.Dispose()

            oConn.Close()


            For Each rs In dt.Rows

                AumentaCodigoParametros = rs.Item("Horario").ToString


            Next
        End If

        ' For example, a stored Horario of "12" becomes 13. So txtcodigo shows "13", and the
        ' INSERT then writes '0013'.
        txtcodigo.Text = CDbl(AumentaCodigoParametros) + 1
        sql = ""
        sql = ""
        sql = sql & " UPDATE Parametros"
        sql = sql & " SET Horario= '" & txtcodigo.Text & "'"
        ' The UPDATE has no WHERE clause, so Horario is set on every Parametros row. It runs
        ' before the INSERT, so the next new record reads the higher value.
        ExecutarComando(sql)

    End Sub

    ''' <summary>
    ''' The exit guard stops a click on an empty grid from reaching CurrentRow. The bound DataRow is
    ''' kept in funcoes.retDado, and its CODIGO drives CarregaHorario.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.RowCount = 0 Then Exit Sub
        funcoes.retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        txtcodigo.Text = funcoes.retDado("CODIGO").ToString

        Call CarregaHorario()

    End Sub
    ''' <summary>
    ''' Reloads the full record for txtcodigo over its own connection, using the connection string
    ''' chosen by BaseFirebird. If no row matches, the loop never runs and the text boxes keep their
    ''' current contents.
    ''' </summary>
    Private Sub CarregaHorario()
        Dim sql As String
        Dim oCmd As OleDbCommand
        Dim oDs As OleDbDataAdapter
        Dim oConn As OleDbConnection
        Dim ods2 As System.Data.DataSet
        Dim strconn As String
        Dim strsql As String
        Dim rs As DataRow
        Dim dt As DataTable

        If BaseFirebird = 1 Then
            strconn = funcoes.RetornaStrConexao()
            oConn = New OleDbConnection(strconn)
            oConn.Open()

            ods2 = New DataSet
            oDs = New OleDbDataAdapter
            With oDs
                .TableMappings.Add("Table", "Cad_Horarios")
                strsql = "Select * from Cad_Horarios where CODIGO  = '" & txtcodigo.Text & "'"
                oCmd = New OleDbCommand(strsql, oConn)
                oCmd.CommandType = CommandType.Text
                .SelectCommand = oCmd
                .Fill(ods2)
                .Dispose()
                oDs = Nothing
            End With

            ods2.AcceptChanges()

            dt = ods2.Tables(0)
            ods2.Dispose()

            oConn.Close()


            ' txtsaida takes the second period's end and txtsaidaintervalo its start. This is the
            ' same mapping btn_salvar_Click uses when writing.
            For Each rs In dt.Rows
                txtcodigo.Text = rs.Item("CODIGO").ToString
                txtdescricao.Text = rs.Item("DESCRICAO").ToString
                txtentrada1.Text = rs.Item("PeriodoIni1").ToString
                txtentradaintervalo.Text = rs.Item("PeriodoFim1").ToString
                txtsaida.Text = rs.Item("PeriodoFim2").ToString
                txtsaidaintervalo.Text = rs.Item("PeriodoIni2").ToString

            Next

        Else
            strconn = funcoes.RetornaStrConexaoSAPEwin()
            oConn = New OleDbConnection(strconn)
            oConn.Open()

            ods2 = New DataSet
            oDs = New OleDbDataAdapter
            With oDs
                .TableMappings.Add("Table", "Cad_Horarios")
                strsql = "Select * from Cad_Horarios where CODIGO  = '" & txtcodigo.Text & "'"
                oCmd = New OleDbCommand(strsql, oConn)
                oCmd.CommandType = CommandType.Text
                .SelectCommand = oCmd
                .Fill(ods2)
                .Dispose()
                oDs = Nothing
            End With

            ods2.AcceptChanges()

            dt = ods2.Tables(0)
            ods2.Dispose()

            oConn.Close()


            For Each rs In dt.Rows

                If BaseFirebird = 1 Then
                    txtcodigo.Text = rs.Item("CODIGO").ToString
                    txtdescricao.Text = rs.Item("DESCRICAO").ToString
                    txtentrada1.Text = rs.Item("PeriodoIni1").ToString
                    txtentradaintervalo.Text = rs.Item("PeriodoFim1").ToString
                    txtsaida.Text = rs.Item("PeriodoFim2").ToString
                    txtsaidaintervalo.Text = rs.Item("PeriodoIni2").ToString
                Else
                    ' The non-Firebird table names its period columns with a leading digit, as in
                    ' the INSERT and UPDATE statements.
                    txtcodigo.Text = rs.Item("CODIGO").ToString
                    txtdescricao.Text = rs.Item("DESCRICAO").ToString
                    txtentrada1.Text = rs.Item("1PeriodoIni").ToString
                    txtentradaintervalo.Text = rs.Item("1PeriodoFim").ToString
                    txtsaida.Text = rs.Item("2PeriodoFim").ToString
                    txtsaidaintervalo.Text = rs.Item("2PeriodoIni").ToString
                End If

            Next
        End If


    End Sub
    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sair.Click
        ' Closes the form and releases it. Opening the screen again means creating a new instance.
        Me.Close() : Me.Dispose()
    End Sub
End Class
