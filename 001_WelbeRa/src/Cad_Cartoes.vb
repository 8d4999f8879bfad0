''' <summary>
''' Maintains the Cad_Crachas card register from one form. A grid lists the cards, and three input
''' areas act on them: one adds or edits a single card, one adds a numbered range, and one releases
''' a card from the employee or visitor holding it. Button handlers move the form between browsing
''' and editing by toggling which controls are enabled, and the shared Funcao value tells Save
''' whether to insert ("Novo") or update. New records take their Codigo from
''' Parametros.CrachaAcesso, which AumentaCodigo increments and writes back before each insert.
''' Lookup helpers report through shared flags (MostraCrachaCadastrado, confirma, verificadora) that
''' callers read right after the call. Reader settings from Parametros and Cad_Config_Catraca decide
''' field lengths and how a USB reading is converted when Enter is pressed.
''' </summary>
Public Class Cad_Cartoes

    ''' <summary>
    ''' Maximum code length read from Cad_Config_Catraca during Load, kept as text and restored to
    ''' MaxLength when a reader checkbox is cleared. Load sets it only for TipoLeitor 0 or 3, so any
    ''' other reader type leaves it unset.
    ''' </summary>
    Public TamanhoMaximoCarac As String
    ''' <summary>
    ''' Enters new-card mode. It clears the single-card fields and sets Funcao to "Novo", so Save
    ''' inserts instead of updating. It disables the grid area and the release group so the
    ''' selection cannot change while typing, then re-reads the reader settings.
    ''' </summary>
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        Me.groupbaixa.Enabled = False
        TabControl1.Enabled = True
        btnNovo.Enabled = False
        btnSalvar.Enabled = True
        btnCancelar.Enabled = True
        ' Left empty on purpose: Save fills it with the next counter value from AumentaCodigo just
        ' before the insert.
        txtcodigo.Text = ""
        btnExcluir.Enabled = False
        txtCodigodeBarras.Text = ""
        txtNumReferenciaCracha.Text = ""
        cmbTipoCrachaCad.Text = ""
        lblEmUso.Text = ""
        btnAlterar.Enabled = False
        txtCodigodeBarras.Focus()
        GroupBox2.Enabled = False
        Funcao = "Novo"

        'HABILITANDO CAMPOS
        txtCodigodeBarras.Enabled = True
        chkUtilizaLeitor.Enabled = True
        txtNumReferenciaCracha.Enabled = True
        chkUtilizaLeitor.Enabled = True
        TabControl1.Enabled = True
        txtInicio.Text = String.Empty
        txtFim.Text = String.Empty

        ' Habilita enables every input group, including the range and release controls, on top of
        ' the single-card fields set just above.
        Habilita()
        txtCodigodeBarras.Focus()
        ' Re-reading the reader settings may tick chkUtilizaLeitor, whose CheckedChanged handler
        ' widens txtCodigodeBarras to 20 characters for raw reader output.
        UtilizaLeitorUsb()

    End Sub

    ''' <summary>
    ''' Opens the database, fills the grid, shows the first card, sizes the code fields from the
    ''' turnstile settings and loads the reader settings. Any exception at any step ends the handler
    ''' with no message, so every step after the failing one is left undone.
    ''' </summary>
    Private Sub Cad_Cartoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            FecharBanco()
            AbrirBanco()

            TabControl1.Enabled = False
            btnNovo.Enabled = True
            btnSalvar.Enabled = False
            btnCancelar.Enabled = False
            ' "<> '%%'" is a plain comparison, not a LIKE pattern, so it drops only codes that are
            ' literally %%. Rows whose CodigoCracha is Null also drop out, because a comparison
            ' with Null is not true.
            sql = "select Descricao,CodigoCracha,Referencia_Cracha,Usado,Codigo from Cad_Crachas where CodigoCracha <> '%%' order by CodigoCracha"
            dgvCartoesCadastrados.DataSource = BD.retTabela(sql)
            ' Column indexes follow the SELECT order: 0 Descricao, 1 CodigoCracha, 2
            ' Referencia_Cracha, 3 Usado, 4 Codigo. Reordering the SELECT would size and label the
            ' wrong columns.
            dgvCartoesCadastrados.Columns(0).Width = 190
            dgvCartoesCadastrados.Columns(1).Width = 108
            ' Referencia and Codigo are hidden but stay in the bound DataTable, where the row
            ' handlers read them by name.
            dgvCartoesCadastrados.Columns(2).Width = 0
            dgvCartoesCadastrados.Columns(3).Width = 68
            dgvCartoesCadastrados.Columns(4).Width = 0
            dgvCartoesCadastrados.Columns(0).HeaderText = "Descrição"
            dgvCartoesCadastrados.Columns(1).HeaderText = "Código (ID)"
            dgvCartoesCadastrados.Columns(2).HeaderText = "Referência"
            dgvCartoesCadastrados.Columns(2).Visible = False
            dgvCartoesCadastrados.Columns(3).HeaderText = "Usado"
            dgvCartoesCadastrados.Columns(4).HeaderText = ""
            dgvCartoesCadastrados.Columns(4).Visible = False
            txtCodigodeBarras.Focus()

            TabControl1.Enabled = True

            ' Browse state: the single-card and range inputs are locked, while the release input
            ' stays usable.
            Desabilita()
            Dim DtbContador As DataTable
            Dim DtbCatraca As DataTable
            ' An empty register ends Load here, so the field lengths and reader settings further
            ' down are not applied until New or Cancel calls UtilizaLeitorUsb.
            If dgvCartoesCadastrados.RowCount = 0 Then
                Exit Sub
            End If
            DtbContador = New DataTable
            ' The grid's row index is used as the DataTable row index. The two line up while the
            ' grid shows the table in its own row order.
            linha = dgvCartoesCadastrados.CurrentRow.Index
            DtbContador = dgvCartoesCadastrados.DataSource
            retDado = DtbContador.Rows(linha)
            txtCodigodeBarras.Text = retDado("CodigoCracha").ToString
            txtNumReferenciaCracha.Text = retDado("Referencia_Cracha").ToString
            cmbTipoCrachaCad.Text = retDado("Descricao").ToString
            txtcodigo.Text = retDado("Codigo").ToString
            lblEmUso.Text = retDado("Usado").ToString
            ' Usado is stored as S or N and shown as Sim or Não. Any other stored value is shown
            ' unchanged.
            If lblEmUso.Text = "S" Then
                lblEmUso.Text = "Sim"
            End If
            If lblEmUso.Text = "N" Then
                lblEmUso.Text = "Não"
            End If

            ' Both type combos are set to "Funcionário", which replaces the description just
            ' copied into cmbTipoCrachaCad from the first row.
            cmbTipoCrachaSeq.Text = "Funcionário"
            cmbTipoCrachaCad.Text = "Funcionário"

            ' Only the first settings row is read. An empty table makes Rows(0) throw, and the
            ' empty Catch swallows it.
            sql = "select TIPOLEITOR, FACILITYCODE, QTDDIGITOS from Cad_Config_Catraca"
            DtbCatraca = BD.retTabela(sql)

            ' Reader type "0" takes its length from QTDDIGITOS. The text is converted to the
            ' Integer MaxLength, so "10" limits all five code fields to 10 characters.
            If DtbCatraca.Rows(0)("TipoLeitor").ToString = "0" Then
                txtCodigodeBarras.MaxLength = DtbCatraca.Rows(0)("QTDDIGITOS").ToString
                ' Saved so the reader checkboxes can restore this limit after switching to the
                ' 20-character reader mode.
                TamanhoMaximoCarac = txtCodigodeBarras.MaxLength
                txtNumReferenciaCracha.MaxLength = DtbCatraca.Rows(0)("QTDDIGITOS").ToString
                txtCodigoParaBaixa.MaxLength = DtbCatraca.Rows(0)("QTDDIGITOS").ToString
                txtInicio.MaxLength = DtbCatraca.Rows(0)("QTDDIGITOS").ToString
                txtFim.MaxLength = DtbCatraca.Rows(0)("QTDDIGITOS").ToString
            ElseIf DtbCatraca.Rows(0)("TipoLeitor").ToString = "3" Then
                If DtbCatraca.Rows(0)("FacilityCode").ToString = "S" Then
                    txtCodigodeBarras.MaxLength = 8
                    TamanhoMaximoCarac = txtCodigodeBarras.MaxLength
                    txtNumReferenciaCracha.MaxLength = 8
                    txtCodigoParaBaixa.MaxLength = 8
                    txtInicio.MaxLength = 8
                    txtFim.MaxLength = 8
                Else
                    txtCodigodeBarras.MaxLength = 5
                    TamanhoMaximoCarac = txtCodigodeBarras.MaxLength
                    txtNumReferenciaCracha.MaxLength = 5
                    txtCodigoParaBaixa.MaxLength = 5
                    txtInicio.MaxLength = 5
                    txtFim.MaxLength = 5
                End If
            End If
            ' Runs after the lengths are set, so a ticked reader checkbox can still widen the code
            ' fields to 20.
            UtilizaLeitorUsb()
        Catch erro As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the single-card form. Funcao "Novo" inserts a new card; any other value updates the
    ''' record whose Codigo is in txtcodigo. Afterwards it reloads the grid, returns to the browse
    ''' state and tries to select the saved record.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Dim sqlcad As String
        sqlcad = ""

        If Funcao = "Novo" Then
            ' The duplicate check runs before the blank check. It sets MostraCrachaCadastrado to 1
            ' and shows its own message when any card already has this code or reference once both
            ' are padded to 16 digits.
            ProcuraCrachaCadastrado()
            If MostraCrachaCadastrado = 1 Then
                Exit Sub
            End If
            If txtCodigodeBarras.Text = "" Then
                MsgBox("O Nº de Referência não pode ficar em branco", MsgBoxStyle.Critical, "Atenção")
                txtCodigodeBarras.Focus()
                Exit Sub
            End If
            ' An empty description defaults to the padded code. For example, code 1234 gives
            ' "Cartão 0000000000001234".
            If cmbTipoCrachaCad.Text = "" Then
                cmbTipoCrachaCad.Text = "Cartão " & Format(Val(txtCodigodeBarras.Text), "0000000000000000")
            End If

            ' An empty reference copies the card code, so every inserted card has a reference.
            If txtNumReferenciaCracha.Text = "" Then
                txtNumReferenciaCracha.Text = txtCodigodeBarras.Text
            End If
            ' Must run before the INSERT: it puts the new Codigo into txtcodigo. It also stores
            ' the incremented counter at once, so the counter moves on even if the insert that
            ' follows fails.
            AumentaCodigo()
            sqlcad += " INSERT INTO Cad_Crachas(Descricao,"
            sqlcad += " Usado,"
            sqlcad += " CodEmpresa,"
            sqlcad += " Codigo,"
            sqlcad += " Referencia_Cracha,"
            sqlcad += " CodigoCracha)"
            ' Single quotes in the description are doubled so that the SQL literal stays closed.
            sqlcad += " VALUES ('" & Replace(cmbTipoCrachaCad.Text, "'", "''") & "',"
            sqlcad += " 'N',"
            sqlcad += " '" & Empresa & "',"
            ' Codigo is padded to at least four digits: 57 becomes "0057", while 12345 keeps all
            ' five digits.
            sqlcad += " '" & Format(Val(txtcodigo.Text), "0000") & "',"
            ' IIf evaluates both branches. The reference is never empty here because of the copy
            ' above, so the padded branch is the one taken.
            sqlcad += " '" & IIf(txtNumReferenciaCracha.Text = "", txtNumReferenciaCracha.Text, Format(Val(txtNumReferenciaCracha.Text), "0000000000000000")) & "',"
            ' A code of exactly 16 characters is stored as typed, which keeps reader output
            ' unchanged. Any other length goes through Val and is padded, so "12A3" is read as 12
            ' and stored as 0000000000000012.
            sqlcad += " '" & IIf(Len(txtCodigodeBarras.Text) = 16, Replace(txtCodigodeBarras.Text, "'", "''"), Format(Val(txtCodigodeBarras.Text), "0000000000000000")) & "')   "

            ExecutarComando(sqlcad)
            ' The log entry is written whatever the outcome of the INSERT.
            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Cartões", "Foi Incluso o Cartão : " & txtCodigodeBarras.Text)

            ' confirma is 1 when ExecutarComando ran the insert above. The value written is
            ' AumentaCodigoParametros, which AumentaCodigo set and stored just before.
            If confirma = 1 Then
                sqlcad = ""

                sqlcad += " UPDATE Parametros"
                sqlcad += " SET CrachaAcesso= '" & AumentaCodigoParametros & "'"
                ExecutarComando(sqlcad)
            End If
            ' The new row was inserted with Usado 'N', so the label is set to match without
            ' re-reading it.
            lblEmUso.Text = "Não"
        Else
            ' Same default as on insert: an empty reference copies the card code.
            If txtNumReferenciaCracha.Text = "" Then
                txtNumReferenciaCracha.Text = txtCodigodeBarras.Text
            End If

            sqlcad = ""
            sqlcad += " UPDATE Cad_Crachas"
            ' The edit branch rewrites CodigoCracha as the insert wrote it (16 characters as they
            ' are, else padded to 16 digits) and Referencia_Cracha padded to 16 digits. Alterar
            ' disables txtCodigodeBarras, so an edit normally changes only the description and the
            ' reference.
            sqlcad += " SET CodigoCracha  = '" & IIf(Len(txtCodigodeBarras.Text) = 16, Replace(txtCodigodeBarras.Text, "'", "''"), Format(Val(txtCodigodeBarras.Text), "0000000000000000")) & "', "
            ' Codigo is rewritten in padded form, while the WHERE below matches the raw text. A
            ' record stored as "57" is therefore found by the WHERE and saved back as "0057".
            sqlcad += "     Codigo = '" & Format(Val(txtcodigo.Text), "0000") & "', "
            sqlcad += "     Descricao = '" & Replace(cmbTipoCrachaCad.Text, "'", "''") & "', "
            ' Null is written only when the code is empty too, since an empty reference has just
            ' been filled from the code.
            sqlcad += " Referencia_Cracha = " & IIf(txtNumReferenciaCracha.Text = "", "Null", "'" & Format(Val(txtNumReferenciaCracha.Text), "0000000000000000") & "'")
            sqlcad += " WHERE Codigo  = '" & Replace(txtcodigo.Text, "'", "''") & "' "
            ExecutarComando(sqlcad)
            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Cartões", "Foi Aletara a Descrição do Cracha : " & txtCodigodeBarras.Text)
        End If
        ' Rebinding replaces the DataTable behind the grid, which the row handlers read through
        ' DataSource.
        sql = "select Descricao,CodigoCracha,Referencia_Cracha,Usado,Codigo from Cad_Crachas where CodigoCracha <> '%%'order by CodigoCracha"
        dgvCartoesCadastrados.DataSource = BD.retTabela(sql)
        dgvCartoesCadastrados.Columns(0).Width = 190
        dgvCartoesCadastrados.Columns(1).Width = 120
        dgvCartoesCadastrados.Columns(2).Width = 0
        dgvCartoesCadastrados.Columns(3).Width = 68
        dgvCartoesCadastrados.Columns(4).Width = 0
        dgvCartoesCadastrados.Columns(0).HeaderText = "Descrição"
        dgvCartoesCadastrados.Columns(1).HeaderText = "Código (ID)"
        dgvCartoesCadastrados.Columns(2).HeaderText = "Referência"
        dgvCartoesCadastrados.Columns(3).HeaderText = "Usado"
        dgvCartoesCadastrados.Columns(4).HeaderText = ""
        dgvCartoesCadastrados.Columns(4).Visible = False

        ' Returns to the browse state that Load and Cancel also use.
        TabControl1.Enabled = True
        btnNovo.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnAlterar.Enabled = True
        GroupBox2.Enabled = True
        Me.groupbaixa.Enabled = True
        btnExcluir.Enabled = True
        Desabilita()
        ' Walks the reloaded rows to highlight the record just saved. ContadorLinhas and Contador
        ' are shared variables, compared through Val.
        ContadorLinhas = dgvCartoesCadastrados.RowCount
        Contador = 0
        While Val(Contador) < Val(ContadorLinhas)
            If dgvCartoesCadastrados.RowCount = 0 Then
                Exit Sub
            End If
            Dim DtbContador As DataTable
            DtbContador = New DataTable
            DtbContador = dgvCartoesCadastrados.DataSource
            retDado = DtbContador.Rows(Contador)

            ' txtcodigo is padded the same way the INSERT and UPDATE padded Codigo, so a text of
            ' "57" matches the row stored as "0057".
            If retDado("Codigo").ToString() = Format(Val(txtcodigo.Text), "0000") Then
                txtcodigo.Text = retDado("Codigo").ToString()
                ' Row 0 is deselected so that only the matching row stays highlighted.
                dgvCartoesCadastrados.Rows(0).Selected = False
                ' Setting Selected highlights the row but does not move CurrentRow, which the
                ' other row handlers read.
                dgvCartoesCadastrados.Rows(Contador).Selected = True
            End If
            Contador = Contador + 1
        End While

    End Sub

    ''' <summary>
    ''' Leaves edit mode without restoring field contents. Typed values stay on screen until another
    ''' row is selected, and Funcao keeps its last value until New or Alterar sets it again.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.groupbaixa.Enabled = True
        btnNovo.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        GroupBox2.Enabled = True
        btnExcluir.Enabled = True
        btnAlterar.Enabled = True
        Desabilita()
        TabControl1.Enabled = True
        UtilizaLeitorUsb()

    End Sub

    ''' <summary>
    ''' Deletes the card selected in the grid, using its Codigo, after a Yes/No prompt. The log
    ''' entry is written before the DELETE runs.
    ''' </summary>
    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        If MsgBox("Confirma a exclusão do Cartão selecionado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim sqlcad As String
        sqlcad = ""
        ' Logged with the code still shown in the field, because the fields are cleared right
        ' after the DELETE.
        Salva_Log(frm_inicial.txtusuario.Text, "Cad. Cartões", "Apagado o Cartão : " & txtCodigodeBarras.Text)
        sqlcad += " DELETE FROM Cad_Crachas"
        sqlcad += " WHERE Codigo    = '" & Replace(txtcodigo.Text, "'", "''") & "'  "
        ExecutarComando(sqlcad)
        txtcodigo.Text = ""
        txtCodigodeBarras.Text = ""
        txtNumReferenciaCracha.Text = ""
        cmbTipoCrachaCad.Text = ""
        lblEmUso.Text = ""

        sql = "select Descricao,CodigoCracha,Referencia_Cracha,Usado,Codigo from Cad_Crachas where CodigoCracha <> '%%'order by CodigoCracha"
        dgvCartoesCadastrados.DataSource = BD.retTabela(sql)
        dgvCartoesCadastrados.Columns(0).Width = 190
        dgvCartoesCadastrados.Columns(1).Width = 120
        dgvCartoesCadastrados.Columns(2).Width = 0
        dgvCartoesCadastrados.Columns(3).Width = 68
        dgvCartoesCadastrados.Columns(4).Width = 0
        dgvCartoesCadastrados.Columns(0).HeaderText = "Descrição"
        dgvCartoesCadastrados.Columns(1).HeaderText = "Código (ID)"
        dgvCartoesCadastrados.Columns(2).HeaderText = "Referência"
        dgvCartoesCadastrados.Columns(3).HeaderText = "Usado"
        dgvCartoesCadastrados.Columns(4).HeaderText = ""
        dgvCartoesCadastrados.Columns(4).Visible = False


        ' Unlike Save and Cancel, this leaves TabControl1 disabled until New or Alterar enables it
        ' again.
        TabControl1.Enabled = False
        btnNovo.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False

    End Sub

    ''' <summary>
    ''' Copies the code and description of the card whose Codigo equals the shared CodigoCracha into
    ''' the form. If several rows match the last one wins; if none match the fields keep their
    ''' values.
    ''' </summary>
    Private Sub Carregaconfig()
        Dim strConexao As String = RetornaStrConexao()
        Dim conexaoOLE As New OleDb.OleDbConnection(strConexao)
        conexaoOLE.Open()
        Dim dtsDados As New DataSet
        Dim adpDados As New System.Data.OleDb.OleDbDataAdapter
        With adpDados
            ' The mapping only names the filled table. The code below reads it by position as
            ' Tables(0).
            .TableMappings.Add("Table", "Cad_Crachas")
            Dim comando As String = "Select Descricao,CodigoCracha from Cad_Crachas where Codigo  = '" & CodigoCracha & "'"
            Dim cmdSelect As New OleDb.OleDbCommand(comando, conexaoOLE)
            cmdSelect.CommandType = CommandType.Text
            .SelectCommand = cmdSelect
            .Fill(dtsDados)
            .Dispose()
        End With
        ' AcceptChanges marks the filled rows as unchanged; the rows are only read afterwards.
        dtsDados.AcceptChanges()
        'Criar um DataTable
        Dim DBTable As DataTable
        'Carregar as informações da DataSet
        'no DataTable
        DBTable = dtsDados.Tables(0)
        dtsDados.Dispose()
        conexaoOLE.Close()
        For Each linha As DataRow In DBTable.Rows
            txtCodigodeBarras.Text = linha("CodigoCracha").ToString
            cmbTipoCrachaCad.Text = linha("Descricao").ToString
        Next
    End Sub
    ''' <summary>
    ''' Finds the visitor holding the release code, padded to 16 digits. It puts the visitor's
    ''' Codigo in txtcodigo and their name in NomeFuncionario, and sets verificadora to 2. Release
    ''' calls it after ProcuraFuncionario, so if both tables hold the card, the visitor's data is
    ''' the one kept.
    ''' </summary>
    Private Sub ProcuraVisitante()
        Dim strConexao As String = RetornaStrConexao()
        Dim conexaoOLE As New OleDb.OleDbConnection(strConexao)
        conexaoOLE.Open()
        Dim dtsDados As New DataSet
        Dim adpDados As New System.Data.OleDb.OleDbDataAdapter
        With adpDados
            .TableMappings.Add("Table", "Cad_Visitantes")
            Dim comando As String = "Select * from Cad_Visitantes where Cracha  = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "'"
            Dim cmdSelect As New OleDb.OleDbCommand(comando, conexaoOLE)
            cmdSelect.CommandType = CommandType.Text
            .SelectCommand = cmdSelect
            .Fill(dtsDados)
            .Dispose()
        End With
        dtsDados.AcceptChanges()
        'Criar um DataTable
        Dim DBTable As DataTable
        'Carregar as informações da DataSet
        'no DataTable
        DBTable = dtsDados.Tables(0)
        dtsDados.Dispose()
        conexaoOLE.Close()
        For Each linha As DataRow In DBTable.Rows
            ' This replaces the card's Codigo in txtcodigo with the holder's, which the release
            ' UPDATE then uses in its WHERE.
            txtcodigo.Text = linha("Codigo").ToString
            NomeFuncionario = linha("Nome").ToString
            verificadora = 2

        Next
    End Sub

    ''' <summary>
    ''' Finds the employee holding the release code, padded to 16 digits. It puts their Codigo in
    ''' txtcodigo and their name in NomeFuncionario, and sets verificadora to 1. With no match, all
    ''' three values stay as they were.
    ''' </summary>
    Private Sub ProcuraFuncionario()
        Dim strConexao As String = RetornaStrConexao()
        Dim conexaoOLE As New OleDb.OleDbConnection(strConexao)
        conexaoOLE.Open()
        Dim dtsDados As New DataSet
        Dim adpDados As New System.Data.OleDb.OleDbDataAdapter
        With adpDados
            .TableMappings.Add("Table", "Cad_Funcionarios")
            Dim comando As String = "Select * from Cad_Funcionarios where Cracha  = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "'"
            Dim cmdSelect As New OleDb.OleDbCommand(comando, conexaoOLE)
            cmdSelect.CommandType = CommandType.Text
            .SelectCommand = cmdSelect
            .Fill(dtsDados)
            .Dispose()
        End With
        dtsDados.AcceptChanges()
        'Criar um DataTable
        Dim DBTable As DataTable
        'Carregar as informações da DataSet
        'no DataTable
        DBTable = dtsDados.Tables(0)
        dtsDados.Dispose()
        conexaoOLE.Close()
        For Each linha As DataRow In DBTable.Rows
            txtcodigo.Text = linha("Codigo").ToString
            NomeFuncionario = linha("Nome").ToString

            verificadora = 1

        Next
    End Sub

    ''' <summary>
    ''' Produces the next card Codigo. It reads CrachaAcesso from Parametros (the last row if there
    ''' are several), adds one, shows the result in txtcodigo and writes it straight back. For
    ''' example, "0041" becomes 42, and 42 is written.
    ''' </summary>
    Private Sub AumentaCodigo()
        Dim strConexao As String = RetornaStrConexao()
        Dim conexaoOLE As New OleDb.OleDbConnection(strConexao)
        conexaoOLE.Open()
        Dim dtsDados As New DataSet
        Dim adpDados As New System.Data.OleDb.OleDbDataAdapter
        With adpDados
            .TableMappings.Add("Table", "Parametros")
            Dim comando As String = "Select * from Parametros "
            Dim cmdSelect As New OleDb.OleDbCommand(comando, conexaoOLE)
            cmdSelect.CommandType = CommandType.Text
            .SelectCommand = cmdSelect
            .Fill(dtsDados)
            .Dispose()
        End With
        dtsDados.AcceptChanges()
        'Criar um DataTable
        Dim DBTable As DataTable
        'Carregar as informações da DataSet
        'no DataTable
        DBTable = dtsDados.Tables(0)
        dtsDados.Dispose()
        conexaoOLE.Close()

        For Each linha As DataRow In DBTable.Rows
            AumentaCodigoParametros = linha("CrachaAcesso").ToString

        Next
        ' A blank CrachaAcesso makes CDbl throw, and nothing here catches it, so the exception
        ' reaches the caller.
        AumentaCodigoParametros = CDbl(AumentaCodigoParametros) + 1
        txtcodigo.Text = AumentaCodigoParametros
        ExecutarComando("Update Parametros Set CrachaAcesso = '" & AumentaCodigoParametros & "'")
    End Sub


    ''' <summary>
    ''' Has no Handles clause, so nothing shown here attaches it. Digits and Backspace pass; every
    ''' other key has its KeyChar overwritten. For a digit, Val gives a value from 0 to 9, so the
    ''' inner range test is always met.
    ''' </summary>
    Private Sub txtcodigodebarras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim teste As String = e.KeyChar
        If IsNumeric(Mid(teste, 1, 1)) = True Then
            teste = Val(Microsoft.VisualBasic.Left(e.KeyChar, 2))
            If teste >= 0 And teste <= 9 Then
            Else
                e.KeyChar = ""
            End If
        ElseIf Not teste = Chr(8) Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause; selecting all lets a new reading replace the old text.
    ''' </summary>
    Private Sub txtcodigoparabaixa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        txtCodigoParaBaixa.SelectAll()
    End Sub

    ''' <summary>
    ''' Same digit-and-Backspace filter as txtcodigodebarras_KeyPress, for the release field, and
    ''' also without a Handles clause.
    ''' </summary>
    Private Sub txtcodigoparabaixa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim teste As String = e.KeyChar
        If IsNumeric(Mid(teste, 1, 1)) = True Then
            teste = Val(Microsoft.VisualBasic.Left(e.KeyChar, 2))
            If teste >= 0 And teste <= 9 Then
            Else
                e.KeyChar = ""
            End If
        ElseIf Not teste = Chr(8) Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Pads a non-empty release code to 16 digits: "57" becomes "0000000000000057". This is the
    ''' form the lookups build.
    ''' </summary>
    Private Sub txtcodigoparabaixa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtCodigoParaBaixa.Text <> "" Then
            txtCodigoParaBaixa.Text = Format(Val(txtCodigoParaBaixa.Text), "0000000000000000")
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause; the wired close button is btnFechar.
    ''' </summary>
    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Live filter: every keystroke re-queries with LIKE '%text%' on CodigoCracha, so "123" matches
    ''' 0000000000012345. Unlike the other reloads it has no ORDER BY, and empty text matches every
    ''' non-Null code.
    ''' </summary>
    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged
        sql = "select Descricao,CodigoCracha,Referencia_Cracha,Usado,Codigo from Cad_Crachas where CodigoCracha like '%" & Replace(txtPesquisa.Text, "'", "''") & "%'"
        dgvCartoesCadastrados.DataSource = BD.retTabela(sql)
        dgvCartoesCadastrados.Columns(0).Width = 190
        dgvCartoesCadastrados.Columns(1).Width = 120
        dgvCartoesCadastrados.Columns(2).Width = 0
        dgvCartoesCadastrados.Columns(3).Width = 68
        dgvCartoesCadastrados.Columns(4).Width = 0
        dgvCartoesCadastrados.Columns(0).HeaderText = "Descrição"
        dgvCartoesCadastrados.Columns(1).HeaderText = "Código (ID)"
        dgvCartoesCadastrados.Columns(2).HeaderText = "Referência"
        dgvCartoesCadastrados.Columns(3).HeaderText = "Usado"
        dgvCartoesCadastrados.Columns(4).HeaderText = ""
        dgvCartoesCadastrados.Columns(4).Visible = False

    End Sub
    ''' <summary>
    ''' Duplicate check for the single-card form. It pads both the typed code and the reference to
    ''' 16 digits and matches either column. The message is shown once per matching row, and
    ''' MostraCrachaCadastrado ends at 1 if any row matched.
    ''' </summary>
    Private Sub ProcuraCrachaCadastrado()
        Dim strConexao As String = RetornaStrConexao()
        Dim conexaoOLE As New OleDb.OleDbConnection(strConexao)
        conexaoOLE.Open()
        Dim dtsDados As New DataSet
        Dim adpDados As New System.Data.OleDb.OleDbDataAdapter
        With adpDados
            .TableMappings.Add("Table", "CAD_CRACHAS")
            ' Both values go through Val here, so a 16-character reading with letters, which Save
            ' stores as typed, is checked against its numeric prefix: "00000000000012AB" is
            ' checked as 0000000000000012.
            Dim comando As String = "Select * from CAD_CRACHAS where CODIGOCRACHA  = '" & Format(Val(txtCodigodeBarras.Text), "0000000000000000") & "' or Referencia_Cracha = '" & Format(Val(txtNumReferenciaCracha.Text), "0000000000000000") & "'"
            Dim cmdSelect As New OleDb.OleDbCommand(comando, conexaoOLE)
            cmdSelect.CommandType = CommandType.Text
            .SelectCommand = cmdSelect
            .Fill(dtsDados)
            .Dispose()
        End With
        dtsDados.AcceptChanges()
        'Criar um DataTable
        Dim DBTable As DataTable
        'Carregar as informações da DataSet
        'no DataTable
        DBTable = dtsDados.Tables(0)
        dtsDados.Dispose()
        conexaoOLE.Close()
        MostraCrachaCadastrado = 0
        For Each linha As DataRow In DBTable.Rows
            MsgBox("Cracha ja esta Cadastrado !", vbInformation, "Atenção")

            MostraCrachaCadastrado = 1
        Next
    End Sub
    ''' <summary>
    ''' Quiet duplicate check used by the range add, with the code taken from the argument. The
    ''' reference half still reads txtNumReferenciaCracha, so an empty field is compared as sixteen
    ''' zeros.
    ''' </summary>
    Private Sub ProcuraCrachaCadastrado2(ByVal i As Long)
        Dim strConexao As String = RetornaStrConexao()
        Dim conexaoOLE As New OleDb.OleDbConnection(strConexao)
        conexaoOLE.Open()
        Dim dtsDados As New DataSet
        Dim adpDados As New System.Data.OleDb.OleDbDataAdapter
        With adpDados
            .TableMappings.Add("Table", "CAD_CRACHAS")
            Dim comando As String = "Select * from CAD_CRACHAS where CODIGOCRACHA  = '" & Format(i, "0000000000000000") & "' or Referencia_Cracha = '" & Format(Val(txtNumReferenciaCracha.Text), "0000000000000000") & "'"
            Dim cmdSelect As New OleDb.OleDbCommand(comando, conexaoOLE)
            cmdSelect.CommandType = CommandType.Text
            .SelectCommand = cmdSelect
            .Fill(dtsDados)
            .Dispose()
        End With
        dtsDados.AcceptChanges()
        'Criar um DataTable
        Dim DBTable As DataTable
        'Carregar as informações da DataSet
        'no DataTable
        DBTable = dtsDados.Tables(0)
        dtsDados.Dispose()
        conexaoOLE.Close()
        MostraCrachaCadastrado = 0
        For Each linha As DataRow In DBTable.Rows

            MostraCrachaCadastrado = 1
        Next
    End Sub


    ''' <summary>
    ''' Has no Handles clause; it selects the description text when focus arrives.
    ''' </summary>
    Private Sub txtdescricao_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        cmbTipoCrachaCad.SelectAll()
    End Sub

    ''' <summary>
    ''' Enters edit mode for the card in txtcodigo, and refuses if none is loaded. Funcao "Alterar"
    ''' makes Save run the UPDATE, and the reader checkbox is locked with the code field.
    ''' </summary>
    Private Sub alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        If Not (txtcodigo.Text = "") Then
            ' Habilita enables the range and release controls too. Disabling groupbaixa just below
            ' keeps the release area out of reach while editing.
            Habilita()
            TabControl1.Enabled = True
            cmbTipoCrachaCad.Focus()
            groupbaixa.Enabled = False
            btnAlterar.Enabled = False

            'HABILITANDO CAMPOS
            TabControl1.Enabled = True
            btnNovo.Enabled = False
            btnSalvar.Enabled = True
            btnCancelar.Enabled = True
            GroupBox2.Enabled = False
            Funcao = "Alterar"
            btnExcluir.Enabled = False
            txtCodigodeBarras.Enabled = False
            chkUtilizaLeitor.Enabled = False
            txtNumReferenciaCracha.Enabled = True
            ' A disabled control cannot take focus, so focus stays on the description combo
            ' focused above.
            txtCodigodeBarras.Focus()
        Else
            MsgBox("Selecione algo para alterar", MsgBoxStyle.Information, "Atenção")
        End If
    End Sub
    ''' <summary>
    ''' Existence check before a release. It sets confirma to 1 when any card has the release code,
    ''' padded to 16 digits, as either its CodigoCracha or its Referencia_Cracha, and resets
    ''' MostraCrachaCadastrado as a side effect.
    ''' </summary>
    Private Sub ProcuraCrachaCadastradoparabaixa()
        Dim strConexao As String = RetornaStrConexao()
        Dim conexaoOLE As New OleDb.OleDbConnection(strConexao)
        conexaoOLE.Open()
        Dim dtsDados As New DataSet
        Dim adpDados As New System.Data.OleDb.OleDbDataAdapter
        With adpDados
            .TableMappings.Add("Table", "CAD_CRACHAS")
            Dim comando As String = "Select * from CAD_CRACHAS where CODIGOCRACHA  = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "' or Referencia_Cracha = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "'"
            Dim cmdSelect As New OleDb.OleDbCommand(comando, conexaoOLE)
            cmdSelect.CommandType = CommandType.Text
            .SelectCommand = cmdSelect
            .Fill(dtsDados)
            .Dispose()
        End With
        dtsDados.AcceptChanges()
        'Criar um DataTable
        Dim DBTable As DataTable
        'Carregar as informações da DataSet
        'no DataTable
        DBTable = dtsDados.Tables(0)
        dtsDados.Dispose()
        conexaoOLE.Close()
        MostraCrachaCadastrado = 0
        confirma = 0
        For Each linha As DataRow In DBTable.Rows

            confirma = 1
        Next
    End Sub
    Private Sub Procuralinha()
    End Sub
    ''' <summary>
    ''' Has no Handles clause. Rows(1) needs at least two rows in the grid, or it throws.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dgvCartoesCadastrados.Rows(1).Selected = True
    End Sub

    ''' <summary>
    ''' Has no Handles clause; it repeats the row-to-fields copy that DataGridView1_CellClick2
    ''' performs for the wired CellClick event.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If dgvCartoesCadastrados.RowCount = 0 Then
            Exit Sub
        End If
        Dim DtbContador As DataTable
        Dim linha As Integer
        DtbContador = New DataTable
        linha = dgvCartoesCadastrados.CurrentRow.Index
        DtbContador = dgvCartoesCadastrados.DataSource
        retDado = DtbContador.Rows(linha)
        txtCodigoParaBaixa.Text = retDado("CodigoCracha").ToString
        txtCodigodeBarras.Text = retDado("CodigoCracha").ToString
        txtNumReferenciaCracha.Text = retDado("Referencia_Cracha").ToString
        cmbTipoCrachaCad.Text = retDado("Descricao").ToString
        txtcodigo.Text = retDado("Codigo").ToString
        lblEmUso.Text = retDado("Usado").ToString
        If lblEmUso.Text = "S" Then
            lblEmUso.Text = "Sim"
        End If
        If lblEmUso.Text = "N" Then
            lblEmUso.Text = "Não"
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause; the same row-to-fields copy as DataGridView1_CellClick2.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If dgvCartoesCadastrados.RowCount = 0 Then
            Exit Sub
        End If
        Dim DtbContador As DataTable
        Dim linha As Integer
        DtbContador = New DataTable
        linha = dgvCartoesCadastrados.CurrentRow.Index
        DtbContador = dgvCartoesCadastrados.DataSource
        retDado = DtbContador.Rows(linha)
        txtCodigoParaBaixa.Text = retDado("CodigoCracha").ToString
        txtCodigodeBarras.Text = retDado("CodigoCracha").ToString
        txtNumReferenciaCracha.Text = retDado("Referencia_Cracha").ToString
        cmbTipoCrachaCad.Text = retDado("Descricao").ToString
        txtcodigo.Text = retDado("Codigo").ToString
        lblEmUso.Text = retDado("Usado").ToString
        If lblEmUso.Text = "S" Then
            lblEmUso.Text = "Sim"
        End If
        If lblEmUso.Text = "N" Then
            lblEmUso.Text = "Não"
        End If
    End Sub
    ''' <summary>
    ''' Same row-to-fields copy as the grid handlers, except that it leaves the release field
    ''' untouched.
    ''' </summary>
    Private Sub Atuliza()
        If dgvCartoesCadastrados.RowCount = 0 Then
            Exit Sub
        End If
        Dim DtbContador As DataTable
        Dim linha As Integer
        DtbContador = New DataTable
        linha = dgvCartoesCadastrados.CurrentRow.Index
        DtbContador = dgvCartoesCadastrados.DataSource
        retDado = DtbContador.Rows(linha)
        txtCodigodeBarras.Text = retDado("CodigoCracha").ToString
        txtNumReferenciaCracha.Text = retDado("Referencia_Cracha").ToString
        cmbTipoCrachaCad.Text = retDado("Descricao").ToString
        txtcodigo.Text = retDado("Codigo").ToString
        lblEmUso.Text = retDado("Usado").ToString
        If lblEmUso.Text = "S" Then
            lblEmUso.Text = "Sim"
        End If
        If lblEmUso.Text = "N" Then
            lblEmUso.Text = "Não"
        End If

    End Sub
    ''' <summary>
    ''' Has no Handles clause; the wired release is btndarbaixa_Click. This variant does not reset
    ''' Usado for an unheld card, matches only CodigoCracha for employees, and reloads the grid
    ''' without ORDER BY.
    ''' </summary>
    Private Sub btndarbaixa_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        verificadora = 0
        ProcuraCrachaCadastradoparabaixa()
        If confirma = 0 Then
            MsgBox("Cracha Não Cadastrado!", MsgBoxStyle.Information, "Atenção")
            txtCodigoParaBaixa.Focus()
            Exit Sub
        Else
            ProcuraFuncionario()
            ProcuraVisitante()
            If verificadora = 0 Then
                MsgBox("Cartão não está sendo utilizado", MsgBoxStyle.Information, "Anteção")
                txtCodigoParaBaixa.Focus()
                Exit Sub
            End If
            If verificadora = 1 Then
                Modelo = "Funcionário"
            End If
            If verificadora = 2 Then
                Modelo = "Visitante"
            End If
            If MsgBox("Deseja realmente dar baixa no crachá do " & Modelo & "   - " & txtCodigoParaBaixa.Text & " - " & NomeFuncionario & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Anteção") = MsgBoxResult.Yes Then
                If Modelo = "Funcionário" Then
                    Dim sqlbaixa As String
                    sqlbaixa = ""
                    sqlbaixa += " UPDATE Cad_Funcionarios"
                    sqlbaixa += " SET Cracha = Null "
                    sqlbaixa += " WHERE Codigo  = '" & Replace(txtcodigo.Text, "'", "''") & "'  "
                    ExecutarComando(sqlbaixa)
                    sqlbaixa = ""
                    sqlbaixa += " UPDATE Cad_Crachas"
                    sqlbaixa += " SET Usado = 'N'  "
                    sqlbaixa += " WHERE CodigoCracha  = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "'  "
                    ExecutarComando(sqlbaixa)
                    txtCodigoParaBaixa.Text = ""
                End If
                If Modelo = "Visitante" Then
                    Dim sqlbaixa As String
                    sqlbaixa = ""
                    sqlbaixa += " UPDATE Cad_Visitantes"
                    sqlbaixa += " SET Cracha = Null "
                    sqlbaixa += " WHERE Codigo  = '" & Replace(txtcodigo.Text, "'", "''") & "'  "
                    ExecutarComando(sqlbaixa)
                    sqlbaixa = ""
                    sqlbaixa += " UPDATE Cad_Crachas"
                    sqlbaixa += " SET Usado = 'N'  "
                    ' Here the padded card code is compared with the Codigo column rather than
                    ' CodigoCracha, unlike the employee branch above.
                    sqlbaixa += " WHERE Codigo  = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "'  "
                    ExecutarComando(sqlbaixa)
                    txtCodigoParaBaixa.Text = ""

                End If
                Modelo = ""
                NomeFuncionario = ""
            End If

            sql = "select Descricao,CodigoCracha,Referencia_Cracha,Usado,Codigo from Cad_Crachas where CodigoCracha <> '%%'"
            dgvCartoesCadastrados.DataSource = BD.retTabela(sql)
            dgvCartoesCadastrados.Columns(0).Width = 190
            dgvCartoesCadastrados.Columns(1).Width = 120
            dgvCartoesCadastrados.Columns(2).Width = 0
            dgvCartoesCadastrados.Columns(3).Width = 68
            dgvCartoesCadastrados.Columns(4).Width = 0
            dgvCartoesCadastrados.Columns(0).HeaderText = "Descrição"
            dgvCartoesCadastrados.Columns(1).HeaderText = "Código (ID)"
            dgvCartoesCadastrados.Columns(2).HeaderText = "Referência"
            dgvCartoesCadastrados.Columns(3).HeaderText = "Usado"
            dgvCartoesCadastrados.Columns(4).HeaderText = ""
            dgvCartoesCadastrados.Columns(4).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Has no Handles clause; the wired range add is KryptonButton1_Click. This variant asks for no
    ''' confirmation and writes no Referencia_Cracha. It loops with Integer, so CInt throws for
    ''' bounds above 2147483647.
    ''' </summary>
    Private Sub btn_adicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Only sixteen zeros are rejected. A typed "0" becomes exactly that once LostFocus pads
        ' it.
        If txtInicio.Text = "0000000000000000" Then
            MsgBox("O Número Inícial não pode ser 0", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        If Not IsNumeric(txtInicio.Text) Then
            MsgBox("O Campo Início não é Numérico", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        If Not IsNumeric(txtFim.Text) Then
            MsgBox("O Campo Fim Não é Numérico", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        ' The start must be strictly lower than the end: 5 to 5 is rejected, so a range holds at
        ' least two cards.
        If Val(txtInicio.Text) >= Val(txtFim.Text) Then
            MsgBox("O Campo Início não pode ser maior que o campo Fim", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        Dim sqlcad As String
        sqlcad = ""

        Dim d As Integer = 1

        For d = CInt(Val(txtInicio.Text)) To CInt(Val(txtFim.Text))
            ProcuraCrachaCadastrado2(d)
            If MostraCrachaCadastrado = 0 Then
                AumentaCodigo()
                sqlcad = ""
                sqlcad += " INSERT INTO Cad_Crachas(Descricao,"
                sqlcad += " Usado,"
                sqlcad += " CodEmpresa,"
                sqlcad += " Codigo,"
                sqlcad += " CodigoCracha)"
                sqlcad += " VALUES ('" & Replace(cmbTipoCrachaSeq.Text, "'", "''") & "',"
                sqlcad += " 'N',"
                sqlcad += " '" & Empresa & "',"
                sqlcad += " '" & Format(Val(txtcodigo.Text), "0000") & "',"
                ' Len of an Integer is its size in bytes, 4, so this takes the padded branch: 57
                ' is stored as 0000000000000057.
                sqlcad += " '" & IIf(Len(d) = 16, d, Format(Val(d), "0000000000000000")) & "')   "

                ExecutarComando(sqlcad)
                Application.DoEvents()
            End If
        Next
        MsgBox(" Cartões Adicionados Com Sucesso! ", MsgBoxStyle.Information, "Atenção")

        sql = "select Descricao,CodigoCracha,Referencia_Cracha,Usado,Codigo from Cad_Crachas where CodigoCracha <> '%%'order by CodigoCracha"
        dgvCartoesCadastrados.DataSource = BD.retTabela(sql)
        dgvCartoesCadastrados.Columns(0).Width = 190
        dgvCartoesCadastrados.Columns(1).Width = 120
        dgvCartoesCadastrados.Columns(2).Width = 0
        dgvCartoesCadastrados.Columns(3).Width = 68
        dgvCartoesCadastrados.Columns(4).Width = 0
        dgvCartoesCadastrados.Columns(0).HeaderText = "Descrição"
        dgvCartoesCadastrados.Columns(1).HeaderText = "Código (ID)"
        dgvCartoesCadastrados.Columns(2).HeaderText = "Referência"
        dgvCartoesCadastrados.Columns(3).HeaderText = "Usado"
        dgvCartoesCadastrados.Columns(4).HeaderText = ""
        dgvCartoesCadastrados.Columns(4).Visible = False

    End Sub
    ''' <summary>
    ''' Pads the range start on leaving the field, so "57" becomes 0000000000000057 and a blank
    ''' becomes sixteen zeros, which the zero check in the range add rejects.
    ''' </summary>
    Private Sub txtinicio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInicio.LostFocus
        txtInicio.Text = Format(Val(txtInicio.Text), "0000000000000000")
    End Sub

    ''' <summary>
    ''' Shows how many significant digits the start has: "0000000000001234" gives Val 1234, whose
    ''' text "1234" is 4 long. Empty text shows 0.
    ''' </summary>
    Private Sub txtinicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInicio.TextChanged

        If txtInicio.Text = "" Then
            txtcontador1.Text = 0
            Exit Sub
        End If
        Dim d As String
        d = Val(txtInicio.Text)
        txtcontador1.Text = Len(d)
    End Sub


    ''' <summary>
    ''' Same padding for the range end; a blank becomes sixteen zeros, which then fails the
    ''' start-below-end check.
    ''' </summary>
    Private Sub txtfim_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFim.LostFocus
        txtFim.Text = Format(Val(txtFim.Text), "0000000000000000")
    End Sub

    ''' <summary>
    ''' Same significant-digit count as txtinicio_TextChanged, shown in txtcontador2.
    ''' </summary>
    Private Sub txtfim_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFim.TextChanged
        If txtFim.Text = "" Then
            txtcontador2.Text = 0
            Exit Sub
        End If

        Dim d As String
        d = Val(txtFim.Text)
        txtcontador2.Text = Len(d)
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoCrachaSeq.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Fills the whole form with a horizontal gradient from WhiteSmoke to LightBlue and disposes
    ''' the brush after use.
    ''' </summary>
    Private Sub Cad_Cartoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim drawRect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim drawBrush As Brush
        drawBrush = New Drawing2D.LinearGradientBrush(drawRect, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.LightBlue, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(drawBrush, drawRect)
        drawBrush.Dispose()
    End Sub
    ''' <summary>
    ''' Has no Handles clause; it sizes the gradient to the form, not the tab page.
    ''' </summary>
    Private Sub TabPage1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim drawRect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim drawBrush As Brush
        drawBrush = New Drawing2D.LinearGradientBrush(drawRect, System.Drawing.Color.White, System.Drawing.Color.WhiteSmoke, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(drawBrush, drawRect)
    End Sub

    ''' <summary>
    ''' The handler wired to grid clicks. It copies the clicked row into the single-card fields and
    ''' the release field, translating Usado S/N into Sim/Não.
    ''' </summary>
    Private Sub DataGridView1_CellClick2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCartoesCadastrados.CellClick
        If dgvCartoesCadastrados.RowCount = 0 Then
            Exit Sub
        End If
        Dim DtbContador As DataTable
        Dim linha As Integer
        DtbContador = New DataTable
        linha = dgvCartoesCadastrados.CurrentRow.Index
        DtbContador = dgvCartoesCadastrados.DataSource
        retDado = DtbContador.Rows(linha)
        txtCodigoParaBaixa.Text = retDado("CodigoCracha").ToString
        txtCodigodeBarras.Text = retDado("CodigoCracha").ToString
        txtNumReferenciaCracha.Text = retDado("Referencia_Cracha").ToString
        cmbTipoCrachaCad.Text = retDado("Descricao").ToString
        txtcodigo.Text = retDado("Codigo").ToString
        lblEmUso.Text = retDado("Usado").ToString
        If lblEmUso.Text = "S" Then
            lblEmUso.Text = "Sim"
        End If
        If lblEmUso.Text = "N" Then
            lblEmUso.Text = "Não"
        End If
    End Sub

    ''' <summary>
    ''' Enables all three input groups: single card, range and release.
    ''' </summary>
    Private Sub Habilita()
        txtCodigodeBarras.Enabled = True
        chkUtilizaLeitor.Enabled = True
        txtNumReferenciaCracha.Enabled = True
        cmbTipoCrachaCad.Enabled = True

        txtInicio.Enabled = True
        txtFim.Enabled = True
        cmbTipoCrachaSeq.Enabled = True
        btnAdicionar.Enabled = True


        txtCodigoParaBaixa.Enabled = True
        chkUtilizaLeitorBaixa.Enabled = True
        btnDarBaixa.Enabled = True
    End Sub
    ''' <summary>
    ''' Like Habilita, but with the release controls disabled.
    ''' </summary>
    Private Sub Habilita_Novo()
        txtCodigodeBarras.Enabled = True
        chkUtilizaLeitor.Enabled = True
        txtNumReferenciaCracha.Enabled = True
        cmbTipoCrachaCad.Enabled = True

        txtInicio.Enabled = True
        txtFim.Enabled = True
        cmbTipoCrachaSeq.Enabled = True
        btnAdicionar.Enabled = True


        txtCodigoParaBaixa.Enabled = False
        chkUtilizaLeitorBaixa.Enabled = False
        btnDarBaixa.Enabled = False
    End Sub

    ''' <summary>
    ''' Browse state: single-card and range inputs locked, release input enabled.
    ''' </summary>
    Private Sub Desabilita()
        txtCodigodeBarras.Enabled = False
        chkUtilizaLeitor.Enabled = False
        txtNumReferenciaCracha.Enabled = False
        cmbTipoCrachaCad.Enabled = False

        txtInicio.Enabled = False
        txtFim.Enabled = False
        cmbTipoCrachaSeq.Enabled = False
        btnAdicionar.Enabled = False


        txtCodigoParaBaixa.Enabled = True
        chkUtilizaLeitorBaixa.Enabled = True
        btnDarBaixa.Enabled = True
    End Sub
    ''' <summary>
    ''' Release flow wired to btnDarBaixa. It checks that the card exists, finds its holder, and
    ''' after a Yes clears the holder's Cracha and sets the card's Usado to 'N'. The grid is
    ''' reloaded whether the answer is Yes or No.
    ''' </summary>
    Private Sub btndarbaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDarBaixa.Click

        ' The holder lookups set verificadora only on a match, so it must be reset first for 0 to
        ' mean "no holder".
        verificadora = 0
        ProcuraCrachaCadastradoparabaixa()
        If confirma = 0 Then
            MsgBox("Cracha Não Cadastrado!", MsgBoxStyle.Information, "Atenção")
            txtCodigoParaBaixa.Focus()
            Exit Sub
        Else
            ProcuraFuncionario()
            ProcuraVisitante()
            ' With no holder, the card is still marked Usado 'N', so a card flagged as in use but
            ' held by no one is reset here.
            If verificadora = 0 Then

                Dim sqlbaixa As String
                sqlbaixa = ""
                sqlbaixa += " UPDATE Cad_Crachas"
                sqlbaixa += " SET Usado = 'N'  "
                sqlbaixa += " WHERE CODIGOCRACHA  = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "' or Referencia_cracha = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "'"
                ExecutarComando(sqlbaixa)
                MsgBox("Cartão não está sendo utilizado", MsgBoxStyle.Information, "Anteção")
                txtCodigoParaBaixa.Focus()
                Exit Sub
            End If
            If verificadora = 1 Then
                Modelo = "Funcionário"
            End If
            If verificadora = 2 Then
                Modelo = "Visitante"
            End If
            ' On No, nothing is written, but Modelo and NomeFuncionario keep their values until
            ' the next lookup.
            If MsgBox("Deseja realmente dar baixa no crachá do " & Modelo & "   - " & txtCodigoParaBaixa.Text & " - " & NomeFuncionario & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Anteção") = MsgBoxResult.Yes Then
                If Modelo = "Funcionário" Then
                    Dim sqlbaixa As String
                    sqlbaixa = ""
                    sqlbaixa += " UPDATE Cad_Funcionarios"
                    sqlbaixa += " SET Cracha = Null "
                    ' txtcodigo holds the holder's Codigo, set by ProcuraFuncionario; it no longer
                    ' holds the card's Codigo.
                    sqlbaixa += " WHERE Codigo  = '" & Replace(txtcodigo.Text, "'", "''") & "'  "
                    ExecutarComando(sqlbaixa)
                    sqlbaixa = ""
                    sqlbaixa += " UPDATE Cad_Crachas"
                    sqlbaixa += " SET Usado = 'N'  "
                    ' Matches the padded code against both CodigoCracha and Referencia_Cracha, as
                    ' the existence check did.
                    sqlbaixa += " WHERE CodigoCracha  = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "' or Referencia_Cracha = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "'"
                    ExecutarComando(sqlbaixa)
                    txtCodigoParaBaixa.Text = ""
                End If
                If Modelo = "Visitante" Then
                    Dim sqlbaixa As String
                    sqlbaixa = ""
                    sqlbaixa += " UPDATE Cad_Visitantes"
                    sqlbaixa += " SET Cracha = Null "
                    ' txtcodigo holds the visitor's Codigo, set by ProcuraVisitante.
                    sqlbaixa += " WHERE Codigo  = '" & Replace(txtcodigo.Text, "'", "''") & "'  "
                    ExecutarComando(sqlbaixa)
                    sqlbaixa = ""
                    sqlbaixa += " UPDATE Cad_Crachas"
                    sqlbaixa += " SET Usado = 'N'  "
                    sqlbaixa += " WHERE CODIGOCRACHA  = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "' or Referencia_Cracha = '" & Format(Val(txtCodigoParaBaixa.Text), "0000000000000000") & "'"
                    ExecutarComando(sqlbaixa)
                    txtCodigoParaBaixa.Text = ""

                End If
                Modelo = ""
                NomeFuncionario = ""
            End If

            sql = "select Descricao,CodigoCracha,Referencia_Cracha,Usado,Codigo from Cad_Crachas where CodigoCracha <> '%%' order by CodigoCracha"
            dgvCartoesCadastrados.DataSource = BD.retTabela(sql)
            dgvCartoesCadastrados.Columns(0).Width = 190
            dgvCartoesCadastrados.Columns(1).Width = 120
            dgvCartoesCadastrados.Columns(2).Width = 0
            dgvCartoesCadastrados.Columns(3).Width = 68
            dgvCartoesCadastrados.Columns(4).Width = 0
            dgvCartoesCadastrados.Columns(0).HeaderText = "Descrição"
            dgvCartoesCadastrados.Columns(1).HeaderText = "Código (ID)"
            dgvCartoesCadastrados.Columns(2).HeaderText = "Referência"
            dgvCartoesCadastrados.Columns(3).HeaderText = "Usado"
            dgvCartoesCadastrados.Columns(4).HeaderText = ""
            dgvCartoesCadastrados.Columns(4).Visible = False

        End If
    End Sub

    Private Sub DataGridView1_CellContentClick_2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCartoesCadastrados.CellContentClick

    End Sub
    ''' <summary>
    ''' Each change of grid selection copies the current row into the form. The Nothing check covers
    ''' a grid left with no current row, for example after rebinding to an empty table.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCartoesCadastrados.SelectionChanged
        If dgvCartoesCadastrados.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim DtbContador As DataTable
        Dim linha As Integer
        DtbContador = New DataTable
        linha = dgvCartoesCadastrados.CurrentRow.Index
        DtbContador = dgvCartoesCadastrados.DataSource
        retDado = DtbContador.Rows(linha)
        txtCodigoParaBaixa.Text = retDado("CodigoCracha").ToString
        txtCodigodeBarras.Text = retDado("CodigoCracha").ToString
        txtNumReferenciaCracha.Text = retDado("Referencia_Cracha").ToString
        cmbTipoCrachaCad.Text = retDado("Descricao").ToString
        txtcodigo.Text = retDado("Codigo").ToString
        lblEmUso.Text = retDado("Usado").ToString
        If lblEmUso.Text = "S" Then
            lblEmUso.Text = "Sim"
        End If
        If lblEmUso.Text = "N" Then
            lblEmUso.Text = "Não"
        End If
    End Sub

    ''' <summary>
    ''' Range add wired to btnAdicionar. For each code from start to end it skips codes already
    ''' registered, takes the next Codigo from AumentaCodigo and inserts the card with Usado 'N',
    ''' using the range description for every card.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click

        If txtInicio.Text = "0000000000000000" Then
            MsgBox("O Número Inícial não pode ser 0", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        If Not IsNumeric(txtInicio.Text) Then
            MsgBox("O Campo Início não é Numérico", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        If Not IsNumeric(txtFim.Text) Then
            MsgBox("O Campo Fim Não é Numérico", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        If Val(txtInicio.Text) >= Val(txtFim.Text) Then
            MsgBox("O Campo Início não pode ser maior que o campo Fim", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        ' The count is inclusive: 100 to 149 asks about 50 cards. CLng reads the padded text, so
        ' "0000000000000100" gives 100.
        If MsgBox("Tem certeza que deseja incluir " & CLng(txtFim.Text) - CLng(txtInicio.Text) + 1 & " Cartões?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim sqlcad As String
        sqlcad = ""
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ' Maximum is the card count plus one: 100 to 149 gives 51, and the loop adds 50, so Value
        ' never exceeds Maximum. The value is held as text and converted when assigned.
        Dim conta As String = Val(txtFim.Text) - Val(txtInicio.Text)
        conta = conta + 2
        ProgressBar1.Maximum = conta

        Dim d As Long = 1
        ' Long holds 16-digit codes. Each pass checks through ProcuraCrachaCadastrado2 and inserts only when
        ' MostraCrachaCadastrado is 0, so codes already present are skipped without a message.
        For d = CLng(txtInicio.Text) To CLng(txtFim.Text)
            ProgressBar1.Value = ProgressBar1.Value + 1
            ProcuraCrachaCadastrado2(d)
            If MostraCrachaCadastrado = 0 Then
                ' Called once per inserted card, so each card advances the counter in Parametros
                ' and overwrites txtcodigo.
                AumentaCodigo()
                sqlcad = ""
                sqlcad += " INSERT INTO Cad_Crachas(Descricao,"
                sqlcad += " Usado,"
                sqlcad += " CodEmpresa,"
                sqlcad += " Codigo,"
                sqlcad += " Referencia_Cracha,"
                sqlcad += " CodigoCracha)"
                sqlcad += " VALUES ('" & Replace(cmbTipoCrachaSeq.Text, "'", "''") & "',"
                sqlcad += " 'N',"
                sqlcad += " '" & Empresa & "',"
                ' Takes the Codigo directly from the value AumentaCodigo just set, padded to four
                ' digits.
                sqlcad += " '" & Format(Val(AumentaCodigoParametros), "0000") & "',"
                ' Len on a Long gives its size in bytes, 8, never 16, so this always takes the
                ' padded branch: d = 1234 is stored as 0000000000001234 in both Referencia_Cracha
                ' and CodigoCracha.
                sqlcad += " '" & IIf(Len(d) = 16, d, Format(d, "0000000000000000")) & "',"
                sqlcad += " '" & IIf(Len(d) = 16, d, Format(d, "0000000000000000")) & "')   "
                ExecutarComando(sqlcad)
                ' Processes pending window messages so the progress bar repaints. Clicks made
                ' during the loop can also run at this point.
                Application.DoEvents()
            End If
        Next
        ' Shown even when every code in the range was skipped as already registered.
        MsgBox(" Cartões Adicionados Com Sucesso! ", MsgBoxStyle.Information, "Atenção")

        sql = "select Descricao,CodigoCracha,Referencia_Cracha,Usado,Codigo from Cad_Crachas where CodigoCracha <> '%%'order by CodigoCracha"
        dgvCartoesCadastrados.DataSource = BD.retTabela(sql)
        dgvCartoesCadastrados.Columns(0).Width = 190
        dgvCartoesCadastrados.Columns(1).Width = 120
        dgvCartoesCadastrados.Columns(2).Width = 0
        dgvCartoesCadastrados.Columns(3).Width = 50
        dgvCartoesCadastrados.Columns(4).Width = 0
        dgvCartoesCadastrados.Columns(0).HeaderText = "Descrição"
        dgvCartoesCadastrados.Columns(1).HeaderText = "Código (ID)"
        dgvCartoesCadastrados.Columns(2).HeaderText = "Referência"
        dgvCartoesCadastrados.Columns(3).HeaderText = "Usado"
        dgvCartoesCadastrados.Columns(4).HeaderText = ""
        dgvCartoesCadastrados.Columns(4).Visible = False
        ProgressBar1.Visible = False

        Me.groupbaixa.Enabled = True
        ' TabControl1 is disabled and then enabled again below, so it ends up enabled.
        TabControl1.Enabled = False
        btnNovo.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        GroupBox2.Enabled = True
        btnExcluir.Enabled = True
        btnAlterar.Enabled = True
        Desabilita()
        TabControl1.Enabled = True
        ' Clearing the range fields also resets both digit counters to 0 through their TextChanged
        ' handlers.
        txtInicio.Text = String.Empty
        txtFim.Text = String.Empty
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Border toggle state: 0 when the border is hidden, 1 when shown. It starts at 0.
    ''' </summary>
    Dim Mover As Integer
    ''' <summary>
    ''' Toggles the window border. Because Mover starts at 0, the first click shows a FixedSingle
    ''' border and the next one hides it.
    ''' </summary>
    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Runs on the first mouse move after a left press on hdkCartoes. It passes the form to
    ''' moverForm and then detaches itself, so each press triggers at most one call.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        moverForm(Me)
        RemoveHandler Me.hdkCartoes.MouseMove, AddressOf Me.arrastaFormulario
    End Sub

    ''' <summary>
    ''' A left press attaches the drag handler to MouseMove; arrastaFormulario removes it again.
    ''' </summary>
    Private Sub hdkCartoes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkCartoes.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            AddHandler Me.hdkCartoes.MouseMove, AddressOf Me.arrastaFormulario
        End If
    End Sub

    ''' <summary>
    ''' Reader mode allows 20 characters for the raw reading; clearing it restores the configured
    ''' length. This and the release checkbox both write the shared UsaLeitorUSB, so the one changed
    ''' last decides for both fields.
    ''' </summary>
    Private Sub chkUtilizaLeitor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUtilizaLeitor.CheckedChanged
        If chkUtilizaLeitor.Checked = True Then
            UsaLeitorUSB = "S"
            txtCodigodeBarras.MaxLength = 20
        Else
            UsaLeitorUSB = "N"
            txtCodigodeBarras.MaxLength = TamanhoMaximoCarac
        End If
    End Sub

    ''' <summary>
    ''' With reader mode on, Enter converts the raw reading using the types UtilizaLeitorUsb loaded,
    ''' then moves focus to the reference field. Without reader mode, Enter does nothing here.
    ''' </summary>
    Private Sub txtCodigodeBarras_KeyPress_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigodeBarras.KeyPress
        If e.KeyChar = vbCr Then
            If UsaLeitorUSB = "S" Then
                txtCodigodeBarras.Text = converterCartao(txtCodigodeBarras.Text, TipoCartaoLido, ConverterCartaoPara)
                txtNumReferenciaCracha.Focus()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Loads the reader settings. The first Parametros row gives the format of the raw reading and
    ''' whether the reader is used. The first Cad_Config_Catraca row gives the format to convert to.
    ''' A TipoCartaoLido or TIPOLEITOR value outside the listed ones leaves the previous setting
    ''' unchanged.
    ''' </summary>
    Private Sub UtilizaLeitorUsb()
        Dim Dtbparamestros As DataTable
        Dim Dtbcatraca As DataTable
        Dtbparamestros = retTable("SELECT * FROM Parametros")
        If Dtbparamestros.Rows.Count > 0 Then
            If Dtbparamestros.Rows(0)("TipoCartaoLido").ToString = "CartaoAba" Then
                TipoCartaoLido = TipoCartao.CartaoAba
            ElseIf Dtbparamestros.Rows(0)("TipoCartaoLido").ToString = "CartaoSerial" Then
                TipoCartaoLido = TipoCartao.CartaoSerial
            ElseIf Dtbparamestros.Rows(0)("TipoCartaoLido").ToString = "CartaoSerialKeypass" Then
                TipoCartaoLido = TipoCartao.CartaoSerialKeypass
            ElseIf Dtbparamestros.Rows(0)("TipoCartaoLido").ToString = "CartaoWiegand" Then
                TipoCartaoLido = TipoCartao.CartaoWiegand
            ElseIf Dtbparamestros.Rows(0)("TipoCartaoLido").ToString = "CartaoWiegandFC" Then
                TipoCartaoLido = TipoCartao.CartaoWiegandFC
            End If
            If Dtbparamestros.Rows(0)("UsaLeitorCartao").ToString = "S" Then
                UsaLeitorUSB = "S"
                ' UsaLeitorUSB is set directly above, because setting Checked fires the
                ' CheckedChanged handlers, which also adjust MaxLength, only when the value
                ' actually changes.
                chkUtilizaLeitor.Checked = True
                chkUtilizaLeitorBaixa.Checked = True
            Else
                UsaLeitorUSB = "N"
                chkUtilizaLeitor.Checked = False
                chkUtilizaLeitorBaixa.Checked = False
            End If
        End If
        Dtbcatraca = retTable("SELECT TIPOLEITOR, FACILITYCODE FROM Cad_Config_Catraca")
        If Dtbcatraca.Rows.Count > 0 Then
            ' Reader types 0, 1 and 4 all convert to semProximidade, type 2 to CartaoAba, and type
            ' 3 to Wiegand with or without facility code.
            If Dtbcatraca.Rows(0)("TIPOLEITOR").ToString = "0" Then 'Wiegand 34
                ConverterCartaoPara = TipoCartao.semProximidade
            ElseIf Dtbcatraca.Rows(0)("TIPOLEITOR").ToString = "1" Then 'Wiegand 26
                ConverterCartaoPara = TipoCartao.semProximidade
            ElseIf Dtbcatraca.Rows(0)("TIPOLEITOR").ToString = "2" Then 'Aba Track II - Magnético
                ConverterCartaoPara = TipoCartao.CartaoAba
            ElseIf Dtbcatraca.Rows(0)("TIPOLEITOR").ToString = "3" Then 'Wiegand by Facility CODE
                If Dtbcatraca.Rows(0)("FACILITYCODE").ToString = "S" Then
                    ConverterCartaoPara = TipoCartao.CartaoWiegandFC
                ElseIf Dtbcatraca.Rows(0)("FACILITYCODE").ToString = "N" Then
                    ConverterCartaoPara = TipoCartao.CartaoWiegand
                End If
            ElseIf Dtbcatraca.Rows(0)("TIPOLEITOR").ToString = "4" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as chkUtilizaLeitor_CheckedChanged, applied to the release field.
    ''' </summary>
    Private Sub chkUtilizaLeitorBaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUtilizaLeitorBaixa.CheckedChanged
        If chkUtilizaLeitorBaixa.Checked = True Then
            UsaLeitorUSB = "S"
            txtCodigoParaBaixa.MaxLength = 20
        Else
            UsaLeitorUSB = "N"
            txtCodigoParaBaixa.MaxLength = TamanhoMaximoCarac
        End If


    End Sub

    ''' <summary>
    ''' With reader mode on, Enter converts the reading and starts the release at once, without
    ''' waiting for the button.
    ''' </summary>
    Private Sub txtCodigoParaBaixa_KeyPress_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoParaBaixa.KeyPress
        If e.KeyChar = vbCr Then
            If UsaLeitorUSB = "S" Then
                txtCodigoParaBaixa.Text = converterCartao(txtCodigoParaBaixa.Text, TipoCartaoLido, ConverterCartaoPara)
                Call btndarbaixa_Click(Nothing, New System.EventArgs)
            End If
        End If


    End Sub

End Class
