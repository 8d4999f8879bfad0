' Handles the control events of the equipment registration form. The handlers filter keys to
' digits, switch the trigger-time and direction controls on and off, and load the equipment groups
' and the first stored reader type through OleDb. They also run the equipment search into the grid
' and paint the gradient background. Picking a grid row puts that row into funcoes.retDado and its
' Codigo into txtcodigo, then calls the loader routines, then re-applies the group-enable rules;
' the antipassback check always runs last and decides whether GroupLiberaSentidos ends up enabled.
' The handlers also share state kept outside this file: the sql query text, the carregagrid flag,
' and the Mover flag.
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class Cad_Equipamentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets a single digit or Backspace through. Any other character is blanked, including Enter
    ''' and Ctrl shortcuts that arrive as characters.
    ''' </summary>
    Private Sub txttempoacionamento1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim Res As String = e.KeyChar
        'Verifica se é um numero ou '.
        If IsNumeric(Mid(Res, 1, 1)) Then 'É numero ?
            'A partir daqui ele já digitou o Primeiro Digito
            Res = Val(Microsoft.VisualBasic.Left(e.KeyChar, 2)) 'Joga para variavah Val para poder conferir se digitou de 0 a 9
            If Res >= 0 And Res <= 9 Then 'Res é maior ou igual a 0 e Res é Menor ou igual 9
                'Aqui ta OK
            Else
                e.KeyChar = Nothing 'Deu Bosta no Numero
            End If
        Else ' Não é numero ? Então descubra se é backSpace
            ' Keys.Back is 8, the Backspace character, so the user can still delete what was
            ' typed.
            If Res <> Chr(Keys.Back) Then
                ' Assigning Nothing sets KeyChar to the null character, replacing the key that was
                ' pressed.
                e.KeyChar = Nothing
            End If
        End If
    End Sub

    Private Sub txttempoacionamento1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Uses the same digit-and-Backspace filter as the first trigger-time handler.
    ''' </summary>
    Private Sub txttempoacionamento2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim Res As String = e.KeyChar
        'Verifica se é um numero ou '.
        If IsNumeric(Mid(Res, 1, 1)) Then 'É numero ?
            'A partir daqui ele já digitou o Primeiro Digito
            Res = Val(Microsoft.VisualBasic.Left(e.KeyChar, 2)) 'Joga para variavah Val para poder conferir se digitou de 0 a 9
            If Res >= 0 And Res <= 9 Then 'Res é maior ou igual a 0 e Res é Menor ou igual 9
                'Aqui ta OK
            Else
                e.KeyChar = Nothing 'Deu Bosta no Numero
            End If
            'Testar se Backspace
        Else ' Não é numero ? Então descubra se é backSpace
            If Res <> Chr(Keys.Back) Then
                e.KeyChar = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit-and-Backspace filter, and is wired to the equipment number box, so that
    ''' box only takes digits.
    ''' </summary>
    Private Sub txtnumeroequipamento_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumeroEquipamento.KeyPress
        Dim Res As String = e.KeyChar
        'Verifica se é um numero ou '.
        If IsNumeric(Mid(Res, 1, 1)) Then 'É numero ?
            'A partir daqui ele já digitou o Primeiro Digito
            Res = Val(Microsoft.VisualBasic.Left(e.KeyChar, 2)) 'Joga para variavah Val para poder conferir se digitou de 0 a 9
            If Res >= 0 And Res <= 9 Then 'Res é maior ou igual a 0 e Res é Menor ou igual 9
                'Aqui ta OK
            Else
                e.KeyChar = Nothing 'Deu Bosta no Numero
            End If
            'Testar se Backspace
        Else ' Não é numero ? Então descubra se é backSpace
            If Res <> Chr(Keys.Back) Then
                e.KeyChar = Nothing
            End If
        End If
    End Sub

    Private Sub txtacionamento2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAcionamento2.SelectedIndexChanged
        ' Returns at once while the combo is disabled, so a selection set on a disabled combo
        ' leaves the trigger time untouched.
        If cmbAcionamento2.Enabled = False Then Exit Sub

        ' Index 0 turns off the second trigger time. Any other index, including -1 for no
        ' selection, enables it and resets it to 5 on every change.
        If cmbAcionamento2.SelectedIndex = 0 Then
            dudTempoAcionamento2.Enabled = False
        Else
            dudTempoAcionamento2.Enabled = True
            dudTempoAcionamento2.Text = "5"

        End If
    End Sub

    Private Sub txtacionamento1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAcionamento1.SelectedIndexChanged
        If cmbAcionamento1.Enabled = False Then Exit Sub

        ' Uses <= 0, so both "no selection" (-1) and the first item hide Label8 and disable the
        ' first trigger time. Picking any later item enables the time and resets it to 5.
        If cmbAcionamento1.SelectedIndex <= 0 Then
            Label8.Visible = False
            dudTempoAcionamento1.Enabled = False
        Else
            Label8.Visible = True
            dudTempoAcionamento1.Enabled = True
            dudTempoAcionamento1.Text = "5"
        End If

        ' Every branch enables both direction checkboxes. Index 1 keeps the current Sim/Não
        ' choice, while index 0 and any index above 1 force Não. An index of -1 matches no branch,
        ' so the checkboxes are left as they were.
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

        If cmbAcionamento1.SelectedIndex = 1 Then
            GroupLiberaSentidos.Enabled = False
        Else
            GroupLiberaSentidos.Enabled = True
        End If

        ' This test runs after the index-1 test and overwrites its result. The group ends up
        ' enabled exactly when antipassback is unchecked.
        If checkantipassback.Checked = True Then
            GroupLiberaSentidos.Enabled = False
        Else
            GroupLiberaSentidos.Enabled = True
        End If

    End Sub

    Private Sub txttipoLeitor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttipoLeitor.SelectedIndexChanged

    End Sub

    Private Sub txtnumeroequipamento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumeroEquipamento.TextChanged

    End Sub

    Private Sub txtqtddigitos_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim Res As String = e.KeyChar
        'Verifica se é um numero ou '.
        If IsNumeric(Mid(Res, 1, 1)) Then 'É numero ?
            'A partir daqui ele já digitou o Primeiro Digito
            Res = Val(Microsoft.VisualBasic.Left(e.KeyChar, 2)) 'Joga para variavah Val para poder conferir se digitou de 0 a 9
            If Res >= 0 And Res <= 9 Then 'Res é maior ou igual a 0 e Res é Menor ou igual 9
                'Aqui ta OK
            Else
                e.KeyChar = Nothing 'Deu Bosta no Numero
            End If
            'Testar se Backspace
        Else ' Não é numero ? Então descubra se é backSpace
            If Res <> Chr(Keys.Back) Then
                e.KeyChar = Nothing
            End If
        End If
    End Sub

    Private Sub txtqtddigitos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TimerDataeHora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDataeHora.Tick
        ' Left(..., 5) keeps hours and minutes of the long time, for example "14:05:33" becomes
        ' "14:05", giving "14:05 - " followed by the short date. The same text goes into four
        ' boxes on each tick.
        TextBox2.Text = Microsoft.VisualBasic.Left(Date.Now.ToLongTimeString, 5) & " - " & Today.ToShortDateString
        TextBox5.Text = Microsoft.VisualBasic.Left(Date.Now.ToLongTimeString, 5) & " - " & Today.ToShortDateString
        TextBox8.Text = Microsoft.VisualBasic.Left(Date.Now.ToLongTimeString, 5) & " - " & Today.ToShortDateString
        TextBox11.Text = Microsoft.VisualBasic.Left(Date.Now.ToLongTimeString, 5) & " - " & Today.ToShortDateString

    End Sub

    ''' <summary>
    ''' Reads every Cad_Equipamento row but uses only the first one's TIPOLEITOR to preselect the
    ''' reader type. It then defaults the digit count to 6 when the box is blank.
    ''' </summary>
    Private Sub ABREFORM()

        Dim strconn As String = funcoes.RetornaStrConexao
        Dim Conn As New OleDbConnection(strconn)
        Conn.Open()

        Dim ds As New DataSet
        Dim Da As New OleDbDataAdapter
        With Da
            ' Maps the adapter's default "Table" name, so the filled DataTable is named
            ' Cad_Equipamento. The code then reaches it as Tables(0).
            .TableMappings.Add("Table", "Cad_Equipamento")
        End With
        Dim Comm As OleDbCommand
        Dim Esql As String = ""

        Esql = "Select * from Cad_Equipamento "

        Comm = New OleDbCommand(Esql, Conn)
        Comm.CommandType = CommandType.Text
        Da.SelectCommand = Comm
        Da.Fill(ds)
        Da.Dispose()
        Da = Nothing
        ds.AcceptChanges()
        Dim tb As DataTable
        tb = ds.Tables(0)
        ' The DataTable stays readable after the DataSet is disposed and the connection is closed,
        ' because the rows were already copied into memory by Fill.
        ds.Dispose()
        Conn.Close()

        Dim dr As DataRow
        For Each dr In tb.Rows
            ' The stored value is text and is converted to an Integer index on assignment. With no
            ' rows the loop body never runs and the current selection stays.
            txttipoLeitor.SelectedIndex = dr.Item("TIPOLEITOR").ToString
            Exit For
        Next

        If txtqtddigitos.Text = "" Then
            txtqtddigitos.Text = "6"
        End If
    End Sub

    ''' <summary>
    ''' The grid row index is used directly as the DataTable row index, and DataSource must hold a
    ''' DataTable. The New DataTable built on the line above is replaced at once by that reference.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If dgvEquipamentosCadastrados.RowCount = 0 Then Exit Sub

        Dim dt As DataTable = New DataTable("tabela")
        Dim item As Int32 = dgvEquipamentosCadastrados.CurrentRow.Index
        dt = dgvEquipamentosCadastrados.DataSource
        ' Publishes the chosen row in funcoes.retDado and its Codigo in txtcodigo before the three
        ' loaders run.
        funcoes.retDado = dt.Rows(item)

        txtcodigo.Text = funcoes.retDado.Item("Codigo").ToString
        CarregaTipoLeitor()
        Carregaconfig()
        CarregaConfigCatraca()

        If cmbAcionamento1.SelectedIndex = 1 Then
            GroupLiberaSentidos.Enabled = False
        Else
            GroupLiberaSentidos.Enabled = True
        End If

        ' Without a turnstile or tripod type the catraca group is disabled and its four mode
        ' checks are cleared. The directions group is switched off and Não is forced.
        If checkCatraca.Checked = True Or checkTorniquete.Checked Then
            GroupCatraca.Enabled = True
        Else
            GroupCatraca.Enabled = False
            checkNormal.Checked = False
            checkAcesso.Checked = False
            checkInvertida.Checked = False
            checkRefeitorio.Checked = False
            checkantipassback.Visible = False
            GroupLiberaSentidos.Enabled = False
            checkAmbosSentidosNao.Checked = True
        End If

        ' This final antipassback test overrides both earlier settings of GroupLiberaSentidos.
        ' After it, the checkbox is hidden whatever its state.
        If checkantipassback.Checked = True Then
            GroupLiberaSentidos.Enabled = False
        Else
            GroupLiberaSentidos.Enabled = True
        End If

        'Desativa o checkantipassback
        checkantipassback.Visible = False

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub GroupBox8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox8.Enter

    End Sub

    Private Sub checkantipassback_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkantipassback.CheckedChanged

        ' Keeps GroupLiberaSentidos as the opposite of the antipassback check.
        If checkantipassback.Checked = True Then
            GroupLiberaSentidos.Enabled = False
        Else
            GroupLiberaSentidos.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the group combo from CAD_GRUPOEQUIPAMENTO, with an empty first entry so "no group"
    ''' can be chosen. Each entry reads "code - description".
    ''' </summary>
    Private Sub CarregaGruposdeEquipamentos()
        Dim strconn As String = funcoes.RetornaStrConexao
        Dim Conn As New OleDbConnection(strconn)
        Conn.Open()

        Dim ds As New DataSet
        Dim Da As New OleDbDataAdapter
        With Da
            .TableMappings.Add("Table", "CAD_GRUPOEQUIPAMENTO")
        End With
        Dim Comm As OleDbCommand
        Dim Esql As String = ""

        Esql = "Select * from CAD_GRUPOEQUIPAMENTO "

        Comm = New OleDbCommand(Esql, Conn)
        Comm.CommandType = CommandType.Text
        Da.SelectCommand = Comm
        Da.Fill(ds)
        Da.Dispose()
        Da = Nothing
        ds.AcceptChanges()
        Dim tb As DataTable
        tb = ds.Tables(0)
        ds.Dispose()
        Conn.Close()

        ' Clearing the items also drops the current selection, so each reload leaves nothing
        ' selected.
        cmbGrupoEquipamento.Items.Clear()
        cmbGrupoEquipamento.Items.Add("")

        Dim dr As DataRow
        For Each dr In tb.Rows
            ' Format(Val(...), "0000") pads the code to four digits, for example "7" gives "0007".
            ' A code with no leading digits becomes "0000", because Val returns 0 for it.
            cmbGrupoEquipamento.Items.Add(Format(Val(dr.Item("CODIGO").ToString), "0000") & " - " & dr.Item("DESCRICAO").ToString)
        Next

    End Sub

    Private Sub PesquisaGruposdeEquipamentos()
        Dim strconn As String = funcoes.RetornaStrConexao
        Dim Conn As New OleDbConnection(strconn)
        Conn.Open()

        Dim ds As New DataSet
        Dim Da As New OleDbDataAdapter
        With Da
            .TableMappings.Add("Table", "CAD_GRUPOEQUIPAMENTO")
        End With
        Dim Comm As OleDbCommand
        Dim Esql As String = ""

        ' OleDb binds "?" placeholders by position. The "@Codigo" name given below is not used for
        ' matching, so parameter order must follow the placeholders.
        Esql = "Select * from CAD_GRUPOEQUIPAMENTO where Codigo = ? "

        Comm = New OleDbCommand(Esql, Conn)
        ' If(Codigo, "") sends an empty string instead of Nothing when Codigo is unset.
        Comm.Parameters.AddWithValue("@Codigo", If(Codigo, ""))
        Comm.CommandType = CommandType.Text
        Da.SelectCommand = Comm
        Da.Fill(ds)
        Da.Dispose()
        Da = Nothing
        ds.AcceptChanges()
        Dim tb As DataTable
        tb = ds.Tables(0)
        ds.Dispose()
        Conn.Close()

        ' Unlike the full load, no empty entry is added. A query with no matches leaves the combo
        ' empty with no selection.
        cmbGrupoEquipamento.Items.Clear()

        Dim dr As DataRow

        For Each dr In tb.Rows
            cmbGrupoEquipamento.Items.Add(Format(Val(dr.Item("CODIGO").ToString), "0000") & " - " & dr.Item("DESCRICAO").ToString)
            ' Sets the selection inside the loop, so after any match the first item is the one
            ' selected.
            cmbGrupoEquipamento.SelectedIndex = 0
        Next

    End Sub

    Private Sub txtgrupoEquipamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGrupoEquipamento.Click
        ' The combo reloads its list on every click, which discards whatever group was selected
        ' before.
        CarregaGruposdeEquipamentos()
    End Sub

    Private Sub txtgrupoEquipamento_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGrupoEquipamento.SelectedIndexChanged

    End Sub

    Private Sub txtdescricao_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescricao.TextChanged

    End Sub

    Private Sub Cad_Equipamentos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' Builds the rectangle from the form's outer Width and Height. The horizontal gradient
        ' then runs from WhiteSmoke on the left to LightBlue on the right.
        Dim rec As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        Dim cor As Brush = New LinearGradientBrush(rec, Color.WhiteSmoke, Color.LightBlue, LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(cor, rec)
        ' The brush is disposed after each paint, because a new brush is created on every Paint
        ' event.
        cor.Dispose()

    End Sub

    Private Sub TabControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Takes its size from the form (Me), not from the control that raised the event.
        Dim rec As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        Dim cor As Brush = New LinearGradientBrush(rec, Color.WhiteSmoke, Color.LightBlue, LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(cor, rec)

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub salvar_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles salvar.Paint
    End Sub

    Private Sub CheckLiberaAcionamento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkLiberaAcionamento.CheckedChanged
        If checkLiberaAcionamento.Checked = True Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Reads the row through DataBoundItem, so the Codigo comes from the bound DataRowView and not
    ''' from a positional index. The grid must therefore be bound to a DataTable or DataView.
    ''' </summary>
    Private Sub KryptonDataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvEquipamentosCadastrados.CellContentClick

        If dgvEquipamentosCadastrados.RowCount = 0 Then Exit Sub

        funcoes.retDado = CType(dgvEquipamentosCadastrados.CurrentRow.DataBoundItem, DataRowView).Row

        txtcodigo.Text = funcoes.retDado.Item("Codigo").ToString
        CarregaTipoLeitor()
        Carregaconfig()
        CarregaConfigCatraca()

        If cmbAcionamento1.SelectedIndex = 1 Then
            GroupLiberaSentidos.Enabled = False
        Else
            GroupLiberaSentidos.Enabled = True
        End If

        If checkCatraca.Checked = True Or checkTorniquete.Checked Then
            GroupCatraca.Enabled = True
        Else
            GroupCatraca.Enabled = False
            checkNormal.Checked = False
            checkAcesso.Checked = False
            checkInvertida.Checked = False
            checkRefeitorio.Checked = False
            checkantipassback.Visible = False
            GroupLiberaSentidos.Enabled = False
            checkAmbosSentidosNao.Checked = True
        End If

        If checkantipassback.Checked = True Then
            GroupLiberaSentidos.Enabled = False
        Else
            GroupLiberaSentidos.Enabled = True
        End If

        'Desativa o checkantipassback
        checkantipassback.Visible = False

    End Sub

    Private Sub KryptonDataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvEquipamentosCadastrados.SelectionChanged
        ' Does nothing while carregagrid equals 1. It also returns when no row is current, which
        ' happens after the grid is cleared or rebound.
        If carregagrid = 1 Then Exit Sub

        If dgvEquipamentosCadastrados.CurrentRow Is Nothing Then Exit Sub

        funcoes.retDado = CType(dgvEquipamentosCadastrados.CurrentRow.DataBoundItem, DataRowView).Row

        txtcodigo.Text = funcoes.retDado.Item("Codigo").ToString
        ' Unlike the two click handlers, this path does not call CarregaConfigCatraca.
        CarregaTipoLeitor()
        Carregaconfig()

        If cmbAcionamento1.SelectedIndex = 1 Then
            GroupLiberaSentidos.Enabled = False
        Else
            GroupLiberaSentidos.Enabled = True
        End If

        If checkCatraca.Checked = True Or checkTorniquete.Checked Then
            GroupCatraca.Enabled = True
        Else
            GroupCatraca.Enabled = False
            checkNormal.Checked = False
            checkAcesso.Checked = False
            checkInvertida.Checked = False
            checkRefeitorio.Checked = False
            checkantipassback.Visible = False
            GroupLiberaSentidos.Enabled = False
            checkAmbosSentidosNao.Checked = True
        End If

        If checkantipassback.Checked = True Then
            GroupLiberaSentidos.Enabled = False
        Else
            GroupLiberaSentidos.Enabled = True
        End If

        'Desativa o checkantipassback
        checkantipassback.Visible = False

    End Sub

    ''' <summary>
    ''' Desabilita and Habilita switch the same 22 controls in the same order, so a control added to
    ''' one list needs adding to the other. Habilita enables GroupLiberaSentidos and
    ''' dudTempoAcionamento1 without regard to the acionamento or antipassback state.
    ''' </summary>
    Private Sub Desabilita()
        txtNumeroEquipamento.Enabled = False
        txtIpEquipamento.Enabled = False
        txtDescricao.Enabled = False
        GroupBox4.Enabled = False
        checkVisitanteEquipamento.Enabled = False
        ckBiometrico.Enabled = False
        chkPlacaNova.Enabled = False
        GroupCatraca.Enabled = False
        checkLiberaAcionamento.Enabled = False
        KryptonGroupBox2.Enabled = False
        GroupLiberaSentidos.Enabled = False
        tbcMensagens.Enabled = False
        txtHabilitaTeclado.Enabled = False
        checkAmbosSentidosSim.Enabled = False
        checkAmbosSentidosNao.Enabled = False
        checkNormal.Enabled = False
        checkInvertida.Enabled = False
        cmbGrupoEquipamento.Enabled = False
        dudTempoAcionamento1.Enabled = False
        checkAcesso.Enabled = False
        checkRefeitorio.Enabled = False
        checkAtivo.Enabled = False
    End Sub

    Private Sub Habilita()
        txtNumeroEquipamento.Enabled = True
        txtIpEquipamento.Enabled = True
        txtDescricao.Enabled = True
        GroupBox4.Enabled = True
        checkVisitanteEquipamento.Enabled = True
        ckBiometrico.Enabled = True
        chkPlacaNova.Enabled = True
        GroupCatraca.Enabled = True
        checkLiberaAcionamento.Enabled = True
        KryptonGroupBox2.Enabled = True
        GroupLiberaSentidos.Enabled = True
        tbcMensagens.Enabled = True
        txtHabilitaTeclado.Enabled = True
        checkAmbosSentidosSim.Enabled = True
        checkAmbosSentidosNao.Enabled = True
        checkNormal.Enabled = True
        checkInvertida.Enabled = True
        cmbGrupoEquipamento.Enabled = True
        dudTempoAcionamento1.Enabled = True
        checkAcesso.Enabled = True
        checkRefeitorio.Enabled = True
        checkAtivo.Enabled = True
    End Sub

    Private Sub btn_pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click

        ' Filter 0 matches text contained in Descricao or a partial NumeroEquipamento; any other
        ' filter matches the number only. Each single quote is doubled, so typed quotes stay
        ' inside the SQL literals.
        If txtfiltro.SelectedIndex = 0 Then
            sql = "select NumeroEquipamento,Descricao,Codigo from Cad_Equipamento where Descricao CONTAINING '" & txtPesquisa.Text.Replace("'", "''") & "' or NumeroEquipamento Like '%" & txtPesquisa.Text.Replace("'", "''") & "%' order by NumeroEquipamento"

        Else
            sql = "select NumeroEquipamento,Descricao,Codigo from Cad_Equipamento where NumeroEquipamento Like '%" & txtPesquisa.Text.Replace("'", "''") & "%' order by NumeroEquipamento"
        End If

        ' Columns follow the SELECT list: number, description, code. That places Codigo at index
        ' 2, where it is given zero width and a blank header while staying in the bound row that
        ' the selection handlers read.
        Me.dgvEquipamentosCadastrados.DataSource = BD.retTabela(sql)
        Me.dgvEquipamentosCadastrados.Columns(0).Width = 40
        Me.dgvEquipamentosCadastrados.Columns(1).Width = 290
        Me.dgvEquipamentosCadastrados.Columns(2).Width = 0

        Me.dgvEquipamentosCadastrados.Columns(0).HeaderText = "N°"
        Me.dgvEquipamentosCadastrados.Columns(1).HeaderText = "Equipamento"
        Me.dgvEquipamentosCadastrados.Columns(2).HeaderText = ""

    End Sub

    Private Sub KryptonTextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.GotFocus
        ' The placeholder has a leading space and is cleared only on an exact match. LostFocus
        ' puts it back only when the box is empty.
        If txtPesquisa.Text = " Busca Avançada" Then
            txtPesquisa.Text = ""
        End If
    End Sub

    Private Sub txtpesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress
        ' Enter runs the same query and column setup as the search button.
        If e.KeyChar = ChrW(Keys.Enter) Then
            If txtfiltro.SelectedIndex = 0 Then
                sql = "select NumeroEquipamento,Descricao,Codigo from Cad_Equipamento where Descricao CONTAINING '" & txtPesquisa.Text.Replace("'", "''") & "' or NumeroEquipamento Like '%" & txtPesquisa.Text.Replace("'", "''") & "%' order by NumeroEquipamento"

            Else
                sql = "select NumeroEquipamento,Descricao,Codigo from Cad_Equipamento where NumeroEquipamento Like '%" & txtPesquisa.Text.Replace("'", "''") & "%' order by NumeroEquipamento"
            End If

            Me.dgvEquipamentosCadastrados.DataSource = BD.retTabela(sql)
            Me.dgvEquipamentosCadastrados.Columns(0).Width = 40
            Me.dgvEquipamentosCadastrados.Columns(1).Width = 290
            Me.dgvEquipamentosCadastrados.Columns(2).Width = 0

            Me.dgvEquipamentosCadastrados.Columns(0).HeaderText = "N°"
            Me.dgvEquipamentosCadastrados.Columns(1).HeaderText = "Equipamento"
            Me.dgvEquipamentosCadastrados.Columns(2).HeaderText = ""
        End If
    End Sub

    Private Sub KryptonTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.LostFocus
        If txtPesquisa.Text = "" Then
            txtPesquisa.Text = " Busca Avançada"
        End If
    End Sub

    Private Sub DestivaoMarditoGroup()
        GroupLiberaSentidos.Enabled = False
    End Sub

    Private Sub TabControl1_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabControl1.Paint
    End Sub

    Private Sub btn_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()

    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click

        ' Mover alternates between 1 and 0. Any value other than 1 is treated as 0, so the next
        ' click sets 1 and a FixedSingle border.
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub txttempoacionamento1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dudTempoAcionamento1.ValueChanged
        ' Text is converted to a number for the comparison, so it must hold numeric text. Values
        ' below 1 are raised to 1 with a notice.
        If dudTempoAcionamento1.Text < 1 Then
            MsgBox("O Valor Minimo é 1", MsgBoxStyle.Information, "Atenção")
            dudTempoAcionamento1.Text = 1
            Exit Sub
        End If

        ' The test is > 49, so 50 itself also shows the "maximum is 50" notice and is set again to
        ' 50. Only 1 to 49 pass silently.
        If dudTempoAcionamento1.Text > 49 Then
            MsgBox("O Valor Maximo é 50", MsgBoxStyle.Information, "Atenção")
            dudTempoAcionamento1.Text = 50
            Exit Sub
        End If
    End Sub

    Private Sub txttempoacionamento2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dudTempoAcionamento2.ValueChanged
        ' Applies the same 1 to 50 range rule to the second trigger time.
        If dudTempoAcionamento2.Text < 1 Then
            MsgBox("O Valor Minimo é 1", MsgBoxStyle.Information, "Atenção")
            dudTempoAcionamento2.Text = 1
            Exit Sub
        End If

        If dudTempoAcionamento2.Text > 49 Then
            MsgBox("O Valor Maximo é 50", MsgBoxStyle.Information, "Atenção")
            dudTempoAcionamento2.Text = 50
            Exit Sub
        End If
    End Sub

    Private Sub KryptonGroupBox2_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonGroupBox2.Paint

    End Sub

    Private Sub btn_procurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaminhoSaida.Click
        ofdCaminho.Filter = "Arquivo Texto(*.txt)|*.txt"
        ' The dialog result is not checked, so the text box receives whatever FileName holds after
        ' the dialog closes.
        ofdCaminho.ShowDialog()
        txtCaminhoSaida.Text = ofdCaminho.FileName
    End Sub

    Private Sub lbl_Funcionarios_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkEquipamentos.MouseMove
        ' Calls moverForm with this form on every mouse move over the header.
        moverForm(Me)
    End Sub

    Private Sub KryptonGroupBox1_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonGroupBox1.Paint

    End Sub

    Private Sub KryptonGroupBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonGroupBox1.Paint

    End Sub

End Class
