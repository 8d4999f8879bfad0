' Windows Forms screen that lists, views, adds, edits and deletes rows of the
' CAD_EMPRESAS_VISITANTES table. The grid shows only Razao with CodEmpresa hidden; any click or
' selection change copies the row's code into txtCodigo and carregacampos reloads every field from
' the database by that code. Novo and Alterar set the shared Funcao flag and unlock the fields,
' and Salvar validates, then runs an INSERT or an UPDATE depending on Funcao, reloads the grid and
' reselects the saved row. New codes come from the CODEMPRESAVISITANTE counter in Parametros, read
' and incremented by AumentaCodigo and written back after the insert. Several values such as
' Funcao, retDado, carregagrid, EmpresaCadastrada and AumentaCodigoParametros live outside the
' class and carry state between these handlers.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports WelbeRa.Funcoes

Public Class Cad_Empresasvisitantes

    ''' <summary>
    ''' Border toggle state for btnBarra: 1 means the form shows a FixedSingle border and 0 means no
    ''' border. It starts at 0, so the first click gives a border.
    ''' </summary>
    Private Mover As Integer

    ''' <summary>
    ''' Clears the fields and switches the buttons to edit mode like btnnovo_Click_1, but it leaves
    ''' Funcao, txtSetor and txtObservacao unchanged.
    ''' </summary>
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        txtCep.Text = ""
        txtCidade.Text = ""
        txtCnpj.Text = ""
        txtComplemento.Text = ""
        txtContato.Text = ""
        txtEmail.Text = ""
        txtEndereco.Text = ""
        txtFax.Text = ""
        txtRazaoSocial.Text = ""
        txtTelefone1.Text = ""
        txtTelefone2.Text = ""
        cmbUf.Text = ""
        txtCodigo.Text = ""
        Habilita()
        btnAlterar.Enabled = False
        btnCancelar.Enabled = True
        btnExcluir.Enabled = False
        btnSalvar.Enabled = True

    End Sub

    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        ' Funcao is set before the checks, so it already reads "Alterar" even when a check exits.
        ' Salvar treats any value other than "Novo" as an update.
        Funcao = "Alterar"
        ' Only a missing code gets a message. Every other empty required field ends the handler
        ' silently, and the form stays read-only.
        If txtCodigo.Text = "" Then
            MsgBox("Selecione alguma Empresa Para alterar,", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
            Exit Sub
        ElseIf txtCep.Text = "" Then
            Exit Sub
        ElseIf txtCidade.Text = "" Then
            Exit Sub
        ElseIf txtCnpj.Text = "" Then
            Exit Sub
        ElseIf txtContato.Text = "" Then
            Exit Sub
        ElseIf txtEndereco.Text = "" Then
            Exit Sub
        ElseIf txtRazaoSocial.Text = "" Then
            Exit Sub
        ElseIf txtTelefone1.Text = "" Then
            Exit Sub
        End If
        ' Novo and the search group stay disabled until Salvar or Cancelar turns them back on, so
        ' no other operation can start mid-edit.
        btnNovo.Enabled = False
        Grouppesquisa.Enabled = False

        Habilita()
        btnAlterar.Enabled = False
        btnCancelar.Enabled = True
        btnExcluir.Enabled = False
        btnSalvar.Enabled = True
        txtRazaoSocial.Focus()

    End Sub

    ''' <summary>
    ''' The checks run in this order, and only the first blank field gets a message and focus.
    ''' Nothing is written unless every check passes.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Dim sql As String = ""
        If txtCep.Text = "" Then
            MsgBox("O Campo CEP não Pode Ficar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            txtCep.Focus()

        ElseIf txtTelefone1.Text = "(  )    -" Then
            MsgBox("O Campo Telefone não Pode Ficar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            txtTelefone1.Focus()

        ElseIf txtCidade.Text = "" Then
            MsgBox("O Campo Cidade não Pode Ficar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            txtCidade.Focus()

        ElseIf txtContato.Text = "" Then
            MsgBox("O Campo Contato não Pode Ficar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            txtContato.Focus()

        ElseIf txtEndereco.Text = "" Then
            MsgBox("O Campo Endereço não Pode Ficar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            txtEndereco.Focus()

        ElseIf txtRazaoSocial.Text = "" Then
            MsgBox("O Campo Razão Social não Pode Ficar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            txtRazaoSocial.Focus()

        ElseIf txtTelefone1.Text = "" Then
            MsgBox("O Campo Telefone não Pode Ficar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            txtTelefone1.Focus()

        ElseIf cmbUf.Text = "" Then
            MsgBox("O Campo UF não Pode Ficar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            cmbUf.Focus()

        Else
            ' Holds the code shown when Save was pressed; the Novo path sets it again once
            ' AumentaCodigo assigns the new code. The loop below compares it in four-digit form,
            ' e.g. "7" becomes "0007".
            Codigoatulizaempresa = txtCodigo.Text


            ' For a new record the duplicate check runs first. On a duplicate the handler exits
            ' with the fields still unlocked and no code consumed. Otherwise AumentaCodigo fills
            ' txtCodigo with the next four-digit code.
            If Funcao = "Novo" Then
                VerificaRazao()
                If EmpresaCadastrada = 1 Then Exit Sub
                AumentaCodigo()
                Codigoatulizaempresa = txtCodigo.Text

                sql += " INSERT INTO CAD_EMPRESAS_VISITANTES(Razao,"
                sql += " CodEmpresa,"
                sql += " cnpj,"
                sql += " endereco,"
                sql += " cep,"
                sql += " compl,"
                sql += " OBSERVACAO,"
                sql += " Cidade,"
                sql += " UF,"
                sql += " Setor,"
                sql += " Telefone1,"
                sql += " Telefone2,"
                sql += " Fax,"
                sql += " Contato,"
                sql += " Email)"
                sql += " VALUES ('" & TrataAspas(txtRazaoSocial.Text) & "',"
                ' The code is stored zero-padded to four digits, e.g. "42" becomes "0042".
                ' carregacampos and the reselect loop below compare against this same padded form.
                sql += " '" & Format(Val(txtCodigo.Text), "0000") & "',"
                sql += " '" & TrataAspas(txtCnpj.Text) & "',"
                sql += " '" & TrataAspas(txtEndereco.Text) & "',"
                sql += " '" & TrataAspas(txtCep.Text) & "',"
                sql += " '" & TrataAspas(txtComplemento.Text) & "',"
                sql += " '" & TrataAspas(txtObservacao.Text) & "',"
                sql += " '" & TrataAspas(txtCidade.Text) & "',   "
                ' UF is upper-cased only on insert. The UPDATE below stores it as typed.
                sql += " '" & TrataAspas(UCase(cmbUf.Text)) & "',   "
                sql += " '" & TrataAspas(txtSetor.Text) & "',   "
                sql += " '" & TrataAspas(txtTelefone1.Text) & "',   "
                sql += " '" & TrataAspas(txtTelefone2.Text) & "',   "
                sql += " '" & TrataAspas(txtFax.Text) & "',   "
                sql += " '" & TrataAspas(txtContato.Text) & "',   "
                sql += " '" & TrataAspas(txtEmail.Text) & "')   "

                ExecutarComando(sql)
                ' The log reads the field texts before anything clears them.
                Salva_Log(frm_inicial.txtusuario.Text, "Cad. Empresas Visitantes", "Foi Inclusa um Empresa : " & txtRazaoSocial.Text & " Com o Cnpj " & txtCnpj.Text)
                ' The Parametros counter moves forward only when confirma equals 1. The UPDATE has
                ' no WHERE, so it writes AumentaCodigoParametros to every Parametros row, which
                ' matches AumentaCodigo reading from all rows.
                If confirma = 1 Then
                    sql = ""
                    sql += " UPDATE Parametros"
                    sql += " SET CODEMPRESAVISITANTE= '" & AumentaCodigoParametros & "'"
                    ExecutarComando(sql)
                End If

                ' Rebinds the grid so the new row appears. The full list leaves out rows whose
                ' Razao equals one fixed value. Column 1 holds CodEmpresa and is kept at zero
                ' width with no header.
                Module1.sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao <> 'mferreira'"
                dgvEmpresasVisitantesCadastradas.DataSource = BD.retTabela(Module1.sql)
                dgvEmpresasVisitantesCadastradas.Columns(0).Width = 300
                dgvEmpresasVisitantesCadastradas.Columns(1).Width = 0
                dgvEmpresasVisitantesCadastradas.Columns(0).HeaderText = "Empresa"
                dgvEmpresasVisitantesCadastradas.Columns(1).HeaderText = ""


            Else
                ' The edit path matches on the code exactly as shown in txtCodigo. That code is
                ' already padded because it came from the grid.
                sql = ""
                sql += " UPDATE CAD_EMPRESAS_VISITANTES"
                sql += " SET Razao = '" & TrataAspas(txtRazaoSocial.Text) & "', "
                sql += "     cnpj = '" & TrataAspas(txtCnpj.Text) & "', "
                sql += "     endereco = '" & TrataAspas(txtEndereco.Text) & "', "
                sql += "     cep = '" & TrataAspas(txtCep.Text) & "', "
                sql += "     compl = '" & TrataAspas(txtComplemento.Text) & "', "
                sql += "     OBSERVACAO = '" & TrataAspas(txtObservacao.Text) & "', "
                sql += "     Cidade = '" & TrataAspas(txtCidade.Text) & "', "
                sql += "     Setor = '" & TrataAspas(txtSetor.Text) & "', "
                sql += "     UF = '" & TrataAspas(cmbUf.Text) & "', "
                sql += "     Telefone1 = '" & TrataAspas(txtTelefone1.Text) & "', "
                sql += "     Telefone2 = '" & TrataAspas(txtTelefone2.Text) & "', "
                sql += "     Fax = '" & TrataAspas(txtFax.Text) & "', "
                sql += "     Contato = '" & TrataAspas(txtContato.Text) & "', "
                sql += "     Email = '" & TrataAspas(txtEmail.Text) & "' "
                sql += " WHERE CodEmpresa    = '" & TrataAspas(txtCodigo.Text) & "'  "
                ExecutarComando(sql)
                Salva_Log(frm_inicial.txtusuario.Text, "Cad. Empresas Visitantes", "Foi Alterada Uma empreada " & txtRazaoSocial.Text & " Com o CNPJ " & txtCnpj.Text)

                ' The same reload as after an insert, so renamed companies show their new Razao.
                Module1.sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao <> 'mferreira'"
                dgvEmpresasVisitantesCadastradas.DataSource = BD.retTabela(Module1.sql)
                dgvEmpresasVisitantesCadastradas.Columns(0).Width = 300
                dgvEmpresasVisitantesCadastradas.Columns(1).Width = 0
                dgvEmpresasVisitantesCadastradas.Columns(0).HeaderText = "Empresa"
                dgvEmpresasVisitantesCadastradas.Columns(1).HeaderText = ""

            End If
            ' Returns to read-only mode with the same button layout that Load and Cancelar use.
            Desabilita()
            btnAlterar.Enabled = True
            btnCancelar.Enabled = False
            btnExcluir.Enabled = True
            btnSalvar.Enabled = False

            btnNovo.Enabled = True
            Grouppesquisa.Enabled = True
            ' Scans the rebound grid's rows for the saved code so that row ends up selected and
            ' loaded. For example, if the code is "7" and row 2 holds "0007", Contador goes 0, 1,
            ' 2 and stops there. With no match the loop ends and nothing is selected.
            ContadorLinhas = dgvEmpresasVisitantesCadastradas.RowCount
            Contador = 0

            While Val(Contador) < Val(ContadorLinhas)

                If dgvEmpresasVisitantesCadastradas.RowCount = 0 Then
                    Exit Sub
                End If
                Dim dataTable As New DataTable

                ' The grid's DataSource is the DataTable that BD.retTabela returned, so rows are
                ' indexed in the table's order.
                dataTable = dgvEmpresasVisitantesCadastradas.DataSource
                retDado = dataTable.Rows(Contador)
                If retDado("CodEmpresa").ToString = Format(Val(Codigoatulizaempresa), "0000") Then
                    txtCodigo.Text = (retDado("CodEmpresa").ToString)
                    carregacampos()
                    ' carregagrid = 1 stops the SelectionChanged handler from reloading the fields
                    ' while the selection is moved by code. It is reset right after.
                    carregagrid = 1
                    dgvEmpresasVisitantesCadastradas.Rows(0).Selected = False
                    dgvEmpresasVisitantesCadastradas.Rows(Contador).Selected = True
                    carregagrid = 0
                    Exit While
                Else
                    Contador = Contador + 1
                    Continue While
                End If
            End While

        End If


    End Sub

    ''' <summary>
    ''' Cancelar only locks the fields and resets the buttons. Edited text stays on screen until
    ''' another row is selected, and Funcao is left as it was.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Desabilita()
        btnAlterar.Enabled = True
        btnCancelar.Enabled = False
        btnExcluir.Enabled = True
        btnSalvar.Enabled = False
        btnNovo.Enabled = True
        Grouppesquisa.Enabled = True


    End Sub


    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        ' Any answer other than No goes on to delete.
        If MsgBox("Confirma a exclusão desta empresa selecionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim sql As String = ""
        sql += " DELETE FROM CAD_EMPRESAS_VISITANTES"
        sql += " WHERE CodEmpresa    = '" & TrataAspas(txtCodigo.Text) & " ' "
        ExecutarComando(sql)
        ' The log runs before the fields are cleared below, so it still sees the deleted company's
        ' Razao and CNPJ.
        Salva_Log(frm_inicial.txtusuario.Text, "Cad. Empresa Visitantes", "Foi Excluido a empresa " & txtRazaoSocial.Text & " Com o CNPJ " & txtCnpj.Text)
        Module1.sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao <> 'mferreira'"
        dgvEmpresasVisitantesCadastradas.DataSource = BD.retTabela(Module1.sql)
        dgvEmpresasVisitantesCadastradas.Columns(0).Width = 300
        dgvEmpresasVisitantesCadastradas.Columns(1).Width = 0
        dgvEmpresasVisitantesCadastradas.Columns(0).HeaderText = "Empresa"
        dgvEmpresasVisitantesCadastradas.Columns(1).HeaderText = ""

        Desabilita()
        btnAlterar.Enabled = True
        btnCancelar.Enabled = False
        btnExcluir.Enabled = True
        btnSalvar.Enabled = False
        ' Clears the shown record, but txtSetor and txtObservacao keep their previous text.
        txtCodigo.Text = ""
        txtCep.Text = ""
        txtCidade.Text = ""
        txtCnpj.Text = ""
        txtComplemento.Text = ""
        txtContato.Text = ""
        txtEmail.Text = ""
        txtEndereco.Text = ""
        txtFax.Text = ""
        txtRazaoSocial.Text = ""
        txtTelefone1.Text = ""
        txtTelefone2.Text = ""
        cmbUf.Text = ""
    End Sub

    Private Sub Cad_empresas_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim sair As String = "teste"

    End Sub

    Private Sub Cad_empresas_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Cad_empresas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub Cad_empresas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Closes and then reopens the database through the shared helpers before the first grid
        ' query runs.
        FecharBanco()

        AbrirBanco()

        Desabilita()

        btnAlterar.Enabled = True
        btnCancelar.Enabled = False
        btnExcluir.Enabled = True
        btnSalvar.Enabled = False

        sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao <> 'mferreira'"
        dgvEmpresasVisitantesCadastradas.DataSource = BD.retTabela(sql)
        dgvEmpresasVisitantesCadastradas.Columns(0).Width = 300
        dgvEmpresasVisitantesCadastradas.Columns(1).Width = 0
        dgvEmpresasVisitantesCadastradas.Columns(0).HeaderText = "Empresa"
        dgvEmpresasVisitantesCadastradas.Columns(1).HeaderText = ""
        ' Only here is the code column also set invisible. The reload paths keep just the zero
        ' width and blank header.
        dgvEmpresasVisitantesCadastradas.Columns(1).Visible = False
        ' On an empty table the fields stay blank and nothing is loaded.
        If dgvEmpresasVisitantesCadastradas.RowCount = 0 Then
            Exit Sub
        End If
        Dim dataTable As New DataTable
        ' The current row's index is used directly as the DataTable row index to find the code of
        ' the row shown first.
        Dim i As Integer = dgvEmpresasVisitantesCadastradas.CurrentRow.Index

        dataTable = dgvEmpresasVisitantesCadastradas.DataSource
        retDado = dataTable.Rows(i)
        txtCodigo.Text = (retDado("CodEmpresa").ToString)
        carregacampos()
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        ' Carries the same load-the-current-row logic as the end of Load, based on
        ' CurrentRow.Index.
        If dgvEmpresasVisitantesCadastradas.RowCount = 0 Then
            Exit Sub
        End If
        Dim dataTable As New DataTable
        Dim i As Integer = dgvEmpresasVisitantesCadastradas.CurrentRow.Index

        dataTable = dgvEmpresasVisitantesCadastradas.DataSource
        retDado = dataTable.Rows(i)
        txtCodigo.Text = (retDado("CodEmpresa").ToString)
        carregacampos()

    End Sub

    ''' <summary>
    ''' Reads one company by code on its own OleDb connection from RetornaStrConexao and copies
    ''' every column into the edit controls. The code is padded first, e.g. "12" becomes '0012', and
    ''' non-numeric text gives Val 0, so '0000'. If no row comes back, the controls keep their old
    ''' text. If several come back, the last one wins.
    ''' </summary>
    Private Sub carregacampos()

        Dim comando As OleDbCommand
        Dim conexaostring As String = RetornaStrConexao()
        Dim conexao As OleDbConnection = New OleDbConnection(conexaostring)
        conexao.Open()

        Dim ds As DataSet = New DataSet()

        Dim dataadapter As OleDbDataAdapter = New OleDbDataAdapter()
        Dim sql As String

        With dataadapter
            ' Names the filled DataTable after the database table. The code below still reads it
            ' by index 0.
            .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")
            sql = "Select * from CAD_EMPRESAS_VISITANTES where CodEmpresa  = '" & Format(Val(txtCodigo.Text), "0000") & "'"
            comando = New OleDbCommand(sql, conexao)
            comando.CommandType = CommandType.Text
            .SelectCommand = comando

            .Fill(ds)
            .Dispose()
        End With

        ' The filled rows are in memory, so tabela stays readable after the DataSet is disposed
        ' and the connection is closed.
        ds.AcceptChanges()
        Dim tabela As DataTable = ds.Tables(0)
        ds.Dispose()
        conexao.Close()

        For Each linha As DataRow In tabela.Rows
            txtCep.Text = linha.Item("cep").ToString
            txtCidade.Text = linha.Item("Cidade").ToString
            txtCnpj.Text = linha.Item("cnpj").ToString
            txtComplemento.Text = linha.Item("Compl").ToString
            txtContato.Text = linha.Item("Contato").ToString
            txtSetor.Text = linha.Item("Setor").ToString
            txtEmail.Text = linha.Item("Email").ToString
            txtEndereco.Text = linha.Item("endereco").ToString
            txtFax.Text = linha.Item("Fax").ToString
            txtRazaoSocial.Text = linha.Item("Razao").ToString
            txtTelefone1.Text = linha.Item("Telefone1").ToString
            txtTelefone2.Text = linha.Item("Telefone2").ToString
            cmbUf.Text = linha.Item("UF").ToString
            txtObservacao.Text = linha.Item("OBSERVACAO").ToString
        Next

    End Sub

    ''' <summary>
    ''' Computes the next company code from the Parametros counter. The loop keeps the last row's
    ''' value, padded. For example, a stored 41 gives "0041", the increment gives 42, and txtCodigo
    ''' shows "0042". A null counter reads as "", Val gives 0, and the first code is "0001". If
    ''' Parametros has no rows, AumentaCodigoParametros keeps whatever value it held before.
    ''' </summary>
    Private Sub AumentaCodigo()

        Dim comando As OleDbCommand
        Dim conexaostring As String = RetornaStrConexao()
        Dim conexao As OleDbConnection = New OleDbConnection(conexaostring)
        conexao.Open()

        Dim ds As DataSet = New DataSet()

        Dim dataadapter As OleDbDataAdapter = New OleDbDataAdapter()
        Dim sql As String

        With dataadapter
            .TableMappings.Add("Table", "Parametros")
            sql = "Select * from Parametros "
            comando = New OleDbCommand(sql, conexao)
            comando.CommandType = CommandType.Text
            .SelectCommand = comando

            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        Dim tabela As DataTable = ds.Tables(0)
        ds.Dispose()
        conexao.Close()

        For Each linha As DataRow In tabela.Rows
            AumentaCodigoParametros = Format(Val(linha.Item("CODEMPRESAVISITANTE").ToString), "0000")
        Next

        AumentaCodigoParametros += 1
        ' The padded result goes into txtCodigo. The Salvar INSERT uses that value and then copies
        ' it into Codigoatulizaempresa.
        txtCodigo.Text = Format(Val(AumentaCodigoParametros), "0000")


    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Disposes the form at once instead of going through Close.
        Me.Dispose()
    End Sub


    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' CONTAINING does a substring match on Razao. Unlike the full list, search results do not
        ' exclude the fixed Razao value.
        sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao CONTAINING '" & TrataAspas(txtPesquisa.Text) & "'"
        dgvEmpresasVisitantesCadastradas.DataSource = BD.retTabela(sql)
        dgvEmpresasVisitantesCadastradas.Columns(0).Width = 300
        dgvEmpresasVisitantesCadastradas.Columns(1).Width = 0
        dgvEmpresasVisitantesCadastradas.Columns(0).HeaderText = "Empresa"
        dgvEmpresasVisitantesCadastradas.Columns(1).HeaderText = ""
    End Sub

    Private Sub btnnovo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        ' Salvar checks for "Novo" to choose the INSERT path. txtCodigo stays empty until Salvar
        ' asks AumentaCodigo for a code.
        Funcao = "Novo"
        btnNovo.Enabled = False
        Grouppesquisa.Enabled = False
        Habilita()
        btnAlterar.Enabled = False
        btnCancelar.Enabled = True
        btnExcluir.Enabled = False
        btnSalvar.Enabled = True
        txtCodigo.Text = ""
        txtCep.Text = ""
        txtCidade.Text = ""
        txtSetor.Text = ""
        txtObservacao.Text = ""
        txtCnpj.Text = ""
        txtComplemento.Text = ""
        txtContato.Text = ""
        txtEmail.Text = ""
        txtEndereco.Text = ""
        txtFax.Text = ""
        txtRazaoSocial.Text = ""
        txtTelefone1.Text = ""
        txtTelefone2.Text = ""
        cmbUf.Text = ""
        txtRazaoSocial.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves every listed box. Whichever gains focus, all of them and cmbUf get
    ''' SelectAll, so the focused one has its whole text selected and typing replaces it.
    ''' </summary>
    Private Sub txtrazaosocial_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRazaoSocial.GotFocus, txtCep.GotFocus, txtCidade.GotFocus, txtCnpj.GotFocus, txtComplemento.GotFocus, txtContato.GotFocus, txtEmail.GotFocus, txtEmail.GotFocus, txtEndereco.GotFocus, txtFax.GotFocus, txtRazaoSocial.GotFocus, txtTelefone1.GotFocus, txtTelefone2.GotFocus
        Me.txtRazaoSocial.SelectAll() 'Em português seria selecionar tudo!
        Me.txtCep.SelectAll() 'Em português seria selecionar tudo!
        Me.txtCidade.SelectAll() 'Em português seria selecionar tudo!
        Me.txtCnpj.SelectAll() 'Em português seria selecionar tudo!
        Me.txtComplemento.SelectAll() 'Em português seria selecionar tudo!
        Me.txtContato.SelectAll() 'Em português seria selecionar tudo!
        Me.txtEmail.SelectAll() 'Em português seria selecionar tudo!
        Me.txtEmail.SelectAll() 'Em português seria selecionar tudo!
        Me.txtEndereco.SelectAll() 'Em português seria selecionar tudo!
        Me.txtFax.SelectAll() 'Em português seria selecionar tudo!
        Me.txtRazaoSocial.SelectAll() 'Em português seria selecionar tudo!
        Me.txtTelefone1.SelectAll() 'Em português seria selecionar tudo!
        Me.txtTelefone2.SelectAll() 'Em português seria selecionar tudo!
        Me.cmbUf.SelectAll()
    End Sub

    ''' <summary>
    ''' Loads the whole table and compares each Razao with the typed one using plain .NET string
    ''' equality, so the match is exact and case-sensitive: "ACME" does not match "Acme". Salvar
    ''' reads EmpresaCadastrada right after the call.
    ''' </summary>
    Private Sub VerificaRazao()

        Dim comando As OleDbCommand
        Dim conexaostring As String = RetornaStrConexao()
        Dim conexao As OleDbConnection = New OleDbConnection(conexaostring)
        conexao.Open()

        Dim ds As DataSet = New DataSet()

        Dim dataadapter As OleDbDataAdapter = New OleDbDataAdapter()
        Dim sql As String

        With dataadapter
            .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")
            sql = "Select * from CAD_EMPRESAS_VISITANTES"
            comando = New OleDbCommand(sql, conexao)
            comando.CommandType = CommandType.Text
            .SelectCommand = comando

            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        Dim tabela As DataTable = ds.Tables(0)
        ds.Dispose()
        conexao.Close()
        ' Reset first so a duplicate found on an earlier save does not block this one. One message
        ' appears for each matching row.
        EmpresaCadastrada = 0
        For Each linha As DataRow In tabela.Rows
            If txtRazaoSocial.Text = linha.Item("Razao").ToString Then
                MsgBox("Empresa ja cadastrada , Esta razão social ja foi cadastrada para outra empresa !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
                EmpresaCadastrada = 1
            End If
        Next
    End Sub

    Private Sub Cad_Empresasvisitantes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Paints a horizontal WhiteSmoke-to-LightBlue gradient over the whole form. The brush is
        ' disposed after each paint.
        Dim rect As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        'Criamos um rectangle com o mesmo tamanho do formulário
        Dim br As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(rect, Color.WhiteSmoke, Color.LightBlue, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        'Associamos ao Pincel uma seqüência de cores distintas.
        e.Graphics.FillRectangle(br, rect)
        br.Dispose()
    End Sub

    Private Sub TabPage1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPage1.Paint, TabPage2.Paint
        ' Both tab pages use the form's size, not their own, for the gradient rectangle.
        Dim rect As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        'Criamos um rectangle com o mesmo tamanho do formulário
        Dim br As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(rect, Color.WhiteSmoke, Color.LightBlue, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        'Associamos ao Pincel uma seqüência de cores distintas.
        e.Graphics.FillRectangle(br, rect)
        br.Dispose()
    End Sub

    ''' <summary>
    ''' DataBoundItem gives the DataRowView behind the clicked grid row, so the right record loads
    ''' even when the grid's row order differs from the table's.
    ''' </summary>
    Private Sub KryptonDataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvEmpresasVisitantesCadastradas.CellClick

        If dgvEmpresasVisitantesCadastradas.RowCount = 0 Then
            Exit Sub
        End If

        retDado = CType(dgvEmpresasVisitantesCadastradas.CurrentRow.DataBoundItem, DataRowView).Row
        txtCodigo.Text = (retDado("CodEmpresa").ToString)
        carregacampos()
    End Sub

    Private Sub KryptonDataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvEmpresasVisitantesCadastradas.CellContentClick
    End Sub

    Private Sub KryptonDataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvEmpresasVisitantesCadastradas.SelectionChanged
        ' Skipped while Salvar's reselect loop has carregagrid at 1. That loop calls carregacampos
        ' itself.
        If carregagrid = 1 Then Exit Sub
        ' CurrentRow can be Nothing, for example while the grid is empty or being rebound, and
        ' reading it then would throw.
        If dgvEmpresasVisitantesCadastradas.CurrentRow Is Nothing Then
            Exit Sub
        End If

        retDado = CType(dgvEmpresasVisitantesCadastradas.CurrentRow.DataBoundItem, DataRowView).Row
        txtCodigo.Text = (retDado("CodEmpresa").ToString)
        carregacampos()
    End Sub

    ''' <summary>
    ''' Locks the same 15 controls that Habilita unlocks, giving the read-only view mode.
    ''' </summary>
    Private Sub Desabilita()
        txtCodigo.Enabled = False
        txtRazaoSocial.Enabled = False
        txtCnpj.Enabled = False
        txtEndereco.Enabled = False
        txtCep.Enabled = False
        txtComplemento.Enabled = False
        txtCidade.Enabled = False
        cmbUf.Enabled = False
        txtTelefone1.Enabled = False
        txtTelefone2.Enabled = False
        txtFax.Enabled = False
        txtContato.Enabled = False
        txtSetor.Enabled = False
        txtEmail.Enabled = False
        txtObservacao.Enabled = False
    End Sub

    Private Sub Habilita()
        ' txtCodigo is unlocked too. On the Novo path AumentaCodigo overwrites whatever is typed
        ' there, while on the edit path the typed code becomes the UPDATE key.
        txtCodigo.Enabled = True
        txtRazaoSocial.Enabled = True
        txtCnpj.Enabled = True
        txtEndereco.Enabled = True
        txtCep.Enabled = True
        txtComplemento.Enabled = True
        txtCidade.Enabled = True
        cmbUf.Enabled = True
        txtTelefone1.Enabled = True
        txtTelefone2.Enabled = True
        txtFax.Enabled = True
        txtContato.Enabled = True
        txtSetor.Enabled = True
        txtEmail.Enabled = True
        txtObservacao.Enabled = True
    End Sub

    Private Sub btn_pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pesquisa.Click
        ' Runs the same substring search as the Enter key in txtPesquisa.
        sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao CONTAINING '" & TrataAspas(txtPesquisa.Text) & "'"
        dgvEmpresasVisitantesCadastradas.DataSource = BD.retTabela(sql)
        dgvEmpresasVisitantesCadastradas.Columns(0).Width = 300
        dgvEmpresasVisitantesCadastradas.Columns(1).Width = 0
        dgvEmpresasVisitantesCadastradas.Columns(0).HeaderText = "Empresa"
        dgvEmpresasVisitantesCadastradas.Columns(1).HeaderText = ""
    End Sub

    Private Sub KryptonTextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.GotFocus
        ' " Busca Avançada", with its leading space, is the placeholder text. It is removed on
        ' focus only if it is still exactly that text.
        If txtPesquisa.Text = " Busca Avançada" Then
            txtPesquisa.Text = ""
        End If
    End Sub

    Private Sub txtpesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress
        ' Searches only when the pressed key is Enter, character 13. Other keys just type.
        If e.KeyChar = ChrW(Keys.Return) Then
            sql = "select razao,CodEmpresa from CAD_EMPRESAS_VISITANTES where Razao CONTAINING '" & TrataAspas(txtPesquisa.Text) & "'"
            dgvEmpresasVisitantesCadastradas.DataSource = BD.retTabela(sql)
            dgvEmpresasVisitantesCadastradas.Columns(0).Width = 300
            dgvEmpresasVisitantesCadastradas.Columns(1).Width = 0
            dgvEmpresasVisitantesCadastradas.Columns(0).HeaderText = "Empresa"
            dgvEmpresasVisitantesCadastradas.Columns(1).HeaderText = ""
        End If
    End Sub

    Private Sub KryptonTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.LostFocus
        ' Puts the placeholder back when the box is left empty.
        If txtPesquisa.Text = "" Then
            txtPesquisa.Text = " Busca Avançada"
        End If
    End Sub

    Private Sub KryptonTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged

    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        ' Flips Mover and the border style together, so they always stay in step.
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = FormBorderStyle.FixedSingle

        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves the form through the shared moverForm helper while the left button is held. It then
    ''' detaches itself, so each MouseDown allows one move call.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkEmpresasVisitantes.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdkEmpresasVisitantes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkEmpresasVisitantes.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Removing before adding keeps the handler attached only once, even if an earlier
            ' press never triggered a move. Removing a handler that is not attached does nothing.
            RemoveHandler hdkEmpresasVisitantes.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkEmpresasVisitantes.MouseMove, AddressOf arrastaFormulario

        End If
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text stays inside its SQL string literal. For example,
    ''' O'Hara becomes O''Hara.
    ''' </summary>
    Private Function TrataAspas(ByVal texto As String) As String
        Return Replace(texto, "'", "''")
    End Function

End Class
