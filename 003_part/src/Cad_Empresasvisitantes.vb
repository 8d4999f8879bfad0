' Maintains the visiting-company records in CAD_EMPRESAS_VISITANTES. A grid lists company names
' with their codes held in a hidden second column, and selecting a row loads the full record into
' the edit fields through carregacampos. The New, Alter, Save, Cancel and Delete buttons move the
' form between a read-only browsing state (Desabilita) and an editing state (Habilita).
' Module-level state drives the flow: Funcao picks INSERT or UPDATE on save, carregagrid mutes the
' selection handler while a saved row is reselected, and EmprVisitDinamico set to "Sim" opens the
' form straight into a blank new record and closes it after saving. New codes come from the
' CODEMPRESAVISITANTE counter in Parametros, which is read before the insert and written back
' after it.
Option Explicit On

Public Class Cad_Empresasvisitantes
    ''' <summary>
    ''' Border toggle state for KryptonButton4: 1 means the border is shown. It starts at 0, so the
    ''' first click shows the border.
    ''' </summary>
    Private Mover As Integer

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Brien
    ''' becomes O''Brien. No other character is altered.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Clears the edit fields and switches to editing buttons, but unlike btnnovo_Click_1 it sets
    ''' no Funcao and leaves txtsetor and txtobservacao as they are. Cad_empresas_Load calls it
    ''' directly when EmprVisitDinamico is "Sim".
    ''' </summary>
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        txtcep.Text = ""
        txtcidade.Text = ""
        txtcnpj.Text = ""
        txtcomplemento.Text = ""
        txtcontato.Text = ""
        txtemail.Text = ""
        txtendereco.Text = ""
        txtfax.Text = ""
        txtrazaosocial.Text = ""
        txttelefone.Text = ""
        txttelefone2.Text = ""
        txtuf.Text = ""
        txtcodigo.Text = ""

        Habilita()

        btn_alterar.Enabled = False
        btn_cancelar.Enabled = True
        btn_excluir.Enabled = False
        btn_salvar.Enabled = True


    End Sub

    ''' <summary>
    ''' Funcao is set to "Alterar" before any check, so a later Save takes the UPDATE branch even
    ''' when this handler exits early.
    ''' </summary>
    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_alterar.Click

        'Verifica se existe alguma funcionáro selecionado 
        Funcao = "Alterar"
        If txtcodigo.Text = "" Then
            MsgBox("Selecione alguma Empresa Para alterar,", MsgBoxStyle.Information, "Atenção")

            Exit Sub
        End If


        ' Each empty required field ends the handler without a message, leaving the form in
        ' browsing mode.
        If txtcep.Text = "" Then
            Exit Sub
        End If
        If txtcidade.Text = "" Then
            Exit Sub
        End If


        If txtcnpj.Text = "" Then
            Exit Sub
        End If
        If txtcontato.Text = "" Then
            Exit Sub
        End If
        If txtemail.Text = "" Then
        End If

        If txtendereco.Text = "" Then
            Exit Sub
        End If

        If txtrazaosocial.Text = "" Then
            Exit Sub
        End If
        If txttelefone.Text = "" Then
            Exit Sub
        End If
        ' Locking New and the search group keeps the user on this record until Save or Cancel
        ' re-enables them.
        btnnovo.Enabled = False
        Grouppesquisa.Enabled = False
        Habilita()

        btn_alterar.Enabled = False
        btn_cancelar.Enabled = True
        btn_excluir.Enabled = False
        btn_salvar.Enabled = True
        txtrazaosocial.Focus()
    End Sub

    ''' <summary>
    ''' Validates the fields in a fixed order and stops at the first failure, focusing that field.
    ''' It then inserts or updates according to Funcao, reloads the grid, returns to browsing mode
    ''' and tries to reselect the saved row.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salvar.Click
        Dim sqlw As String
        sqlw = ""

        'verifica se existe algum campo nao preenchido


        If txtcep.Text = "" Or txtcep.Text = "     -" Or Len((Replace(txtcep.Text, " ", ""))) < 9 Then
            MsgBox("O Campo CEP não Pode Ficar em Branco", MsgBoxStyle.Exclamation, "Atenção")
            txtcep.Focus()
            Exit Sub
        End If


        ' This literal is the telephone mask with no digits typed. Plain empty text is caught by
        ' the later check on the same field.
        If txttelefone.Text = "(  )    -" Then
            MsgBox("O Campo Telefone não Pode Ficar em Branco", MsgBoxStyle.Exclamation, "Atenção")
            txttelefone.Focus()
            Exit Sub
        End If
        If txtcidade.Text = "" Then
            MsgBox("O Campo Cidade não Pode Ficar em Branco", MsgBoxStyle.Exclamation, "Atenção")
            txtcidade.Focus()
            Exit Sub
        End If


        If txtcontato.Text = "" Then
            MsgBox("O Campo Contato não Pode Ficar em Branco", MsgBoxStyle.Exclamation, "Atenção")
            txtcontato.Focus()
            Exit Sub
        End If


        If txtendereco.Text = "" Then
            MsgBox("O Campo Endereço não Pode Ficar em Branco", MsgBoxStyle.Exclamation, "Atenção")
            txtendereco.Focus()
            Exit Sub
        End If


        If txtrazaosocial.Text = "" Then
            MsgBox("O Campo Razão Social não Pode Ficar em Branco", MsgBoxStyle.Exclamation, "Atenção")
            txtrazaosocial.Focus()
            Exit Sub
        End If


        If txttelefone.Text = "" Then
            MsgBox("O Campo Telefone não Pode Ficar em Branco", MsgBoxStyle.Exclamation, "Atenção")
            txttelefone.Focus()
            Exit Sub
        End If
        ' The UF value must be non-empty and also one of the list items. Typed text that matches
        ' no item leaves SelectedIndex at -1.
        If txtuf.Text = "" Or txtuf.SelectedIndex = -1 Then
            MsgBox("O Campo UF não Pode Ficar em Branco", MsgBoxStyle.Exclamation, "Atenção")
            txtuf.Focus()
            Exit Sub

        End If


        ' Copied before the branches run. The reselect loop after the save compares each grid code
        ' with this value padded to four digits.
        Codigoatulizaempresa = txtcodigo.Text
        If Funcao = "Novo" Then
            ' VerificaRazao has already shown its message when it sets EmpresaCadastrada to 1.
            ' Exiting here keeps the form in edit mode so the name can be corrected.
            VerificaRazao()
            If EmpresaCadastrada = 1 Then
                Exit Sub
            End If


            ' This must run before the INSERT is built, because it writes the new code into
            ' txtcodigo, which the VALUES list reads.
            AumentaCodigo()

            sqlw = sqlw + " INSERT INTO CAD_EMPRESAS_VISITANTES(Razao,"
            sqlw = sqlw + " CodEmpresa,"
            sqlw = sqlw + " cnpj,"
            sqlw = sqlw + " endereco,"
            sqlw = sqlw + " cep,"
            sqlw = sqlw + " compl,"
            sqlw = sqlw + " OBSERVACAO,"


            sqlw = sqlw + " Cidade,"
            sqlw = sqlw + " UF,"
            sqlw = sqlw + " Setor,"
            sqlw = sqlw + " Telefone1,"
            sqlw = sqlw + " Telefone2,"
            sqlw = sqlw + " Fax,"
            sqlw = sqlw + " Contato,"
            sqlw = sqlw + " Email)"

            sqlw = sqlw + " VALUES ('" & EscapaSql(txtrazaosocial.Text) & "',"
            ' The code is stored zero-padded: Val("7") formats as "0007", and non-numeric text
            ' gives Val 0 and so "0000".
            sqlw = sqlw + " '" & Format(Val(txtcodigo.Text), "0000") & "',"
            sqlw = sqlw + " '" & EscapaSql(txtcnpj.Text) & "',"
            sqlw = sqlw + " '" & EscapaSql(txtendereco.Text) & "',"
            sqlw = sqlw + " '" & EscapaSql(txtcep.Text) & "',"
            sqlw = sqlw + " '" & EscapaSql(txtcomplemento.Text) & "',"
            sqlw = sqlw + " '" & EscapaSql(txtobservacao.Text) & "',"


            sqlw = sqlw + " '" & EscapaSql(txtcidade.Text) & "',   "

            ' UF is upper-cased on insert only. The UPDATE branch writes it as typed.
            sqlw = sqlw + " '" & EscapaSql(UCase(txtuf.Text)) & "',   "
            sqlw = sqlw + " '" & EscapaSql(txtsetor.Text) & "',   "
            sqlw = sqlw + " '" & EscapaSql(txttelefone.Text) & "',   "
            sqlw = sqlw + " '" & EscapaSql(txttelefone2.Text) & "',   "
            sqlw = sqlw + " '" & EscapaSql(txtfax.Text) & "',   "
            sqlw = sqlw + " '" & EscapaSql(txtcontato.Text) & "',   "
            sqlw = sqlw + " '" & EscapaSql(txtemail.Text) & "')   "


            Call ExecutarComando(sqlw)

            Call Salva_Log(frm_inicial.txtusuario.Text, "Cad. Empresas Visitantes", "Foi Inclusa um Empresa : " & txtrazaosocial.Text & " Com o Cnpj " & txtcnpj.Text)

            ' The Parametros counter is advanced to the code just used only when confirma equals 1
            ' after the insert.
            If confirma = 1 Then
                sqlw = ""
                sqlw = sqlw + " UPDATE Parametros"
                ' The statement has no WHERE clause, so every Parametros row receives the value.
                ' AumentaCodigo keeps the value of the last row it reads.
                sqlw = sqlw + " SET CODEMPRESAVISITANTE= '" & AumentaCodigoParametros & "'"
                Call ExecutarComando(sqlw)
            End If


            ' carrega o codigo

            sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao <> 'fulanobeltrano'"

            ' Rebinds the grid to the list query, which leaves out rows whose Razao equals one
            ' fixed literal. Column 1 holds CodEmpresa at zero width, so the code stays readable
            ' from the bound row without being seen.
            DataGridView1.DataSource = retTabela(sql)

            DataGridView1.Columns(0).Width = 300
            DataGridView1.Columns(1).Width = 0

            DataGridView1.Columns(0).HeaderText = "Empresa"
            DataGridView1.Columns(1).HeaderText = ""


        Else  'else if funcao = alterar


            ' The row is matched on txtcodigo exactly as it stands, without padding. This relies
            ' on txtcodigo holding the stored form, as it does when filled from the grid.
            sqlw = ""
            sqlw = sqlw + " UPDATE CAD_EMPRESAS_VISITANTES"

            sqlw = sqlw + " SET Razao = '" & EscapaSql(txtrazaosocial.Text) & "', "
            sqlw = sqlw + "     cnpj = '" & EscapaSql(txtcnpj.Text) & "', "
            sqlw = sqlw + "     endereco = '" & EscapaSql(txtendereco.Text) & "', "
            sqlw = sqlw + "     cep = '" & EscapaSql(txtcep.Text) & "', "
            sqlw = sqlw + "     compl = '" & EscapaSql(txtcomplemento.Text) & "', "
            sqlw = sqlw + "     OBSERVACAO = '" & EscapaSql(txtobservacao.Text) & "', "


            sqlw = sqlw + "     Cidade = '" & EscapaSql(txtcidade.Text) & "', "
            sqlw = sqlw + "     Setor = '" & EscapaSql(txtsetor.Text) & "', "
            sqlw = sqlw + "     UF = '" & EscapaSql(txtuf.Text) & "', "
            sqlw = sqlw + "     Telefone1 = '" & EscapaSql(txttelefone.Text) & "', "
            sqlw = sqlw + "     Telefone2 = '" & EscapaSql(txttelefone2.Text) & "', "
            sqlw = sqlw + "     Fax = '" & EscapaSql(txtfax.Text) & "', "
            sqlw = sqlw + "     Contato = '" & EscapaSql(txtcontato.Text) & "', "
            sqlw = sqlw + "     Email = '" & EscapaSql(txtemail.Text) & "' "

            sqlw = sqlw + " WHERE CodEmpresa    = '" & EscapaSql(txtcodigo.Text) & "'  "

            Call ExecutarComando(sqlw)


            Call Salva_Log(frm_inicial.txtusuario.Text, "Cad. Empresas Visitantes", "Foi Alterada Uma empreada " & txtrazaosocial.Text & " Com o CNPJ " & txtcnpj.Text)

            sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao <> 'fulanobeltrano'"

            DataGridView1.DataSource = retTabela(sql)

            DataGridView1.Columns(0).Width = 300
            DataGridView1.Columns(1).Width = 0

            DataGridView1.Columns(0).HeaderText = "Empresa"
            DataGridView1.Columns(1).HeaderText = ""

        End If

        ' The condition is constant, so this block runs after both branches.
        If 1 = 1 Then


            Desabilita()

            ' Clears the UF selection; carregacampos sets txtuf.Text again if the saved row is
            ' found below.
            txtuf.SelectedIndex = -1

            btn_alterar.Enabled = True
            btn_cancelar.Enabled = False
            btn_excluir.Enabled = True
            btn_salvar.Enabled = False
            btnnovo.Enabled = True
            Grouppesquisa.Enabled = True
            DataGridView1.Enabled = True

            'carrega o campos

            ContadorLinhas = DataGridView1.RowCount
            Contador = 0
            ' Scans the bound DataTable by row index for the saved code. A match loads the fields
            ' and exits. Falling out of the loop means no row matched.
            Do While Val(Contador) < Val(ContadorLinhas)

                If DataGridView1.RowCount = 0 Then
                    Exit Sub
                End If
                Dim objds As New DataTable

                ' The new DataTable created above is replaced by the grid's own bound table.
                objds = DataGridView1.DataSource

                ' seleciona a linha que esta posicionado o grid
                retDado = objds.Rows(Contador)

                ' Example: a Codigoatulizaempresa of "12" becomes "0012" and matches the row whose
                ' CodEmpresa is "0012".
                If retDado("CodEmpresa").ToString = Format(Val(Codigoatulizaempresa), "0000") Then
                    txtcodigo.Text = retDado("CodEmpresa").ToString
                    carregacampos()
                    ' Setting carregagrid to 1 makes the SelectionChanged handler return early, so
                    ' selecting this row does not reload or overwrite the fields just loaded.
                    carregagrid = 1

                    ' Row 0 is unselected first so that only the saved row stays highlighted.
                    DataGridView1.Rows(0).Selected = False

                    DataGridView1.Rows(Contador).Selected = True


                    carregagrid = 0

                    Exit Sub
                Else

                    Contador = Contador + 1
                End If

            Loop

            ' Reached only when no grid row matched the saved code. In dynamic mode it clears the
            ' flag and the leftover fields, then closes the form.
            If EmprVisitDinamico = "Sim" Then
                EmprVisitDinamico = String.Empty
                txtsetor.Text = ""
                txtuf.Text = ""
                Me.Close()
            End If


        End If
    End Sub

    ''' <summary>
    ''' Returns to browsing mode without reloading anything, so edited text stays visible until
    ''' another row is selected.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancelar.Click
        Desabilita()
        btn_alterar.Enabled = True
        btn_cancelar.Enabled = False
        btn_excluir.Enabled = True
        btn_salvar.Enabled = False
        btnnovo.Enabled = True
        Grouppesquisa.Enabled = True
        DataGridView1.Enabled = True

    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the row whose code is in txtcodigo, logs it, reloads the grid
    ''' and clears the fields.
    ''' </summary>
    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_excluir.Click
        Dim sqlw As String

        If MsgBox("Confirma a exclusão desta empresa selecionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção") = MsgBoxResult.No Then
            Exit Sub
        End If
        sqlw = ""
        sqlw = sqlw + " DELETE FROM CAD_EMPRESAS_VISITANTES"
        sqlw = sqlw + " WHERE CodEmpresa    = '" & EscapaSql(txtcodigo.Text) & " ' "

        Call ExecutarComando(sqlw)

        ' The log reads the name and CNPJ before the fields are cleared further down.
        Call Salva_Log(frm_inicial.txtusuario.Text, "Cad. Empresa Visitantes", "Foi Excluido a empresa " & txtrazaosocial.Text & " Com o CNPJ " & txtcnpj.Text)

        sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao <> 'fulanobeltrano'"

        DataGridView1.DataSource = retTabela(sql)

        DataGridView1.Columns(0).Width = 300
        DataGridView1.Columns(1).Width = 0

        DataGridView1.Columns(0).HeaderText = "Empresa"
        DataGridView1.Columns(1).HeaderText = ""


        Desabilita()

        btn_alterar.Enabled = True
        btn_cancelar.Enabled = False
        btn_excluir.Enabled = True
        btn_salvar.Enabled = False


        txtcodigo.Text = ""
        txtcep.Text = ""
        txtcidade.Text = ""
        txtcnpj.Text = ""
        txtcomplemento.Text = ""
        txtcontato.Text = ""
        txtemail.Text = ""
        txtendereco.Text = ""
        txtfax.Text = ""
        txtrazaosocial.Text = ""
        txttelefone.Text = ""
        txttelefone2.Text = ""
        txtuf.Text = ""

    End Sub

    Private Sub Cad_empresas_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed


        Dim A As String

        A = "teste"

    End Sub

    ''' <summary>
    ''' Clears the dynamic-mode flag and the setor/UF fields so the next opening starts in normal
    ''' browsing mode.
    ''' </summary>
    Private Sub Cad_empresas_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        EmprVisitDinamico = String.Empty
        txtsetor.Text = ""
        txtuf.Text = ""


    End Sub

    ''' <summary>
    ''' Closes and reopens the shared connection, enters browsing mode, fills the grid and reads the
    ''' code of the current row. In dynamic mode it then switches to a blank new record.
    ''' </summary>
    Private Sub Cad_empresas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call FecharBanco()
        Call AbrirBanco()


        Desabilita()

        btn_alterar.Enabled = True
        btn_cancelar.Enabled = False
        btn_excluir.Enabled = True
        btn_salvar.Enabled = False



        sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao <> 'fulanobeltrano'"

        DataGridView1.DataSource = retTabela(sql)

        DataGridView1.Columns(0).Width = 300
        DataGridView1.Columns(1).Width = 0

        DataGridView1.Columns(0).HeaderText = "Empresa"
        DataGridView1.Columns(1).HeaderText = ""

        ' Only Load hides the code column. The other reloads just set its width to 0.
        DataGridView1.Columns(1).Visible = False

        ' With no rows the handler ends here, so the fields stay empty and dynamic mode is not
        ' entered.
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If

        Dim objds As New DataTable
        Dim Contador As Integer

        ' BUSCA O CODIGO DA EMPRESA


        If EmprVisitDinamico = String.Empty Or EmprVisitDinamico = "" Then
            ' When EmprVisitDinamico is not empty, Contador keeps its default of 0 and row 0 is
            ' read. Its code is then cleared below.
            Contador = DataGridView1.CurrentRow.Index
        End If


        objds = DataGridView1.DataSource

        ' seleciona a linha que esta posicionado o grid
        retDado = objds.Rows(Contador)

        ' Only the code is set here; this handler does not call carregacampos.
        txtcodigo.Text = retDado("CodEmpresa").ToString

        If EmprVisitDinamico = "Sim" Then
            txtcodigo.Text = ""
            ' Calls the field-clearing routine directly, then forces the editing buttons and
            ' disables the grid so no row can be picked while the new company is entered.
            Call btnnovo_Click(Me, EventArgs.Empty)
            btnnovo.Enabled = False
            btn_alterar.Enabled = False
            btn_cancelar.Enabled = True
            btn_excluir.Enabled = False
            btn_salvar.Enabled = True
            DataGridView1.Enabled = False
            txtrazaosocial.Focus()
        End If


    End Sub


    ''' <summary>
    ''' Uses the current grid row index directly as the DataTable row index. This matches only while
    ''' the grid shows rows in table order. The handler below reads the bound row instead.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If


        Dim objds As New DataTable
        Dim Contador As Integer

        ' BUSCA O CODIGO DA EMPRESA

        Contador = DataGridView1.CurrentRow.Index

        objds = DataGridView1.DataSource

        ' seleciona a linha que esta posicionado o grid
        retDado = objds.Rows(Contador)

        txtcodigo.Text = retDado("CodEmpresa").ToString

        Call carregacampos()

    End Sub

    ''' <summary>
    ''' Opens its own OleDb connection, selects the record by its zero-padded code and copies every
    ''' column into the edit fields. With no matching row the fields keep their previous contents.
    ''' With several rows, the last one wins.
    ''' </summary>
    Private Sub carregacampos()

        Dim conStr As String
        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim cmd As OleDb.OleDbCommand
        Dim sql As String
        Dim ds As DataSet
        Dim dr As DataRow
        Dim dt As DataTable

        conStr = RetornaStrConexao()

        cn = New OleDb.OleDbConnection(conStr)
        cn.Open()

        ds = New DataSet
        da = New OleDb.OleDbDataAdapter

        With da

            .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")

            ' Example: txtcodigo "12" queries CodEmpresa = '0012'.
            sql = "Select * from CAD_EMPRESAS_VISITANTES where CodEmpresa  = '" & Format(Val(txtcodigo.Text), "0000") & "'"


            cmd = New OleDb.OleDbCommand(sql, cn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd

            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        ' dt is still read after the DataSet is disposed and the connection is closed; the filled
        ' table keeps its rows.
        dt = ds.Tables(0)
        ds.Dispose()
        cn.Close()

        For Each dr In dt.Rows

            txtcep.Text = dr("cep").ToString
            txtcidade.Text = dr("Cidade").ToString

            txtcnpj.Text = dr("cnpj").ToString
            txtcomplemento.Text = dr("Compl").ToString
            txtcontato.Text = dr("Contato").ToString
            txtsetor.Text = dr("Setor").ToString
            txtemail.Text = dr("Email").ToString
            txtendereco.Text = dr("endereco").ToString
            txtfax.Text = dr("Fax").ToString
            txtrazaosocial.Text = dr("Razao").ToString
            txttelefone.Text = dr("Telefone1").ToString
            txttelefone2.Text = dr("Telefone2").ToString
            txtuf.Text = dr("UF").ToString
            txtobservacao.Text = dr("OBSERVACAO").ToString


        Next


    End Sub


    ''' <summary>
    ''' Reads every Parametros row, and the last row's CODEMPRESAVISITANTE becomes the current
    ''' value. It adds one and puts the result into txtcodigo padded to four digits.
    ''' AumentaCodigoParametros keeps the incremented value for the counter update in
    ''' btn_salvar_Click.
    ''' </summary>
    Private Sub AumentaCodigo()
        Dim conStr As String
        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim cmd As OleDb.OleDbCommand
        Dim sql As String
        Dim ds As DataSet
        Dim dr As DataRow
        Dim dt As DataTable


        conStr = RetornaStrConexao()

        cn = New OleDb.OleDbConnection(conStr)
        cn.Open()

        ds = New DataSet
        da = New OleDb.OleDbDataAdapter

        With da

            .TableMappings.Add("Table", "Parametros")

            sql = "Select * from Parametros "


            cmd = New OleDb.OleDbCommand(sql, cn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd

            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        dt = ds.Tables(0)
        ds.Dispose()
        cn.Close()


        For Each dr In dt.Rows


            AumentaCodigoParametros = Format(Val(dr("CODEMPRESAVISITANTE").ToString), "0000")


        Next

        ' Example: a stored counter of 41 becomes 42, and txtcodigo shows "0042". With no
        ' Parametros rows, the previous value of AumentaCodigoParametros is incremented instead.
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        txtcodigo.Text = Format(Val(AumentaCodigoParametros), "0000")


    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the same substring search on Razao as btn_pesquisa_Click and the Enter key. Unlike the
    ''' list query, it does not leave out the fixed Razao literal.
    ''' </summary>
    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao CONTAINING '" & EscapaSql(txtpesquisa.Text) & "'"

        DataGridView1.DataSource = retTabela(sql)

        DataGridView1.Columns(0).Width = 300
        DataGridView1.Columns(1).Width = 0

        DataGridView1.Columns(0).HeaderText = "Empresa"
        DataGridView1.Columns(1).HeaderText = ""
    End Sub

    ''' <summary>
    ''' Setting Funcao to "Novo" is what sends the next Save into the INSERT branch. The code field
    ''' is left empty until Save fills it through AumentaCodigo.
    ''' </summary>
    Private Sub btnnovo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnovo.Click


        Funcao = "Novo"

        btnnovo.Enabled = False
        Grouppesquisa.Enabled = False
        Habilita()
        btn_alterar.Enabled = False
        btn_cancelar.Enabled = True
        btn_excluir.Enabled = False
        btn_salvar.Enabled = True

        'limpa campos

        txtcodigo.Text = ""

        txtcep.Text = ""
        txtcidade.Text = ""
        txtsetor.Text = ""
        txtobservacao.Text = ""
        txtcnpj.Text = ""
        txtcomplemento.Text = ""
        txtcontato.Text = ""
        txtemail.Text = ""
        txtendereco.Text = ""
        txtfax.Text = ""
        txtrazaosocial.Text = ""
        txttelefone.Text = ""
        txttelefone2.Text = ""
        txtuf.Text = ""

        txtrazaosocial.Focus()

    End Sub

    ''' <summary>
    ''' Whichever listed field gets focus, every edit field has its whole text selected, so typing
    ''' replaces the content of the focused one.
    ''' </summary>
    Private Sub txtrazaosocial_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcep.GotFocus, txtcnpj.GotFocus, txtrazaosocial.GotFocus, txtrazaosocial.GotFocus, txttelefone.GotFocus, txttelefone2.GotFocus, txtfax.GotFocus, txtendereco.GotFocus, txtcomplemento.GotFocus, txtcidade.GotFocus, txtcontato.GotFocus, txtemail.GotFocus, txtemail.GotFocus

        txtrazaosocial.SelectAll()

        txtcep.SelectAll()
        txtcidade.SelectAll()
        txtcnpj.SelectAll()
        txtcomplemento.SelectAll()
        txtcontato.SelectAll()
        txtemail.SelectAll()
        txtemail.SelectAll()
        txtendereco.SelectAll()
        txtfax.SelectAll()
        txtrazaosocial.SelectAll()
        txttelefone.SelectAll()
        txttelefone2.SelectAll()
        txtuf.SelectAll()

    End Sub

    ''' <summary>
    ''' Loads every company row and compares each Razao with txtrazaosocial by plain string
    ''' equality. It shows a message for each match and leaves EmpresaCadastrada at 1 if any row
    ''' matched. The reset to 0 first stops an earlier result from lingering.
    ''' </summary>
    Private Sub VerificaRazao()

        Dim conStr As String
        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim cmd As OleDb.OleDbCommand
        Dim sql As String
        Dim ds As DataSet
        Dim dr As DataRow
        Dim dt As DataTable

        conStr = RetornaStrConexao()

        cn = New OleDb.OleDbConnection(conStr)
        cn.Open()

        ds = New DataSet
        da = New OleDb.OleDbDataAdapter

        With da

            .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")

            sql = "Select * from CAD_EMPRESAS_VISITANTES"

            cmd = New OleDb.OleDbCommand(sql, cn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd

            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        dt = ds.Tables(0)
        ds.Dispose()
        cn.Close()

        EmpresaCadastrada = 0
        For Each dr In dt.Rows


            If txtrazaosocial.Text = dr("Razao").ToString Then

                MsgBox("Empresa ja cadastrada , Esta razão social ja foi cadastrada para outra empresa !", MsgBoxStyle.Information, "Atenção")
                EmpresaCadastrada = 1
            End If


        Next

    End Sub

    ''' <summary>
    ''' Fills the whole form with a horizontal gradient from WhiteSmoke to LightBlue on each paint,
    ''' and disposes the brush afterwards.
    ''' </summary>
    Private Sub Cad_Empresasvisitantes_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim Rec As Rectangle
        Rec = New Rectangle(0, 0, Me.Width, Me.Height)

        Dim Brush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(Rec, Color.WhiteSmoke, Color.LightBlue, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(Brush, Rec)
        Brush.Dispose()

    End Sub

    ''' <summary>
    ''' The rectangle is sized from the form, not the tab page, so each page is painted with a
    ''' gradient that spans the form's width.
    ''' </summary>
    Private Sub TabPage1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPage1.Paint, TabPage2.Paint

        Dim Rec As Rectangle
        Rec = New Rectangle(0, 0, Me.Width, Me.Height)

        Dim Brush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(Rec, Color.WhiteSmoke, Color.LightBlue, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(Brush, Rec)
        Brush.Dispose()

    End Sub

    ''' <summary>
    ''' Returns early on an empty grid. Otherwise it loads the code of the clicked row and fills the
    ''' fields from the database.
    ''' </summary>
    Private Sub KryptonDataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If

        ' BUSCA O CODIGO DA EMPRESA

        ' The data row is taken from the clicked grid row itself, so the grid's sort order does
        ' not matter.

        ' seleciona a linha que esta posicionado o grid
        retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row

        txtcodigo.Text = retDado("CodEmpresa").ToString

        Call carregacampos()


    End Sub


    ''' <summary>
    ''' Also fires during data binding and programmatic selection. It returns early while
    ''' btn_salvar_Click has carregagrid set to 1, so that the saved row's fields are kept.
    ''' </summary>
    Private Sub KryptonDataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged

        If carregagrid = 1 Then
            Exit Sub
        End If


        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If

        ' BUSCA O CODIGO DA EMPRESA

        ' seleciona a linha que esta posicionado o grid
        retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row

        txtcodigo.Text = retDado("CodEmpresa").ToString

        ' In dynamic mode a selection must not load an existing record into the blank new-record
        ' form, so the code is cleared and focus returns to the company name.
        If EmprVisitDinamico = String.Empty Or EmprVisitDinamico = "" Then

            Call carregacampos()


        Else
            txtcodigo.Text = ""
            txtrazaosocial.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Makes all fifteen edit fields read-only for browsing. Habilita reverses exactly the same
    ''' set, including the code field.
    ''' </summary>
    Private Sub Desabilita()
        txtcodigo.Enabled = False
        txtrazaosocial.Enabled = False
        txtcnpj.Enabled = False
        txtendereco.Enabled = False
        txtcep.Enabled = False
        txtcomplemento.Enabled = False
        txtcidade.Enabled = False
        txtuf.Enabled = False
        txttelefone.Enabled = False
        txttelefone2.Enabled = False
        txtfax.Enabled = False
        txtcontato.Enabled = False

        txtsetor.Enabled = False
        txtemail.Enabled = False
        txtobservacao.Enabled = False

    End Sub
    Private Sub Habilita()
        txtcodigo.Enabled = True
        txtrazaosocial.Enabled = True
        txtcnpj.Enabled = True
        txtendereco.Enabled = True
        txtcep.Enabled = True
        txtcomplemento.Enabled = True
        txtcidade.Enabled = True
        txtuf.Enabled = True
        txttelefone.Enabled = True
        txttelefone2.Enabled = True
        txtfax.Enabled = True
        txtcontato.Enabled = True
        txtsetor.Enabled = True
        txtemail.Enabled = True
        txtobservacao.Enabled = True
    End Sub

    ''' <summary>
    ''' Replaces the grid contents with companies whose Razao contains the search text. The fields
    ''' already loaded are left untouched.
    ''' </summary>
    Private Sub btn_pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pesquisa.Click
        sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao CONTAINING '" & EscapaSql(txtpesquisa.Text) & "'"

        DataGridView1.DataSource = retTabela(sql)

        DataGridView1.Columns(0).Width = 300
        DataGridView1.Columns(1).Width = 0

        DataGridView1.Columns(0).HeaderText = "Empresa"
        DataGridView1.Columns(1).HeaderText = ""

    End Sub

    ''' <summary>
    ''' " Busca Avançada", with its leading space, is placeholder text. It is removed on focus only
    ''' when it is still unchanged.
    ''' </summary>
    Private Sub KryptonTextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.GotFocus
        If txtpesquisa.Text = " Busca Avançada" Then
            txtpesquisa.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Chr(13) is the Enter key, which runs the same search as the search button.
    ''' </summary>
    Private Sub txtpesquisa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpesquisa.KeyPress
        If e.KeyChar = Chr(13) Then
            sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao CONTAINING '" & EscapaSql(txtpesquisa.Text) & "'"

            DataGridView1.DataSource = retTabela(sql)

            DataGridView1.Columns(0).Width = 300
            DataGridView1.Columns(1).Width = 0

            DataGridView1.Columns(0).HeaderText = "Empresa"
            DataGridView1.Columns(1).HeaderText = ""

        End If
    End Sub

    ''' <summary>
    ''' Restores the placeholder whenever the search box loses focus while empty.
    ''' </summary>
    Private Sub KryptonTextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.LostFocus
        If txtpesquisa.Text = "" Then
            txtpesquisa.Text = " Busca Avançada"
        End If
    End Sub

    Private Sub KryptonTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged

    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click

        ' Each click flips between no border and a fixed single border.
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = FormBorderStyle.FixedSingle


        End If

    End Sub


    ''' <summary>
    ''' Clears the dynamic-mode flag and the code, setor and UF fields before closing. FormClosing
    ''' and FormClosed clear the flag again on every close path.
    ''' </summary>
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        EmprVisitDinamico = String.Empty
        txtcodigo.Text = ""
        txtsetor.Text = ""
        txtuf.Text = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the flag however the form is closed, so a dynamic opening never carries over to the
    ''' next one.
    ''' </summary>
    Private Sub Cad_Empresasvisitantes_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        EmprVisitDinamico = String.Empty
    End Sub
End Class
