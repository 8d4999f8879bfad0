' Maintains the equipment groups stored in CAD_GRUPOEQUIPAMENTO: it lists them in a grid, searches
' them, and adds, edits and deletes them, each with an antipassback flag. The form switches
' between a browse layout and an edit layout. In browse layout the grid box and the New, Edit and
' Delete buttons are enabled; in edit layout the details tab and Save and Cancel are enabled. The
' shared Funcao value set by New or Edit decides whether Save inserts or updates. Whenever the
' grid is rebound or its selection moves, the current row's Codigo, Descricao and ANTIPASSBACK are
' copied into the edit fields through the shared retDado row. Codes are stored as four-digit
' zero-padded text, and each save that passes validation and each confirmed delete is written to
' the log through Salva_Log.
Imports System.Data.OleDb
Public Class Cad_Grupo_Equipamentos
    ''' <summary>
    ''' Border toggle state for btnBarra: 1 means the form shows a FixedSingle border, 0 means
    ''' borderless; it starts at 0, so the first click shows the border.
    ''' </summary>
    Dim Mover As Integer

    ''' <summary>
    ''' Starts in browse layout with the first filter option selected, then loads the grid, which
    ''' also fills the fields from the first row.
    ''' </summary>
    Private Sub Cad_Grupo_Equipamentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ArrumaBotoes2()
        txtfiltro.SelectedIndex = 0
        Carrega()

    End Sub

    ''' <summary>
    ''' Clears only the edit fields; buttons, layout and Funcao are left as they are.
    ''' </summary>
    Private Sub Limpatxt()
        txtCodigo.Text = ""
        txtDescricao.Text = ""
        checkantipassback.Checked = False
    End Sub

    ''' <summary>
    ''' Edit layout: only Save and Cancel plus the details tab are usable, and the grid box is
    ''' locked. The New, Edit, Save and Cancel handlers repeat these same enable settings inline, so
    ''' any layout change must be made there too.
    ''' </summary>
    Private Sub ArrumaBotoes()
        btnNovo.Enabled = False
        btnAlterar.Enabled = False
        btnSalvar.Enabled = True
        btnCancelar.Enabled = True
        btnExcluir.Enabled = False

        GroupBox3.Enabled = False
        TabControl1.Enabled = True
    End Sub

    ''' <summary>
    ''' Browse layout, the exact inverse of ArrumaBotoes.
    ''' </summary>
    Private Sub ArrumaBotoes2()
        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnExcluir.Enabled = True

        GroupBox3.Enabled = True
        TabControl1.Enabled = False
    End Sub

    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click

        ' The code box is editable for a new group, so a code may be typed; if it is left blank,
        ' Save generates one.
        txtCodigo.Enabled = True
        Funcao = "Novo"

        btnNovo.Enabled = False
        btnAlterar.Enabled = False
        btnSalvar.Enabled = True
        btnCancelar.Enabled = True
        btnExcluir.Enabled = False

        GroupBox3.Enabled = False
        TabControl1.Enabled = True
        txtDescricao.Text = ""
        txtCodigo.Text = ""
        checkantipassback.Checked = False
        txtDescricao.Focus()

    End Sub


    ''' <summary>
    ''' Editing needs a loaded code. The code box is then locked because the update statement finds
    ''' the row by that same code.
    ''' </summary>
    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        If txtCodigo.Text <> "" Then
            txtCodigo.Enabled = False
            Funcao = "Alterar"
            btnNovo.Enabled = False
            btnAlterar.Enabled = False
            btnSalvar.Enabled = True
            btnCancelar.Enabled = True
            btnExcluir.Enabled = False

            GroupBox3.Enabled = False
            TabControl1.Enabled = True

            txtDescricao.Focus()
        Else
            MsgBox("Selecione algum grupo para ser alterado", MsgBoxStyle.Information, "Atenção")
        End If
    End Sub

    ''' <summary>
    ''' Validates, inserts or updates depending on Funcao, reloads the grid, reselects the saved row
    ''' and returns to browse layout. Any early exit leaves the form in edit layout so the user can
    ''' correct the input.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click

        Dim dt As DataTable

        If txtDescricao.Text = "" Then
            MsgBox("O Campo Descrição  não pode ficar em branco", MsgBoxStyle.Critical, "Atenção")
            txtDescricao.Focus()
            Exit Sub
        End If

        If Funcao = "Novo" Then

            ' A typed code is kept; only a blank one is replaced by the next value taken from
            ' Parametros.
            If txtCodigo.Text = "" Then
                AumentaCodigo()
            End If

            ' If the padded code already exists, ProcuraGruposAlmentado moves it forward until a
            ' free one is found. The replacement is counted from AumentaCodigoParametros, not from
            ' the typed code. ProcuraSetores then re-checks the final code and sets confirma to 1
            ' if a row still matches.
            ProcuraGruposAlmentado()
            ProcuraSetores()
            If confirma = 1 Then

                Exit Sub
            End If

            ' Val turns non-numeric text into 0, so this check stops text such as "A1" from being
            ' saved as "0000".
            If Not IsNumeric(txtCodigo.Text) Then
                MsgBox("Código Invalido", MsgBoxStyle.Critical, "Atenção")
                txtCodigo.Focus()
                Exit Sub
            End If

            If confirma = 1 Then

                Exit Sub
            End If

            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Grupo Equipamentos", "Foi Incluso o Grupo  : " & txtCodigo.Text & " - " & txtDescricao.Text)

            ' Example: code "7" becomes Val 7, formatted as "0007". Single quotes in the
            ' description are doubled, the checkbox is stored as '1' or '0', and CODEMPRESA comes
            ' from the shared Empresa value, padded the same way.
            ExecutarComando(" Insert Into CAD_GRUPOEQUIPAMENTO (CODIGO,DESCRICAO,ANTIPASSBACK,CODEMPRESA) Values ('" & Format(Val(txtCodigo.Text), "0000") & "','" & Replace(txtDescricao.Text, "'", "''") & "','" & IIf(checkantipassback.Checked, 1, 0) & "','" & Format(Val(Empresa), "0000") & "')")

        Else
            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Grupo Equipamentos", "Foi Alterado o Grupo  : " & txtCodigo.Text & " - " & txtDescricao.Text)
            ' The row is found by the padded code. Because the code box is locked in edit mode,
            ' SET CODIGO writes the same value back, and only DESCRICAO and ANTIPASSBACK actually
            ' change.
            ExecutarComando("Update CAD_GRUPOEQUIPAMENTO Set CODIGO = '" & Format(Val(txtCodigo.Text), "0000") & "' , DESCRICAO = '" & Replace(txtDescricao.Text, "'", "''") & "' , ANTIPASSBACK = '" & IIf(checkantipassback.Checked, 1, 0) & "' where CODIGO = '" & Format(Val(txtCodigo.Text), "0000") & "'")

        End If

        ' The saved code is kept so that the matching row can be found again after Carrega rebinds
        ' the grid.
        CodigoEquipamento = txtCodigo.Text
        Carrega()

        ' Clears the selection the grid places on its first row after binding, so that only the
        ' saved row ends up selected.
        Me.dgvGruposCadastrados.Rows(0).Selected = False
        dt = New DataTable

        ContadorLinhas = dgvGruposCadastrados.RowCount
        Contador = 0
        ' Walks every row of the bound DataTable and compares each Codigo with the padded saved
        ' code; for example, "12" is compared as "0012". The same index is used for the table row
        ' and the grid row, which relies on the grid showing rows in table order.
        While Contador <> ContadorLinhas

            If dgvGruposCadastrados.RowCount = 0 Then
                Exit Sub
            Else
                dt = dgvGruposCadastrados.DataSource
            End If

            retDado = dt.Rows(Contador)
            If retDado("Codigo").ToString() = Format(Val(CodigoEquipamento), "0000") Then
                txtCodigo.Text = retDado("Codigo").ToString()
                txtDescricao.Text = retDado("Descricao").ToString()
                ' The text is compared with the number 1 through VB's implicit conversion, so a
                ' stored '1' checks the box and anything else clears it.
                If retDado("ANTIPASSBACK").ToString() = 1 Then
                    checkantipassback.Checked = True
                Else
                    checkantipassback.Checked = False
                End If
                ' carregagrid = 1 makes the SelectionChanged handler skip its field copy while
                ' this row is being selected programmatically.
                carregagrid = 1
                Me.dgvGruposCadastrados.Rows(Contador).Selected = True
                carregagrid = 0
            End If

            Contador += 1
        End While

        ' Back to browse layout; the same settings as ArrumaBotoes2.
        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnExcluir.Enabled = True

        GroupBox3.Enabled = True
        TabControl1.Enabled = False

    End Sub

    ''' <summary>
    ''' Discards the edit by returning to browse layout and clearing the fields. Funcao stays as it
    ''' was until the next New or Edit sets it again.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnExcluir.Enabled = True

        GroupBox3.Enabled = True
        TabControl1.Enabled = False
        Limpatxt()
    End Sub

    ''' <summary>
    ''' Deletes the loaded group after a Yes/No confirmation. Carrega runs afterwards in every case,
    ''' including No and nothing selected, so the grid and fields are always refreshed.
    ''' </summary>
    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        Dim Seleciona As String

        If txtCodigo.Text <> "" Then
            If MsgBox("Deseja Realmente excluir o grupo selecionado", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Atenção") = vbYes Then
                Seleciona = ""
                Seleciona = ""
                Salva_Log(frm_inicial.txtusuario.Text, "Cad. Grupo Equipamentos", "Foi Excluido o Grupo  : " & txtCodigo.Text & " - " & txtDescricao.Text)
                Seleciona = Seleciona & " DELETE FROM  CAD_GRUPOEQUIPAMENTO"
                ' The code is used as displayed rather than re-padded; values loaded from the grid
                ' already carry the stored four-digit form.
                Seleciona = Seleciona & " WHERE Codigo    = '" & Replace(txtCodigo.Text, "'", "''") & "'  "
                ExecutarComando(Seleciona)

                Limpatxt()
            End If
        Else
            MsgBox("Selecione algum grupo para ser excluido", MsgBoxStyle.Information, "Atenção")
        End If
        Carrega()
    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the current grid row into the fields by reading the bound DataTable at the grid row's
    ''' index.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim dt As DataTable
        Dim currentRow As Integer

        If Me.dgvGruposCadastrados.RowCount = 0 Then

        Else
            dt = New DataTable
            currentRow = dgvGruposCadastrados.CurrentRow.Index
            dt = Me.dgvGruposCadastrados.DataSource
            retDado = dt.Rows(currentRow)
            txtCodigo.Text = retDado("Codigo").ToString()
            txtDescricao.Text = retDado("Descricao").ToString()
            If retDado("ANTIPASSBACK").ToString() = 1 Then
                checkantipassback.Checked = True
            Else
                checkantipassback.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the grid to every group, ordered by code, then copies the current row (the first one
    ''' after binding) into the fields. The shared connection is closed and reopened before the
    ''' query runs through BD.retTabela.
    ''' </summary>
    Private Sub Carrega()
        Dim dt As DataTable
        Dim currentRow As Integer


        FecharBanco()
        AbrirBanco()

        sql = "select Codigo,Descricao,ANTIPASSBACK from  CAD_GRUPOEQUIPAMENTO  order by Codigo "
        Me.dgvGruposCadastrados.DataSource = BD.retTabela(sql)

        Me.dgvGruposCadastrados.Columns(0).Width = 60
        Me.dgvGruposCadastrados.Columns(1).Width = 240
        ' ANTIPASSBACK stays in the data source but its column is hidden; the row-copy code still
        ' reads it by name.
        Me.dgvGruposCadastrados.Columns(2).Width = 0
        Me.dgvGruposCadastrados.Columns(0).HeaderText = "Código"
        Me.dgvGruposCadastrados.Columns(1).HeaderText = "Grupo"
        Me.dgvGruposCadastrados.Columns(2).HeaderText = ""
        Me.dgvGruposCadastrados.Columns(2).Visible = False


        If Me.dgvGruposCadastrados.RowCount = 0 Then

        Else
            dt = New DataTable
            currentRow = dgvGruposCadastrados.CurrentRow.Index
            dt = Me.dgvGruposCadastrados.DataSource
            retDado = dt.Rows(currentRow)
            txtCodigo.Text = retDado("Codigo").ToString()
            txtDescricao.Text = retDado("Descricao").ToString()
            If retDado("ANTIPASSBACK").ToString() = 1 Then
                checkantipassback.Checked = True
            Else
                checkantipassback.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Live search: filter index 0 matches Descricao and any other index matches Codigo, both with
    ''' CONTAINING substring matching. Single quotes in the search text are doubled.
    ''' </summary>
    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable
        Dim currentRow As Integer


        If txtfiltro.SelectedIndex = 0 Then

            sql = "select Codigo,Descricao,ANTIPASSBACK from  CAD_GRUPOEQUIPAMENTO where Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "'  order by Codigo"
        Else
            sql = "select Codigo,Descricao,ANTIPASSBACK from  CAD_GRUPOEQUIPAMENTO where Codigo CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "'  order by Codigo"
        End If
        Me.dgvGruposCadastrados.DataSource = BD.retTabela(sql)

        Me.dgvGruposCadastrados.Columns(0).Width = 60
        Me.dgvGruposCadastrados.Columns(1).Width = 240
        Me.dgvGruposCadastrados.Columns(2).Width = 0
        Me.dgvGruposCadastrados.Columns(0).HeaderText = "Código"
        Me.dgvGruposCadastrados.Columns(1).HeaderText = "Setor"
        Me.dgvGruposCadastrados.Columns(2).HeaderText = ""
        Me.dgvGruposCadastrados.Columns(2).Visible = False


        If Me.dgvGruposCadastrados.RowCount = 0 Then

        Else
            dt = New DataTable
            currentRow = dgvGruposCadastrados.CurrentRow.Index
            dt = Me.dgvGruposCadastrados.DataSource
            retDado = dt.Rows(currentRow)
            txtCodigo.Text = retDado("Codigo").ToString()
            txtDescricao.Text = retDado("Descricao").ToString()
            If retDado("ANTIPASSBACK").ToString() = 1 Then
                checkantipassback.Checked = True
            Else
                checkantipassback.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Duplicate-code check on its own OleDb connection. confirma is reset to 0, then set to 1 with
    ''' a message for each row whose CODIGO equals the padded code. Save aborts when confirma is 1.
    ''' </summary>
    Private Sub ProcuraSetores()


        Dim UserDSN As String = RetornaStrConexao()
        Dim myConnection As New OleDbConnection(UserDSN)
        myConnection.Open()
        Dim dsCustomers As New DataSet
        Dim daCustomers As New OleDbDataAdapter
        With daCustomers
            .TableMappings.Add("Table", "CAD_GRUPOEQUIPAMENTO")
            Dim sql As String = ""
            sql = "Select * from CAD_GRUPOEQUIPAMENTO where CODIGO  = '" & Format(Val(txtCodigo.Text), "0000") & "'"
            Dim myCommand As New OleDbCommand(sql, myConnection)
            myCommand.CommandType = CommandType.Text
            .SelectCommand = myCommand
            .Fill(dsCustomers)
            .Dispose()
        End With
        dsCustomers.AcceptChanges()
        Dim dtdsCustomers As DataTable
        dtdsCustomers = dsCustomers.Tables(0)
        dsCustomers.Dispose()
        myConnection.Close()

        confirma = 0
        Dim dr As DataRow
        For Each dr In dtdsCustomers.Rows
            MsgBox("Já existe um Grupo com o codigo " & txtCodigo.Text & " Cadastrado!", MsgBoxStyle.Information, "Atenção")
            confirma = 1
        Next

    End Sub


    ''' <summary>
    ''' Same row-to-fields copy as the CellClick variant, indexed by CurrentRow.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As DataTable
        Dim currentRow As Integer

        If Me.dgvGruposCadastrados.RowCount = 0 Then

        Else
            dt = New DataTable
            currentRow = dgvGruposCadastrados.CurrentRow.Index
            dt = Me.dgvGruposCadastrados.DataSource
            retDado = dt.Rows(currentRow)
            txtCodigo.Text = retDado("Codigo").ToString()
            txtDescricao.Text = retDado("Descricao").ToString()
            If retDado("ANTIPASSBACK").ToString() = 1 Then
                checkantipassback.Checked = True
            Else
                checkantipassback.Checked = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Proposes the next group code from the Grupo column of Parametros; with several rows, the
    ''' last one wins. Example: Grupo "0041" is formatted as "0041", adding 1 yields 42, and the box
    ''' shows "42", which Save later pads to "0042". If the table has no rows, the previous shared
    ''' value is incremented instead.
    ''' </summary>
    Public Sub AumentaCodigo()


        Dim UserDSN As String = RetornaStrConexao()
        Dim myConnection As New OleDbConnection(UserDSN)
        myConnection.Open()
        Dim dsCustomers As New DataSet
        Dim daCustomers As New OleDbDataAdapter
        With daCustomers
            .TableMappings.Add("Table", "Parametros")
            Dim sql As String = ""
            sql = "Select * from Parametros"

            Dim myCommand As New OleDbCommand(sql, myConnection)
            myCommand.CommandType = CommandType.Text
            .SelectCommand = myCommand
            .Fill(dsCustomers)
            .Dispose()
        End With
        dsCustomers.AcceptChanges()
        Dim dtdsCustomers As DataTable
        dtdsCustomers = dsCustomers.Tables(0)
        dsCustomers.Dispose()
        myConnection.Close()

        Dim dr As DataRow
        For Each dr In dtdsCustomers.Rows
            AumentaCodigoParametros = Format(Val(dr("Grupo").ToString), "0000") ' indicia o codigo
        Next
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        txtCodigo.Text = AumentaCodigoParametros

    End Sub


    ''' <summary>
    ''' Bumps the code while it is taken. If the padded code has a row, it sets
    ''' MostraSetorCadastrado to 1, increments AumentaCodigoParametros, puts the result in the code
    ''' box and calls itself to test the new code. Example: 0042 taken and 0043 free gives one
    ''' nested call that finds nothing. Each level closes its connection before recursing.
    ''' </summary>
    Private Sub ProcuraGruposAlmentado()


        Dim UserDSN As String = RetornaStrConexao()
        Dim myConnection As New OleDbConnection(UserDSN)
        myConnection.Open()
        Dim dsCustomers As New DataSet
        Dim daCustomers As New OleDbDataAdapter
        With daCustomers
            .TableMappings.Add("Table", "CAD_GRUPOEQUIPAMENTO")
            Dim sql As String = ""
            sql = "Select * from CAD_GRUPOEQUIPAMENTO where CODIGO  = '" & Format(Val(txtCodigo.Text), "0000") & "'"
            Dim myCommand As New OleDbCommand(sql, myConnection)
            myCommand.CommandType = CommandType.Text
            .SelectCommand = myCommand
            .Fill(dsCustomers)
            .Dispose()
        End With
        dsCustomers.AcceptChanges()
        Dim dtdsCustomers As DataTable
        dtdsCustomers = dsCustomers.Tables(0)
        dsCustomers.Dispose()
        myConnection.Close()

        ' Reset on every call, so after the recursion ends it is 0, because the innermost call
        ' found no row.
        MostraSetorCadastrado = 0
        Dim dr As DataRow
        For Each dr In dtdsCustomers.Rows
            MostraSetorCadastrado = 1

            AumentaCodigoParametros = AumentaCodigoParametros + 1
            txtCodigo.Text = AumentaCodigoParametros
            ProcuraGruposAlmentado()
        Next

    End Sub


    ''' <summary>
    ''' Paints a horizontal WhiteSmoke-to-LightBlue gradient over the whole form and disposes the
    ''' brush after each paint.
    ''' </summary>
    Private Sub Cad_Grupo_Equipamentos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim gbrush As Drawing.Brush
        Dim rectangulo As New Rectangle(0, 0, Me.Width, Me.Height)
        gbrush = New Drawing2D.LinearGradientBrush(rectangulo, Color.WhiteSmoke, Color.LightBlue, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(gbrush, rectangulo)
        gbrush.Dispose()
    End Sub

    ''' <summary>
    ''' Same gradient fill, sized from the form's dimensions rather than the tab page's.
    ''' </summary>
    Private Sub TabPage1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim gbrush As Drawing.Brush
        Dim rectangulo As New Rectangle(0, 0, Me.Width, Me.Height)
        gbrush = New Drawing2D.LinearGradientBrush(rectangulo, Color.WhiteSmoke, Color.LightBlue, Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(gbrush, rectangulo)
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' DataBoundItem yields the DataRow behind the clicked grid row whatever order the grid
    ''' displays, and that row is copied into the fields.
    ''' </summary>
    Private Sub KryptonDataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGruposCadastrados.CellClick

        If Me.dgvGruposCadastrados.RowCount = 0 Then

        Else
            retDado = CType(dgvGruposCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
            txtCodigo.Text = retDado("Codigo").ToString()
            txtDescricao.Text = retDado("Descricao").ToString()
            If retDado("ANTIPASSBACK").ToString() = 1 Then
                checkantipassback.Checked = True
            Else
                checkantipassback.Checked = False
            End If
        End If
    End Sub

    Private Sub KryptonDataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGruposCadastrados.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps the fields in step with the selected row. The copy is skipped while Save reselects a
    ''' row (carregagrid = 1) and when there is no current row, as with an empty grid or during
    ''' rebinding.
    ''' </summary>
    Private Sub KryptonDataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvGruposCadastrados.SelectionChanged
        If carregagrid = 1 Then

        Else

            If Me.dgvGruposCadastrados.CurrentRow Is Nothing Then
                Exit Sub
            Else
                retDado = CType(dgvGruposCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
                txtCodigo.Text = retDado("Codigo").ToString()
                txtDescricao.Text = retDado("Descricao").ToString()
                If retDado("ANTIPASSBACK").ToString() = 1 Then
                    checkantipassback.Checked = True
                Else
                    checkantipassback.Checked = False
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Button search: with filter index 0, it matches a description containing the text or a code
    ''' LIKE %text%; otherwise it matches the code only. The grid is then rebound and the current
    ''' row copied into the fields.
    ''' </summary>
    Private Sub btn_pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click
        Dim dt As DataTable
        Dim currentRow As Integer


        If txtfiltro.SelectedIndex = 0 Then

            sql = "select Codigo,Descricao,ANTIPASSBACK from  CAD_GRUPOEQUIPAMENTO where Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' or Codigo like '%" & Replace(txtPesquisa.Text, "'", "''") & "%'" & "  order by Codigo"
        Else
            sql = "select Codigo,Descricao,ANTIPASSBACK from  CAD_GRUPOEQUIPAMENTO where Codigo CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "'  order by Codigo"
        End If
        Me.dgvGruposCadastrados.DataSource = BD.retTabela(sql)

        Me.dgvGruposCadastrados.Columns(0).Width = 60
        Me.dgvGruposCadastrados.Columns(1).Width = 240
        Me.dgvGruposCadastrados.Columns(2).Width = 0
        Me.dgvGruposCadastrados.Columns(0).HeaderText = "Código"
        Me.dgvGruposCadastrados.Columns(1).HeaderText = "Setor"
        Me.dgvGruposCadastrados.Columns(2).HeaderText = ""
        Me.dgvGruposCadastrados.Columns(2).Visible = False


        If Me.dgvGruposCadastrados.RowCount = 0 Then

        Else
            dt = New DataTable
            currentRow = dgvGruposCadastrados.CurrentRow.Index
            dt = Me.dgvGruposCadastrados.DataSource
            retDado = dt.Rows(currentRow)
            txtCodigo.Text = retDado("Codigo").ToString()
            txtDescricao.Text = retDado("Descricao").ToString()
            If retDado("ANTIPASSBACK").ToString() = 1 Then
                checkantipassback.Checked = True
            Else
                checkantipassback.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' " Busca Avançada", with its leading space, acts as a placeholder: it is cleared only when
    ''' the box holds exactly that text.
    ''' </summary>
    Private Sub txtpesquisa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.GotFocus
        If txtPesquisa.Text = " Busca Avançada" Then
            txtPesquisa.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter runs the same query as the search button; other keys are ignored here. An
    ''' empty result exits before touching the fields.
    ''' </summary>
    Private Sub txtpesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress
        Dim dt As DataTable
        Dim currentRow As Integer
        If e.KeyChar = ChrW(Keys.Return) Then


            If txtfiltro.SelectedIndex = 0 Then

                sql = "select Codigo,Descricao,ANTIPASSBACK from  CAD_GRUPOEQUIPAMENTO where Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' or Codigo like '%" & Replace(txtPesquisa.Text, "'", "''") & "%'" & "  order by Codigo"
            Else
                sql = "select Codigo,Descricao,ANTIPASSBACK from  CAD_GRUPOEQUIPAMENTO where Codigo CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "'  order by Codigo"
            End If
            Me.dgvGruposCadastrados.DataSource = BD.retTabela(sql)

            Me.dgvGruposCadastrados.Columns(0).Width = 60
            Me.dgvGruposCadastrados.Columns(1).Width = 240
            Me.dgvGruposCadastrados.Columns(2).Width = 0
            Me.dgvGruposCadastrados.Columns(0).HeaderText = "Código"
            Me.dgvGruposCadastrados.Columns(1).HeaderText = "Setor"
            Me.dgvGruposCadastrados.Columns(2).HeaderText = ""
            Me.dgvGruposCadastrados.Columns(2).Visible = False


            If Me.dgvGruposCadastrados.RowCount = 0 Then
                Exit Sub
            Else
                dt = New DataTable
                currentRow = dgvGruposCadastrados.CurrentRow.Index
                dt = Me.dgvGruposCadastrados.DataSource
                retDado = dt.Rows(currentRow)
                txtCodigo.Text = retDado("Codigo").ToString()
                txtDescricao.Text = retDado("Descricao").ToString()
                If retDado("ANTIPASSBACK").ToString() = 1 Then
                    checkantipassback.Checked = True
                Else
                    checkantipassback.Checked = False
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Restores the placeholder whenever the box is left empty.
    ''' </summary>
    Private Sub txtpesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.LostFocus
        If txtPesquisa.Text = "" Then
            txtPesquisa.Text = " Busca Avançada"
        End If
    End Sub

    Private Sub txtpesquisa_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switches between a borderless form and a FixedSingle border, keeping Mover in step.
    ''' </summary>
    Private Sub KryptonButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBarra.Click

        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' While the left button is held, passes the form to moverForm on mouse move. It then detaches
    ''' itself, so it runs at most once per MouseDown.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkGrupoEquipamentos.MouseMove, AddressOf arrastaFormulario
    End Sub

    ''' <summary>
    ''' Removing before adding guarantees that the move handler is attached only once, however many
    ''' presses arrive.
    ''' </summary>
    Private Sub hdkGrupoEquipamentos_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkGrupoEquipamentos.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            RemoveHandler hdkGrupoEquipamentos.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkGrupoEquipamentos.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub

End Class
