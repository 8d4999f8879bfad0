Imports System.Data.OleDb
Partial Public Class Cad_Senhas


    ''' <summary>
    ''' Mover holds the border state flipped by the title-bar button: 0 means borderless, 1 means a
    ''' fixed single border. teste and test receive row counts from Teste1 and Teste2. The save
    ''' handler also reads teste before it updates the code counter.
    ''' </summary>
    Private Mover, teste, test As Integer
    ''' <summary>
    ''' Mode of the current edit: "Incluir" is set by the new button and "Alterar" by the edit
    ''' button. btnSalvar_Click branches on it to choose INSERT or UPDATE and to pick which login
    ''' check runs. It keeps its last value after a save or a cancel.
    ''' </summary>
    Private funcao As String
    ''' <summary>
    ''' Password shown when editing began. btnAlterar_Click captures it and each save clears it, so
    ''' the save handler can tell whether the user left the password unchanged.
    ''' </summary>
    Private SenhaCadastrada As String
    ''' <summary>
    ''' Number of rows with the typed login, filled by VerificaLoginExistente; 0 means the login is
    ''' free for a new record.
    ''' </summary>
    Private LoginCadastrado As Integer


    ''' <summary>
    ''' Puts the form in insert mode. The next code is proposed into txtcodigo before the other
    ''' fields are cleared, and txtcodigo is left filled because the save handler only validates and
    ''' writes while it is non-empty.
    ''' </summary>
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        funcao = "Incluir"

        AumentaCodigo()
        ' Edit, delete and access buttons stay off until save or cancel. The grid is disabled so a
        ' cell click cannot load another record over the new entry.
        btnExcluir.Enabled = False
        btnAlterar.Enabled = False
        btn_Acessos.Enabled = False
        txtNome.Focus()
        gpbCadSenha.Enabled = True
        btnNovo.Enabled = False
        btnSalvar.Enabled = True
        btnCancelar.Enabled = True
        txtCpf.Text = ""
        txtLogin.Text = ""
        txtNome.Text = ""
        txtSenha.Text = ""
        txtConfirmaSenha.Text = ""
        txtNome.Focus()
        dgvSenhasCadastradas.Enabled = False
    End Sub
    ''' <summary>
    ''' CPF strings made of one repeated digit. ValidaCPF refuses any input equal to one of them,
    ''' since such strings would otherwise satisfy the check-digit arithmetic.
    ''' </summary>
    Private dadosArray() As String = {"11111111111", "22222222222", "33333333333", "44444444444", "55555555555", "66666666666", "77777777777", "88888888888", "99999999999"}

    ''' <summary>
    ''' Validates in a fixed order (name, CPF filled, CPF digits, login, password, confirmation,
    ''' equality) and stops at the first failure with a message and focus on that field. When all
    ''' pass, it logs and writes the record, returns the buttons to browse mode and reloads the
    ''' grid.
    ''' </summary>
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click

        Dim varSql As String
        'Preencher senha
        If funcao = "Alterar" Then
            ' CellClick fills the password but not the confirmation box. An unchanged password is
            ' therefore copied into confirmation so an edit passes the equality check without
            ' retyping.
            If SenhaCadastrada = txtSenha.Text Then
                txtConfirmaSenha.Text = txtSenha.Text
            End If
            ' Verifica se o login pertence a outro cadastro
            If LoginEmUsoPorOutro() Then
                MsgBox("Este Login: " & txtLogin.Text & " já está sendo utilizado. Por favor, escolha outro.", MsgBoxStyle.Information, "Atenção")
                txtLogin.Focus()
                Exit Sub
            End If
        ElseIf funcao = "Incluir" Then

            ' Verifica se existe o login 
            VerificaLoginExistente()
            If LoginCadastrado >= 1 Then
                MsgBox("Este Login: " & txtLogin.Text & " já está sendo utilizado. Por favor, escolha outro.", MsgBoxStyle.Information, "Atenção")
                txtLogin.Focus()
                Exit Sub
            ElseIf LoginCadastrado = 0 Then
                ' Tudo ok.Pode incluir este login.
            End If


        End If
        ' Reset here so a count from this attempt cannot carry into a later one.
        LoginCadastrado = 0
        ' With no code, the whole validation and write are skipped and only the grid is reloaded
        ' below.
        If txtcodigo.Text <> "" Then
            ' Verifica se esta preenchido o campo nome.
            If txtNome.Text <> "" Then
                ' Verifica se esta preenchido o campo cpf.
                If txtCpf.Text <> "   -   -   -" Then
                    ' ValidaCPF strips dots and dashes itself, so the formatted text is passed as
                    ' typed.
                    If ValidaCPF(txtCpf.Text) = True Then
                        ' Verifica se esta preenchido o campo login.
                        If txtLogin.Text <> "" Then
                            ' Verifica se esta preenchido o campo senha.
                            If txtSenha.Text <> "" Then
                                ' verificar se campo senha e confirmar estão preenchidos corretamente

                                If txtConfirmaSenha.Text <> "" Then
                                    ' verificar os dois campos são iguais.
                                    If txtSenha.Text = txtConfirmaSenha.Text Then
                                        varSql = ""
                                        ' Tudo Preenchidas Corretamente 

                                        If txtcodigo.Text = "" Then
                                            AumentaCodigo()
                                        End If

                                        ' Montar o Comando de Inclusão

                                        If funcao = "Incluir" Then
                                            ' The log entry, with the logged-in user name from the
                                            ' main form, is written before the INSERT runs.
                                            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Senhas", "Foi Inclusa uma nova senha para  " & txtLogin.Text & "Com o Documento " & txtCpf.Text)

                                            ' Column list and VALUES list match by position. Nome,
                                            ' Codigo, CPF, Login and Senha come first, then 32
                                            ' permission columns, each given 'S', so a new user
                                            ' starts with every one of these flags set. A column
                                            ' added here needs a matching value below.
                                            varSql = ""
                                            varSql = varSql & " INSERT INTO Cad_Senhas(Nome,"
                                            varSql = varSql & " Codigo,"
                                            varSql = varSql & " CPF,"
                                            varSql = varSql & " Login,"
                                            varSql = varSql & " Senha, "
                                            varSql = varSql & "Cad_Empresas, "
                                            varSql = varSql & "Cad_Feriados, "
                                            varSql = varSql & "Cad_Escalas, "
                                            varSql = varSql & "Cad_Setores, "
                                            varSql = varSql & "Cad_Cartoes, "
                                            varSql = varSql & "Cad_Funcionarios, "
                                            varSql = varSql & "Cad_EmpresasVisitantes, "
                                            varSql = varSql & "Cad_Visitantes, "
                                            varSql = varSql & "Cad_Senhas, "
                                            varSql = varSql & "Cad_Refeitorio, "
                                            varSql = varSql & "Cad_GrupoEquipamentos, "
                                            varSql = varSql & "Cad_IncAltEquipamentos, "
                                            varSql = varSql & "Cad_Rota, "
                                            varSql = varSql & "Rel_Monitoramento, "
                                            varSql = varSql & "Rel_Cadastrais, "
                                            varSql = varSql & "Rel_Visitantes, "
                                            varSql = varSql & "Rel_Crachas, "
                                            varSql = varSql & "Rel_Refeitorio, "
                                            varSql = varSql & "Util_Opcoes, "
                                            varSql = varSql & "Util_Log, "
                                            varSql = varSql & "Util_ImpCartoesTopAcesso, "
                                            varSql = varSql & "Configuracoes, "
                                            varSql = varSql & "ExportarBilhetes, "
                                            varSql = varSql & "TodosCadastros, "
                                            varSql = varSql & "TodosEquipamentos, "
                                            varSql = varSql & "TodosRelatorios, "
                                            varSql = varSql & "TodosUtil, "
                                            varSql = varSql & "TodasOpcoes, "
                                            varSql = varSql & "ManutencaoBio, "
                                            varSql = varSql & "BaixaBalanca,"
                                            varSql = varSql & "ExBioEquip,"
                                            varSql = varSql & "ExBioBD) "

                                            ' Single quotes are doubled so each text value stays
                                            ' inside its SQL literal. The login is stored
                                            ' upper-cased, which is why both login checks compare
                                            ' against UCase of the typed text.
                                            varSql = varSql & "VALUES ('" & txtNome.Text.Replace("'", "''") & "', "
                                            varSql = varSql & "'" & txtcodigo.Text.Replace("'", "''") & "', "
                                            varSql = varSql & "'" & txtCpf.Text.Replace("'", "''") & "', "
                                            varSql = varSql & "'" & UCase(txtLogin.Text).Replace("'", "''") & "', "
                                            varSql = varSql & "'" & txtSenha.Text.Replace("'", "''") & "', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S', "
                                            varSql = varSql & "'S')"
                                            ExecutarComando(varSql)

                                            ' When teste is 0 and confirma is 1, the Parametros
                                            ' counter is set to the code just used, last set by
                                            ' AumentaCodigo. The next AumentaCodigo then proposes
                                            ' the following code: a counter of "7" gives code 8
                                            ' here and 9 next time.
                                            If teste = 0 Then
                                                If confirma = 1 Then
                                                    varSql = ""
                                                    varSql = varSql & " UPDATE Parametros"
                                                    varSql = varSql & " SET Senha= '" & AumentaCodigoParametros & "'"
                                                    ExecutarComando(varSql)
                                                End If


                                            End If


                                        ElseIf funcao = "Alterar" Then

                                            ' Rewrites name, CPF, login and password of the row
                                            ' whose Codigo matches. The code itself and the
                                            ' permission columns are left untouched.
                                            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Senhas", "Foi Alterada uma senha para  " & txtLogin.Text & "Com o Documento " & txtCpf.Text)

                                            varSql = ""
                                            varSql = varSql & "Update Cad_Senhas "
                                            varSql = varSql & "set Nome = '" & txtNome.Text.Replace("'", "''") & "', "
                                            varSql = varSql & "CPF = '" & txtCpf.Text.Replace("'", "''") & "', "
                                            varSql = varSql & "Login = '" & txtLogin.Text.Replace("'", "''") & "', "
                                            varSql = varSql & "Senha = '" & txtSenha.Text.Replace("'", "''") & "' "

                                            varSql = varSql & "where Codigo = '" & txtcodigo.Text.Replace("'", "''") & "'"
                                            ExecutarComando(varSql)
                                        End If
                                        ' After a successful write the form returns to browse
                                        ' mode. txtcodigo is cleared further down, after the grid
                                        ' reload.
                                        varSql = ""
                                        gpbCadSenha.Enabled = False
                                        btnNovo.Enabled = True
                                        btnSalvar.Enabled = False
                                        btnCancelar.Enabled = False
                                        btnExcluir.Enabled = True
                                        btnAlterar.Enabled = True
                                        txtCpf.Text = ""
                                        txtLogin.Text = ""
                                        txtNome.Text = ""
                                        txtSenha.Text = ""
                                        txtConfirmaSenha.Text = ""
                                    Else

                                        ' A mismatch leaves every field as typed, so the user can
                                        ' correct it and save again.
                                        MsgBox("O campo Senha e Confirmar não estão iguais.", MsgBoxStyle.Information, "Atenção")
                                        Exit Sub
                                    End If
                                Else

                                    MsgBox("O campo Confirmar deve ser preenchido corretamente.", MsgBoxStyle.Information, "Atenção")
                                    txtConfirmaSenha.Focus()
                                    Exit Sub
                                End If


                            Else
                                MsgBox("O campo Senha deve ser preenchido corretamente.", MsgBoxStyle.Information, "Atenção")
                                txtSenha.Focus()
                                Exit Sub
                                ' Retornando o foco, caso não esteja preenchido 
                            End If
                        Else
                            MsgBox("O campo Login deve ser preenchido corretamente.", MsgBoxStyle.Information, "Atenção")
                            txtLogin.Focus()
                            Exit Sub
                            ' Retornando o foco, caso não esteja preenchido        
                        End If
                    Else
                        MsgBox("O CPF digitado não é válido.", MsgBoxStyle.Information, "Atenção")
                        txtCpf.Focus()
                        Exit Sub
                        ' Retornando o foco, caso CPF não seja valido
                    End If
                Else
                    MsgBox("O campo CPF deve ser preenchido corretamente.", MsgBoxStyle.Information, "Atenção")
                    txtCpf.Focus()
                    Exit Sub
                    ' Retornando o foco, caso CPF não esteja preenchido corretamente.
                End If

            Else
                ' Aviso de preenchimento e retornando o foco.
                MsgBox("O campo Nome deve ser preenchido corretamente.", MsgBoxStyle.Information, "Atenção")
                txtNome.Focus()
                Exit Sub
            End If
        End If

        ' Reloads the grid from the table so the new or changed row appears. This also runs when
        ' txtcodigo was empty and nothing was written.
        sql = "select Codigo,Nome,cpf,login,senha from CAD_SENHAS"
        ' The widths, headers and visibility below are reapplied after each rebinding, here, in
        ' Load and after delete.
        dgvSenhasCadastradas.DataSource = BD.retTabela(sql)

        dgvSenhasCadastradas.Columns.Item(0).Width = 50
        dgvSenhasCadastradas.Columns.Item(1).Width = 190
        ' CPF, login and password stay in the bound table but are hidden, because CellClick reads
        ' them from the underlying row to fill the form.
        dgvSenhasCadastradas.Columns.Item(2).Width = 0
        dgvSenhasCadastradas.Columns.Item(3).Width = 0
        dgvSenhasCadastradas.Columns.Item(4).Width = 0


        dgvSenhasCadastradas.Columns(0).HeaderText = "Código"
        dgvSenhasCadastradas.Columns(1).HeaderText = "Nome"
        dgvSenhasCadastradas.Columns(2).HeaderText = ""
        dgvSenhasCadastradas.Columns(3).HeaderText = ""
        dgvSenhasCadastradas.Columns(4).HeaderText = ""

        dgvSenhasCadastradas.Columns(2).Visible = False
        dgvSenhasCadastradas.Columns(3).Visible = False
        dgvSenhasCadastradas.Columns(4).Visible = False

        ' Clearing the code makes Alterar and Excluir require a fresh grid selection. Clearing
        ' SenhaCadastrada keeps the next edit from comparing against this password.
        txtcodigo.Text = ""
        dgvSenhasCadastradas.Enabled = True
        SenhaCadastrada = ""
    End Sub

    ''' <summary>
    ''' Abandons an insert or edit without writing anything. All fields, including the code, are
    ''' cleared and the buttons return to browse mode.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        txtcodigo.Text = ""
        txtCpf.Text = ""
        txtLogin.Text = ""
        txtNome.Text = ""
        txtSenha.Text = ""
        txtConfirmaSenha.Text = ""
        gpbCadSenha.Enabled = False
        btnNovo.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnAlterar.Enabled = True
        btnExcluir.Enabled = True

        dgvSenhasCadastradas.Enabled = True
    End Sub

    Private Sub Cad_Senhas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    ''' <summary>
    ''' Reopens the shared connection by closing and then opening it. It loads users ordered by code
    ''' with only code and name visible, and starts with the entry box and the save and cancel
    ''' buttons disabled.
    ''' </summary>
    Private Sub Cad_Senhas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FecharBanco()
        AbrirBanco()
        sql = "select Codigo,Nome,cpf,login,senha from CAD_SENHAS order by Codigo"

        dgvSenhasCadastradas.DataSource = BD.retTabela(sql)

        dgvSenhasCadastradas.Columns.Item(0).Width = 50
        dgvSenhasCadastradas.Columns.Item(1).Width = 190
        dgvSenhasCadastradas.Columns.Item(2).Width = 0
        dgvSenhasCadastradas.Columns.Item(3).Width = 0
        dgvSenhasCadastradas.Columns.Item(4).Width = 0


        dgvSenhasCadastradas.Columns(0).HeaderText = "Código"
        dgvSenhasCadastradas.Columns(1).HeaderText = "Nome"
        dgvSenhasCadastradas.Columns(2).HeaderText = ""
        dgvSenhasCadastradas.Columns(3).HeaderText = ""
        dgvSenhasCadastradas.Columns(4).HeaderText = ""

        dgvSenhasCadastradas.Columns(2).Visible = False
        dgvSenhasCadastradas.Columns(3).Visible = False
        dgvSenhasCadastradas.Columns(4).Visible = False


        gpbCadSenha.Enabled = False
        btnNovo.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
    End Sub

    ''' <summary>
    ''' Proposes the next user code. It reads the Parametros rows with a non-empty Senha, keeps the
    ''' Senha value of the last row returned, adds one and writes the result into txtcodigo.
    ''' </summary>
    Private Sub AumentaCodigo()

        Dim StrConecao As String

        StrConecao = funcoes.RetornaStrConexao

        Dim conexao As OleDbConnection = New OleDbConnection(StrConecao)
        conexao.Open()

        Dim ds As DataSet = New DataSet
        Dim da As OleDbDataAdapter = New OleDbDataAdapter

        Dim sql As String
        ' Senha in Parametros holds the last code handed out. Teste2 resets it to "0" when the
        ' user table is empty, so the next code becomes 1.
        sql = "Select * from Parametros where Senha<> ''"

        Dim cmd As OleDbCommand = New OleDbCommand(sql, conexao)
        cmd.CommandType = CommandType.Text
        With da
            .TableMappings.Add("Table", "Parametros")
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt = ds.Tables(0)
        ds.Dispose()
        conexao.Close()

        ' If several rows match, each pass overwrites the value, so the last row read wins. If
        ' none match, whatever AumentaCodigoParametros already held is incremented instead.
        For Each r As DataRow In dt.Rows
            AumentaCodigoParametros = r.Item("SENHA").ToString
        Next
        ' The stored text is treated as a number here, so a stored "12" puts 13 into txtcodigo.
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        txtcodigo.Text = AumentaCodigoParametros
    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the selected grid row into the form through its bound DataRowView, including the
    ''' hidden CPF, login and password columns. The confirmation box is not filled.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSenhasCadastradas.CellClick

        ' An empty grid has no current row, so the handler stops before CurrentRow is used.
        If dgvSenhasCadastradas.RowCount = 0 Then
            Exit Sub
        End If

        ' The row is kept in funcoes.retDado, state shared outside this form, and the text boxes
        ' are filled from it by column name.
        funcoes.retDado = CType(dgvSenhasCadastradas.CurrentRow.DataBoundItem, DataRowView).Row
        txtcodigo.Text = funcoes.retDado("Codigo").ToString

        txtNome.Text = funcoes.retDado("Nome").ToString
        txtCpf.Text = funcoes.retDado("CPF").ToString
        txtLogin.Text = funcoes.retDado("Login").ToString
        txtSenha.Text = funcoes.retDado("Senha").ToString

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSenhasCadastradas.CellContentClick

    End Sub

    ''' <summary>
    ''' Deletes the row whose code is in txtcodigo after a yes/no confirmation, logging the login
    ''' and CPF first. Whatever the answer, the grid is then reloaded and the fields cleared.
    ''' </summary>
    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click

        If txtcodigo.Text <> "" Then

            If MsgBox("Deseja realmente excluir está senha?", MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.Yes Then
                Salva_Log(frm_inicial.txtusuario.Text, "Cad. Senhas", "Foi Excluido o Login da pessoa  " & txtLogin.Text & " Com o Documento " & txtCpf.Text)

                ExecutarComando(" Delete from CAD_SENHAS where Codigo = '" & txtcodigo.Text.Replace("'", "''") & "' ")
            End If

        Else
            MsgBox("Selecione um cadastro para excluir.", MsgBoxStyle.Information, "Atenção")
        End If

        ' The reload and clearing run even when nothing was deleted, so declining the confirmation
        ' also drops the current selection.
        sql = "select Codigo,Nome,cpf,login,senha from CAD_SENHAS order by Codigo"
        dgvSenhasCadastradas.DataSource = BD.retTabela(sql)


        dgvSenhasCadastradas.Columns.Item(0).Width = 50
        dgvSenhasCadastradas.Columns.Item(1).Width = 190
        dgvSenhasCadastradas.Columns.Item(2).Width = 0
        dgvSenhasCadastradas.Columns.Item(3).Width = 0
        dgvSenhasCadastradas.Columns.Item(4).Width = 0


        dgvSenhasCadastradas.Columns(0).HeaderText = "Código"
        dgvSenhasCadastradas.Columns(1).HeaderText = "Nome"
        dgvSenhasCadastradas.Columns(2).HeaderText = ""
        dgvSenhasCadastradas.Columns(3).HeaderText = ""
        dgvSenhasCadastradas.Columns(4).HeaderText = ""

        dgvSenhasCadastradas.Columns(2).Visible = False
        dgvSenhasCadastradas.Columns(3).Visible = False
        dgvSenhasCadastradas.Columns(4).Visible = False

        ' The cleared code below means a second delete needs a new grid click first.
        dgvSenhasCadastradas.Columns(0).Selected = True
        txtcodigo.Text = ""
        txtNome.Text = ""
        txtCpf.Text = ""
        txtLogin.Text = ""
        txtSenha.Text = ""
        txtConfirmaSenha.Text = ""

    End Sub

    ''' <summary>
    ''' Each click flips Mover and the border: from 0 it shows a fixed single border, from 1 it
    ''' removes the border.
    ''' </summary>
    Private Sub hdkSenhas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBarra.Click

        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = FormBorderStyle.FixedSingle

        End If

    End Sub

    ''' <summary>
    ''' Close raises FormClosing, whose handler here does nothing.
    ''' </summary>
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Opens the access screen as a child of the main MDI form. The edit button enables this button
    ''' and the new button disables it.
    ''' </summary>
    Private Sub btn_Acessos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Acessos.Click
        frmLiberarAcessos.MdiParent = frm_inicial
        frmLiberarAcessos.Show()
    End Sub

    ''' <summary>
    ''' Enters edit mode for the record loaded by a grid click. Without a code nothing is unlocked
    ''' and the user is asked to select one.
    ''' </summary>
    Private Sub btnAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        ' Cleared first, so a refused selection keeps no password from an earlier edit.
        SenhaCadastrada = ""
        funcao = "Alterar"
        If txtcodigo.Text <> "" Then
            dgvSenhasCadastradas.Enabled = False
            gpbCadSenha.Enabled = True
            ' The code box stays locked during an edit because the UPDATE finds the row by that
            ' code.
            txtcodigo.Enabled = False
            txtNome.Enabled = True
            txtConfirmaSenha.Enabled = True
            txtCpf.Enabled = True
            txtLogin.Enabled = True
            txtSenha.Enabled = True
            btn_Acessos.Enabled = True
            btnSalvar.Enabled = True
            btnCancelar.Enabled = True
            btnAlterar.Enabled = False
            btnNovo.Enabled = False
            btnExcluir.Enabled = False

            ' Remembers the loaded password for the unchanged-password shortcut in
            ' btnSalvar_Click.
            SenhaCadastrada = txtSenha.Text
        Else
            MsgBox("Selecione um cadastro para alterar", MsgBoxStyle.Information, "Atenção")
        End If
    End Sub

    ''' <summary>
    ''' Counts rows whose Codigo equals txtcodigo and stores the count in teste; 0 means the code is
    ''' not in use yet.
    ''' </summary>
    Private Sub Teste1()
        ' Verificar Se a senha já esta cadastrada ou não
        Dim StringDeConexao As String

        StringDeConexao = funcoes.RetornaStrConexao

        Dim conexao As OleDbConnection = New OleDbConnection(strConn)
        conexao.Open()

        Dim dsSenha As DataSet = New DataSet
        Dim daSenha As OleDbDataAdapter = New OleDbDataAdapter

        Dim sqlSenha As String
        sqlSenha = "Select count(*) from Cad_Senhas where Codigo = '" & txtcodigo.Text.Replace("'", "''") & "'"

        Dim cmdSenha As OleDbCommand = New OleDbCommand(sqlSenha, conexao)
        cmdSenha.CommandType = CommandType.Text
        With daSenha
            .TableMappings.Add("Table", "Cad_Senhas")
            .SelectCommand = cmdSenha
            .Fill(dsSenha)
            .Dispose()
        End With
        dsSenha.AcceptChanges()
        Dim dtSenha = dsSenha.Tables(0)
        dsSenha.Dispose()
        conexao.Close()

        ' count(*) comes back as the single cell of the only row, and its text is converted into
        ' the Integer field.
        teste = dsSenha.Tables(0).Rows(0).Item(0).ToString
    End Sub

    ''' <summary>
    ''' Counts all users and stores the total in test. When none are left, it resets the Parametros
    ''' counter to "0", so AumentaCodigo then proposes code 1.
    ''' </summary>
    Private Sub Teste2()
        ' Verificar Quantas senhas ainda existem no sistema.
        Dim StringDeConexao As String

        StringDeConexao = funcoes.RetornaStrConexao

        Dim conexao As OleDbConnection = New OleDbConnection(StringDeConexao)
        conexao.Open()

        Dim ds As DataSet = New DataSet
        Dim da As OleDbDataAdapter = New OleDbDataAdapter

        Dim sql As String
        sql = "Select count(*) from Cad_Senhas"

        Dim cmd As OleDbCommand = New OleDbCommand(sql, conexao)
        cmd.CommandType = CommandType.Text
        With da
            .TableMappings.Add("Table", "Cad_Senhas")
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt = ds.Tables(0)
        ds.Dispose()
        conexao.Close()

        test = ds.Tables(0).Rows(0).Item(0).ToString

        ' Only an empty user table resets the counter; any remaining user keeps the numbering
        ' going from the stored value.
        If test = 0 Then
            Dim varSql As String
            varSql = ""
            varSql = ""
            varSql = varSql & " UPDATE Parametros"
            varSql = varSql & " SET Senha= '" & "0" & "'"
            ExecutarComando(varSql)

        End If
    End Sub

    ''' <summary>
    ''' Reads the permission columns of each Cad_Senhas row into local strings. Each row overwrites
    ''' the previous values, so after the loop they hold the flags of the last row read.
    ''' </summary>
    Public Sub BuscarValores()

        'Declaração de Váriaveis
        Dim StrConecao As String
        Dim Cadastros, Cad_Empresas, Cad_Feriados, Cad_Escalas, Cad_Setores, Cad_Cartoes, _
            Cad_Visitantes, Cad_Senhas, Cad_Refeitorio, Cad_Funcionarios, Cad_EmpresasVisitantes, _
            Equipamentos, Cad_GrupoEquipamentos, Cad_IncAltEquipamentos, Cad_Rota, Util_Relatorios, _
            Rel_Monitoramento, Rel_Cadastrais, Rel_Visitantes, Rel_Crachas, Rel_Refeitorio, _
            TodosUtil, Util_Opcoes, Util_Log, Util_ImpCartoesTopAcesso, Configuracoes, _
            ExportarBilhetes, TodasOpcoes As String

        ' Buscar Valores que estão nas permissões
        StrConecao = funcoes.RetornaStrConexao

        Dim conexao As OleDbConnection = New OleDbConnection(StrConecao)
        conexao.Open()

        Dim ds As DataSet = New DataSet
        Dim da As OleDbDataAdapter = New OleDbDataAdapter

        Dim sql As String
        sql = "Select * from Cad_Senhas"

        Dim cmd As OleDbCommand = New OleDbCommand(sql, conexao)
        cmd.CommandType = CommandType.Text
        With da
            .TableMappings.Add("Table", "Cad_Senhas")
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt = ds.Tables(0)
        ds.Dispose()
        conexao.Close()

        For Each r As DataRow In dt.Rows
            'Pegando valores
            Cadastros = r.Item("TodosCadastros").ToString
            Cad_Empresas = r.Item("Cad_Empresas").ToString
            Cad_Feriados = r.Item("Cad_Feriados").ToString
            Cad_Escalas = r.Item("Cad_Escalas").ToString
            Cad_Setores = r.Item("Cad_Setores").ToString
            Cad_Cartoes = r.Item("Cad_Cartoes").ToString
            Cad_Visitantes = r.Item("Cad_Visitantes").ToString
            Cad_Senhas = r.Item("Cad_Senhas").ToString
            Cad_Refeitorio = r.Item("Cad_Refeitorio").ToString
            Cad_Funcionarios = r.Item("Cad_Funcionarios").ToString
            Cad_EmpresasVisitantes = r.Item("Cad_EmpresasVisitantes").ToString
            Equipamentos = r.Item("TodosEquipamentos").ToString
            Cad_GrupoEquipamentos = r.Item("Cad_GrupoEquipamentos").ToString
            Cad_IncAltEquipamentos = r.Item("Cad_IncAltEquipamentos").ToString
            Cad_Rota = r.Item("Cad_Rota").ToString
            Util_Relatorios = r.Item("TodosRelatorios").ToString
            Rel_Monitoramento = r.Item("Rel_Monitoramento").ToString
            Rel_Cadastrais = r.Item("Rel_Cadastrais").ToString
            Rel_Visitantes = r.Item("Rel_Visitantes").ToString
            Rel_Crachas = r.Item("Rel_Crachas").ToString
            Rel_Refeitorio = r.Item("Rel_Refeitorio").ToString
            TodosUtil = r.Item("TodosUtil").ToString
            Util_Opcoes = r.Item("Util_Opcoes").ToString
            Util_Log = r.Item("Util_Log").ToString
            Util_ImpCartoesTopAcesso = r.Item("Util_ImpCartoesTopAcesso").ToString
            Configuracoes = r.Item("Configuracoes").ToString
            ExportarBilhetes = r.Item("ExportarBilhetes").ToString
            TodasOpcoes = r.Item("TodasOpcoes").ToString
            TodasOpcoes = r.Item("ManutencaoBio").ToString

        Next

    End Sub

    ''' <summary>
    ''' Counts rows whose login equals the upper-cased typed login, using the shared Conexao,
    ''' Comando and DR objects. The connection is closed first so its connection string can be set,
    ''' and closed again after reading.
    ''' </summary>
    Public Sub VerificaLoginExistente()
        LoginCadastrado = 0
        Conexao.Close()
        Conexao.ConnectionString = funcoes.RetornaStrConexao
        Comando.Connection = Conexao

        Comando.CommandText = "Select count(*) as CadLogin from Cad_Senhas where Login = '" & UCase(txtLogin.Text).Replace("'", "''") & "'"

        Conexao.Open()
        DR = Comando.ExecuteReader
        ' count(*) returns exactly one row, so a single Read positions the reader on the result.
        DR.Read()

        ' An empty value falls back to "0". IIf evaluates both branches before choosing, and the
        ' result is converted into the Integer field.
        LoginCadastrado = IIf(DR.Item("CadLogin").ToString <> "", DR.Item("CadLogin"), "0")
        DR.Close()
        Conexao.Close()

    End Sub

    ''' <summary>
    ''' Reports whether another record already uses the typed login, ignoring the row with the
    ''' current code, so an edit may keep its own login.
    ''' </summary>
    Private Function LoginEmUsoPorOutro() As Boolean
        Using con As New OleDbConnection(funcoes.RetornaStrConexao)
            con.Open()
            ' OleDb binds "?" placeholders by position, so the login must be added before the
            ' code. The Using blocks dispose the command and connection even when an exception is
            ' thrown.
            Using cmd As New OleDbCommand("Select count(*) from Cad_Senhas where Login = ? and Codigo <> ?", con)
                cmd.Parameters.AddWithValue("?", UCase(txtLogin.Text))
                cmd.Parameters.AddWithValue("?", txtcodigo.Text)
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Moves the form once through WelbeRa.moverForm and then unhooks itself, so each hook added by
    ''' a left press leads to one move call.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        WelbeRa.moverForm(Me)
        RemoveHandler Me.hdkSenhas.MouseMove, AddressOf Me.arrastaFormulario
    End Sub

    ''' <summary>
    ''' MouseMove is hooked only for the left button; the hooked handler removes itself after its
    ''' first call.
    ''' </summary>
    Private Sub hdkSenhas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkSenhas.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            AddHandler Me.hdkSenhas.MouseMove, AddressOf Me.arrastaFormulario
        End If

    End Sub

    ''' <summary>
    ''' Checks a CPF with the mod-11 check digits. Separators are stripped, the length must be 11
    ''' and repeated-digit strings are refused; then each of the two check digits is recomputed from
    ''' the digits before it and compared.
    ''' </summary>
    Public Function ValidaCPF(ByVal CPF As String) As Boolean

        Dim i, pos, soma, Resto As Integer

        CPF = CPF.Replace(".", "").Replace("-", "")
        CPF = CPF.Trim

        For i = 0 To dadosArray.Length - 1
            ' The length test sits inside the loop but runs on its first pass, so a string that is
            ' not 11 characters long is rejected at once.
            If CPF.Length <> 11 Or dadosArray(i).Equals(CPF) Then
                Return False

            End If
        Next

        ' pos 0 checks the tenth digit from the first nine, with weights 10 down to 2. pos 1
        ' checks the eleventh digit from the first ten, with weights 11 down to 2.
        For pos = 0 To 1
            soma = 0

            For i = 0 To 8 + pos

                ' Example 52998224725, first pass: 5*10+2*9+9*8+9*7+8*6+2*5+2*4+4*3+7*2 = 295.
                soma += Val(CPF.Substring(i, 1)) * (10 + pos - i)
            Next

            ' soma minus Int(soma/11)*11 is soma mod 11. For 295 that is 9, so Resto = 2, matching
            ' the tenth digit. The second pass sums 347, remainder 6, Resto 5, matching the
            ' eleventh digit.
            Resto = 11 - (soma - Int(soma / 11) * 11)

            ' Remainders 1 and 0 give 10 and 11, and both map to check digit 0.
            If Resto = 10 Or Resto = 11 Then
                Resto = 0
            End If

            ' Val of a single character gives its digit value, and a non-digit character gives 0.
            If (Resto <> Val(CPF.Substring(9 + pos, 1))) Then

                Return False
            End If

        Next

        Return True

    End Function

End Class
