' Maintains the sector register in table Cad_Setor1 for the company held in the shared Empresa
' value, through a grid of existing sectors and a pair of edit fields. The form switches between
' browse mode, where the grid and the New, Alter and Delete buttons are usable, and edit mode,
' where TabControl1 and Save/Cancel are usable. The shared Funcao string, set by the New or Alter
' button, tells the save handler whether to insert or update. For an insert with a blank code, the
' next code comes from the Setor1 counter in Parametros, is pushed past codes already taken, and
' is written back after the insert. After save, delete or cancel, the grid is reloaded and the
' edit fields are refilled from its current row through the shared retDado.
Imports System.Data.OleDb

Public Class Cad_Setor1

    'Sub Function Eventos contém os Procedimentos a serem executados com minimo de codigo

    'Procedimento que ativa os controles para realizar o cadastro
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        ' The save handler reads this value both to run the duplicate-code check and to choose
        ' INSERT over UPDATE.
        Funcao = "Novo"
        txtDescricaoSetor.Focus()
        TabControl1.Enabled = True
        btnSalvar.Enabled = True
        btnAlterar.Enabled = False
        btnCancelar.Enabled = True
        btnNovo.Enabled = False
        txtDescricaoSetor.Focus()
        btnExcluir.Enabled = False
        txtCodigoSetor.Enabled = True
        ' A blank code makes the save handler generate the next number from Parametros, while a
        ' typed code is used exactly as entered.
        txtCodigoSetor.Text = ""
        txtDescricaoSetor.Text = ""
        ' GroupBox3 stays disabled for the whole of edit mode and is re-enabled only by a
        ' successful save or by cancel.
        GroupBox3.Enabled = False
    End Sub

    'Procedimento que grava o cadastro do Setor na tabela

    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Dim sql As String

        ' An insert first checks whether the typed code exists, and ProcuraSetores sets
        ' MostraSetorCadastrado to 1 when it does. A blank code is checked as "000000" because
        ' Val("") is 0. An update resets the flag so it always proceeds.
        If Funcao = "Novo" Then
            Call ProcuraSetores()
        Else
            MostraSetorCadastrado = 0
        End If

        ' A flag of 1 means a duplicate, and the user has already been told in ProcuraSetores.
        ' Nothing is saved and the form stays in edit mode.
        If MostraSetorCadastrado = 1 Then

        Else
            sql = ""
            If txtDescricaoSetor.Text = "" Then
                MsgBox("Campo Setor Em Branco", MsgBoxStyle.Critical, "Atenção")
            Else
                If Funcao = "Novo" Then
                    ' AumentaCodigo loads the next counter value into the code box, and
                    ' ProcuraSetoresAlmentado then advances it past any code that already exists.
                    If txtCodigoSetor.Text = "" Then
                        Call AumentaCodigo()
                        Call ProcuraSetoresAlmentado()
                    End If
                    ' The log entry is written before the INSERT runs.
                    Call Salva_Log(frm_inicial.txtusuario.Text, "Cad. Setores", "Foi Incluso o Setor  : " & txtCodigoSetor.Text & " - " & txtDescricaoSetor.Text)
                    sql = sql & " INSERT INTO  Cad_Setor1(Codigo,CodEmpresa,"
                    sql = sql & " Descricao)"
                    ' The code is stored zero-padded to six digits, so typed "42" becomes Val 42
                    ' and then "000042", and non-numeric text becomes "000000". Single quotes in
                    ' the description are doubled so they stay inside the SQL literal.
                    sql = sql & " VALUES ('" & Format(Val(txtCodigoSetor.Text), "000000") & "','" & Empresa & "',"
                    sql = sql & " " & "'" & Replace(txtDescricaoSetor.Text, "'", "''") & "')   "
                    ExecutarComando(sql)
                    ' The Parametros counter is rewritten only when the shared confirma flag is 1
                    ' after the insert. It takes AumentaCodigoParametros, the last value produced
                    ' while generating a code, so the next new sector starts from it.
                    If confirma = 1 Then
                        sql = ""
                        sql = sql & " UPDATE Parametros"
                        sql = sql & " SET Setor1= '" & AumentaCodigoParametros & "'"
                        ExecutarComando(sql)
                    End If
                Else
                    Call Salva_Log(frm_inicial.txtusuario.Text, "Cad. Setores", "Foi Alterado o Setor  : " & txtCodigoSetor.Text & " - " & txtDescricaoSetor.Text)
                    ' SET Codigo and the WHERE clause use the same padded value, so the row's code
                    ' never changes and only Descricao is rewritten. The code box is disabled in
                    ' Alter mode for this reason.
                    sql = sql & "UPDATE Cad_Setor1"
                    sql = sql & " SET Codigo = '" & Format(Val(txtCodigoSetor.Text), "000000") & "', "
                    sql = sql & "Descricao = '" & Replace(txtDescricaoSetor.Text, "'", "''") & "' "
                    sql = sql & "WHERE Codigo = '" & Format(Val(txtCodigoSetor.Text), "000000") & "' and CodEmpresa = '" & Empresa & "'"
                    ExecutarComando(sql)
                End If
                ' Salvo keeps the padded code so the saved row can be found again after the grid
                ' is rebound.
                Dim Salvo As String = Format(Val(txtCodigoSetor.Text), "000000")
                Module1.sql = ""
                ' This reload leaves out rows whose Descricao is 'usuario.teste'. The Load and
                ' search queries do not.
                Module1.sql = "select Codigo,Descricao from  Cad_Setor1 where Descricao <> 'usuario.teste' and CodEmpresa = '" & Empresa & "' order by Codigo"
                Me.dgvSetoresCadastrados.DataSource = BD.RetTabela(Module1.sql)
                Me.dgvSetoresCadastrados.Columns(0).Width = 60
                Me.dgvSetoresCadastrados.Columns(1).Width = 240
                Me.dgvSetoresCadastrados.Columns(0).HeaderText = "Código"
                Me.dgvSetoresCadastrados.Columns(1).HeaderText = "Setor"
                ' The loop scans every grid row for Salvo and moves CurrentCell onto the match.
                ' That raises SelectionChanged, which refills the edit fields from the saved row.
                ' Clearing the selection of row 0 drops the default first-row highlight.
                ContadorLinhas = dgvSetoresCadastrados.RowCount
                Contador = 0
                While Contador < ContadorLinhas
                    If Me.dgvSetoresCadastrados.RowCount = 0 Then
                        Exit Sub
                    End If
                    Dim dt As New DataTable

                    dt = Me.dgvSetoresCadastrados.DataSource
                    ' The DataTable is indexed by grid position, which lines up only while the
                    ' freshly bound grid shows rows in table order.
                    retDado = dt.Rows(Contador)
                    If retDado("Codigo").ToString = Salvo Then
                        txtCodigoSetor.Text = retDado("Codigo").ToString
                        Me.dgvSetoresCadastrados.Rows(0).Selected = False
                        Me.dgvSetoresCadastrados.CurrentCell = Me.dgvSetoresCadastrados.Rows(Contador).Cells(0)
                    End If
                    Contador = Contador + 1
                End While
                ' Back to browse mode. The repeated Alter/Delete enables are harmless duplicates.
                TabControl1.Enabled = False
                btnSalvar.Enabled = False
                btnCancelar.Enabled = False
                btnAlterar.Enabled = True
                btnNovo.Enabled = True
                btnExcluir.Enabled = True
                btnAlterar.Enabled = True
                btnExcluir.Enabled = True
                GroupBox3.Enabled = True
            End If
        End If
    End Sub

    'Procedimento que desativa os controles de cadastro
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel writes nothing. It discards edits by reloading the fields from the grid's current
        ' row through Carrega.
        TabControl1.Enabled = False
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnAlterar.Enabled = True
        btnExcluir.Enabled = True
        GroupBox3.Enabled = True
        Call Carrega()
    End Sub

    'Evetos ao se abrir a tela
    Private Sub Cad_Setor1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared connection is closed and reopened before any query runs. BaseFirebird = 0
        ' selects the Access opener and any other value selects the Firebird one.
        FecharBanco()
        If BaseFirebird = 0 Then
            AbrirBancoAcess()
        Else
            AbrirBanco()
        End If
        ' Index 0 makes the search handlers match on description or code, and any other index
        ' matches on code only.
        txtfiltro.SelectedIndex = 0
        'Carrega dgView
        sql = ""
        sql = "select Codigo,Descricao from  Cad_Setor1 where CodEmpresa = '" & Empresa & "' order by Codigo "
        Me.dgvSetoresCadastrados.DataSource = BD.RetTabela(sql)
        Me.dgvSetoresCadastrados.Columns(0).Width = 60
        Me.dgvSetoresCadastrados.Columns(1).Width = 240
        Me.dgvSetoresCadastrados.Columns(0).HeaderText = "Código"
        Me.dgvSetoresCadastrados.Columns(1).HeaderText = "Setor"
        TabControl1.Enabled = False
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnNovo.Enabled = True
        ' With an empty grid the edit fields keep their current text. Otherwise they show the row
        ' that became current after binding.
        If Me.dgvSetoresCadastrados.RowCount = 0 Then
        Else
            Dim dt As New DataTable
            Dim i As Integer = Me.dgvSetoresCadastrados.CurrentRow.Index
            dt = Me.dgvSetoresCadastrados.DataSource
            retDado = dt.Rows(i)
            txtCodigoSetor.Text = retDado("Codigo").ToString
            txtDescricaoSetor.Text = retDado("Descricao").ToString
        End If
    End Sub

    'Procedimento que exclui o Setor
    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        ' Only an explicit No cancels; Yes proceeds with the delete.
        If MsgBox("Confirma a exclusão do setor selecionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção") = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim sql As String = ""
        sql = ""
        ' The log entry is written before the DELETE executes.
        Call Salva_Log(frm_inicial.txtusuario.Text, "Cad. Setores", "Foi Excluido o Setor  : " & txtCodigoSetor.Text & " - " & txtDescricaoSetor.Text)
        sql = sql & " DELETE FROM  Cad_Setor1"
        ' The code goes inline with quotes doubled, and the company goes through a positional
        ' OleDb "?" parameter bound by the single AddWithValue below. The code is compared exactly
        ' as shown in the box, already padded when it came from the grid, and it is not
        ' reformatted.
        sql = sql & " WHERE Codigo    = '" & Replace(txtCodigoSetor.Text, "'", "''") & "' and CodEmpresa = ?  "
        Dim cmd As New OleDb.OleDbCommand(sql, oDB)
        cmd.Parameters.AddWithValue("?", Empresa)
        cmd.ExecuteNonQuery()
        txtCodigoSetor.Text = ""
        txtDescricaoSetor.Text = ""
        Module1.sql = ""
        Module1.sql = "select Codigo,Descricao from  Cad_Setor1 where Descricao <> 'usuario.teste' and CodEmpresa = '" & Empresa & "' order by Codigo"
        Me.dgvSetoresCadastrados.DataSource = BD.RetTabela(Module1.sql)
        Me.dgvSetoresCadastrados.Columns(0).Width = 60
        Me.dgvSetoresCadastrados.Columns(1).Width = 240
        Me.dgvSetoresCadastrados.Columns(0).HeaderText = "Código"
        Me.dgvSetoresCadastrados.Columns(1).HeaderText = "Setor"
        txtCodigoSetor.Text = ""
        txtDescricaoSetor.Text = ""
        ' Carrega refills the fields from whatever row is current after the rebind. If no rows
        ' remain, the fields stay cleared.
        Call Carrega()

    End Sub

    ''' <summary>
    ''' No Handles clause attaches this method in this class. The same logic is wired to
    ''' DataGridView1.CellClick further down.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        If Me.DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        Dim dt As New DataTable
        Dim i As Integer = Me.DataGridView1.CurrentRow.Index
        dt = Me.DataGridView1.DataSource
        ' This is a positional lookup into the DataTable, so it matches the clicked row only while
        ' the grid is unsorted.
        retDado = dt.Rows(i)
        txtCodigoSetor.Text = retDado("Codigo").ToString
        txtDescricaoSetor.Text = retDado("Descricao").ToString

    End Sub

    'Procedimento que ler os dados da tabela parametros e altera o proximo numero de inserção
    Private Sub AumentaCodigo()
        ' Reads the Setor1 counter from Parametros over a separate, short-lived connection.
        ' Firebird uses RetornaStrConexao and Access uses RetornaStrConexaoSAPEwin; otherwise the
        ' two branches are identical.
        If BaseFirebird = 1 Then
            Dim strConexao As String = RetornaStrConexao()
            Dim MinhaConexaoOLEDB As New OleDb.OleDbConnection(strConexao)
            MinhaConexaoOLEDB.Open()

            Dim DsParam As New DataSet
            Dim DaParam As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
            With DaParam
                .TableMappings.Add("Table", "Parametros")
            End With
            Dim SQLPARAM As String = "Select * from Parametros"
            Dim CmdParam As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQLPARAM, MinhaConexaoOLEDB)
            CmdParam.CommandType = CommandType.Text
            With DaParam
                .SelectCommand = CmdParam
            End With
            DaParam.Fill(DsParam)
            DaParam.Dispose()
            DaParam = Nothing
            DsParam.AcceptChanges()
            Dim dt As DataTable = DsParam.Tables(0)
            DsParam.Dispose()
            MinhaConexaoOLEDB.Close()
            ' With several Parametros rows the last one wins. With none, AumentaCodigoParametros
            ' keeps its previous value. For example, Setor1 "17" becomes "0017".
            For Each row As DataRow In dt.Rows
                AumentaCodigoParametros = Format(Val(row("Setor1").ToString), "0000")
            Next
        Else
            Dim strConexao1 As String = RetornaStrConexaoSAPEwin()
            Dim MinhaConexaoOLEDB As New OleDb.OleDbConnection(strConexao1)
            MinhaConexaoOLEDB.Open()
            Dim DsParam As New DataSet
            Dim DaParam As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
            With DaParam
                .TableMappings.Add("Table", "Parametros")
            End With
            Dim SQLPARAM As String = "Select * from Parametros "
            Dim CmdParam As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQLPARAM, MinhaConexaoOLEDB)
            CmdParam.CommandType = CommandType.Text
            With DaParam
                .SelectCommand = CmdParam
            End With
            DaParam.Fill(DsParam)
            DaParam.Dispose()
            DaParam = Nothing
            DsParam.AcceptChanges()
            Dim dt As DataTable = DsParam.Tables(0)
            DsParam.Dispose()
            MinhaConexaoOLEDB.Close()
            For Each row As DataRow In dt.Rows
                AumentaCodigoParametros = Format(Val(row("Setor1").ToString), "0000")
            Next
        End If
        ' Adding 1 turns the padded text back into a number, so "0017" becomes 18. The box then
        ' shows 18, and the save pads it to "000018".
        AumentaCodigoParametros = (AumentaCodigoParametros) + 1
        txtCodigoSetor.Text = AumentaCodigoParametros

    End Sub

    ''' <summary>
    ''' An empty handler with no Handles clause.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    'Procedimento que fecha o formulario
    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Not wired to any control here. btnFechar uses Me.Close instead.
        Me.Dispose()
    End Sub

    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged

    End Sub

    'Procedimento que coloca os controles na funcao de alterar o cadastro
    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click

        ' Alter mode needs a loaded code, because the UPDATE locates its row by that code.
        If txtCodigoSetor.Text = "" Then
            Exit Sub
        End If
        TabControl1.Enabled = True
        Funcao = "Alterar"

        btnAlterar.Enabled = False
        btnCancelar.Enabled = True
        btnExcluir.Enabled = False
        btnSalvar.Enabled = True
        txtDescricaoSetor.Focus()
        ' Locking the code keeps the UPDATE's WHERE pointing at the row that was loaded.
        txtCodigoSetor.Enabled = False
        GroupBox3.Enabled = False
        btnExcluir.Enabled = False
        btnNovo.Enabled = False
        txtCodigoSetor.Enabled = False
    End Sub

    ''' <summary>
    ''' Refills the edit fields from the current row of dgvSetoresCadastrados. If that grid is empty, the
    ''' fields keep their text.
    ''' </summary>
    Private Sub Carrega()
        ' Carrega uses the row's DataBoundItem instead of a positional index, so it reads the
        ' right record even when the grid is sorted.
        If Me.dgvSetoresCadastrados.RowCount = 0 Then
            Exit Sub
        End If

        retDado = CType(Me.dgvSetoresCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
        txtCodigoSetor.Text = retDado("Codigo").ToString
        txtDescricaoSetor.Text = retDado("Descricao").ToString
    End Sub

    ''' <summary>
    ''' Looks up the padded code in Cad_Setor1 on its own connection, with no CodEmpresa filter. The
    ''' flag is reset to 0 first so an earlier result cannot carry over.
    ''' </summary>
    Private Sub ProcuraSetores()
        Dim strConexao As String = RetornaStrConexao()
        Dim MinhaConexaoOLEDB As New OleDb.OleDbConnection(strConexao)
        MinhaConexaoOLEDB.Open()

        Dim DsCad_Setor1 As New DataSet
        Dim DaCad_Setor1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
        With DaCad_Setor1
            .TableMappings.Add("Table", "CAD_SETOR1")
        End With
        Dim SQLCad_Setor1 As String = ""
        SQLCad_Setor1 = "Select * from CAD_SETOR1 where CODIGO  = '" & Format(Val(txtCodigoSetor.Text), "000000") & "'"
        Dim CmdCad_Setor1 As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQLCad_Setor1, MinhaConexaoOLEDB)
        CmdCad_Setor1.CommandType = CommandType.Text
        With DaCad_Setor1
            .SelectCommand = CmdCad_Setor1
        End With
        DaCad_Setor1.Fill(DsCad_Setor1)
        DaCad_Setor1.Dispose()
        DaCad_Setor1 = Nothing
        DsCad_Setor1.AcceptChanges()
        Dim dt As DataTable = DsCad_Setor1.Tables(0)
        DsCad_Setor1.Dispose()
        MinhaConexaoOLEDB.Close()
        MostraSetorCadastrado = 0
        ' One message is shown per matching row, so a code used by two companies produces two
        ' messages. Any match sets the flag to 1.
        For Each row As DataRow In dt.Rows
            MsgBox("Já existe um Setor com o codigo " & txtCodigoSetor.Text & " Cadastrado!", MsgBoxStyle.Information, "Atenção")
            MostraSetorCadastrado = 1
        Next
    End Sub


    ''' <summary>
    ''' Recursively advances AumentaCodigoParametros and the code box until the padded code matches
    ''' no row, in any company. For example, with a start of 18 and codes 000018 and 000019 taken,
    ''' it stops at 20.
    ''' </summary>
    Private Sub ProcuraSetoresAlmentado()
        Dim strConexao As String = RetornaStrConexao()
        Dim MinhaConexaoOLEDB As New OleDb.OleDbConnection(strConexao)
        MinhaConexaoOLEDB.Open()
        Dim DsCad_Setor1 As New DataSet
        Dim DaCad_Setor1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
        With DaCad_Setor1
            .TableMappings.Add("Table", "CAD_SETOR1")
        End With
        Dim SQLCad_Setor1 As String = ""
        SQLCad_Setor1 = "Select * from CAD_SETOR1 where CODIGO  = '" & Format(Val(txtCodigoSetor.Text), "000000") & "'"
        Dim CmdCad_Setor1 As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQLCad_Setor1, MinhaConexaoOLEDB)
        CmdCad_Setor1.CommandType = CommandType.Text
        With DaCad_Setor1
            .SelectCommand = CmdCad_Setor1
        End With
        DaCad_Setor1.Fill(DsCad_Setor1)
        DaCad_Setor1.Dispose()
        DaCad_Setor1 = Nothing
        DsCad_Setor1.AcceptChanges()
        Dim dt As DataTable = DsCad_Setor1.Tables(0)
        DsCad_Setor1.Dispose()
        MinhaConexaoOLEDB.Close()
        ' Each level resets the flag, so after the recursion ends it is 0. The save handler
        ' checked the flag before this call.
        MostraSetorCadastrado = 0
        ' Every matching row bumps the counter once more and recurses. A code held by two
        ' companies therefore skips one extra number.
        For Each row As DataRow In dt.Rows
            MostraSetorCadastrado = 1
            AumentaCodigoParametros = (AumentaCodigoParametros) + 1
            txtCodigoSetor.Text = AumentaCodigoParametros
            Call ProcuraSetoresAlmentado()
        Next
    End Sub

    ''' <summary>
    ''' Not attached by a Handles clause here. It accepts only digits and backspace (Chr(8)), and
    ''' any other key is replaced by Chr(0), which suppresses it.
    ''' </summary>
    Private Sub txtcodigoSetor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim Teste1 As String
        Teste1 = e.KeyChar
        If IsNumeric(Mid(Teste1, 1, 1)) = True Then
            Teste1 = Val(Microsoft.VisualBasic.Left(e.KeyChar, 2))
            If Teste1 >= 0 And Teste1 <= 9 Then
                Exit Sub
            Else
                e.KeyChar = Chr(0)
            End If
        Else
            If Teste1 <> Chr(8) Then
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub

    Private Sub txtcodigoSetor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' No Handles clause. The rectangle is sized to the form, not to the tab page.
    ''' </summary>
    Private Sub TabPage1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim B As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim LGB As New Drawing2D.LinearGradientBrush(B, Color.WhiteSmoke, Color.LightBlue, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(LGB, B)

    End Sub

    ''' <summary>
    ''' Fills the form with a left-to-right gradient from WhiteSmoke to LightBlue and disposes the
    ''' brush after each paint.
    ''' </summary>
    Private Sub Cad_Setor1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim B As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim LGB As New Drawing2D.LinearGradientBrush(B, Color.WhiteSmoke, Color.LightBlue, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(LGB, B)
        LGB.Dispose()

    End Sub

    ''' <summary>
    ''' Fills the edit fields from DataGridView1's current row by positional index into its
    ''' DataTable.
    ''' </summary>
    Private Sub KryptonDataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If Me.DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        Dim dt As New DataTable
        Dim i As Integer = Me.DataGridView1.CurrentRow.Index
        dt = Me.DataGridView1.DataSource
        retDado = dt.Rows(i)
        txtCodigoSetor.Text = retDado("Codigo").ToString
        txtDescricaoSetor.Text = retDado("Descricao").ToString

    End Sub

    Private Sub KryptonDataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Same positional refill as the CellClick handler, this time run on every selection change in
    ''' DataGridView1.
    ''' </summary>
    Private Sub KryptonDataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If Me.DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        Dim dt As New DataTable
        Dim i As Integer = Me.DataGridView1.CurrentRow.Index
        dt = Me.DataGridView1.DataSource
        retDado = dt.Rows(i)
        txtCodigoSetor.Text = retDado("Codigo").ToString
        txtDescricaoSetor.Text = retDado("Descricao").ToString

    End Sub

    ''' <summary>
    ''' Uses DataBoundItem, so the clicked record is found regardless of grid sort order.
    ''' </summary>
    Private Sub DataGridViewSetores_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSetoresCadastrados.CellClick
        If Me.dgvSetoresCadastrados.RowCount = 0 Then
            Exit Sub
        End If
        retDado = CType(Me.dgvSetoresCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
        txtCodigoSetor.Text = retDado("Codigo").ToString
        txtDescricaoSetor.Text = retDado("Descricao").ToString

    End Sub

    Private Sub DataGridViewSetores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSetoresCadastrados.CellContentClick

    End Sub

    ''' <summary>
    ''' Guards on CurrentRow itself rather than RowCount, so an event raised with no current row
    ''' exits instead of failing on DataBoundItem. This is the handler that follows the CurrentCell
    ''' move made after a save.
    ''' </summary>
    Private Sub DataGridViewSetores_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSetoresCadastrados.SelectionChanged
        If Me.dgvSetoresCadastrados.CurrentRow Is Nothing Then
            Exit Sub
        End If
        retDado = CType(Me.dgvSetoresCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
        txtCodigoSetor.Text = retDado("Codigo").ToString
        txtDescricaoSetor.Text = retDado("Descricao").ToString
    End Sub


    ''' <summary>
    ''' Index 0 matches the search text anywhere in Descricao through Firebird's case-insensitive
    ''' CONTAINING, or anywhere in Codigo through LIKE. Any other index matches on Codigo only.
    ''' </summary>
    Private Sub btn_pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click
        sql = ""
        If txtfiltro.SelectedIndex = 0 Then
            sql = "select Codigo,Descricao from  Cad_Setor1 where CodEmpresa = '" & Empresa & "' and (Descricao CONTAINING '" & Replace(txtPesquisaSetor.Text, "'", "''") & "' or Codigo like '%" & Replace(txtPesquisaSetor.Text, "'", "''") & "%')  order by Codigo"
        Else
            sql = "select Codigo,Descricao from  Cad_Setor1 where CodEmpresa = '" & Empresa & "' and Codigo CONTAINING '" & Replace(txtPesquisaSetor.Text, "'", "''") & "'  order by Codigo"
        End If
        Me.dgvSetoresCadastrados.DataSource = BD.RetTabela(sql)
        Me.dgvSetoresCadastrados.Columns(0).Width = 60
        Me.dgvSetoresCadastrados.Columns(1).Width = 240
        Me.dgvSetoresCadastrados.Columns(0).HeaderText = "Código"
        Me.dgvSetoresCadastrados.Columns(1).HeaderText = "Setor"
        ' Empty text reruns the plain, unfiltered company list with the same column setup.
        If txtPesquisaSetor.Text = "" Then
            sql = ""
            sql = "select Codigo,Descricao from  Cad_Setor1 where CodEmpresa = '" & Empresa & "' order by Codigo "
            Me.dgvSetoresCadastrados.DataSource = BD.RetTabela(sql)
            Me.dgvSetoresCadastrados.Columns(0).Width = 60
            Me.dgvSetoresCadastrados.Columns(1).Width = 240
            Me.dgvSetoresCadastrados.Columns(0).HeaderText = "Código"
            Me.dgvSetoresCadastrados.Columns(1).HeaderText = "Setor"
        End If
    End Sub

    ''' <summary>
    ''' " Busca Avançada", with its leading space, is a placeholder that is cleared on focus and
    ''' restored on blur. The search handlers do not check for it, so searching while it is shown
    ''' filters by that text.
    ''' </summary>
    Private Sub KryptonTextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisaSetor.GotFocus
        If txtPesquisaSetor.Text = " Busca Avançada" Then
            txtPesquisaSetor.Text = ""
        End If
    End Sub

    Private Sub KryptonTextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisaSetor.KeyPress
        ' Enter (Chr(13)) runs the same two-mode search as btnPesquisa.
        If e.KeyChar = Chr(13) Then
            sql = ""
            If txtfiltro.SelectedIndex = 0 Then
                sql = "select Codigo,Descricao from  Cad_Setor1 where CodEmpresa = '" & Empresa & "' and (Descricao CONTAINING '" & Replace(txtPesquisaSetor.Text, "'", "''") & "' or Codigo Like '%" & Replace(txtPesquisaSetor.Text, "'", "''") & "%')  order by Codigo"
            Else
                sql = "select Codigo,Descricao from  Cad_Setor1 where CodEmpresa = '" & Empresa & "' and Codigo CONTAINING '" & Replace(txtPesquisaSetor.Text, "'", "''") & "'  order by Codigo"
            End If
            Me.dgvSetoresCadastrados.DataSource = BD.RetTabela(sql)
            Me.dgvSetoresCadastrados.Columns(0).Width = 60
            Me.dgvSetoresCadastrados.Columns(1).Width = 240
            Me.dgvSetoresCadastrados.Columns(0).HeaderText = "Código"
            Me.dgvSetoresCadastrados.Columns(1).HeaderText = "Setor"
            If txtPesquisaSetor.Text = "" Then
                sql = ""
                sql = "select Codigo,Descricao from  Cad_Setor1 where CodEmpresa = '" & Empresa & "' order by Codigo "
                Me.dgvSetoresCadastrados.DataSource = BD.RetTabela(sql)
                Me.dgvSetoresCadastrados.Columns(0).Width = 60
                Me.dgvSetoresCadastrados.Columns(1).Width = 240
                Me.dgvSetoresCadastrados.Columns(0).HeaderText = "Código"
                Me.dgvSetoresCadastrados.Columns(1).HeaderText = "Setor"
            End If
        End If
    End Sub

    Private Sub KryptonTextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisaSetor.LostFocus
        If txtPesquisaSetor.Text = "" Then
            txtPesquisaSetor.Text = " Busca Avançada"
        End If
    End Sub


    Private Sub KryptonTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisaSetor.TextChanged

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mover records the border state: 1 means FixedSingle and 0 means no border. It starts at 0,
    ''' so the first click shows the border.
    ''' </summary>
    Dim Mover As Integer
    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    ''' <summary>
    ''' On a left-button move it calls moverForm once and then detaches itself, so each press moves
    ''' the form at most once until MouseDown reattaches it.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkSetores.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdkSetores_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkSetores.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removing before adding keeps at most one MouseMove subscription, even after repeated
            ' presses.
            RemoveHandler hdkSetores.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkSetores.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
