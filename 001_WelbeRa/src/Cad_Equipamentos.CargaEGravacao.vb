' Loads, saves, deletes and searches access-control equipment records in Cad_Equipamento for this
' form. Carregaconfig and CarregaConfigCatraca read the row whose Codigo is in txtcodigo and
' spread its columns over checkboxes, combos and text boxes. salvar_Click writes those same
' controls back through one positional-parameter insert or update. For a new record, salvar_Click
' first calls ProcuraEquipamento, which reports duplicates through the shared flag
' MostraEquipamentoCadastrado, and then AumentaCodigo, which takes the next code from
' PARAMETROS.EQUIPAMENTO. The equipment-type checkboxes (Catraca, Torniquete, Relogio, Porta,
' Cancela) drive CheckedChanged handlers that enable or disable the relay and turnstile option
' groups.
Imports System.Resources

Imports DirectShowLib
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.IO.Ports
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Cad_Equipamentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form back into browse mode: editing controls are disabled, only Novo, Alterar and
    ''' Excluir are usable, the type and access checks are cleared, and tab pages 1 to 3 of
    ''' TabControl3 are disabled. salvar_Click also calls this at its end to restore the same state
    ''' after a save.
    ''' </summary>
    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        GroupBox2.Enabled = True
        Desabilita()
        Me.alterar.Enabled = True
        Me.salvar.Enabled = False
        Me.excluir.Enabled = True
        Me.cancelar.Enabled = False
        Me.novo.Enabled = True
        Me.checkNormal.Checked = False
        Me.checkAcesso.Checked = False
        Me.checkInvertida.Checked = False

        checkAcesso.Enabled = False
        checkRefeitorio.Enabled = False
        checkRefeitorio.Checked = False

        TabControl1.Show()
        TabControl1.Enabled = False
        GroupBox2.Enabled = True
        Me.TabControl3.TabPages(1).Enabled = False
        Me.TabControl3.TabPages(2).Enabled = False
        Me.TabControl3.TabPages(3).Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes the selected equipment after a Yes/No confirmation. Answering No leaves the form
    ''' untouched, because the method exits before the button reset at its end.
    ''' </summary>
    Private Sub excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles excluir.Click
        Dim sSQL As String

        If MsgBox("Confirma a exclusão deste equipamento selecionado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then Exit Sub

        ' An empty txtcodigo means no record was selected, so only the message is shown. The
        ' buttons are still reset afterwards.
        If txtcodigo.Text <> "" Then

            sSQL = ""
            ' The log entry is written before the delete and before the text boxes are cleared, so
            ' it still has the number and description of the record being removed.
            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Equipamentos", "Foi Excluido o Equipamento  : " & txtNumeroEquipamento.Text & " - " & txtDescricao.Text)
            sSQL = sSQL & " DELETE FROM Cad_Equipamento"
            ' Single quotes in the code are doubled so that they stay inside the SQL string
            ' literal.
            sSQL = sSQL & " WHERE Codigo    = '" & txtcodigo.Text.Replace("'", "''") & " ' "
            ExecutarComando(sSQL)

            txtcodigo.Text = ""
            txtDescricao.Text = ""
            txtNumeroEquipamento.Text = ""
            txtmensagempadrao.Text = ""

            ' traz todos os relogios

            sql = "select NumeroEquipamento,Descricao,Codigo from Cad_Equipamento where Descricao <> 'tecnicoexemplo' order by NumeroEquipamento"
            ' Refreshes the grid after the delete. Column 2 (Codigo) is given zero width and an
            ' empty header, so it stays in the data source for row selection but is not visibly
            ' shown.
            dgvEquipamentosCadastrados.DataSource = BD.retTabela(sql)
            dgvEquipamentosCadastrados.Columns(0).Width = 40
            dgvEquipamentosCadastrados.Columns(1).Width = 290
            dgvEquipamentosCadastrados.Columns(2).Width = 0
            dgvEquipamentosCadastrados.Columns(0).HeaderText = "N°"
            dgvEquipamentosCadastrados.Columns(1).HeaderText = "Equipamento"
            dgvEquipamentosCadastrados.Columns(2).HeaderText = ""
        Else
            MsgBox("Selecione algum equipamento Para excluir", MsgBoxStyle.Information, "Atenção")
        End If

        ' Runs on both branches, so the buttons and tab pages end in the same state as after
        ' cancelar_Click.
        Desabilita()
        Me.alterar.Enabled = True
        Me.salvar.Enabled = False
        Me.excluir.Enabled = True
        Me.cancelar.Enabled = False
        Me.novo.Enabled = True
        Me.checkNormal.Checked = False
        Me.checkAcesso.Checked = False
        Me.checkInvertida.Checked = False
        Me.checkRefeitorio.Checked = False
        TabControl1.Show()
        GroupBox2.Enabled = True
        Me.TabControl3.TabPages(1).Enabled = False
        Me.TabControl3.TabPages(2).Enabled = False
        Me.TabControl3.TabPages(3).Enabled = False
    End Sub

    Private Sub btnexcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcluir.Click
    End Sub

    ''' <summary>
    ''' Fills the edit controls from the Cad_Equipamento row whose Codigo equals txtcodigo. If no
    ''' row matches, the loop body never runs and the controls keep their previous values. Only
    ''' CarregaGruposdeEquipamentos runs in that case.
    ''' </summary>
    Private Sub Carregaconfig()
        Dim connectionString As String = RetornaStrConexao()
        Dim conn As New OleDbConnection(connectionString)
        conn.Open()
        Dim ds As New DataSet()
        Dim sqlDataAdapter1 As New OleDb.OleDbDataAdapter()
        With sqlDataAdapter1
            .TableMappings.Add("Table", "Cad_Equipamento")
            Dim strSQLm As String = ""
            strSQLm = "Select * from Cad_Equipamento where Codigo  = ?"
            Dim sqlCommand1 As New OleDbCommand(strSQLm, conn)
            sqlCommand1.CommandType = CommandType.Text
            ' OleDb binds parameters by position, not by name, so the "?" name is ignored. The
            ' single value simply fills the single placeholder.
            sqlCommand1.Parameters.AddWithValue("?", txtcodigo.Text)

            .SelectCommand = sqlCommand1
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable
        Dim dr As DataRow
        dt = ds.Tables(0)
        ds.Dispose()
        conn.Close()

        Dim corte12horas As String
        ' The group list is loaded before the loop, so it is already filled when the row's group
        ' is looked up.
        CarregaGruposdeEquipamentos()
        For Each dr In dt.Rows
            If dr("Ativo").ToString = "S" Then
                checkAtivo.Checked = True
            Else
                checkAtivo.Checked = False
            End If
            If dr("UTILIZAURNA").ToString = "S" Then
                checkUrna.Checked = True
            Else
                checkUrna.Checked = False
            End If

            ' The shared Codigo is set to the row's GRUPO value just before
            ' PesquisaGruposdeEquipamentos is called.
            Codigo = dr("GRUPO").ToString
            PesquisaGruposdeEquipamentos()

            Me.cmbGrupoEquipamento.Items.Add("")

            txtNumeroEquipamento.Text = dr("NumeroEquipamento").ToString
            txtDescricao.Text = dr("Descricao").ToString
            ' LogicaSensores "1" means Normal, and any other value means Invertida. salvar_Click
            ' writes "0" when Invertida is checked and "1" otherwise.
            If dr("LogicaSensores").ToString = "1" Then
                Me.checkNormal.Checked = True
            Else
                Me.checkInvertida.Checked = True
            End If
            txtmsgentrada.Text = dr("MENSAGEMENTRADA").ToString
            txtmsgsaida.Text = dr("MENSAGEMSAIDA").ToString
            txtmensagempadrao.Text = dr("Mensagem").ToString
            txtMensagemOff.Text = dr("MensagemOff").ToString
            txtIpEquipamento.Text = dr("IPEQUIPAMENTO").ToString
            ' Refeitorio "Sim" checks the refectory option, and any other value checks Acesso.
            ' salvar_Click writes "Sim" or "Não" for this column.
            corte12horas = dr("Refeitorio").ToString

            If corte12horas = "Sim" Then
                checkRefeitorio.Checked = True
            Else
                checkAcesso.Checked = True
            End If
            ' When the Catraca column is "Sim", TIPOEQUIPAMENTO "Catraca" selects Catraca and any
            ' other value selects Torniquete. When it is not "Sim", "Relogio" and "Porta" select
            ' their own checks and every other value falls through to Cancela. Relay checks are
            ' enabled only for Porta and Cancela.
            If dr("Catraca").ToString = "Sim" Then
                If dr("TIPOEQUIPAMENTO").ToString = "Catraca" Then
                    Me.checkCatraca.Checked = True
                    checkRele1.Enabled = False
                    checkRele2.Enabled = False
                    checkReleAc1.Enabled = False
                    checkReleAc2.Enabled = False
                    checkLiberaAcionamento.Visible = False
                Else
                    Me.checkTorniquete.Checked = True
                    checkRele1.Enabled = False
                    checkRele2.Enabled = False
                    checkReleAc1.Enabled = False
                    checkReleAc2.Enabled = False
                    checkLiberaAcionamento.Visible = False
                End If
            Else
                If dr("TIPOEQUIPAMENTO").ToString = "Relogio" Then
                    Me.checkRelogio.Checked = True
                    checkRele1.Enabled = False
                    checkRele2.Enabled = False
                    checkReleAc1.Enabled = False
                    checkReleAc2.Enabled = False
                    checkLiberaAcionamento.Visible = True
                    If dr("UTILIZARELE").ToString = "1" Then
                        checkLiberaAcionamento.Checked = True
                    Else
                        checkLiberaAcionamento.Checked = False
                    End If
                Else
                    checkLiberaAcionamento.Visible = True
                    If dr("TIPOEQUIPAMENTO").ToString = "Porta" Then
                        Me.checkPorta.Checked = True
                    Else
                        Me.checkCancela.Checked = True
                    End If

                    checkRele1.Enabled = True
                    checkRele2.Enabled = True
                    checkReleAc1.Enabled = True
                    checkReleAc2.Enabled = True

                    If dr("UTILIZARELE").ToString = "1" Then
                        checkLiberaAcionamento.Checked = True
                    Else
                        checkLiberaAcionamento.Checked = False

                    End If
                End If
            End If

            ' RELEUSADO "1" checks relay 1, and anything else checks relay 2. RELEUSADO2 maps the
            ' same way onto ReleAc1 and ReleAc2. salvar_Click writes "2" when the second option is
            ' checked and "1" otherwise.
            If dr("RELEUSADO").ToString = "1" Then
                Me.checkRele1.Checked = True
            Else
                Me.checkRele2.Checked = True
            End If
            If dr("RELEUSADO2").ToString = "1" Then
                Me.checkReleAc1.Checked = True
            Else
                Me.checkReleAc2.Checked = True
            End If
            If Me.checkCatraca.Checked = True Or Me.checkTorniquete.Checked Then
                GroupCatraca.Enabled = True
            Else
                GroupCatraca.Enabled = False
            End If
            If dr("EQUIPAMENTOVISITANTE").ToString = "S" Then
                checkVisitanteEquipamento.Checked = True
            Else
                checkVisitanteEquipamento.Checked = False
            End If

            ' "S" turns the flag on, and any other value, including an empty column, turns it off.
            ckBiometrico.Checked = IIf(dr("Biometrico").ToString = "S", True, False)
            chkPlacaNova.Checked = IIf(dr("PlacaNova").ToString = "S", True, False)
            ckSomenteEnt.Checked = IIf(dr("ControlaSomenteEnt").ToString = "S", True, False)

            If Me.checkCatraca.Checked = True Or Me.checkTorniquete.Checked Then
                GroupCatraca.Enabled = True
            Else
                GroupCatraca.Enabled = False
                Me.checkAmbosSentidosNao.Checked = True
            End If

            ' Whatever the turnstile block above set, the final state of the two "both directions"
            ' checks comes from LIBERAAMBOSENTIDOS: "1" means Sim, and anything else means Não.
            If dr("LIBERAAMBOSENTIDOS").ToString = "1" Then
                checkAmbosSentidosNao.Checked = False
                checkAmbosSentidosSim.Checked = True
            Else
                checkAmbosSentidosNao.Checked = True
                checkAmbosSentidosSim.Checked = False
            End If

            ' The & "" concatenation yields a String even when the column holds DBNull.
            txtCaminhoSaida.Text = dr("CAMINHOARQ") & ""
            txtMestre.Text = dr("CARTAOMESTRE") & ""

        Next
    End Sub

    ''' <summary>
    ''' Computes the next equipment code as the PARAMETROS.EQUIPAMENTO counter plus one and places
    ''' it in txtcodigo. If several rows have a non-empty EQUIPAMENTO, the last one read wins. For
    ''' example, "17" gives 18.
    ''' </summary>
    Private Sub AumentaCodigo()

        Dim connectionString As String = RetornaStrConexao()
        Dim conn As New OleDbConnection(connectionString)
        conn.Open()

        Dim ds As New DataSet()
        Dim sqlDataAdapter1 As New OleDb.OleDbDataAdapter()

        With sqlDataAdapter1
            .TableMappings.Add("Table", "Cad_Equipamento")
            Dim strSQL As String = ""
            strSQL = "Select * from PARAMETROS where EQUIPAMENTO  <> ''"
            Dim sqlCommand1 As New OleDbCommand(strSQL, conn)
            sqlCommand1.CommandType = CommandType.Text

            .SelectCommand = sqlCommand1
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable
        Dim dr As DataRow
        dt = ds.Tables(0)
        ds.Dispose()
        conn.Close()

        For Each dr In dt.Rows
            AumentaCodigoParametros = dr("EQUIPAMENTO").ToString
        Next

        ' Val returns 0 for an empty or non-numeric value, so a blank counter yields code 1. If no
        ' row matched, the shared AumentaCodigoParametros keeps whatever value it held before this
        ' call.
        AumentaCodigoParametros = Val(AumentaCodigoParametros) + 1
        txtcodigo.Text = AumentaCodigoParametros

    End Sub

    Private Sub sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dispose()
    End Sub

    ''' <summary>
    ''' Checks whether another record already uses the typed equipment number. It reports the result
    ''' through the shared MostraEquipamentoCadastrado: 1 means a duplicate exists, 0 means it does
    ''' not.
    ''' </summary>
    Private Sub ProcuraEquipamento()
        Dim connectionString As String = RetornaStrConexao()
        Dim conn As New OleDbConnection(connectionString)
        conn.Open()
        Dim ds As New DataSet()
        Dim sqlDataAdapter1 As New OleDb.OleDbDataAdapter()
        With sqlDataAdapter1
            .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
            Dim strSQLm As String = ""
            ' The number is normalised to four digits, the same way salvar_Click stores it. For
            ' example, "7" becomes "0007", and non-numeric text becomes "0000". Because of this,
            ' "7" and "007" are treated as the same number.
            strSQLm = "Select * from CAD_EQUIPAMENTO where NUMEROEQUIPAMENTO  = '" & Format(Val(txtNumeroEquipamento.Text), "0000") & "'"
            Dim sqlCommand1 As New OleDbCommand(strSQLm, conn)
            sqlCommand1.CommandType = CommandType.Text

            .SelectCommand = sqlCommand1
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable
        Dim dr As DataRow
        dt = ds.Tables(0)
        ds.Dispose()
        conn.Close()
        ' The flag is reset on every call because it is shared state and would otherwise keep a 1
        ' from an earlier attempt.
        MostraEquipamentoCadastrado = 0
        For Each dr In dt.Rows
            MsgBox("Já existe um equipamento com o codigo " & txtNumeroEquipamento.Text & " Cadastrado!", MsgBoxStyle.Information, "Atenção")
            MostraEquipamentoCadastrado = 1
            Exit Sub
        Next
    End Sub

    ' Writes the device in the columns that Carregaconfig/CarregaConfigCatraca (and 004) read back.
    Private Sub salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salvar.Click
        ' Both the number and the description are required for inserts and updates alike.
        If txtNumeroEquipamento.Text = "" Or txtDescricao.Text = "" Then
            MsgBox("Informe o número e a descrição do equipamento", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        ' An empty txtcodigo marks a new record. Only new records go through the duplicate check
        ' and get a generated code, so editing an existing record's number does not re-check it
        ' for duplicates.
        Dim Novo As Boolean = txtcodigo.Text = ""
        If Novo Then
            ProcuraEquipamento()
            If MostraEquipamentoCadastrado = 1 Then Exit Sub
            AumentaCodigo()
        End If
        ' Converts a checkbox state to the "S"/"N" convention used by several columns.
        Dim SN = Function(c As Boolean) IIf(c, "S", "N")
        ' Campos and Valores are parallel arrays of 35 entries each, in the same order. CODIGO is
        ' last in both, so a single parameter list serves both the insert and the update. Adding
        ' or removing a column means changing both arrays at the same position.
        Dim Campos() As String = {"NUMEROEQUIPAMENTO", "DESCRICAO", "ATIVO", "GRUPO", "ANTIPASSBACK", "TIPOLEITOR", "QTDDIGITOS", "BIOMETRICO", "UTILIZARELE", "UTILIZAURNA",
            "LOGICASENSORES", "RELEUSADO", "RELEUSADO2", "MENSAGEM", "MENSAGEMENTRADA", "MENSAGEMSAIDA", "ACIONAMENTO1", "ACIONAMENTO2", "TIPOEQUIPAMENTO", "HABILITATECLADO",
            "TEMPOACIONAMENTO1", "TEMPOACIONAMENTO2", "DEACORDOCOMCRACHA", "LIBERAAMBOSENTIDOS", "HABILITATECLADOOFFILINE", "CATRACA", "EQUIPAMENTOVISITANTE", "REFEITORIO",
            "IPEQUIPAMENTO", "CARTAOMESTRE", "CONTROLASOMENTEENT", "CAMINHOARQ", "MENSAGEMOFF", "PLACANOVA", "CODIGO"}
        ' SelectedIndex -1 (no selection) is clamped to 0, and GRUPO keeps the first four
        ' characters of the combo text, trimmed. TIPOEQUIPAMENTO is taken from the first checked
        ' type in the order Catraca, Torniquete, Relogio, Porta, and defaults to "Cancela".
        ' HABILITATECLADOOFFILINE is written from the same txtHabilitaTeclado index as
        ' HABILITATECLADO, and DEACORDOCOMCRACHA is always "0".
        Dim Valores() As Object = {Format(Val(txtNumeroEquipamento.Text), "0000"), txtDescricao.Text, SN(checkAtivo.Checked), Trim(Strings.Left(cmbGrupoEquipamento.Text, 4)),
            IIf(checkantipassback.Checked, "1", "0"), CStr(Math.Max(txttipoLeitor.SelectedIndex, 0)), txtqtddigitos.Text, SN(ckBiometrico.Checked), IIf(checkLiberaAcionamento.Checked, "1", "0"),
            SN(checkUrna.Checked), IIf(checkInvertida.Checked, "0", "1"), IIf(checkRele2.Checked, "2", "1"), IIf(checkReleAc2.Checked, "2", "1"), txtmensagempadrao.Text,
            txtmsgentrada.Text, txtmsgsaida.Text, CStr(Math.Max(cmbAcionamento1.SelectedIndex, 0)), CStr(Math.Max(cmbAcionamento2.SelectedIndex, 0)),
            IIf(checkCatraca.Checked, "Catraca", IIf(checkTorniquete.Checked, "Torniquete", IIf(checkRelogio.Checked, "Relogio", IIf(checkPorta.Checked, "Porta", "Cancela")))),
            CStr(Math.Max(txtHabilitaTeclado.SelectedIndex, 0)), dudTempoAcionamento1.Text, dudTempoAcionamento2.Text, "0", IIf(checkAmbosSentidosSim.Checked, "1", "0"),
            CStr(Math.Max(txtHabilitaTeclado.SelectedIndex, 0)), IIf(checkCatraca.Checked Or checkTorniquete.Checked, "Sim", "Não"), SN(checkVisitanteEquipamento.Checked),
            IIf(checkRefeitorio.Checked, "Sim", "Não"), txtIpEquipamento.Text, txtMestre.Text, SN(ckSomenteEnt.Checked), txtCaminhoSaida.Text, txtMensagemOff.Text,
            SN(chkPlacaNova.Checked), txtcodigo.Text}
        Dim conn As New OleDbConnection(RetornaStrConexao())
        conn.Open()
        ' The insert gets 35 placeholders. The update joins the first 34 names with " = ?, " and
        ' adds " = ? Where CODIGO = ?". For example, {A, B, CODIGO} gives "Set A = ?, B = ? Where
        ' CODIGO = ?", so the last value in Valores binds to the WHERE clause.
        Dim cmd As New OleDbCommand(IIf(Novo, "Insert Into Cad_Equipamento (" & Join(Campos, ",") & ") Values (" & Join(Enumerable.Repeat("?", Campos.Length).ToArray(), ",") & ")",
            "Update Cad_Equipamento Set " & Join(Campos.Take(Campos.Length - 1).ToArray(), " = ?, ") & " = ? Where CODIGO = ?"), conn)
        ' Parameters are added in array order because OleDb binds them by position.
        For Each v In Valores
            cmd.Parameters.AddWithValue("?", v)
        Next
        cmd.ExecuteNonQuery()
        If Novo Then
            ' Stores the new code as the counter that AumentaCodigo reads next time. The statement
            ' has no WHERE clause, so every PARAMETROS row is updated.
            cmd = New OleDbCommand("Update Parametros Set EQUIPAMENTO = ?", conn)
            cmd.Parameters.AddWithValue("?", txtcodigo.Text)
            cmd.ExecuteNonQuery()
        End If
        conn.Close()
        Salva_Log(frm_inicial.txtusuario.Text, "Cad. Equipamentos", IIf(Novo, "Foi Incluso", "Foi Alterado") & " o Equipamento  : " & txtNumeroEquipamento.Text & " - " & txtDescricao.Text)

        ' Refreshes the grid and hides the Codigo column. That column is still used to identify
        ' the row.
        dgvEquipamentosCadastrados.DataSource = BD.retTabela("select NumeroEquipamento,Descricao,Codigo from Cad_Equipamento where Descricao <> 'usuarioteste' order by NumeroEquipamento")
        dgvEquipamentosCadastrados.Columns(2).Visible = False
        cancelar_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Fills the turnstile settings (actuation modes, keypad, actuation times, reader type, digit
    ''' count) for the row matching txtcodigo. The column strings are assigned straight to
    ''' SelectedIndex, so an empty or non-numeric value fails the conversion, and an index outside a
    ''' combo's item range is rejected by the control.
    ''' </summary>
    Private Sub CarregaConfigCatraca()
        Dim connectionString As String = RetornaStrConexao()
        Dim conn As New OleDbConnection(connectionString)
        conn.Open()
        Dim ds As New DataSet()
        Dim sqlDataAdapter1 As New OleDb.OleDbDataAdapter()
        With sqlDataAdapter1
            .TableMappings.Add("Table", "Cad_Equipamento")
            Dim strSQLm As String = ""
            strSQLm = "Select * from Cad_Equipamento where Codigo  = ?"
            Dim sqlCommand1 As New OleDbCommand(strSQLm, conn)
            sqlCommand1.CommandType = CommandType.Text
            sqlCommand1.Parameters.AddWithValue("?", txtcodigo.Text)

            .SelectCommand = sqlCommand1
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable
        Dim dr As DataRow
        dt = ds.Tables(0)
        ds.Dispose()
        conn.Close()
        For Each dr In dt.Rows

            Dim strteste As String
            strteste = dr("Acionamento1").ToString
            cmbAcionamento1.SelectedIndex = strteste


            strteste = dr("Acionamento2").ToString
            cmbAcionamento2.SelectedIndex = strteste

            strteste = dr("HabilitaTeclado").ToString
            txtHabilitaTeclado.SelectedIndex = strteste 'parametro sempre para entrada

            strteste = dr("tempoacionamento1").ToString
            dudTempoAcionamento1.Text = strteste

            strteste = dr("tempoacionamento2").ToString
            dudTempoAcionamento2.Text = strteste

            strteste = dr("TipoLeitor").ToString
            txttipoLeitor.SelectedIndex = strteste

            strteste = dr("QtdDigitos").ToString
            txtqtddigitos.Text = strteste

            ' Every branch enables both "both directions" checks. Index 0 and indexes above 1 also
            ' pre-check Não, but the LIBERAAMBOSENTIDOS test just below sets the final state.
            If cmbAcionamento1.SelectedIndex = 1 Then
                checkAmbosSentidosSim.Enabled = True
                checkAmbosSentidosNao.Enabled = True
            ElseIf cmbAcionamento1.SelectedIndex > 1 Then
                checkAmbosSentidosSim.Enabled = True
                checkAmbosSentidosNao.Enabled = True
                checkAmbosSentidosNao.Checked = True
            ElseIf cmbAcionamento1.SelectedIndex = 0 Then
                checkAmbosSentidosSim.Enabled = True
                checkAmbosSentidosNao.Enabled = True
                checkAmbosSentidosNao.Checked = True
            End If

            If dr("LIBERAAMBOSENTIDOS").ToString = "1" Then
                checkAmbosSentidosNao.Checked = False
                checkAmbosSentidosSim.Checked = True
            Else
                checkAmbosSentidosNao.Checked = True
                checkAmbosSentidosSim.Checked = False
            End If
        Next

        ' The lines after the loop read the last row left in dr; with no row matching txtcodigo
        ' they are skipped.
        If dr Is Nothing Then Exit Sub
        ' Uses the last matched row to set the reader type again and then the antipassback and
        ' access-type controls.
        txttipoLeitor.SelectedIndex = dr("TIPOLEITOR").ToString
        ' The antipassback check is made visible only when the value is "1". Otherwise it is just
        ' unchecked and keeps its current visibility.
        If dr("ANTIPASSBACK").ToString = "1" Then
            checkantipassback.Visible = True
            checkantipassback.Checked = True
        Else
            checkantipassback.Checked = False
        End If


        If dr("REFEITORIO").ToString = "Sim" Then
            checkRefeitorio.Checked = True
        Else
            checkAcesso.Checked = True
        End If
        If Me.checkCatraca.Checked = True Then
            checkUrna.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reads every row of Cad_Config_Catraca into the reader type and digit count controls. With
    ''' several rows the last one wins, and with none both controls keep their values.
    ''' </summary>
    Private Sub CarregaTipoLeitor()
        Dim connectionString As String = RetornaStrConexao()
        Dim conn As New OleDbConnection(connectionString)
        conn.Open()
        Dim ds As New DataSet()
        Dim sqlDataAdapter1 As New OleDb.OleDbDataAdapter()
        With sqlDataAdapter1
            .TableMappings.Add("Table", "Cad_Config_Catraca")
            Dim strSQLm As String = ""
            strSQLm = "Select * from Cad_Config_Catraca "
            Dim sqlCommand1 As New OleDbCommand(strSQLm, conn)
            sqlCommand1.CommandType = CommandType.Text

            .SelectCommand = sqlCommand1
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable
        Dim dr As DataRow
        dt = ds.Tables(0)
        ds.Dispose()
        conn.Close()
        For Each dr In dt.Rows
            txttipoLeitor.SelectedIndex = dr("TIPOLEITOR").ToString
            txtqtddigitos.Text = dr("QTDDIGITOS").ToString
        Next
    End Sub

    ''' <summary>
    ''' Nothing happens while checkCatraca is disabled. Catraca and Torniquete share one rule: when
    ''' either is checked, the turnstile group and the Acesso/Refeitorio choice are enabled, while
    ''' the relay checks stay disabled in both branches.
    ''' </summary>
    Private Sub Catraca_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkCatraca.CheckedChanged
        If checkCatraca.Enabled = False Then Exit Sub
        If Me.checkCatraca.Checked = True Or Me.checkTorniquete.Checked Then
            checkUrna.Visible = True
            GroupCatraca.Enabled = True
            checkRele1.Enabled = False
            checkRele2.Enabled = False
            checkReleAc1.Enabled = False
            checkReleAc2.Enabled = False

            checkAcesso.Enabled = True
            checkRefeitorio.Enabled = True

        Else

            checkAcesso.Enabled = False
            checkRefeitorio.Enabled = False
            checkRele1.Enabled = False
            checkRele2.Enabled = False
            checkReleAc1.Enabled = False
            checkReleAc2.Enabled = False

            GroupCatraca.Enabled = False
            checkNormal.Checked = False
            checkAcesso.Checked = False
            checkInvertida.Checked = False
            checkRefeitorio.Checked = False
        End If

        ' The "libera acionamento" option is shown only for Relogio or Porta.
        If Me.checkRelogio.Checked = True Or Me.checkPorta.Checked = True Then
            checkLiberaAcionamento.Visible = True
        Else
            checkLiberaAcionamento.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' checkTorniquete is also listed in the Handles clause of Porta_CheckedChanged, so both
    ''' handlers run when it changes. Unlike the Catraca handler, this one hides the urn option when
    ''' neither turnstile type is checked and does not show it otherwise.
    ''' </summary>
    Private Sub Torniquete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkTorniquete.CheckedChanged
        If checkCatraca.Enabled = False Then Exit Sub
        If Me.checkCatraca.Checked = True Or Me.checkTorniquete.Checked Then

            GroupCatraca.Enabled = True
            checkRele1.Enabled = False
            checkRele2.Enabled = False
            checkReleAc1.Enabled = False
            checkReleAc2.Enabled = False


            checkAcesso.Enabled = True
            checkRefeitorio.Enabled = True

        Else
            checkUrna.Visible = False
            checkAcesso.Enabled = False
            checkRefeitorio.Enabled = False
            GroupCatraca.Enabled = False
            checkNormal.Checked = False
            checkAcesso.Checked = False
            checkInvertida.Checked = False
            checkRefeitorio.Checked = False
        End If


        If Me.checkRelogio.Checked = True Or Me.checkPorta.Checked = True Then
            checkLiberaAcionamento.Visible = True
        Else
            checkLiberaAcionamento.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Enabled guard. In its turnstile branch it disables Acesso and
    ''' Refeitorio, unlike the Catraca and Torniquete handlers.
    ''' </summary>
    Private Sub Relogio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkRelogio.CheckedChanged
        If Me.checkCatraca.Checked = True Or Me.checkTorniquete.Checked = True Then
            GroupCatraca.Enabled = True
            checkRele1.Enabled = False
            checkRele2.Enabled = False
            checkReleAc1.Enabled = False
            checkReleAc2.Enabled = False

            checkAcesso.Enabled = False
            checkRefeitorio.Enabled = False

        Else
            GroupCatraca.Enabled = False
            checkUrna.Visible = False
            checkNormal.Checked = False
            checkAcesso.Checked = False
            checkInvertida.Checked = False
            checkRefeitorio.Checked = False
        End If


        If Me.checkRelogio.Checked = True Or Me.checkPorta.Checked = True Then
            checkLiberaAcionamento.Visible = True
        Else
            checkLiberaAcionamento.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Skipped while checkPorta is disabled. When a turnstile type is checked, only GroupCatraca is
    ''' enabled. Otherwise, Porta enables both relay pairs and defaults to Rele1/ReleAc1, while any
    ''' other type disables the relay checks. The turnstile options are then cleared and Não is
    ''' forced for "both directions".
    ''' </summary>
    Private Sub Porta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkPorta.CheckedChanged, checkTorniquete.CheckedChanged
        If Me.checkPorta.Enabled = False Then Exit Sub

        If Me.checkCatraca.Checked = True Or Me.checkTorniquete.Checked Then
            GroupCatraca.Enabled = True
        Else
            If Me.checkPorta.Checked = True Then

                checkRele1.Enabled = True
                checkRele2.Enabled = True
                checkRele1.Checked = True
                checkReleAc1.Enabled = True
                checkReleAc2.Enabled = True
                checkReleAc1.Checked = True
                checkUrna.Visible = False
                checkAcesso.Enabled = False
                checkRefeitorio.Enabled = False
            Else
                checkRele1.Enabled = False
                checkRele2.Enabled = False
                checkReleAc1.Enabled = False
                checkReleAc2.Enabled = False
            End If


            GroupCatraca.Enabled = False
            checkNormal.Checked = False
            checkAcesso.Checked = False
            checkInvertida.Checked = False
            checkRefeitorio.Checked = False
            checkantipassback.Visible = False
            GroupLiberaSentidos.Enabled = False
            checkAmbosSentidosNao.Checked = True


            ' Visibility is updated only in this non-turnstile branch. With Catraca or Torniquete
            ' checked, it is left to their own handlers.
            If Me.checkRelogio.Checked = True Or Me.checkPorta.Checked = True Then
                checkLiberaAcionamento.Visible = True
            Else
                checkLiberaAcionamento.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refilters the grid as text is typed. Filter index 0 matches the text anywhere in Descricao
    ''' using CONTAINING, and any other index does a LIKE with % on both sides against
    ''' NumeroEquipamento. For example, "12" matches "0012" and "0120". Quotes are doubled so that
    ''' the text stays inside the SQL literal.
    ''' </summary>
    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If txtfiltro.SelectedIndex = 0 Then
            sql = "select NumeroEquipamento,Descricao,Codigo from Cad_Equipamento where Descricao CONTAINING '" & txtPesquisa.Text.Replace("'", "''") & "' order by NumeroEquipamento"
        Else
            sql = "select NumeroEquipamento,Descricao,Codigo from Cad_Equipamento where NumeroEquipamento Like '%" & txtPesquisa.Text.Replace("'", "''") & "%' order by NumeroEquipamento"
        End If

        dgvEquipamentosCadastrados.DataSource = BD.retTabela(sql)
        dgvEquipamentosCadastrados.Columns(0).Width = 40
        dgvEquipamentosCadastrados.Columns(1).Width = 290
        dgvEquipamentosCadastrados.Columns(2).Width = 0
        dgvEquipamentosCadastrados.Columns(0).HeaderText = "N°"
        dgvEquipamentosCadastrados.Columns(1).HeaderText = "Equipamento"
        dgvEquipamentosCadastrados.Columns(2).HeaderText = ""
    End Sub

End Class
