' Keeps the occasional schedule entries of one employee badge in Cad_Funcionarios_Oca. On load the
' form reopens the shared database and fills the schedule list from Cad_Horarios, adding three
' fixed entries. It then lists the badge's saved entries in the grid. Clicking a grid row copies
' that entry into the edit fields; Novo clears the code so Salvar inserts, and with a code present
' Salvar updates. Load, Cancelar and a grid click disable the edit tab, and Novo and Alterar
' enable it.
Imports System.Data.OleDb

Public Class Cad_HorarioOcasional

    Private Sub Cad_HorarioOcasional_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both branches call FecharBanco first; BaseFirebird only decides which open routine
        ' follows.
        If BaseFirebird = 1 Then
            FecharBanco()
            AbrirBanco()
        Else
            FecharBanco()
            AbrirBancoAcess()
        End If

        TabControl1.Enabled = False
        CarregaHorarios()
        ' The badge is used as typed, with single quotes doubled so a quote cannot end the SQL
        ' literal. Salvar reloads with the 16-digit padded badge instead, so both lists agree only
        ' when txtcracha2 already holds the padded form.
        sql = "select Data,Horario,Codigo,Funcionario from Cad_Funcionarios_Oca where Funcionario= '" & Replace(txtcracha2.Text, "'", "''") & "'"
        DataGridView1.DataSource = BD.retTabela(sql)
        ' Columns 2 and 3 hold Codigo and Funcionario, which the cell-click handler reads back
        ' from the bound table; they get no header text here.
        DataGridView1.Columns(0).Width = 80
        DataGridView1.Columns(1).Width = 80
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(3).Width = 0
        DataGridView1.Columns(0).HeaderText = "Data"
        DataGridView1.Columns(1).HeaderText = "Horario"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(3).HeaderText = ""
    End Sub

    ''' <summary>
    ''' Opens its own OleDb connection from RetornaStrConexao, fills a DataSet and closes the
    ''' connection before the combo is touched, so the loop works on the detached DataTable.
    ''' </summary>
    Private Sub CarregaHorarios()
        Dim str As String = funcoes.RetornaStrConexao
        Dim Banco As New OleDb.OleDbConnection(str)
        Banco.Open()

        Dim ds As New DataSet
        Dim da As New OleDb.OleDbDataAdapter

        With da
            .TableMappings.Add("Table", "Cad_Horarios")
            Dim SQL As String = "Select * from Cad_Horarios where Codigo <> 'a'"
            Dim cmd As New OleDbCommand(SQL, Banco)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()

        Dim dt As DataTable = ds.Tables(0)
        ds.Dispose()
        Banco.Close()

        Dim row As DataRow

        txthoraOcasional.Items.Clear()
        For Each row In dt.Rows
            ' Each item is the four-digit code plus the description; Codigo 7 with Descricao
            ' "Manha" gives "0007 - Manha". Val turns a non-numeric code into 0, shown as "0000".
            ' Salvar keeps only these first four characters.
            txthoraOcasional.Items.Add(Format(Val(row("Codigo").ToString), "0000") & " - " & row("Descricao").ToString)
        Next
        ' These three items are three characters long, so Left(..., 4) in Salvar stores them
        ' whole.
        txthoraOcasional.Items.Add(Format("DOM", ""))
        txthoraOcasional.Items.Add(Format("FOL", ""))
        txthoraOcasional.Items.Add(Format("SAB", ""))
        txthoraOcasional.EndUpdate()
    End Sub

    ''' <summary>
    ''' Checks badge, name and schedule in that order, stopping at the first empty one and focusing
    ''' it; only when all three are filled does anything get written.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salvar.Click
        If txtcracha2.Text = "" Then
            MsgBox("O Campo Codigo do Cracha não pode estar Vazio!", MsgBoxStyle.Exclamation, "Atenção")
            txtcracha2.Focus()
        ElseIf txtnomefuncionario.Text = "" Then
            MsgBox("O Campo Nome não pode estar Vazio!", MsgBoxStyle.Exclamation, "Atenção")
            txtnomefuncionario.Focus()
        ElseIf txthoraOcasional.Text = "" Then
            MsgBox("O Campo Horario não pode estar Vazio!", MsgBoxStyle.Exclamation, "Atenção")
            txthoraOcasional.Focus()
        Else
            ' Runs before the insert/update branch, so the FuncOca counter advances on every save,
            ' updates included, though only the insert uses the new Codigo.
            AumentaCODIGOOca()
            Dim sqlComando As String = ""


            If txtcodigo.Text = "" Then
                sqlComando &= " INSERT INTO Cad_Funcionarios_Oca(CodFuncionario,Funcionario,"
                sqlComando &= " Codigo,"
                sqlComando &= " Nome,"
                sqlComando &= " Data,CodEmpresa,"
                sqlComando &= " Horario)"
                ' Val plus the 16-zero format pads the badge, so "123" becomes "0000000000000123";
                ' the same value fills CodFuncionario and Funcionario.
                sqlComando &= " VALUES ('" & Format(Val(txtcracha2.Text), "0000000000000000") & "','" & Format(Val(txtcracha2.Text), "0000000000000000") & "',"
                sqlComando &= " '" & Codigo & "',"
                sqlComando &= " '" & Replace(txtnomefuncionario.Text, "'", "''") & "',"
                sqlComando &= " '" & txtdataHorario.Text & "','" & Empresa & "'," 'Codigo da Empresa
                ' Left(..., 4) keeps only the code part of the combo text, so "0007 - Manha" is
                ' stored as "0007".
                sqlComando &= " '" & Microsoft.VisualBasic.Left(txthoraOcasional.Text, 4) & "')   "
                ExecutarComando(sqlComando)
            Else
                sqlComando = ""
                sqlComando &= " UPDATE Cad_Funcionarios_Oca"
                ' The row is found by txtcodigo, which a grid click filled; Codigo is rewritten
                ' with the same value, and CodFuncionario and CodEmpresa are left as they were.
                sqlComando &= " SET Funcionario= '" & Format(Val(txtcracha2.Text), "0000000000000000") & "', "
                sqlComando &= "     Codigo = '" & Replace(txtcodigo.Text, "'", "''") & "', "
                sqlComando &= "     Nome = '" & Replace(txtnomefuncionario.Text, "'", "''") & "', "
                sqlComando &= "     Data = '" & txtdataHorario.Text & "', "
                sqlComando &= "     Horario = '" & Microsoft.VisualBasic.Left(txthoraOcasional.Text, 4) & "' "
                sqlComando &= " WHERE Codigo    = '" & Replace(txtcodigo.Text, "'", "''") & "'  "
                ExecutarComando(sqlComando)
            End If

            ' Only date and schedule are cleared and txtcodigo stays as it was, so pressing Salvar
            ' again updates the same entry after an update, or inserts another after an insert.
            txtdataHorario.Text = ""
            txthoraOcasional.Text = ""
            ' Reloads with the padded badge, the same form just written to Funcionario.
            sql = "select Data,Horario,Codigo,Funcionario from Cad_Funcionarios_Oca where Funcionario= '" & Format(Val(txtcracha2.Text), "0000000000000000") & "'"
            DataGridView1.DataSource = BD.retTabela(sql)
            DataGridView1.Columns(0).Width = 80
            DataGridView1.Columns(1).Width = 80
            DataGridView1.Columns(2).Width = 0
            DataGridView1.Columns(3).Width = 0
            DataGridView1.Columns(0).HeaderText = "Data"
            DataGridView1.Columns(1).HeaderText = "Horario"
            DataGridView1.Columns(2).HeaderText = ""
            DataGridView1.Columns(3).HeaderText = ""

        End If

    End Sub

    ''' <summary>
    ''' Reads every employee and clears txtnome. The loop leaves Cracha holding the badge of the
    ''' last row read; an empty table leaves Cracha unchanged.
    ''' </summary>
    Private Sub CarregaFuncionario()
        Dim str As String = funcoes.RetornaStrConexao
        Dim Banco As New OleDb.OleDbConnection(str)
        Banco.Open()
        Dim ds As New DataSet
        Dim da As New OleDb.OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "Cad_Funcionarios")
            Dim SQL As String = "Select * from Cad_Funcionarios where Nome <> 'sasasasa'"
            Dim cmd As New OleDbCommand(SQL, Banco)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable = ds.Tables(0)
        ds.Dispose()
        Banco.Close()
        Dim row As DataRow
        txtnome.Text = ""
        txtnome.Items.Clear()
        txtnome.BeginUpdate()
        For Each row In dt.Rows
            Cracha = row("Cracha").ToString
        Next
        txtnome.EndUpdate()
    End Sub

    ''' <summary>
    ''' Uses a positional OleDb parameter, so the "?" name passed to AddWithValue is not matched by
    ''' name. If several employees share the name, the last row's badge wins; with no match
    ''' txtcracha2 keeps its text.
    ''' </summary>
    Private Sub txtnomefuncionario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim str As String = funcoes.RetornaStrConexao
        Dim Banco As New OleDb.OleDbConnection(str)
        Banco.Open()
        Dim ds As New DataSet
        Dim da As New OleDb.OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "Cad_Funcionarios")
            Dim SQL As String = "Select * from Cad_Funcionarios where Nome = ?"
            Dim cmd As New OleDbCommand(SQL, Banco)
            cmd.Parameters.AddWithValue("?", txtnomefuncionario.Text)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable = ds.Tables(0)
        ds.Dispose()
        Banco.Close()
        Dim row As DataRow
        For Each row In dt.Rows
            txtcracha2.Text = row("Cracha").ToString
        Next
    End Sub

    ''' <summary>
    ''' Takes FuncOca from the last Parametros row where it is not empty, adds one, and puts the
    ''' result in Codigo and back into the row with CodigoVerificador = 1. If FuncOca is 41, the new
    ''' entry gets 42 and the stored counter becomes 42. With no matching row, the shared variable's
    ''' previous value is the one incremented.
    ''' </summary>
    Private Sub AumentaCODIGOOca()
        Dim str As String = funcoes.RetornaStrConexao
        Dim Banco As New OleDb.OleDbConnection(str)
        Banco.Open()
        Dim ds As New DataSet
        Dim da As New OleDb.OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "Parametros")
            Dim SQL As String = "Select * from Parametros where FuncOca<> ''"
            Dim cmd As New OleDbCommand(SQL, Banco)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable = ds.Tables(0)
        ds.Dispose()
        Banco.Close()
        Dim row As DataRow
        For Each row In dt.Rows
            AumentaCodigoParametros = row("FuncOca").ToString
        Next
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        Codigo = AumentaCodigoParametros
        Dim sql2 As String = ""
        sql2 = ""
        sql2 &= " UPDATE Parametros"
        sql2 &= " SET FuncOca= '" & AumentaCodigoParametros & "'"
        sql2 &= " WHERE CodigoVerificador  = 1 "
        ExecutarComando(sql2)
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Editing is allowed only after a grid click has filled txtcodigo; otherwise the user is told
    ''' to pick an entry.
    ''' </summary>
    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_alterar.Click

        If txtcodigo.Text <> "" Then
            TabControl1.Enabled = True
        Else
            MsgBox("Selecione algum Horario Ocasional Para alterar")
        End If

    End Sub

    ''' <summary>
    ''' Clearing the code sends the next Salvar down the insert branch; badge and name are kept, so
    ''' the new entry goes to the same employee.
    ''' </summary>
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnovo.Click
        txtcodigo.Text = ""
        txthoraOcasional.Text = ""
        TabControl1.Enabled = True
    End Sub

    ''' <summary>
    ''' Also clears the code, so the next Salvar without a grid click inserts rather than updates.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancelar.Click
        txtcodigo.Text = ""
        txthoraOcasional.Text = ""
        TabControl1.Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes by the code of the last clicked entry without asking for confirmation, then reloads
    ''' the grid with the same raw-badge filter used on load.
    ''' </summary>
    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_excluir.Click
        Dim sqlComando As String = ""
        sqlComando &= " DELETE FROM Cad_Funcionarios_Oca"
        sqlComando &= " WHERE Codigo    = '" & Replace(txtcodigo.Text, "'", "''") & "' "
        ExecutarComando(sqlComando)
        sql = "select Data,Horario,Codigo,Funcionario from Cad_Funcionarios_Oca where Funcionario= '" & Replace(txtcracha2.Text, "'", "''") & "'"
        DataGridView1.DataSource = BD.retTabela(sql)
        DataGridView1.Columns(0).Width = 80
        DataGridView1.Columns(1).Width = 80
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(3).Width = 0
        DataGridView1.Columns(0).HeaderText = "Data"
        DataGridView1.Columns(1).HeaderText = "Horario"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(3).HeaderText = ""

        txtcodigo.Text = ""
        txthoraOcasional.Text = ""

    End Sub

    ''' <summary>
    ''' With rows present, the bound DataSource is cast back to a DataTable and the grid's current
    ''' row index is used directly as the table row index. The tab is locked again, so the user must
    ''' press Alterar before editing the copied values.
    ''' </summary>
    Private Sub DataGridView1_CellClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.RowCount = 0 Then
        Else
            Dim dt As New DataTable
            Dim i As Integer = DataGridView1.CurrentRow.Index
            dt = DataGridView1.DataSource
            funcoes.retDado = dt.Rows(i) 'Pego o valor do Grid na linha que estar

            TabControl1.Enabled = False
            txtcodigo.Text = funcoes.retDado("Codigo").ToString
            txtcracha2.Text = funcoes.retDado("Funcionario").ToString
            txtdataHorario.Text = funcoes.retDado("Data").ToString
            txthoraOcasional.Text = funcoes.retDado("Horario").ToString
        End If
    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sair.Click
        ' The form is closed and then disposed in the same click.
        Me.Close() : Me.Dispose()
    End Sub
End Class
