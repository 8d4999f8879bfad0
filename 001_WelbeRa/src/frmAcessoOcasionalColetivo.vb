''' <summary>
''' Lets an operator check employees of the current company in a grid and then write or delete
''' occasional-access rows in LIB_OCASIONAL for each checked employee, for one chosen equipment and
''' date. Loading fills the combos and the grid and selects the Liberado option. The option buttons
''' keep TipoAcesso and the enabled state of the time and count fields in step. Column 0 of the grid
''' holds each row's check mark and is shared by the click and key handlers, Progresso, Inserir and
''' Excluir. Progresso must run before either loop so the bar's maximum matches the number of
''' increments.
''' </summary>
Public Class frmAcessoOcasionalColetivo

    ''' <summary>
    ''' Select-all state for the check column; it flips on each click of column 0's header and is
    ''' then copied to every row.
    ''' </summary>
    Dim Selecionado As Boolean = False
    ''' <summary>
    ''' Access code written to the HORARIO column on insert and used as a filter on delete; "Liv"
    ''' matches the Liberado option that Load checks.
    ''' </summary>
    Dim TipoAcesso As String = "Liv"
    ''' <summary>
    ''' Filled by validarCampos through its ByRef parameter and cleared again once shown.
    ''' </summary>
    Dim mensagemResp As String = String.Empty


    Private Sub frmAcessoOcasionalColetivo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregarCombos()
        CarregarGrid()
        ' Setting this after the combos are filled raises rdbLiberado_CheckedChanged, which
        ' disables the time and count fields.
        rdbLiberado.Checked = True
    End Sub


    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Dispose()
    End Sub


    Private Sub rdbLiberado_CheckedChanged(sender As Object, e As EventArgs) Handles rdbLiberado.CheckedChanged
        If rdbLiberado.Checked Then
            HabilitarDesabilitar(False)
            TipoAcesso = "Liv"
        End If
    End Sub

    Private Sub rdbBloqueado_CheckedChanged(sender As Object, e As EventArgs) Handles rdbBloqueado.CheckedChanged
        If rdbBloqueado.Checked Then
            HabilitarDesabilitar(False)
            TipoAcesso = "Blo"
        End If
    End Sub

    Private Sub rdbControlado_CheckedChanged(sender As Object, e As EventArgs) Handles rdbControlado.CheckedChanged
        If rdbControlado.Checked Then
            HabilitarDesabilitar(True)
            TipoAcesso = "Con"
        Else
            ' Runs when this option is cleared: it disables the controlled-access fields and
            ' empties TipoAcesso.
            HabilitarDesabilitar(False)
            TipoAcesso = String.Empty
        End If
    End Sub


    Private Sub btnIncluir_Click(sender As Object, e As EventArgs) Handles btnIncluir.Click
        mensagemResp = String.Empty
        ' validarCampos returns a boxed Boolean and stops at the first invalid field, so only one
        ' message is shown per click.
        If validarCampos(mensagemResp) = False Then
            MsgBox(mensagemResp, MsgBoxStyle.Exclamation, "Atenção")
            mensagemResp = String.Empty
        Else
            mensagemResp = String.Empty
            If MsgBox("Deseja realmente incluir os Acessos Ocasionais?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then Exit Sub

            If Inserir() Then
                MsgBox("Os Acessos Ocasionais foram inseridos com sucesso.", MsgBoxStyle.Information, "Processo Concluído")
                ' The bar is hidden after success or failure, since Progresso made it visible.
                pgbProgresso.Visible = False
            Else
                MsgBox("Os Acessos Ocasionais não foram inseridos.", MsgBoxStyle.Exclamation, "Erro")
                pgbProgresso.Visible = False
            End If
        End If
    End Sub


    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        ' Delete runs without validarCampos, so unchecked options and empty fields go straight
        ' into the WHERE filter.
        If MsgBox("Deseja realmente excluir os Acessos Ocasionais?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then Exit Sub

        If Excluir() Then
            MsgBox("Os Acessos Ocasionais foram excluídos com sucesso.", MsgBoxStyle.Information, "Processo Concluído")
            pgbProgresso.Visible = False
        Else
            MsgBox("Os Acessos Ocasionais não foram excluídos.", MsgBoxStyle.Exclamation, "Erro")
            pgbProgresso.Visible = False
        End If

    End Sub


    Private Sub dgvFuncionarios_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFuncionarios.CellClick
        ' A click anywhere in a data row toggles that row's check mark; RowIndex -1 is the header
        ' row.
        If e.RowIndex > -1 Then
            If dgvFuncionarios.Rows(e.RowIndex).Cells(0).Value = True Then
                dgvFuncionarios.Rows(e.RowIndex).Cells(0).Value = False
            Else
                dgvFuncionarios.Rows(e.RowIndex).Cells(0).Value = True
            End If
        Else
            If e.ColumnIndex = 0 Then
                ' Header click on column 0 acts as select-all/none; any individual marks are
                ' overwritten.
                Selecionado = Not Selecionado
                If Selecionado Then
                    dgvFuncionarios.Columns(0).HeaderText = "√"
                Else
                    dgvFuncionarios.Columns(0).HeaderText = ""
                End If

                For Each linha As DataGridViewRow In dgvFuncionarios.Rows
                    linha.Cells(0).Value = Selecionado
                Next

            End If
        End If

    End Sub


    Private Sub dgvFuncionarios_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvFuncionarios.KeyDown
        ' Space toggles the first selected row. Selection moves to cell 1 first so the check cell
        ' is not being edited while its value changes.
        If (e.KeyCode = Keys.Space) Then
            If dgvFuncionarios.SelectedRows.Count > 0 Then
                dgvFuncionarios.SelectedRows(0).Cells(1).Selected = True
                dgvFuncionarios.SelectedRows(0).Cells(0).Value = Not dgvFuncionarios.SelectedRows(0).Cells(0).Value
                e.Handled = False
                dgvFuncionarios.Refresh()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only the Controlado option passes True; the other two options disable these inputs.
    ''' </summary>
    Private Sub HabilitarDesabilitar(ByVal valor As Boolean)
        txtHoraFimOcasional.Enabled = valor
        txtHoraIniOcasional.Enabled = valor
        cmbQtdAcessos.Enabled = valor
    End Sub


    Private Sub CarregarCombos()

        ' Adds "01" to "20" (i = 7 gives "07"), then "LIVRE", which Inserir and Excluir store as
        ' "Liv".
        For i As Integer = 1 To 20
            cmbQtdAcessos.Items.Add(Format(Val(i), "00"))
        Next
        cmbQtdAcessos.Items.Add("LIVRE")

        Dim tabEquipamentos As DataTable
        tabEquipamentos = retTable("SELECT NUMEROEQUIPAMENTO, DESCRICAO FROM CAD_EQUIPAMENTO")
        If tabEquipamentos.Rows.Count > 0 Then
            For i As Integer = 0 To tabEquipamentos.Rows.Count - 1 Step 1
                ' Equipment number 12 with description "Portaria" becomes "0012 - Portaria".
                ' Inserir and Excluir take the first four characters of the combo text as the
                ' equipment code, so the four-digit pad is what lets that cut work.
                cmbEquipamentos.Items.Add(Format(Val(tabEquipamentos.Rows(i)("NUMEROEQUIPAMENTO").ToString()), "0000") & " - " & tabEquipamentos.Rows(i)("DESCRICAO").ToString())
            Next
        End If

    End Sub


    Private Sub CarregarGrid()
        Dim Tabela As DataTable
        ' Empresa comes from outside this form and limits the grid to one company's employees; the
        ' order by CODIGO fixes the row order.
        Tabela = retTable("SELECT CODIGO, NOME, SETOR FROM CAD_FUNCIONARIOS WHERE CODEMPRESA = '" & Empresa & "' ORDER BY CODIGO")

        dgvFuncionarios.DataSource = Tabela

        dgvFuncionarios.Columns("CODIGO").Visible = True
        dgvFuncionarios.Columns("CODIGO").HeaderText = "CÓD."
        dgvFuncionarios.Columns("CODIGO").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        dgvFuncionarios.Columns("NOME").Visible = True
        dgvFuncionarios.Columns("NOME").HeaderText = "NOME"
        dgvFuncionarios.Columns("NOME").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        dgvFuncionarios.Columns("SETOR").Visible = True
        dgvFuncionarios.Columns("SETOR").HeaderText = "SETOR"
        dgvFuncionarios.Columns("SETOR").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        dgvFuncionarios.Refresh()

    End Sub


    ''' <summary>
    ''' Each checked employee gets exactly one row for this date and equipment: any existing row is
    ''' deleted, then the new one is inserted. Rows run one by one without a transaction, so a
    ''' failure leaves earlier employees already written.
    ''' </summary>
    Private Function Inserir() As Boolean
        Try

            Dim strComando As String = String.Empty
            Dim Comando As String = String.Empty
            Dim Tabela As DataTable

            Progresso()

            For Each dtr As DataGridViewRow In dgvFuncionarios.Rows
                If dtr.Cells(0).Value = True Then
                    pgbProgresso.Increment(1)
                    ' Cells(1) is CODIGO because column 0 is the check column. The date goes in as
                    ' the picker's display text.
                    strComando = "SELECT * FROM LIB_OCASIONAL WHERE CODFUNC = '" & dtr.Cells(1).Value.ToString & "' AND DATA = '" & dtpDataOcasional.Text & "' AND EQUIPAMENTO_OCA = '" & Mid(cmbEquipamentos.Text, 1, 4) & "'"
                    Tabela = retTable(strComando)
                    If Tabela.Rows.Count > 0 Then
                        strComando = "DELETE FROM LIB_OCASIONAL WHERE CODFUNC = '" & dtr.Cells(1).Value.ToString & "' AND DATA = '" & dtpDataOcasional.Text & "' AND EQUIPAMENTO_OCA = '" & Mid(cmbEquipamentos.Text, 1, 4) & "'"
                        ExecutarComando(strComando)
                    End If
                    strComando = String.Empty
                    ' The same "LIVRE" to "Liv" mapping appears in Excluir; both must match for a
                    ' delete to find inserted rows.
                    If cmbQtdAcessos.Text = "LIVRE" Then
                        Comando = "Liv"
                    Else
                        Comando = cmbQtdAcessos.Text
                    End If
                    strComando = "INSERT INTO LIB_OCASIONAL (CODFUNC, DATA, HORARIO, EQUIPAMENTO_OCA, HORARIO_INI, HORARIO_FIM, QTD_ACESSOS) " _
                                & "VALUES ('" & dtr.Cells(1).Value.ToString & "', '" & dtpDataOcasional.Text & "', '" & TipoAcesso & "', '" & Mid(cmbEquipamentos.Text, 1, 4) & "', '" & IIf(txtHoraIniOcasional.Text = "  :", "", txtHoraIniOcasional.Text) & "', '" & IIf(txtHoraFimOcasional.Text = "  :", "", txtHoraFimOcasional.Text) & "', '" & Comando & "')"
                    ExecutarComando(strComando)
                    strComando = String.Empty
                    Comando = String.Empty
                End If
            Next

            Return True

        Catch ex As Exception
            ' The message tells the user that rows before the failing one stay written.
            MsgBox("O processo foi interrompido: " & ex.Message & vbCrLf & "Os funcionários processados antes do erro já tiveram os Acessos Ocasionais gravados.", MsgBoxStyle.Critical, "Erro")
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Deletes only rows matching every current setting for each checked employee: date, access
    ''' code, equipment and count. Each time must be empty, equal "  :", or equal the current field
    ''' text. A row saved with different times or count is left alone.
    ''' </summary>
    Private Function Excluir() As Boolean
        Try
            Dim Comando As String = String.Empty
            Dim strComando As String = String.Empty

            Progresso()

            For Each dtr As DataGridViewRow In dgvFuncionarios.Rows
                If dtr.Cells(0).Value = True Then
                    pgbProgresso.Increment(1)
                    If cmbQtdAcessos.Text = "LIVRE" Then
                        Comando = "Liv"
                    Else
                        Comando = cmbQtdAcessos.Text
                    End If
                    strComando = "DELETE FROM LIB_OCASIONAL " _
                                & "WHERE CODFUNC = '" & dtr.Cells(1).Value.ToString & "' AND DATA = '" & dtpDataOcasional.Text & "' AND HORARIO = '" & TipoAcesso & "' AND EQUIPAMENTO_OCA = '" & Mid(cmbEquipamentos.Text, 1, 4) & "' AND (HORARIO_INI = '' OR HORARIO_INI = '" & txtHoraIniOcasional.Text & "' OR HORARIO_INI = '  :') AND (HORARIO_FIM = '' OR HORARIO_FIM = '" & txtHoraFimOcasional.Text & "' OR HORARIO_FIM = '  :') AND QTD_ACESSOS = '" & Comando & "'"
                    ExecutarComando(strComando)
                    strComando = String.Empty
                    Comando = String.Empty
                End If
            Next

            Return True
        Catch ex As Exception
            MsgBox("O processo foi interrompido: " & ex.Message & vbCrLf & "Os funcionários processados antes do erro já tiveram os Acessos Ocasionais excluídos.", MsgBoxStyle.Critical, "Erro")
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Time and count checks apply only to controlled access. The equipment check always applies.
    ''' The first failing control gets focus and its message goes back through mensagemResp.
    ''' </summary>
    Private Function validarCampos(Optional ByRef mensagemResp = "") As Object
        If rdbControlado.Checked Then
            ' After spaces are removed, a full time like "08:30" has length 5 and passes; "8 :30"
            ' becomes "8:30", length 4, and fails.
            If (txtHoraIniOcasional.Text = "  :") Or (Replace(txtHoraIniOcasional.Text, " ", "").Length < 5) Then
                txtHoraIniOcasional.Focus()
                txtHoraIniOcasional.SelectAll()
                mensagemResp = "O campo Hora Inicial não está preenchido corretamente."
                Return False
            ElseIf Not IsDate(txtHoraIniOcasional.Text) Then
                txtHoraIniOcasional.Focus()
                txtHoraIniOcasional.SelectAll()
                mensagemResp = "O campo Hora Inicial não é uma hora válida."
                Return False
            End If

            If (txtHoraFimOcasional.Text = "  :") Or (Replace(txtHoraFimOcasional.Text, " ", "").Length < 5) Then
                txtHoraFimOcasional.Focus()
                txtHoraFimOcasional.SelectAll()
                mensagemResp = "O campo Hora Final não está preenchido corretamente."
                Return False
            ElseIf Not IsDate(txtHoraFimOcasional.Text) Then
                txtHoraFimOcasional.Focus()
                txtHoraFimOcasional.SelectAll()
                mensagemResp = "O campo Hora Final não é uma hora válida."
                Return False
            End If

            ' Only a listed item passes, so typed text that is not in the list is rejected here.
            If cmbQtdAcessos.SelectedIndex = -1 Then
                cmbQtdAcessos.Focus()
                mensagemResp = "O campo Qtd. Acessos não pode ficar em branco."
                Return False
            End If
        End If

        If cmbEquipamentos.SelectedIndex = -1 Then
            cmbEquipamentos.Focus()
            mensagemResp = "O campo Equipamento não pode ficar em branco."
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Sets Maximum to the count of checked rows, the same rows the Inserir and Excluir loops
    ''' increment once each, so the bar ends full. With no rows checked the maximum is 0 and the
    ''' loops do nothing.
    ''' </summary>
    Private Sub Progresso()
        Dim Qtd As Integer = 0
        pgbProgresso.Value = 0
        pgbProgresso.Visible = True
        For Each dtr As DataGridViewRow In dgvFuncionarios.Rows
            If dtr.Cells(0).Value = True Then
                Qtd = Qtd + 1
            End If
        Next
        pgbProgresso.Maximum = Qtd
        Qtd = 0
    End Sub


    ''' <summary>
    ''' Runs on the first mouse move after a left press on the header. With the left button held it
    ''' passes the form to moverForm, then unhooks itself so the next press must hook it again.
    ''' </summary>
    Private Sub arrastaFormulario(sender As Object, e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdrBarra.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdrBarra_MouseDown(sender As Object, e As MouseEventArgs) Handles hdrBarra.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removing before adding keeps at most one subscription when MouseDown fires again
            ' before any move.
            RemoveHandler hdrBarra.MouseMove, AddressOf arrastaFormulario
            AddHandler hdrBarra.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
