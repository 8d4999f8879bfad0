' Maintains access schedules for the company in frm_inicial.txtempresa. Each schedule has a header
' row in CAD_ESCALADEACESSO (code, description and access mode in the Feriado column) and
' time-window rows in CAD_ESCALADEACESSO_HOR that share its four-digit code. Selecting a schedule
' in the upper grid copies its fields into the editor, and carrega2 then fills the time grid. New
' codes come from the ESCALAACESSO and HORARIOACESSO counters in Parametros, which are read,
' incremented and written back. Time rows are inserted as soon as they are added, but the header
' is written only on save, so Cancelar has to undo both for a new schedule.
Imports ComponentFactory.Krypton.Toolkit.KryptonForm
Imports System.Data.OleDb
Public Class Cad_EscalaAcesso
    ''' <summary>
    ''' Editing mode, set to "Novo" by btnNovo and "Alterar" by btnAlterar. btn_salvar_Click inserts
    ''' when the mode is "Novo" and updates otherwise, and btn_cancelar_Click undoes the counter and
    ''' time rows only for "Novo".
    ''' </summary>
    Dim Salvar As String
    ''' <summary>
    ''' Four-digit id of a time row. It is set from the clicked row in dgvHorarios or by
    ''' AumentaCodigoHorarios, and btnRetirar deletes the row with this id.
    ''' </summary>
    Dim Codigo As String
    ''' <summary>
    ''' Border toggle for btnBarra. With 0, the initial value, the next click shows a FixedSingle
    ''' border; with 1 it removes the border.
    ''' </summary>
    Dim mover As Integer

    Private Sub Cad_EscalaAcesso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With filter index 0, searches match the description or the code; with any other index
        ' they match the code only.
        txtfiltro.SelectedIndex = 0
        ' Closes both connections and reopens the one the configured base needs: AbrirBanco when
        ' BaseFirebird = 1, AbrirBancoAcess for any other value.
        If BaseFirebird = 1 Then
            FecharBanco()
            FecharBancoAcess()
            AbrirBanco()
        Else
            FecharBanco()
            FecharBancoAcess()
            AbrirBancoAcess()
        End If
        ' Sets browse state, then empties the editor, then loads the list. The row reading below
        ' needs carrega to have bound the grid first.
        ArrumaBotoes1()
        LimpaTudo()
        carrega()


        ' With no schedules the editor stays empty; otherwise the current row, the first one after
        ' binding, is shown.
        If dgvEscalasCadastradas.RowCount = 0 Then
            Exit Sub
        End If

        Dim retirar As New DataTable
        Dim l As Integer = dgvEscalasCadastradas.CurrentRow.Index
        retirar = dgvEscalasCadastradas.DataSource
        retDado = retirar.Rows(l)

        txtCodigo.Text = Format(Val(retDado("Codigo").ToString), "0000")
        txtDescricao.Text = retDado("Descricao").ToString
        Dim feriaadod As String = retDado("Feriado").ToString
        ' "Blo", "Con" and "Liv" check the blocked, controlled and free options respectively. Any
        ' other value leaves the options as they were.
        If feriaadod = "Blo" Then
            checkAcessoBloqueado.Checked = True
        ElseIf feriaadod = "Con" Then
            checkAcessoControlado.Checked = True
        ElseIf feriaadod = "Liv" Then
            checkAcessoLivre.Checked = True
        End If

        ' Loads the time rows for the code just placed in txtCodigo, so this call must come after
        ' that assignment.
        carrega2()

    End Sub

    Private Sub btn_novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        txtHoraIni.Focus()
        ' Clears the times and days and resets the access option to free. The description is
        ' cleared separately below.
        LimpaQuandoAcabar()
        ArrumaBotoes2()
        Salvar = "Novo"
        ' Reserves the next schedule code at once. It reads ESCALAACESSO, adds one, writes the
        ' result back to Parametros and shows it in txtCodigo; for example "0012" becomes "0013".
        AumentaCodigoEscalas()
        AumentaCodigoParametros = ""
        txtDescricao.Text = ""
        ' Empties the time grid, since the new code has no time rows yet.
        LimpaGrid()
        ' Habilita must run after ArrumaBotoes2. That method's Habilita-then-Desabilita pair
        ' leaves the inputs disabled, so reversing the order here would leave the editor locked.
        Habilita()
        txtDescricao.Focus()
    End Sub

    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click

        If dgvEscalasCadastradas.RowCount = 0 Then
            Exit Sub
        End If

        ' Reads the row through DataBoundItem instead of an index, so it follows the row bound to
        ' the current grid line.
        retDado = CType(dgvEscalasCadastradas.CurrentRow.DataBoundItem, DataRowView).Row

        txtCodigo.Text = Format(Val(retDado("Codigo").ToString), "0000")
        txtDescricao.Text = retDado("Descricao").ToString
        Dim feriaadod As String = retDado("Feriado").ToString
        If feriaadod = "Blo" Then
            checkAcessoBloqueado.Checked = True
        ElseIf feriaadod = "Con" Then
            checkAcessoControlado.Checked = True
        ElseIf feriaadod = "Liv" Then
            checkAcessoLivre.Checked = True
        End If


        carrega2()


        ' The mode changes to "Alterar" only when a code is shown. The editor is enabled in either
        ' case.
        If txtCodigo.Text = "" Then
            MsgBox("Selecione Alguma Escala Para Ser Alterada,", MsgBoxStyle.Information, "Atenção")
        Else
            Salvar = "Alterar"

            ArrumaBotoes2()
        End If
        txtDescricao.Focus()
        Habilita()


    End Sub

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' For a new schedule, the time rows already inserted by Adicionar are deleted and the
        ' counter is stepped back, because the header row was never written.
        If Salvar = "Novo" Then
            Dim sqlA As String = ""
            sqlA = ""
            sqlA = "Delete from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO = '" & txtCodigo.Text & "'"
            ExecutarComando(sqlA)
            ' Val drops the padding and the result is assigned without formatting, so "0013"
            ' becomes "12". That text is what the statement below writes to ESCALAACESSO.
            txtCodigo.Text = Val(txtCodigo.Text) - 1
            sqlA = ""
            ' The UPDATE has no WHERE clause, so it sets ESCALAACESSO on every row of Parametros.
            sqlA += " UPDATE Parametros"
            sqlA += " SET ESCALAACESSO = '" & txtCodigo.Text & "'"
            ExecutarComando(sqlA)
            LimpaGrid()
        End If
        ' Returns to browse state; the editor is then cleared and refilled from the current list
        ' row.
        Desabilita()
        AumentaCodigoParametros = ""
        ArrumaBotoes1()
        LimpaGrid()

        checkSegunda.Checked = False
        checkTerca.Checked = False
        checkQuarta.Checked = False
        checkQuinta.Checked = False
        checkSexta.Checked = False
        checkSabado.Checked = False
        checkDomingo.Checked = False
        txtHoraIni.Text = ""
        txtHoraFim.Text = ""
        txtDescricao.Text = ""
        txtCodigo.Text = ""

        ' When no schedules are left, the editor stays cleared.
        If dgvEscalasCadastradas.RowCount = 0 Then
            Exit Sub
        End If

        retDado = CType(dgvEscalasCadastradas.CurrentRow.DataBoundItem, DataRowView).Row

        txtCodigo.Text = Format(Val(retDado("Codigo").ToString), "0000")
        txtDescricao.Text = retDado("Descricao").ToString
        Dim feriaadod As String = retDado("Feriado").ToString
        If feriaadod = "Blo" Then
            checkAcessoBloqueado.Checked = True
        ElseIf feriaadod = "Con" Then
            checkAcessoControlado.Checked = True
        ElseIf feriaadod = "Liv" Then
            checkAcessoLivre.Checked = True
        End If


        carrega2()
    End Sub

    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        Dim sql As String = ""
        If txtCodigo.Text = "" Then
            MsgBox("Selecione Alguma Escala Para Ser Excluida", MsgBoxStyle.Information, "Atenção")
        Else
            ' Asks for confirmation first. Answering No exits before the grid refresh below.
            If MsgBox("Confirma a exclusão da escala selecionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção") = MsgBoxResult.Yes Then
                ' The log entry is written before the deletes, using the code and description
                ' shown in the editor.
                Salva_Log(frm_inicial.txtusuario.Text, "Cad. Escalas Acesso", "Foi Excluida a Escala  : " & txtCodigo.Text & " - " & txtDescricao.Text)
                ' Deletes the header, then all of its time rows, both matched by the same
                ' four-digit code.
                sql = "Delete From CAD_ESCALADEACESSO where Codigo = '" & txtCodigo.Text & "'"
                ExecutarComando(sql)
                sql = ""
                sql = "Delete From CAD_ESCALADEACESSO_HOR where CODESCALAACESSO = '" & txtCodigo.Text & "'"
                ExecutarComando(sql)
                ArrumaBotoes1()
            Else
                Exit Sub
            End If

        End If
        ' Clears the time grid and reloads the list so the deleted schedule no longer appears.
        LimpaGrid()
        carrega()
        Desabilita()
    End Sub

    ''' <summary>
    ''' Runs after a time row is added. It resets the days and times, clears Bloqueado and checks
    ''' Livre, but leaves the code and description in place.
    ''' </summary>
    Sub LimpaQuandoAcabar()
        checkSegunda.Checked = False
        checkTerca.Checked = False
        checkQuarta.Checked = False
        checkQuinta.Checked = False
        checkSexta.Checked = False
        checkSabado.Checked = False
        checkDomingo.Checked = False
        txtHoraIni.Text = ""
        txtHoraFim.Text = ""
        checkAcessoBloqueado.Checked = False
        checkAcessoLivre.Checked = True
    End Sub

    ''' <summary>
    ''' Does the same as LimpaQuandoAcabar but also empties the description and code; it is called
    ''' when the form loads.
    ''' </summary>
    Private Sub LimpaTudo()
        checkSegunda.Checked = False
        checkTerca.Checked = False
        checkQuarta.Checked = False
        checkQuinta.Checked = False
        checkSexta.Checked = False
        checkSabado.Checked = False
        checkDomingo.Checked = False
        txtHoraIni.Text = ""
        txtHoraFim.Text = ""
        txtDescricao.Text = ""
        txtCodigo.Text = ""
        checkAcessoBloqueado.Checked = False
        checkAcessoLivre.Checked = True
    End Sub

    ''' <summary>
    ''' Editing state: only Salvar and Cancelar are enabled. The Habilita-then-Desabilita pair ends
    ''' with the inputs disabled and the search group enabled, so a caller that needs input must
    ''' call Habilita afterwards.
    ''' </summary>
    Private Sub ArrumaBotoes2()
        btnNovo.Enabled = False
        btnAlterar.Enabled = False
        btnSalvar.Enabled = True
        btnCancelar.Enabled = True
        btnExcluir.Enabled = False
        Habilita()
        Desabilita()
    End Sub

    ''' <summary>
    ''' Browse state: Novo, Alterar and Excluir are enabled, the editor inputs are disabled and the
    ''' search group is enabled.
    ''' </summary>
    Private Sub ArrumaBotoes1()
        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnExcluir.Enabled = True
        Desabilita()
    End Sub

    ''' <summary>
    ''' Lists schedules with a non-empty description for the company. The company code is the first
    ''' four characters of frm_inicial.txtempresa.
    ''' </summary>
    Private Sub carrega()
        sql = "select Codigo,Descricao,Feriado from CAD_ESCALADEACESSO where Descricao <> '' and CodEmpresa = '" & Strings.Left(frm_inicial.txtempresa.Text, 4) & "'"
        dgvEscalasCadastradas.DataSource = retTabela(sql)
        dgvEscalasCadastradas.Columns(0).Width = 50
        dgvEscalasCadastradas.Columns(1).Width = 230
        ' The Feriado column stays in the bound table but is hidden. The row handlers read it to
        ' set the access option.
        dgvEscalasCadastradas.Columns(2).Width = 0
        dgvEscalasCadastradas.Columns(0).HeaderText = "Código"
        dgvEscalasCadastradas.Columns(1).HeaderText = "Descrição"
        dgvEscalasCadastradas.Columns(2).HeaderText = ""
        dgvEscalasCadastradas.Columns(2).Visible = False
    End Sub

    ''' <summary>
    ''' Reserves the next schedule code. The two branches differ only in the connection string
    ''' chosen by BaseFirebird. Both take the current ESCALAACESSO text from the last row the SELECT
    ''' returns.
    ''' </summary>
    Private Sub AumentaCodigoEscalas()
        Dim sql As String
        Dim conn As OleDbConnection
        Dim ds As DataSet
        Dim dt As DataTable
        Dim dr As DataRow
        If BaseFirebird = 1 Then

            ' criando a conexao
            Dim strConn As String = RetornaStrConexao()
            conn = New OleDbConnection(strConn)

            conn.Open()
            ds = New DataSet

            With New OleDbDataAdapter
                .TableMappings.Add("Table", "Parametros")

                sql = "Select * from Parametros where ESCALAACESSO <> ''"

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, conn)
                cmd.CommandType = CommandType.Text
                .SelectCommand = cmd

                .Fill(ds)
                .Dispose()
            End With

            ' The table is taken before the DataSet is disposed and the connection closed, so the
            ' loop below reads rows that no longer depend on the connection.
            ds.AcceptChanges()
            dt = ds.Tables(0)
            ds.Dispose()
            conn.Close()
            ' Each row overwrites the value, so the last row wins. With no rows,
            ' AumentaCodigoParametros keeps whatever it held before.
            For Each dr In dt.Rows
                AumentaCodigoParametros = dr("ESCALAACESSO").ToString
            Next
        Else


            Dim strConn As String = RetornaStrConexaoSAPEwin()
            conn = New OleDbConnection(strConn)

            conn.Open()
            ds = New DataSet

            With New OleDbDataAdapter
                .TableMappings.Add("Table", "Parametros")

                sql = "Select * from Parametros where ESCALAACESSO <> ''"

                Dim cmd As OleDbCommand
                cmd = New OleDbCommand(sql, conn)
                cmd.CommandType = CommandType.Text
                .SelectCommand = cmd

                .Fill(ds)
                .Dispose()
            End With

            ds.AcceptChanges()
            dt = ds.Tables(0)
            ds.Dispose()


            conn.Close()
            For Each dr In dt.Rows
                AumentaCodigoParametros = dr("ESCALAACESSO").ToString
            Next

        End If


        ' The late-bound addition turns the text into a number: "0012" + 1 gives 13, which Format
        ' pads to "0013".
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        txtCodigo.Text = Format(Val(AumentaCodigoParametros), "0000")
        Dim sqlA As String = ""
        sqlA = ""
        ' Writes the reserved code to every Parametros row before the schedule itself is saved.
        ' Cancelar steps it back if the new schedule is abandoned.
        sqlA += " UPDATE Parametros"
        sqlA += " SET ESCALAACESSO = '" & txtCodigo.Text & "'"
        ExecutarComando(sqlA)

    End Sub

    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Dim sql As String = ""
        ' Maps the checked access option to the three-letter code stored in Feriado. If no option
        ' is checked, Feriado keeps its previous value.
        If checkAcessoBloqueado.Checked = True Then
            Feriado = "Blo"
        ElseIf checkAcessoControlado.Checked = True Then
            Feriado = "Con"
        ElseIf checkAcessoLivre.Checked = True Then
            Feriado = "Liv"
        End If

        ' A valid time still in the entry boxes was typed but not added to the grid. The user must
        ' confirm saving without it, or the save stops.
        If IsDate(txtHoraIni.Text) Then
            If (MsgBox("horário não adicionado , deseja salvar assim mesmo?", MsgBoxStyle.YesNo, "Atenção")) = vbYes Then
            Else
                Exit Sub
            End If
        End If

        If IsDate(txtHoraFim.Text) Then
            If (MsgBox("horário não adicionado , deseja salvar assim mesmo?", MsgBoxStyle.YesNo, "Atenção")) = vbYes Then
            Else
                Exit Sub
            End If
        End If
        ' A schedule cannot be saved without at least one time row in the grid.
        If dgvHorarios.RowCount = 0 Then
            MsgBox("Adicione um horário para ser salvo", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        ' Reopens the connection for the configured base before the writes below.
        If BaseFirebird = 1 Then
            FecharBanco()
            AbrirBanco()
        Else
            FecharBanco()
            AbrirBancoAcess()
        End If

        ' Keeps the code so the saved schedule can be found and reselected after the list reloads.
        CodigoEscalaAltera = txtCodigo.Text
        If Salvar = "Novo" Then
            If txtDescricao.Text = "" Then
                MsgBox("O Campo Descrição Não Pode Ficar Vazio", MsgBoxStyle.Information, "Atenção")
                Exit Sub
            End If

            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Escalas Acesso", "Foi Adicionado a Escala  : " & txtCodigo.Text & " - " & txtDescricao.Text)
            ' Single quotes in the description are doubled for the SQL literal, and the code is
            ' padded to four digits.
            sql = "Insert Into CAD_ESCALADEACESSO (CodEmpresa,Codigo,Descricao,Feriado) Values ('" & Empresa & "','" & Format(Val(txtCodigo.Text), "0000") & "','" & Replace(txtDescricao.Text, "'", "''") & "','" & Feriado & "')"
            ExecutarComando(sql)
        Else
            AumentaCodigoParametros = ""
            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Escalas Acesso", "Foi Alterada a Escala  : " & txtCodigo.Text & " - " & txtDescricao.Text)
            ' The WHERE clause uses txtCodigo as shown, which the row handlers and
            ' AumentaCodigoEscalas fill in four-digit form, for example '0013'.
            sql = "Update CAD_ESCALADEACESSO Set Codigo = '" & Format(Val(txtCodigo.Text), "0000") & "', Descricao = '" & Replace(txtDescricao.Text, "'", "''") & "', Feriado = '" & Feriado & "' Where Codigo = '" & txtCodigo.Text & "'"

            ExecutarComando(sql)
        End If
        ArrumaBotoes1()
        carrega()
        Desabilita()

        ' Walks the reloaded list to find the saved code and reselect its row. Contador and
        ' ContadorLinhas are compared through Val.
        ContadorLinhas = dgvEscalasCadastradas.RowCount
        Contador = 0
        While Val(Contador) < Val(ContadorLinhas)
            If dgvEscalasCadastradas.RowCount = 0 Then
                Exit Sub
            End If
            Dim retirar As New DataTable
            retirar = dgvEscalasCadastradas.DataSource
            retDado = retirar.Rows(Contador)
            If retDado("Codigo").ToString = Format(Val(CodigoEscalaAltera), "0000") Then
                txtCodigo.Text = Format(Val(retDado("Codigo").ToString), "0000")
                txtDescricao.Text = retDado("Descricao").ToString
                Feriado = retDado("Feriado").ToString
                If Feriado = "Blo" Then
                    checkAcessoBloqueado.Checked = True
                ElseIf Feriado = "Con" Then
                    checkAcessoControlado.Checked = True
                ElseIf Feriado = "Liv" Then
                    checkAcessoLivre.Checked = True
                End If

                carrega2()
                ' Setting carregagrid = 1 makes the SelectionChanged handler return early while
                ' the selection is changed here, so it does not reload the editor a second time.
                carregagrid = 1
                dgvEscalasCadastradas.Rows(0).Selected = False
                dgvEscalasCadastradas.Rows(Contador).Selected = True
                carregagrid = 0
            End If

            Contador = Contador + 1
        End While

        ' Clears the time entry controls after the reload, while the saved schedule's code and
        ' description stay shown.
        txtHoraIni.Text = ""
        txtHoraFim.Text = ""
        checkSegunda.Checked = False
        checkTerca.Checked = False
        checkQuarta.Checked = False
        checkQuinta.Checked = False
        checkSexta.Checked = False
        checkSabado.Checked = False
        checkDomingo.Checked = False
    End Sub


    Private Sub sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Private Sub DataGridViewPesquisa_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If dgvEscalasCadastradas.RowCount = 0 Then
            Exit Sub
        End If

        Dim retirar As New DataTable
        Dim l As Integer = dgvEscalasCadastradas.CurrentRow.Index
        retirar = dgvEscalasCadastradas.DataSource
        retDado = retirar.Rows(l)

        txtCodigo.Text = Format(Val(retDado("Codigo").ToString), "0000")
        txtDescricao.Text = retDado("Descricao").ToString
        Dim feriaadod As String = retDado("Feriado").ToString
        If feriaadod = "Blo" Then
            checkAcessoBloqueado.Checked = True
        ElseIf feriaadod = "Con" Then
            checkAcessoControlado.Checked = True
        ElseIf feriaadod = "Liv" Then
            checkAcessoLivre.Checked = True
        End If


        carrega2()
    End Sub

    Private Sub btn_adicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Reads HORARIOACESSO from the last Parametros row and puts the next time-row id into Codigo;
    ''' for example "0041" gives Codigo "0042". It uses RetornaStrConexao whatever BaseFirebird is,
    ''' and it does not write the counter back itself.
    ''' </summary>
    Private Sub AumentaCodigoHorarios()

        ' criando a conexao
        Dim strConn As String = RetornaStrConexao()
        Dim conn As New OleDbConnection(strConn)
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sql As String

        conn.Open()
        ds = New DataSet
        da = New OleDbDataAdapter

        With da
            .TableMappings.Add("Table", "Parametros")

            sql = "Select * from Parametros where HORARIOACESSO <> ''"

            cmd = New OleDbCommand(sql, conn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd

            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        dt = ds.Tables(0)
        ds.Dispose()
        conn.Close()
        For Each dr In dt.Rows
            AumentaCodigoParametros = dr("HORARIOACESSO").ToString
        Next

        ' At this point AumentaCodigoParametros holds the plain number, such as 42, and that
        ' unpadded value is what the Firebird branch of Adicionar writes to HORARIOACESSO.
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        Codigo = Format(Val(AumentaCodigoParametros), "0000")
    End Sub
    Private Sub carrega2()
        ' Val and Format normalise the code, so "13" and "0013" both query '0013'.
        sql = "select CODESCALAACESSO,HORA_INI,HORA_FIM,SEG,TER,QUA,QUI,SEX,SAB,DOM,CODESCALAACESSOHOR from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO = '" & Format(Val(txtCodigo.Text), "0000") & "'"
        dgvHorarios.DataSource = retTabela(sql)
        dgvHorarios.Columns(0).Width = 50
        dgvHorarios.Columns(1).Width = 50
        dgvHorarios.Columns(2).Width = 50
        dgvHorarios.Columns(3).Width = 40
        dgvHorarios.Columns(4).Width = 40
        dgvHorarios.Columns(5).Width = 40
        dgvHorarios.Columns(6).Width = 40
        dgvHorarios.Columns(7).Width = 40
        dgvHorarios.Columns(8).Width = 40
        dgvHorarios.Columns(9).Width = 40

        dgvHorarios.Columns(10).Width = 0
        dgvHorarios.Columns(0).HeaderText = ""
        dgvHorarios.Columns(1).HeaderText = "INI"
        dgvHorarios.Columns(2).HeaderText = "FIM"
        dgvHorarios.Columns(3).HeaderText = "SEG"
        dgvHorarios.Columns(4).HeaderText = "TER"
        dgvHorarios.Columns(5).HeaderText = "QUA"
        dgvHorarios.Columns(6).HeaderText = "QUI"
        dgvHorarios.Columns(7).HeaderText = "SEX"
        dgvHorarios.Columns(8).HeaderText = "SAB"
        dgvHorarios.Columns(9).HeaderText = "DOM"
        dgvHorarios.Columns(10).HeaderText = ""

        ' Column 0 (schedule code) and column 10 (time-row id) are hidden but stay in the data,
        ' where the time-row handlers read the id.
        dgvHorarios.Columns(10).Visible = False
        dgvHorarios.Columns(0).Visible = False
    End Sub
    Private Sub btn_retirar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DataGridViewHorarios_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If dgvHorarios.RowCount = 0 Then
            Exit Sub
        End If

        Dim retirar As New DataTable
        Dim l As Integer = dgvHorarios.CurrentRow.Index
        retirar = dgvHorarios.DataSource
        retDado = retirar.Rows(l)
        Codigo = Format(Val(retDado("CODESCALAACESSOHOR").ToString), "0000")

    End Sub

    Private Sub LimpaGrid()
        ' The filter on code 'zzzz' returns the time-grid columns with no rows, as long as no
        ' schedule uses that code. This leaves an empty grid that keeps its column layout.
        sql = "select CODESCALAACESSO,HORA_INI,HORA_FIM,SEG,TER,QUA,QUI,SEX,SAB,DOM,CODESCALAACESSOHOR from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO = 'zzzz' and CodEmpresa = '" & Strings.Left(frm_inicial.txtempresa.Text, 4) & "'"

        dgvHorarios.DataSource = retTabela(sql)

        ' The time columns are 70 wide here, against 50 in carrega2.
        dgvHorarios.Columns(0).Width = 0
        dgvHorarios.Columns(1).Width = 70
        dgvHorarios.Columns(2).Width = 70
        dgvHorarios.Columns(3).Width = 40
        dgvHorarios.Columns(4).Width = 40
        dgvHorarios.Columns(5).Width = 40
        dgvHorarios.Columns(6).Width = 40
        dgvHorarios.Columns(7).Width = 40
        dgvHorarios.Columns(8).Width = 40
        dgvHorarios.Columns(9).Width = 40

        dgvHorarios.Columns(10).Width = 0
        dgvHorarios.Columns(0).HeaderText = ""
        dgvHorarios.Columns(1).HeaderText = "INI"
        dgvHorarios.Columns(2).HeaderText = "FIM"
        dgvHorarios.Columns(3).HeaderText = "SEG"
        dgvHorarios.Columns(4).HeaderText = "TER"
        dgvHorarios.Columns(5).HeaderText = "QUA"
        dgvHorarios.Columns(6).HeaderText = "QUI"
        dgvHorarios.Columns(7).HeaderText = "SEX"
        dgvHorarios.Columns(8).HeaderText = "SAB"
        dgvHorarios.Columns(9).HeaderText = "DOM"
        dgvHorarios.Columns(10).HeaderText = ""
        dgvHorarios.Columns(10).Visible = False
        dgvHorarios.Columns(0).Visible = False
    End Sub

    Private Sub DataGridViewHorarios_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub btn_testar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txtfiltro.SelectedIndex = 0 Then
            sql = "select Codigo,Descricao,Feriado from CAD_ESCALADEACESSO where Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' and CodEmpresa = '" & Strings.Left(frm_inicial.txtempresa.Text, 4) & "'"
        Else
            sql = "select Codigo,Descricao,Feriado from CAD_ESCALADEACESSO where Codigo Like '%" & Replace(txtPesquisa.Text, "'", "''") & "%' and CodEmpresa = '" & Strings.Left(frm_inicial.txtempresa.Text, 4) & "'"
        End If
        dgvEscalasCadastradas.DataSource = retTabela(sql)
        dgvEscalasCadastradas.Columns(0).Width = 50
        dgvEscalasCadastradas.Columns(1).Width = 350
        dgvEscalasCadastradas.Columns(2).Width = 0
        dgvEscalasCadastradas.Columns(0).HeaderText = "Código"
        dgvEscalasCadastradas.Columns(1).HeaderText = "Descrição"
        dgvEscalasCadastradas.Columns(2).HeaderText = ""
    End Sub

    Private Sub DataGridViewPesquisa_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub


    Private Sub txthoraini_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHoraIni.GotFocus
        ' Selects the five characters of the HH:MM text so that typing replaces it.
        txtHoraIni.SelectionStart = 0
        txtHoraIni.SelectionLength = 5
    End Sub

    ''' <summary>
    ''' Digits pass through; any other key except Backspace is cancelled by setting KeyChar to
    ''' ChrW(0). For a single digit, Val gives a value from 0 to 9, so the inner range test accepts
    ''' it.
    ''' </summary>
    Private Sub txthoraini_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHoraIni.KeyPress
        Dim tecla As String = CStr(e.KeyChar)

        If IsNumeric(Mid(tecla, 1, 1)) Then
            tecla = Val(Strings.Left(CStr(e.KeyChar), 2))
            If tecla >= 0 And tecla <= 9 Then

            Else
                e.KeyChar = ChrW(0)
            End If
        ElseIf tecla <> Chr(Keys.Back) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub txthoraini_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtHoraIni.MaskInputRejected

    End Sub

    Private Sub txthorafim_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHoraFim.GotFocus
        ' Selecting all the text on focus lets the user overwrite the end time.
        txtHoraFim.SelectAll()
    End Sub

    Private Sub txthorafim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHoraFim.KeyPress
        Dim tecla As String = CStr(e.KeyChar)

        If IsNumeric(Mid(tecla, 1, 1)) Then
            tecla = Val(Strings.Left(CStr(e.KeyChar), 2))
            If tecla >= 0 And tecla <= 9 Then

            Else
                e.KeyChar = ChrW(0)
            End If
        ElseIf tecla <> Chr(Keys.Back) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub txtdescricao_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        txtDescricao.SelectionStart = 0
        txtDescricao.SelectionLength = 50
    End Sub

    Private Sub txtdescricao_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescricao.GotFocus
        ' Selecting all the text on focus lets the user overwrite the description.
        txtDescricao.SelectAll()
    End Sub

    Private Sub DataGridViewHorarios_CellClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If dgvHorarios.RowCount = 0 Then
            Exit Sub
        End If

        Dim retirar As New DataTable
        Dim l As Integer = dgvHorarios.CurrentRow.Index
        retirar = dgvHorarios.DataSource
        retDado = retirar.Rows(l)
        Codigo = Format(Val(retDado("CODESCALAACESSOHOR").ToString), "0000")
    End Sub

    Private Sub DataGridViewHorarios_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub Cad_EscalaAcesso_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' On each repaint, fills the whole form with a horizontal gradient from WhiteSmoke to
        ' LightBlue, then disposes the brush.
        Dim PainterRec As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim GradientContent As System.Drawing.Drawing2D.LinearGradientBrush
        GradientContent = New System.Drawing.Drawing2D.LinearGradientBrush(PainterRec, Color.WhiteSmoke, _
                                                       Color.LightBlue, _
                                                       Drawing2D.LinearGradientMode.Horizontal)

        e.Graphics.FillRectangle(GradientContent, PainterRec)
        GradientContent.Dispose()

    End Sub


    ''' <summary>
    ''' Validates the typed time window and inserts it at once as a time row for the schedule in
    ''' txtCodigo, without waiting for Salvar.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        Dim sqlA As String = ""

        ' Fixed-width "HH:MM" text compares in time order, so "22:00" > "06:00" rejects a window
        ' that crosses midnight. The message tells the user to split it at 23:59.
        If txtHoraIni.Text > txtHoraFim.Text Then
            MsgBox("Só é Possível Cadastrar Horários das 00:00 as 23:59 ,  " & Chr(13) & _
                   "Exemplo : " & Chr(13) & _
                   "Horario das 22:00 as 06:00" & Chr(13) & _
                   "Cadastre das 22:00 as 23:59," & Chr(13) & _
                   "depois das 00:00 as 06:00" & Chr(13) & _
                   " Obrigado", MsgBoxStyle.OkOnly, "ATENÇÃO")
            Exit Sub
        End If


        ' IsDate rejects blank or malformed times before the digit checks below.
        If Not IsDate(txtHoraIni.Text) Then
            MsgBox("Horários Inválidos", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If

        If Not IsDate(txtHoraFim.Text) Then
            MsgBox("Horários Inválidos", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If


        ' Compares the two-digit hour and minute as text against "23" and "59", so "23:59" passes.
        ' The outer Else exits in every case, showing a message only when the text parses as a
        ' date.
        If Microsoft.VisualBasic.Left(txtHoraFim.Text, 2) <= "23" Then
            If Microsoft.VisualBasic.Right(txtHoraFim.Text, 2) <= "59" Then
            Else
                If IsDate(txtHoraFim.Text) Then
                    MsgBox("Horários Inválidos", MsgBoxStyle.Exclamation, Nothing)
                    Exit Sub
                End If

            End If
        Else
            If IsDate(txtHoraFim.Text) Then
                MsgBox("Horarios Invalidos", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If
            Exit Sub
        End If

        If Microsoft.VisualBasic.Left(txtHoraIni.Text, 2) <= "23" Then
            If Microsoft.VisualBasic.Right(txtHoraIni.Text, 2) <= "59" Then
            Else
                MsgBox("Horarios Invalidos", MsgBoxStyle.Information, "ATENÇÃO")
                Exit Sub
            End If
        Else
            MsgBox("Horarios Invalidos", MsgBoxStyle.Information, "ATENÇÃO")
            Exit Sub
        End If
        ' At least one weekday must be checked for the time row.
        If checkSegunda.Checked = False And checkTerca.Checked = False And checkQuarta.Checked = False And checkQuinta.Checked = False And checkSexta.Checked = False And checkSabado.Checked = False And checkDomingo.Checked = False Then
            MsgBox("Selecione algum Dia Para o Horario", MsgBoxStyle.Information, "ATENÇÃO")
            Exit Sub
        End If
        ' Compares against the mask's blank prompt "__:__".
        If txtHoraIni.Text = "__:__" Then
            MsgBox("Impossivel Concluir a Operação , Campo Hora Inicio Vazio", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        Else
            If txtHoraFim.Text = "__:__" Then
                MsgBox("Impossivel Concluir a Operação , Campo Hora Fim Vazio", MsgBoxStyle.Information, "Atenção")
                Exit Sub
            End If
        End If
        ' Puts the next time-row id into Codigo before the insert is built.
        AumentaCodigoHorarios()

        If BaseFirebird = 1 Then
            ' The Firebird insert supplies CODESCALAACESSOHOR from Codigo, then writes the raw
            ' counter to HORARIOACESSO on every Parametros row. Each weekday is stored as "S" or
            ' "N".
            sqlA = "Insert Into CAD_ESCALADEACESSO_HOR (CODEMPRESA,CODESCALAACESSO,HORA_INI,HORA_FIM,SEG,TER,QUA,QUI,SEX,SAB,DOM,CODESCALAACESSOHOR) Values ('" & Empresa & "','" & Format(Val(txtCodigo.Text), "0000") & "','" & txtHoraIni.Text & "','" & txtHoraFim.Text & "','" & IIf(checkSegunda.Checked, "S", "N") & "','" & IIf(checkTerca.Checked, "S", "N") & "','" & IIf(checkQuarta.Checked, "S", "N") & "','" & IIf(checkQuinta.Checked, "S", "N") & "','" & IIf(checkSexta.Checked, "S", "N") & "','" & IIf(checkSabado.Checked, "S", "N") & "','" & IIf(checkDomingo.Checked, "S", "N") & "','" & Format(Val(Codigo), "0000") & "')"
            ExecutarComando(sqlA)
            sqlA = ""
            sqlA += " UPDATE Parametros"
            sqlA += " SET HORARIOACESSO = '" & AumentaCodigoParametros & "'"
            ExecutarComando(sqlA)

            ' Refreshes the time grid and clears the day and time inputs for the next entry.
            carrega2()
            LimpaQuandoAcabar()
        Else
            ' This insert supplies no CODESCALAACESSOHOR and does not update HORARIOACESSO.
            sqlA = "Insert Into CAD_ESCALADEACESSO_HOR (CODEMPRESA,CODESCALAACESSO,HORA_INI,HORA_FIM,SEG,TER,QUA,QUI,SEX,SAB,DOM) Values ('" & Empresa & "','" & Format(Val(txtCodigo.Text), "0000") & "','" & txtHoraIni.Text & "','" & txtHoraFim.Text & "','" & IIf(checkSegunda.Checked, "S", "N") & "','" & IIf(checkTerca.Checked, "S", "N") & "','" & IIf(checkQuarta.Checked, "S", "N") & "','" & IIf(checkQuinta.Checked, "S", "N") & "','" & IIf(checkSexta.Checked, "S", "N") & "','" & IIf(checkSabado.Checked, "S", "N") & "','" & IIf(checkDomingo.Checked, "S", "N") & "')"
            ExecutarComando(sqlA)

            carrega2()
            LimpaQuandoAcabar()
        End If
        txtHoraIni.Focus()
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetirar.Click
        ' Asks for confirmation; answering No exits before any delete.
        If MsgBox("Confirma a exclusão da escala selecionado? Esta operação não podera ser desfeita .", _
                  MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = vbNo Then
            Exit Sub
        End If
        Dim sqlA As String = ""

        sqlA = ""
        ' Codigo arrives as "0012" and is turned into the bare number 12 for an unquoted
        ' comparison. Codigo is set both by clicking a time row and by AumentaCodigoHorarios, and
        ' the delete is limited to the schedule shown in txtCodigo.
        sqlA = "Delete From CAD_ESCALADEACESSO_HOR where CODESCALAACESSOHOR = " & Format(Val(Codigo), "0") & " and CODESCALAACESSO = '" & Format(Val(txtCodigo.Text), "0000") & "'"
        ExecutarComando(sqlA)
        ' Reloads the time grid for the current schedule after the delete.
        carrega2()
    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestar.Click
        ' Passes the four-digit code through CodigoEscalaAcessoparaTeste, then opens frm_pesquisa
        ' as an MDI child of frm_inicial.
        CodigoEscalaAcessoparaTeste = Format(Val(txtCodigo.Text), "0000")
        frm_pesquisa.MdiParent = frm_inicial
        frm_pesquisa.Show()
    End Sub


    ''' <summary>
    ''' Shows the clicked schedule's fields and time rows in the editor.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvEscalasCadastradas.CellClick
        If dgvEscalasCadastradas.RowCount = 0 Then
            Exit Sub
        End If

        retDado = CType(dgvEscalasCadastradas.CurrentRow.DataBoundItem, DataRowView).Row

        txtCodigo.Text = Format(Val(retDado("Codigo").ToString), "0000")
        txtDescricao.Text = retDado("Descricao").ToString
        Dim feriaadod As String = retDado("Feriado").ToString
        If feriaadod = "Blo" Then
            checkAcessoBloqueado.Checked = True
        ElseIf feriaadod = "Con" Then
            checkAcessoControlado.Checked = True
        ElseIf feriaadod = "Liv" Then
            checkAcessoLivre.Checked = True
        End If

        carrega2()
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvEscalasCadastradas.CellContentClick

    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvEscalasCadastradas.SelectionChanged
        ' Keeps the editor in step with the list when the selection moves, including by keyboard.
        ' It returns early while carregagrid = 1 or when no row is current.
        If carregagrid = 1 Then
            Exit Sub
        End If

        If dgvEscalasCadastradas.CurrentRow Is Nothing Then
            Exit Sub
        End If

        retDado = CType(dgvEscalasCadastradas.CurrentRow.DataBoundItem, DataRowView).Row

        txtCodigo.Text = Format(Val(retDado("Codigo").ToString), "0000")
        txtDescricao.Text = retDado("Descricao").ToString
        Dim feriaadod As String = retDado("Feriado").ToString
        If feriaadod = "Blo" Then
            checkAcessoBloqueado.Checked = True
        ElseIf feriaadod = "Con" Then
            checkAcessoControlado.Checked = True
        ElseIf feriaadod = "Liv" Then
            checkAcessoLivre.Checked = True
        End If

        carrega2()
    End Sub


    Private Sub KryptonDataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvHorarios.CellContentClick
        ' Stores the clicked row's time-row id for btnRetirar. If no row is clicked, Codigo keeps
        ' its earlier value.
        If dgvHorarios.RowCount = 0 Then
            Exit Sub
        End If

        retDado = CType(dgvHorarios.CurrentRow.DataBoundItem, DataRowView).Row
        Codigo = Format(Val(retDado("CODESCALAACESSOHOR").ToString), "0000")
    End Sub
    ''' <summary>
    ''' Locks the editor inputs and action buttons and unlocks the search group; Habilita does the
    ''' exact reverse.
    ''' </summary>
    Private Sub Desabilita()
        Groupdescricao.Enabled = False
        txtHoraIni.Enabled = False
        txtHoraFim.Enabled = False
        checkSegunda.Enabled = False
        checkTerca.Enabled = False
        checkQuarta.Enabled = False
        checkQuinta.Enabled = False
        checkSexta.Enabled = False
        checkSabado.Enabled = False
        checkDomingo.Enabled = False
        btnAdicionar.Enabled = False
        btnRetirar.Enabled = False
        btnTestar.Enabled = False
        checkAcessoBloqueado.Enabled = False
        checkAcessoControlado.Enabled = False
        checkAcessoLivre.Enabled = False
        GroupPesquisa.Enabled = True
    End Sub
    Private Sub Habilita()
        Groupdescricao.Enabled = True
        txtHoraIni.Enabled = True
        txtHoraFim.Enabled = True
        checkSegunda.Enabled = True
        checkTerca.Enabled = True
        checkQuarta.Enabled = True
        checkQuinta.Enabled = True
        checkSexta.Enabled = True
        checkSabado.Enabled = True
        checkDomingo.Enabled = True
        btnAdicionar.Enabled = True
        btnRetirar.Enabled = True
        btnTestar.Enabled = True
        checkAcessoBloqueado.Enabled = True
        checkAcessoControlado.Enabled = True
        checkAcessoLivre.Enabled = True
        GroupPesquisa.Enabled = False
    End Sub
    Private Sub btn_pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click
        ' An empty search box restores the " Busca Avançada" placeholder, leading space included,
        ' and skips the search.
        If txtPesquisa.Text = "" Then
            txtPesquisa.Text = " Busca Avançada"
            Exit Sub

        End If
        ' With index 0, rows match when the text occurs in the description (Firebird's CONTAINING)
        ' or in the code (LIKE); otherwise only the code is matched. Quotes in the search text are
        ' doubled.
        If txtfiltro.SelectedIndex = 0 Then
            sql = "select Codigo,Descricao,Feriado from CAD_ESCALADEACESSO where  CodEmpresa = '" & Strings.Left(frm_inicial.txtempresa.Text, 4) & "' and (Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' or Codigo Like '%" & Replace(txtPesquisa.Text, "'", "''") & "%') "
        Else
            sql = "select Codigo,Descricao,Feriado from CAD_ESCALADEACESSO where CodEmpresa = '" & Strings.Left(frm_inicial.txtempresa.Text, 4) & "' and Codigo Like '%" & Replace(txtPesquisa.Text, "'", "''") & "%' "
        End If
        dgvEscalasCadastradas.DataSource = retTabela(sql)
        dgvEscalasCadastradas.Columns(0).Width = 50
        dgvEscalasCadastradas.Columns(1).Width = 230
        dgvEscalasCadastradas.Columns(2).Width = 0
        dgvEscalasCadastradas.Columns(0).HeaderText = "Código"
        dgvEscalasCadastradas.Columns(1).HeaderText = "Descrição"
        dgvEscalasCadastradas.Columns(2).HeaderText = ""
        dgvEscalasCadastradas.Columns(2).Visible = False
    End Sub

    Private Sub KryptonTextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.GotFocus
        ' Clears the placeholder on focus. The text must match exactly, including the leading
        ' space.
        If txtPesquisa.Text = " Busca Avançada" Then
            txtPesquisa.Text = ""
        End If
    End Sub

    Private Sub txtpesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress
        ' Enter runs the same search as btnPesquisa. If the text is empty, carrega then reloads
        ' the full list.
        If e.KeyChar = Chr(Keys.Enter) Then
            If txtfiltro.SelectedIndex = 0 Then
                sql = "select Codigo,Descricao,Feriado from CAD_ESCALADEACESSO where  CodEmpresa = '" & Strings.Left(frm_inicial.txtempresa.Text, 4) & "' and (Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' or Codigo Like '%" & Replace(txtPesquisa.Text, "'", "''") & "%') "

            Else
                sql = "select Codigo,Descricao,Feriado from CAD_ESCALADEACESSO where CodEmpresa = '" & Strings.Left(frm_inicial.txtempresa.Text, 4) & "' and Codigo Like '%" & Replace(txtPesquisa.Text, "'", "''") & "%' "
            End If
            dgvEscalasCadastradas.DataSource = retTabela(sql)
            dgvEscalasCadastradas.Columns(0).Width = 50
            dgvEscalasCadastradas.Columns(1).Width = 230
            dgvEscalasCadastradas.Columns(2).Width = 0
            dgvEscalasCadastradas.Columns(0).HeaderText = "Código"
            dgvEscalasCadastradas.Columns(1).HeaderText = "Descrição"
            dgvEscalasCadastradas.Columns(2).HeaderText = ""
            dgvEscalasCadastradas.Columns(2).Visible = False
            If txtPesquisa.Text = "" Then
                carrega()
            End If
        End If
    End Sub

    Private Sub KryptonTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.LostFocus
        ' Restores the placeholder when the box is left empty.
        If txtPesquisa.Text = "" Then
            txtPesquisa.Text = " Busca Avançada"

        End If
    End Sub

    Private Sub txtpesquisa_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        ' Switches between no border and a FixedSingle border, with mover recording which one is
        ' shown.
        If mover = 1 Then
            mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub Groupdescricao_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Groupdescricao.Paint

    End Sub
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Calls moverForm with the form while the left button is held, then detaches itself, so
        ' the next drag needs a new MouseDown.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkEscalas.MouseMove, AddressOf arrastaFormulario
    End Sub
    Private Sub hdkEscalas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkEscalas.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removes the handler before adding it, so repeated presses never attach it more than
            ' once.
            RemoveHandler hdkEscalas.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkEscalas.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
