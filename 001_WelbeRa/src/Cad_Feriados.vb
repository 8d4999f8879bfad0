' Keeps a table of holidays (Cad_Feriados) one year at a time: the grid lists the year picked in
' txtAno2, and the form lets the user add, edit or delete one holiday, or add eight fixed national
' holidays at once. Each database step branches on BaseFirebird: when it is 1 the date column is
' Dia and dates are quoted text in MM/dd/yyyy; otherwise the column is Data and the WHERE dates
' sit between # marks. New codes come from the Feriado column of Parametros: AumentaCodigo reads
' it and adds one, and the new value is written back after an insert. Funcao, set by the New and
' Edit buttons and read by Save, chooses insert or update. The buttons move the form between a
' browse mode (grid and search usable) and an edit mode (fields and Save/Cancel usable).
Imports System.Data.OleDb

Public Class Cad_Feriados

    ''' <summary>
    ''' Toggled between 0 and 1 by btnBarra. It starts at 0, so the first click sets 1 and gives the
    ''' form a FixedSingle border.
    ''' </summary>
    Private Mover As Integer

    ''' <summary>
    ''' Enters edit mode for a new record. It clears the fields, locks the year list and the search
    ''' group so the grid can't be reloaded mid-edit, and allows the date to be typed. Funcao "Novo"
    ''' then makes Save check for a duplicate date and insert.
    ''' </summary>
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click

        txtAno2.Enabled = False
        txtData.Enabled = True
        txtDescricao.Focus()
        txtData.Text = ""
        txtDescricao.Text = ""
        btnAlterar.Enabled = False

        TabControl2.Enabled = True
        btnSalvar.Enabled = True
        btnCancelar.Enabled = True
        btnNovo.Enabled = False
        txtDescricao.Focus()
        Funcao = "Novo"
        Grouppesquisa.Enabled = False


    End Sub

    ''' <summary>
    ''' Save either inserts (Funcao "Novo") or updates the row with the same date. It then reloads
    ''' the grid for the current year and returns the controls to browse mode.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click


        ' For a new holiday this sets MostraFeriadoCadastrado to 1 and shows a message when the date
        ' is already used; the save stops on that flag.
        If Funcao = "Novo" Then VerificaCadastroFeriado() Else MostraFeriadoCadastrado = 0

        If MostraFeriadoCadastrado = 1 Then
            Exit Sub
        End If

        ' An empty description stops the save quietly. The form stays in edit mode because the
        ' button resets below are skipped too.
        If txtDescricao.Text = "" Then Exit Sub
        Dim sql As String

        sql = ""

        If Funcao = "Novo" Then

            ' Must run before the INSERT is built: it puts the new code into txtcodigo, which the
            ' VALUES clause reads, and sets AumentaCodigoParametros for the UPDATE of Parametros
            ' below.
            AumentaCodigo()

            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Feriado", "Foi o Feriado  : " & txtDescricao.Text & " - " & txtData.Text)

            ' Firebird takes the date typed as day/month/year through CDate and writes it
            ' month-first, so day and month swap places in the literal.
            If BaseFirebird = 1 Then
                sql = ""
                sql &= " INSERT INTO Cad_Feriados(Descricao,CodEmpresa,Codigo,"
                sql &= " Dia)"
                sql &= " VALUES ('" & Replace(txtDescricao.Text, "'", "''") & "','" & Empresa & "','" & txtcodigo.Text & "',"
                sql &= " '" & Format(CDate(txtData.Text), "MM/dd/yyyy") & "')   "
            Else

                ' This base gets the date text exactly as typed into the Data column, without
                ' reformatting.
                sql = ""
                sql &= " INSERT INTO Cad_Feriados(Descricao,CodEmpresa,Codigo,"
                sql &= " Data)"
                sql &= " VALUES ('" & Replace(txtDescricao.Text, "'", "''") & "','" & Empresa & "','" & txtcodigo.Text & "',"
                sql &= " '" & txtData.Text & "')   "

            End If

            Call ExecutarComando(sql)

            ' The Parametros counter only moves forward when confirma is 1, which ExecutarComando
            ' sets when the insert succeeds.
            If confirma = 1 Then
                sql = ""
                sql &= " UPDATE Parametros"
                sql &= " SET Feriado = '" & AumentaCodigoParametros & "'"

                Call ExecutarComando(sql)
            End If

        Else

            ' The row is found by the same date that SET writes. Edit mode disables txtData, so
            ' the date can't change and the WHERE still matches the stored row. Codigo is padded
            ' to four digits: Val of "7" gives "0007".
            If BaseFirebird = 1 Then
                sql = ""
                sql &= " UPDATE Cad_Feriados"
                sql &= " SET Descricao = '" & Replace(txtDescricao.Text, "'", "''") & "', "
                sql &= "     CodEmpresa = '" & Empresa & "', "
                sql &= "     Dia = '" & Format(CDate(txtData.Text), "MM/dd/yyyy") & "', "
                sql &= "     Codigo = '" & Format(Val(txtcodigo.Text), "0000") & "' "
                sql &= " WHERE Dia    = '" & Format(CDate(txtData.Text), "MM/dd/yyyy") & "'"
            Else
                ' SET writes the date as typed, while WHERE uses a #-delimited month-first
                ' literal, the form this base's queries use for comparisons.
                sql = ""
                sql &= " UPDATE Cad_Feriados"
                sql &= " SET Descricao = '" & Replace(txtDescricao.Text, "'", "''") & "', "
                sql &= "     CodEmpresa = '" & Empresa & "', "
                sql &= "     Data = '" & txtData.Text & "', "
                sql &= "     Codigo = '" & txtcodigo.Text & "' "
                sql &= " WHERE Data    = #" & Format(CDate(txtData.Text), "MM/dd/yyyy") & "#  "

            End If

            Call ExecutarComando(sql)
        End If


        ' Reload before browse mode is restored, so the grid already shows the saved row when it
        ' becomes usable again.
        Carrega()


        txtAno2.Enabled = True


        TabControl2.Enabled = False

        btnSalvar.Enabled = False

        btnCancelar.Enabled = False

        btnNovo.Enabled = True

        btnAlterar.Enabled = True
        Grouppesquisa.Enabled = True


    End Sub

    ''' <summary>
    ''' Only restores browse-mode controls. Fields, Funcao and the database are left as they are,
    ''' and txtData keeps whatever enabled state the last New or Edit gave it.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        TabControl2.Enabled = False
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnNovo.Enabled = True
        txtAno2.Enabled = True
        btnAlterar.Enabled = True
        Grouppesquisa.Enabled = True

    End Sub

    Private Sub TabPage1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' cria um retangulo com o mesmo tamanho da tela  
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)

        ' cria o objeto Brush, que define o gradiente  
        Dim myBrush As System.Drawing.Brush = New System.Drawing.Drawing2D.LinearGradientBrush _
        (rect, Color.WhiteSmoke, Color.LightBlue, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

        ' cria o gradiente no controle  
        e.Graphics.FillRectangle(myBrush, rect)
    End Sub

    ''' <summary>
    ''' Load puts the current year in the year list, fills the grid for it, picks the first filter
    ''' (description search) and starts in browse mode.
    ''' </summary>
    Private Sub Cad_Feriados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FindStringExact returns -1 when the text is absent, so the current year is added only
        ' once.
        If txtAno2.FindStringExact(CStr(Today.Year)) < 0 Then txtAno2.Items.Add(CStr(Today.Year))
        ' Today formatted as dd/MM/yyyy ends in the four-digit year, so the last four characters
        ' give the year text.
        txtAno2.Text = Microsoft.VisualBasic.Right(Format(CDate(Today.ToShortDateString), "dd/MM/yyyy"), 4)
        ' Carrega builds its date range from txtAno2.Text, so it must run after the year is set
        ' just above.
        Call Carrega()

        txtfiltro.SelectedIndex = 0

        TabControl2.Enabled = False

        btnSalvar.Enabled = False

        btnCancelar.Enabled = False

        btnNovo.Enabled = True

    End Sub

#Region "botoes"
    ''' <summary>
    ''' Asks for confirmation, then deletes by the date in txtData. With an empty date nothing is
    ''' deleted, but the grid is reloaded either way.
    ''' </summary>
    Private Sub excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click

        Dim result As Integer

        result = MsgBox("Confirma a exclusão do feriado selecionado?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Atenção")
        If result = MsgBoxResult.No Then Exit Sub

        Dim sql As String

        If txtData.Text <> "" Then


            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Feriado", "Foi o Excluido Feriado  : " & txtDescricao.Text & " - " & txtData.Text)

            If BaseFirebird = 1 Then
                sql = ""
                sql &= " DELETE FROM Cad_Feriados"
                ' The delete matches on date alone, so every holiday stored on that day is
                ' removed, not only the one shown.
                sql &= " WHERE Dia    = '" & Format(CDate(txtData.Text), "MM/dd/yyyy") & "'"

                Call ExecutarComando(sql)

                txtDescricao.Text = ""
            Else
                sql = ""
                sql &= " DELETE FROM Cad_Feriados"
                sql &= " WHERE Data    = #" & Format(CDate(txtData.Text), "MM/dd/yyyy") & "#"

                Call ExecutarComando(sql)

                txtDescricao.Text = ""

            End If


        End If


        Carrega()

    End Sub


#End Region

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If dgvFeriadosCadastrados.RowCount = 0 Then Exit Sub

        Dim dt As New DataTable
        Dim i As Integer


        i = dgvFeriadosCadastrados.CurrentRow.Index
        dt = dgvFeriadosCadastrados.DataSource

        retDado = dt.Rows(i)
        txtDescricao.Text = retDado("Descricao").ToString
        If BaseFirebird = 1 Then
            txtData.Text = retDado("Dia").ToString
        Else
            txtData.Text = retDado("Data").ToString

        End If

    End Sub

    ''' <summary>
    ''' Reads Parametros rows whose Feriado is not empty, keeps the value of the last row read, adds
    ''' one, and puts the result in AumentaCodigoParametros and txtcodigo. The two branches differ
    ''' only in the connection string. Example: a stored "0012" becomes 12 + 1 = 13.
    ''' </summary>
    Private Sub AumentaCodigo()

        If BaseFirebird = 1 Then

            Dim StrCon As String = RetornaStrConexao()
            Dim DbConexao As OleDbConnection = New OleDbConnection(StrCon)
            DbConexao.Open()
            Dim ds As DataSet = New DataSet
            Dim da As OleDbDataAdapter = New OleDbDataAdapter
            With da
                .TableMappings.Add("Table", "Parametros")
                Dim strSQL As String = "Select * from Parametros where Feriado <> ''"
                Dim cmd As OleDbCommand = New OleDbCommand(strSQL, DbConexao)
                cmd.CommandType = CommandType.Text
                .SelectCommand = cmd
                .Fill(ds)
                .Dispose()
            End With
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables.Item(0)
            ds.Dispose()
            DbConexao.Close()
            Dim dr As DataRow
            ' Each row overwrites the value, so the last row wins. If no row matches,
            ' AumentaCodigoParametros keeps its previous value before the increment.
            For Each dr In dt.Rows
                AumentaCodigoParametros = (dr.Item("Feriado").ToString)
            Next

            AumentaCodigoParametros = AumentaCodigoParametros + 1
            txtcodigo.Text = AumentaCodigoParametros

        Else

            ' Same query and same increment, but opened with RetornaStrConexaoSAPEwin for the
            ' other base.
            Dim StrCon As String = RetornaStrConexaoSAPEwin()
            Dim DbConexao As OleDbConnection = New OleDbConnection(StrCon)
            DbConexao.Open()
            Dim ds As DataSet = New DataSet
            Dim da As OleDbDataAdapter = New OleDbDataAdapter
            With da
                .TableMappings.Add("Table", "Parametros")
                Dim strSQL As String = "Select * from Parametros where Feriado <> ''"
                Dim cmd As OleDbCommand = New OleDbCommand(strSQL, DbConexao)
                cmd.CommandType = CommandType.Text
                .SelectCommand = cmd
                .Fill(ds)
                .Dispose()
            End With
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables.Item(0)
            ds.Dispose()
            DbConexao.Close()
            Dim dr As DataRow
            For Each dr In dt.Rows
                AumentaCodigoParametros = (dr.Item("Feriado").ToString)
            Next

            AumentaCodigoParametros = AumentaCodigoParametros + 1
            txtcodigo.Text = AumentaCodigoParametros

        End If

    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Me.Dispose()


    End Sub

    ''' <summary>
    ''' Closes both connections, opens the one for the active base, and binds the grid to the
    ''' holidays of the year in txtAno2. Column 0 is the description and column 1 is the date
    ''' because of the SELECT order, which the width and header lines rely on.
    ''' </summary>
    Private Sub Carrega()


        If BaseFirebird = 1 Then

            FecharBanco()
            FecharBancoAcess()

            AbrirBanco()

            sql = ""

            ' The year range runs from day 01/01 to day 31/12 of the chosen year. It is built
            ' day-first and rewritten month-first for the literal, and ordered by Dia.
            sql = "select Descricao,Dia from Cad_Feriados  where Dia >= '" & Format(CDate("01/01/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia <= '" & Format(CDate("31/12/" & txtAno2.Text), "MM/dd/yyyy") & "' order by Dia"

            ' Widths and headers are set after binding because the grid creates its columns when
            ' DataSource is assigned.
            dgvFeriadosCadastrados.DataSource = retTabela(sql)
            dgvFeriadosCadastrados.Columns.Item(0).Width = 190
            dgvFeriadosCadastrados.Columns.Item(1).Width = 85

            dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
            dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"
        Else

            FecharBanco()
            FecharBancoAcess()

            AbrirBancoAcess()

            sql = ""

            ' The other base filters Data by the same year range, between # marks, and hides rows
            ' described as 'usuarioteste'.
            sql = "select Descricao,Data from Cad_Feriados where Descricao <> 'usuarioteste'  and Data >= #" & Format(CDate("01/01/" & txtAno2.Text), "MM/dd/yyyy") & "# and Data <= #" & Format(CDate("31/12/" & txtAno2.Text), "MM/dd/yyyy") & "#"

            dgvFeriadosCadastrados.DataSource = retTabela(sql)
            dgvFeriadosCadastrados.Columns.Item(0).Width = 190
            dgvFeriadosCadastrados.Columns.Item(1).Width = 85

            dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
            dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"

        End If


    End Sub

    Private Sub Carrega2()


        If BaseFirebird = 1 Then

            FecharBanco()
            FecharBancoAcess()
            AbrirBanco()

            sql = ""
            sql = "select Descricao,Dia from Cad_Feriados where Descricao = 'usuariotestezaosjaisjas'"

            dgvFeriadosCadastrados.DataSource = retTabela(sql)
            dgvFeriadosCadastrados.Columns.Item(0).Width = 190
            dgvFeriadosCadastrados.Columns.Item(1).Width = 85

            dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
            dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"

        Else

            FecharBanco()
            FecharBancoAcess()
            AbrirBancoAcess()

            sql = ""
            sql = "select Descricao,Dia from Cad_Feriados where Descricao = 'usuariotestezaosjaisjas'"

            dgvFeriadosCadastrados.DataSource = retTabela(sql)
            dgvFeriadosCadastrados.Columns.Item(0).Width = 190
            dgvFeriadosCadastrados.Columns.Item(1).Width = 85

            dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
            dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"

        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If BaseFirebird = 1 Then

            FecharBanco()
            FecharBancoAcess()
            AbrirBanco()

            sql = ""

            If txtfiltro.SelectedIndex = 0 Then
                sql = "select Descricao,Dia from Cad_Feriados  where Dia >= '" & Format(CDate("01/01/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia <= '" & Format(CDate("31/12/" & txtAno2.Text), "MM/dd/yyyy") & "' and Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' order by Dia"
            Else
                If IsDate(txtPesquisa.Text) = True Then

                    If Len(txtPesquisa.Text) = 10 Then
                        confirma = 1
                        sql = "select Descricao,Dia from Cad_Feriados  where Dia >= '" & Format(CDate("01/01/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia <= '" & Format(CDate("31/12/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia = '" & Format(CDate(txtPesquisa.Text), "MM/dd/yyyy") & "' order by Dia"
                    Else
                        confirma = 0
                        Call Carrega()
                    End If

                End If

            End If

            If confirma = 1 Then


                dgvFeriadosCadastrados.DataSource = retTabela(sql)
                dgvFeriadosCadastrados.Columns.Item(0).Width = 190
                dgvFeriadosCadastrados.Columns.Item(1).Width = 85

                dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
                dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"
            End If

        Else

            FecharBanco()
            FecharBancoAcess()
            AbrirBancoAcess()

            sql = ""


            If txtfiltro.SelectedIndex = 0 Then
                sql = "select Descricao,Data from Cad_Feriados where Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' "
            Else
                sql = "select Descricao,Data from Cad_Feriados where Data CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' "
            End If

            dgvFeriadosCadastrados.DataSource = retTabela(sql)
            dgvFeriadosCadastrados.Columns.Item(0).Width = 190
            dgvFeriadosCadastrados.Columns.Item(1).Width = 85

            dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
            dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"

        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Edit is allowed only when a holiday is loaded, meaning the description is not empty. Funcao
    ''' "Alterar" sends Save down the UPDATE path and skips the duplicate-date check.
    ''' </summary>
    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click

        If txtDescricao.Text <> "" Then

            txtAno2.Enabled = False
            txtDescricao.Focus()
            btnAlterar.Enabled = False

            TabControl2.Enabled = True
            btnSalvar.Enabled = True
            btnCancelar.Enabled = True
            btnNovo.Enabled = False
            txtDescricao.Focus()
            Funcao = "Alterar"
            Grouppesquisa.Enabled = False

            ' The date is locked because the UPDATE finds its row by this same date; changing it
            ' would make the WHERE miss the stored row.
            txtData.Enabled = False


        End If

    End Sub

    ''' <summary>
    ''' Always opens RetornaStrConexao and tests column Dia, whichever base is active, for the
    ''' exact date. A message appears once for each matching row.
    ''' </summary>
    Private Sub VerificaCadastroFeriado()

        Dim sql As String

        Dim StrCon As String = RetornaStrConexao()
        Dim DbConexao As OleDbConnection = New OleDbConnection(StrCon)
        DbConexao.Open()
        Dim ds As DataSet = New DataSet
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "Cad_Feriados")
            ' The date typed in txtData goes through CDate and is written month-first, the same
            ' form the Firebird insert stores.
            sql = "Select * from Cad_Feriados where Dia  = '" & Format(CDate(txtData.Text), "MM/dd/yyyy") & "'"
            Dim cmd As OleDbCommand = New OleDbCommand(sql, DbConexao)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable = ds.Tables.Item(0)
        ds.Dispose()
        DbConexao.Close()
        Dim dr As DataRow

        ' Reset before the loop so a 1 left by an earlier check does not block this save.
        MostraFeriadoCadastrado = 0
        For Each dr In dt.Rows
            MostraFeriadoCadastrado = 1
            MsgBox(" Está data ja foi usada em outro feriado, Atenção!", vbInformation, "Atenção")
        Next

    End Sub

    ''' <summary>
    ''' Same duplicate test as VerificaCadastroFeriado, but the date comes from the shared Data
    ''' ("dd/MM") and Ano values set by the bulk insert, and no message is shown. Example: Data
    ''' "21/04" with Ano taken from txtAno2 gives day 21, month 04 of that year.
    ''' </summary>
    Private Sub VerificaCadastroFeriado2()

        Dim sql As String

        Dim StrCon As String = RetornaStrConexao()
        Dim DbConexao As OleDbConnection = New OleDbConnection(StrCon)
        DbConexao.Open()
        Dim ds As DataSet = New DataSet
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "Cad_Feriados")
            sql = "Select * from Cad_Feriados where Dia  = '" & Format(CDate(Data & "/" & Ano), "MM/dd/yyyy") & "'"
            Dim cmd As OleDbCommand = New OleDbCommand(sql, DbConexao)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim dt As DataTable = ds.Tables.Item(0)
        ds.Dispose()
        DbConexao.Close()
        Dim dr As DataRow
        MostraFeriadoCadastrado = 0
        For Each dr In dt.Rows
            MostraFeriadoCadastrado = 1

        Next

    End Sub

    ''' <summary>
    ''' Adds eight fixed holidays for the year in txtAno2. For each one it sets Data, Ano and
    ''' Descricao, checks whether the date is already stored, takes the next code, inserts when the
    ''' date is free, and writes the counter back. The grid is reloaded once at the end.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFeriados.Click

        Dim sql As String
        sql = ""

        Dim Resultado As Short

        Resultado = MsgBox("Deseja realmente incluir os feriados nacionais padrões?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Atenção")

        If Resultado = MsgBoxResult.Yes Then
            Contador = 1

            ' Contador starts at 1 and the loop stops when it reaches 9, so the bodies for 1
            ' through 8 each run once.
            Do While Contador <> 9
                If Contador = 1 Then
                    Data = "01/01"
                    Ano = txtAno2.Text
                    Descricao = "Ano Novo"
                    'dia 1 de janeiro Ano novo
                ElseIf Contador = 2 Then
                    Data = "21/04"
                    Ano = txtAno2.Text
                    Descricao = "Tiradentes"
                    '21 de abril Tiradentes
                ElseIf Contador = 3 Then
                    Data = "01/05"
                    Ano = txtAno2.Text
                    Descricao = "Dia do Trabalho"
                    '01 de maio  Trabalho
                ElseIf Contador = 4 Then
                    Data = "07/09"
                    Ano = txtAno2.Text
                    Descricao = "Dia da Independência"
                    '07 de setembro Independencia
                ElseIf Contador = 5 Then
                    Data = "12/10"
                    Ano = txtAno2.Text
                    Descricao = "Nossa Sra da Aparecida"
                    '12 de Outubro Nossa Sra de Aparecida
                ElseIf Contador = 6 Then
                    Data = "02/11"
                    Ano = txtAno2.Text
                    Descricao = "Finados"
                    '02 de Novembro Finados
                ElseIf Contador = 7 Then
                    Data = "15/11"
                    Ano = txtAno2.Text
                    Descricao = "Dia da Republica"
                    '15 de Novembro Republica
                ElseIf Contador = 8 Then
                    Data = "25/12"
                    Ano = txtAno2.Text
                    Descricao = "Natal"
                    '25 de Dezembro - Natal
                End If

                ' The check sets MostraFeriadoCadastrado, and AumentaCodigo fills txtcodigo and
                ' AumentaCodigoParametros. Both must run before the insert below reads them.
                Call VerificaCadastroFeriado2()
                Call AumentaCodigo()

                If MostraFeriadoCadastrado = 0 Then

                    ' Joins "dd/MM" with the year and passes it through CDate, so the insert can
                    ' reformat it month-first.
                    Data = Data & "/" & Ano
                    Data = CDate(Data)

                    Salva_Log(frm_inicial.txtusuario.Text, "Cad. Feriado", "Foi o Feriado  : " & txtDescricao.Text & " - " & txtData.Text)
                    sql = ""
                    sql &= " INSERT INTO Cad_Feriados(Descricao,CodEmpresa,Codigo,"
                    sql &= " Dia)"
                    ' This insert always targets the Dia column, whichever base is active, and
                    ' pads the code to four digits as the Firebird update does.
                    sql &= " VALUES ('" & Descricao & "','" & Empresa & "','" & Format(Val(txtcodigo.Text), "0000") & "',"
                    sql &= " '" & Format(CDate(Data), "MM/dd/yyyy") & "')   "

                    Call ExecutarComando(sql)
                    ' The counter is written back through a "?" parameter straight after each
                    ' insert, without the confirma test the single save uses.
                    Consulta("update Parametros set Feriado = ?", AumentaCodigoParametros)

                End If

                Contador = Contador + 1
            Loop

            Call Carrega()

        Else
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Changing the year reloads the grid for the newly chosen year.
    ''' </summary>
    Private Sub txtano2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAno2.SelectedIndexChanged

        Call Carrega()

    End Sub

    ''' <summary>
    ''' Fills the form with a horizontal gradient the size of the form and disposes the brush after
    ''' drawing.
    ''' </summary>
    Private Sub Cad_Feriados_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)

        Dim myBrush As System.Drawing.Brush = New System.Drawing.Drawing2D.LinearGradientBrush _
        (rect, Color.WhiteSmoke, Color.LightBlue, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

        e.Graphics.FillRectangle(myBrush, rect)
        myBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the clicked row into the fields through its DataRowView, so the right row is used even
    ''' after sorting. For Firebird the code is looked up by date, and the first returned row
    ''' supplies it.
    ''' </summary>
    Private Sub KryptonDataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFeriadosCadastrados.CellClick

        If dgvFeriadosCadastrados.RowCount = 0 Then Exit Sub

        retDado = CType(dgvFeriadosCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
        txtDescricao.Text = retDado("Descricao").ToString
        If BaseFirebird = 1 Then
            txtData.Value = retDado("Dia")
            txtcodigo.Text = Consulta("select Codigo from Cad_Feriados where Dia = ?", retDado("Dia")).Rows(0)(0).ToString
        Else
            ' On this base only the date text is set; txtcodigo is not reloaded here.
            txtData.Text = retDado("Data").ToString

        End If

    End Sub

    Private Sub KryptonDataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFeriadosCadastrados.CellContentClick

    End Sub

    ''' <summary>
    ''' Same loading as the cell click, but for any selection change, including keyboard moves.
    ''' CurrentRow is Nothing when the grid has no current row, for example while it is empty.
    ''' </summary>
    Private Sub KryptonDataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvFeriadosCadastrados.SelectionChanged

        If dgvFeriadosCadastrados.CurrentRow Is Nothing Then Exit Sub

        ' The DataTable row is taken from the grid's current row, so the grid may be sorted.
        retDado = CType(dgvFeriadosCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
        txtDescricao.Text = retDado("Descricao").ToString

        If BaseFirebird = 1 Then
            txtData.Value = retDado("Dia")
            txtcodigo.Text = Consulta("select Codigo from Cad_Feriados where Dia = ?", retDado("Dia")).Rows(0)(0).ToString
        Else
            txtData.Text = retDado("Data").ToString

        End If

    End Sub

    ''' <summary>
    ''' " Busca Avançada", with its leading space, is placeholder text. It is cleared on focus and
    ''' restored by LostFocus when the box is left empty, so both texts must stay identical.
    ''' </summary>
    Private Sub txtpesquisa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.GotFocus

        If txtPesquisa.Text = " Busca Avançada" Then txtPesquisa.Text = ""

    End Sub

    ''' <summary>
    ''' Enter runs the same search as btnPesquisa. On the Firebird side, filter 0 looks in
    ''' descriptions within the chosen year, and any other filter looks for an exact date.
    ''' </summary>
    Private Sub txtpesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress

        ' Keys.Enter has the value 13, so Chr gives the carriage return that the Enter key
        ' produces in KeyPress.
        If e.KeyChar = Chr(Keys.Enter) Then

            If BaseFirebird = 1 Then
                FecharBanco()
                FecharBancoAcess()
                AbrirBanco()
                sql = ""

                If txtfiltro.SelectedIndex = 0 Then
                    sql = "select Descricao,Dia from  Cad_Feriados  where Dia >= '" & Format(CDate("01/01/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia <= '" & Format(CDate("31/12/" & txtAno2.Text), "MM/dd/yyyy") & "' and Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' order by Dia"

                    confirma = 1
                Else
                    ' The date search runs only for a valid date exactly 10 characters long, such
                    ' as two-digit day and month with a four-digit year. A shorter valid date
                    ' reloads the whole year through Carrega, and confirma 0 then stops the grid
                    ' from being rebound.
                    If IsDate(txtPesquisa.Text) = True Then

                        If Len(txtPesquisa.Text) = 10 Then
                            confirma = 1
                            sql = "select Descricao,Dia from Cad_Feriados  where Dia >= '" & Format(CDate("01/01/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia <= '" & Format(CDate("31/12/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia = '" & Format(CDate(txtPesquisa.Text), "MM/dd/yyyy") & "' order by Dia"

                        Else
                            confirma = 0
                            Call Carrega()
                        End If

                    End If
                End If

                If confirma = 1 Then


                    dgvFeriadosCadastrados.DataSource = retTabela(sql)
                    dgvFeriadosCadastrados.Columns.Item(0).Width = 190
                    dgvFeriadosCadastrados.Columns.Item(1).Width = 85

                    dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
                    dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"
                End If

            Else

                ' On this base there is no year limit: CONTAINING matches the text anywhere in the
                ' description or in the date column.
                FecharBanco()
                FecharBancoAcess()
                AbrirBancoAcess()
                sql = ""


                If txtfiltro.SelectedIndex = 0 Then
                    sql = "select Descricao,Data from Cad_Feriados where Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' "
                Else
                    sql = "select Descricao,Data from Cad_Feriados where Data CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' "
                End If

                dgvFeriadosCadastrados.DataSource = retTabela(sql)
                dgvFeriadosCadastrados.Columns.Item(0).Width = 190
                dgvFeriadosCadastrados.Columns.Item(1).Width = 85

                dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
                dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"

            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the same search as pressing Enter in the search box, with the same filter choice and
    ''' the same date-length rule.
    ''' </summary>
    Private Sub btn_pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click

        If BaseFirebird = 1 Then
            FecharBanco()
            FecharBancoAcess()
            AbrirBanco()
            sql = ""

            If txtfiltro.SelectedIndex = 0 Then
                sql = "select Descricao,Dia from Cad_Feriados  where Dia >= '" & Format(CDate("01/01/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia <= '" & Format(CDate("31/12/" & txtAno2.Text), "MM/dd/yyyy") & "' and Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' order by Dia"
                confirma = 1

            Else
                If IsDate(txtPesquisa.Text) = True Then

                    If Len(txtPesquisa.Text) = 10 Then
                        confirma = 1
                        sql = "select Descricao,Dia from Cad_Feriados  where Dia >= '" & Format(CDate("01/01/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia <= '" & Format(CDate("31/12/" & txtAno2.Text), "MM/dd/yyyy") & "' and Dia = '" & Format(CDate(txtPesquisa.Text), "MM/dd/yyyy") & "' order by Dia"
                    Else
                        confirma = 0
                        Call Carrega()
                    End If

                End If

            End If

            ' The description branch sets confirma to 1; a text that is not a date leaves it as it
            ' was, so the grid is refilled only if it already holds 1.
            If confirma = 1 Then


                dgvFeriadosCadastrados.DataSource = retTabela(sql)
                dgvFeriadosCadastrados.Columns.Item(0).Width = 190
                dgvFeriadosCadastrados.Columns.Item(1).Width = 85

                dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
                dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"
            End If

        Else

            FecharBanco()
            FecharBancoAcess()
            AbrirBancoAcess()
            sql = ""


            If txtfiltro.SelectedIndex = 0 Then
                sql = "select Descricao,Data from Cad_Feriados where Descricao CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' "
            Else
                sql = "select Descricao,Data from Cad_Feriados where Data CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' "
            End If

            dgvFeriadosCadastrados.DataSource = retTabela(sql)
            dgvFeriadosCadastrados.Columns.Item(0).Width = 190
            dgvFeriadosCadastrados.Columns.Item(1).Width = 85

            dgvFeriadosCadastrados.Columns.Item(0).HeaderText = "Feriado"
            dgvFeriadosCadastrados.Columns.Item(1).HeaderText = "Data"

        End If

    End Sub


    Private Sub txtpesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.LostFocus
        If txtPesquisa.Text = "" Then txtPesquisa.Text = " Busca Avançada"
    End Sub

    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged


    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switches the border off when Mover is 1 and on otherwise, flipping Mover each time.
    ''' </summary>
    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = FormBorderStyle.FixedSingle
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Moves the form while the left button is held, then detaches itself, so it runs at most once
    ''' for each MouseDown on hdkFeriados.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Call moverForm(Me)
        End If
        RemoveHandler hdkFeriados.MouseMove, AddressOf arrastaFormulario
    End Sub

    ''' <summary>
    ''' RemoveHandler comes first so repeated presses never attach arrastaFormulario more than once.
    ''' </summary>
    Private Sub hdkFeriados_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkFeriados.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            RemoveHandler hdkFeriados.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkFeriados.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub

End Class
