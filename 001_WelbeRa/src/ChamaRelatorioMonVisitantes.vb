' Builds a visitor-monitoring report for the date range chosen on the form. It reads visitor
' passages from EQUIPAMENTO joined with Cad_visitas, looks up company details for each passage,
' and inserts one RELATORIO_VISITANTE record per passage inside the range. Geracamposrelatorio
' drives the per-row loop and shares the current row's values with BuscaEmpresa and SalvaBaseTEMP
' through variables held outside this class, so BuscaEmpresa must run before SalvaBaseTEMP for
' each row. The generate handlers prepare the report store, fill it, show RelatorioMonVisitante
' modally and then clear the temporary data.
Imports System.Data.OleDb

Public Class ChamaRelatorioMonVisitantes

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dispose()
    End Sub

    ''' <summary>
    ''' Runs the whole report flow: prepare the report store, fill it, show the report, then clean
    ''' up. After the dialog closes, the report file is deleted if it exists. If the file is absent,
    ''' or if any statement in the Try throws, the seven RELATORIO tables are emptied instead, so
    ''' the next run starts without old rows.
    ''' </summary>
    Private Sub btn_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FecharBanco()
        CriaTabela()
        GeraRelatorio()

        Dim c As String

        ' The invalid-date message only informs the user, and execution continues into
        ' Geracamposrelatorio whatever is clicked.
        If Not IsDate(CDate(dtpDataIni.Text)) Or Not IsDate(CDate(txtDataFim.Text)) Then
            MsgBox("Data Invalida", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
        End If

        Geracamposrelatorio()

        RelatorioMonVisitante.ShowDialog()
        Dispose()

        Try

            ' Dir returns an empty string when the file is missing, so a non-empty result means
            ' the file exists.
            If Not Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb") = "" Then

                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else

                FecharBanco()
                CriaTabela()
                GeraRelatorio()
                c = ""
                c = "Delete From RELATORIO_MONITORAMENTO"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_PRESENCA"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_FUNCIONARIOS"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_EQUIPAMENTOS"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_VISITANTE"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_CRACHAS_USADO"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(c)

            End If
        Catch ex As Exception

            ' Runs the same table clean-up as the Else branch, reached when Kill or any earlier
            ' statement in the Try fails.
            FecharBanco()
            CriaTabela()
            GeraRelatorio()
            c = ""
            c = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(c)

        End Try

        FecharBanco()
        AbrirBanco()

    End Sub

    ''' <summary>
    ''' Loads every visitor passage between the two form dates and turns each one into a report row.
    ''' The query result is copied into a DataTable and the connection is closed before the loop, so
    ''' BuscaEmpresa and SalvaBaseTEMP open their own connections for each row.
    ''' </summary>
    Private Sub Geracamposrelatorio()
        Dim Connection As OleDbConnection
        Dim DataSet As DataSet
        Dim Command As OleDbCommand
        Dim DataAdapter As OleDbDataAdapter
        Dim DataTable As DataTable
        Dim DataRow As DataRow
        Dim SQLComando As String
        Dim StrSQL As String

        Dim conexao As String = RetornaStrConexao()

        Connection = New OleDbConnection(conexao)
        Connection.Open()

        DataSet = New DataSet

        DataAdapter = New OleDbDataAdapter
        ' Maps the adapter's default "Table" result name to EQUIPAMENTO, though the code still
        ' reads the result by index 0.
        DataAdapter.TableMappings.Add("Table", "EQUIPAMENTO")

        ' Dates are formatted month first, so day 3 of month 5 becomes "05/03/" followed by the
        ' four-digit year, and both bounds are inclusive. Only rows with VISITANTES = '1' are
        ' taken, ordered by name, date, time and direction so that each person's passages are
        ' listed in sequence.
        StrSQL = "Select * from EQUIPAMENTO inner join Cad_visitas on Equipamento.codigofunc = Cad_visitas.codigo" & _
                  " where EQUIPAMENTO.FORMATODATA >= '" & Format(CDate(dtpDataIni.Text), "MM/dd/yyyy") & "'" & _
                  " and EQUIPAMENTO.FORMATODATA <= '" & Format(CDate(txtDataFim.Text), "MM/dd/yyyy") & "'" & _
                  " and EQUIPAMENTO.VISITANTES = '1' order by EQUIPAMENTO.NOME, EQUIPAMENTO.FormatoData, EQUIPAMENTO.hora, EQUIPAMENTO.entradasaida"

        SQLComando = StrSQL
        Command = New OleDbCommand(SQLComando, Connection)
        Command.CommandType = CommandType.Text
        DataAdapter.SelectCommand = Command
        DataAdapter.Fill(DataSet)
        DataAdapter.Dispose()
        DataAdapter = Nothing
        DataSet.AcceptChanges()
        DataTable = DataSet.Tables(0)
        DataSet.Dispose()
        Connection.Close()

        ' Zero rows leave the report table untouched. For each row, the shared fields are set
        ' first, then the company lookup runs, then the insert.
        For Each DataRow In DataTable.Rows
            With DataRow
                ' The badge column fills three shared fields with the same value.
                NumeroCracha = .Item("CRACHA").ToString
                CrachaCadastrado = .Item("CRACHA").ToString
                EQUIPAMENTOUSADO = .Item("EQUIPAMENTOUSADO").ToString
                NOME = .Item("NOME").ToString
                CrachaUsado = .Item("CRACHA").ToString
                GIROUCATRACA = .Item("GIROUCATRACA").ToString
                DataMarcacao = .Item("FORMATODATA").ToString
                HORA = .Item("HORA").ToString
                VISITADO = .Item("VISITADO").ToString
                ENTRADASAIDA = .Item("ENTRADASAIDA").ToString
                EMPRESAVISITADA = .Item("Empresa")


                ' Must run before SalvaBaseTEMP, which writes NomeEmpresa, CNPJ, ENDERECO and UF.
                ' When no company matches, those fields are saved empty.
                NomeEmpresa = ""
                CNPJ = ""
                ENDERECO = ""
                UF = ""
                BuscaEmpresa()
                SalvaBaseTEMP()

            End With
        Next
        ' Cleared after the loop so the last badge number does not linger in the shared field.
        NumeroCracha = ""
    End Sub

  
    ''' <summary>
    ''' Fills NomeEmpresa, CNPJ, ENDERECO and UF from CAD_EMPRESAS, matching on the code held in
    ''' Empresa. If several rows match, the last one read wins. If none match, the fields keep the
    ''' empty values the caller set.
    ''' </summary>
    Private Sub BuscaEmpresa()
        Dim Connection As OleDbConnection
        Dim DataSet As DataSet
        Dim Command As OleDbCommand
        Dim DataAdapter As OleDbDataAdapter
        Dim DataTable As DataTable
        Dim DataRow As DataRow
        Dim SQLComando As String
        Dim StrSQL As String
        Dim conexao As String = RetornaStrConexao()

        Connection = New OleDbConnection(conexao)
        Connection.Open()

        DataSet = New DataSet

        DataAdapter = New OleDbDataAdapter
        DataAdapter.TableMappings.Add("Table", "CAD_EMPRESAS")

        ' TextoSQL doubles any quote in the code so it cannot end the SQL literal early.
        StrSQL = "Select * from CAD_EMPRESAS where CODEMPRESA = '" & TextoSQL(Empresa) & "'"

        SQLComando = StrSQL
        Command = New OleDbCommand(SQLComando, Connection)
        Command.CommandType = CommandType.Text
        DataAdapter.SelectCommand = Command
        DataAdapter.Fill(DataSet)
        DataAdapter.Dispose()
        DataAdapter = Nothing
        DataSet.AcceptChanges()
        DataTable = DataSet.Tables(0)
        DataSet.Dispose()
        Connection.Close()

        For Each DataRow In DataTable.Rows
            With DataRow
                NomeEmpresa = .Item("RAZAO").ToString
                CNPJ = .Item("CNPJ").ToString
                ENDERECO = .Item("ENDERECO").ToString
                UF = .Item("UF").ToString

            End With
        Next
    End Sub

    ''' <summary>
    ''' Inserts the current shared row into RELATORIO_VISITANTE only when DataMarcacao falls between
    ''' the start and end dates, inclusive, which repeats the range check on top of the query
    ''' filter. Rows outside the range are skipped without notice.
    ''' </summary>
    Private Sub SalvaBaseTEMP()
        Dim stringSQL As String


        If CDate(dtpDataIni.Text) <= CDate(DataMarcacao) And CDate(txtDataFim.Text) >= CDate(DataMarcacao) Then

       
            ' FecharBanco and GeraRelatorio run before every insert, once per row of the loop.
            FecharBanco()
            GeraRelatorio()
            stringSQL = ""
            stringSQL &= " INSERT INTO RELATORIO_VISITANTE(CRACHA,"
            stringSQL &= " NOME,"
            stringSQL &= " DATA,"
            stringSQL &= " HORA,"
            stringSQL &= " SENTIDO,"
            stringSQL &= " CODEMPRESA,"
            stringSQL &= " RAZAO,"
            stringSQL &= " VISITADO,"
            stringSQL &= " ENDERECO,"
            stringSQL &= " CNPJ,"
            stringSQL &= " VERSAO,"
            stringSQL &= " EMPVISITADA)"
            stringSQL &= " VALUES ('" & TextoSQL(NumeroCracha) & "',"
            stringSQL &= " '" & TextoSQL(UCase(NOME)) & "',"
            stringSQL &= " '" & TextoSQL(DataMarcacao) & "',"
            stringSQL &= " '" & TextoSQL(HORA) & "',"
            stringSQL &= " '" & TextoSQL(ENTRADASAIDA) & "',"
            stringSQL &= " '" & TextoSQL(Empresa) & "',"
            stringSQL &= " '" & TextoSQL(NomeEmpresa) & "',"
            stringSQL &= " '" & TextoSQL(VISITADO) & "',"
            ' Address and state share one column, separated by " , ", so "Rua A" and "SP" give
            ' "Rua A , SP".
            stringSQL &= " '" & TextoSQL(ENDERECO) & " , " & TextoSQL(UF) & "',"
            stringSQL &= " '" & TextoSQL(CNPJ) & "',"
            ' The three version parts are joined with dots. For example 2, 1 and 7 give "WelbeRa
            ' V.2.1.7".
            stringSQL &= " 'WelbeRa V." & strMajorVersion & "." & strMinorVersion & "." & strRevisionVersion & "',"
            ' Each text value passes through TextoSQL so embedded quotes are doubled, while the
            ' version parts are concatenated as they are.
            stringSQL &= " '" & TextoSQL(EMPRESAVISITADA) & "')   "

            ExecutarComando(stringSQL)

        End If
        

    End Sub
    ''' <summary>
    ''' Defaults the range to yesterday through today. DateAdd converts the short date string back
    ''' to a date before subtracting one day.
    ''' </summary>
    Private Sub ChamaRelatorioMonVisitantes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpDataIni.Text = CType(DateAdd("d", -1, Today.ToShortDateString), String)
        txtDataFim.Text = Today.ToShortDateString
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Follows the same steps as btn_gerar_Click: prepare, fill, show the report modally, then
    ''' delete the report file or empty the seven RELATORIO tables, and finally close and reopen the
    ''' database.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FecharBanco()
        CriaTabela()
        GeraRelatorio()

        Dim c As String

        If Not IsDate(CDate(dtpDataIni.Text)) Or Not IsDate(CDate(txtDataFim.Text)) Then
            MsgBox("Data Inválida", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
        End If

        Geracamposrelatorio()

        RelatorioMonVisitante.ShowDialog()
        Dispose()

        Try

            If Not Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb") = "" Then

                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else

                FecharBanco()
                CriaTabela()
                GeraRelatorio()
                c = ""
                c = "Delete From RELATORIO_MONITORAMENTO"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_PRESENCA"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_FUNCIONARIOS"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_EQUIPAMENTOS"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_VISITANTE"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_CRACHAS_USADO"
                ExecutarComando(c)
                c = ""
                c = "Delete From RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(c)

            End If
        Catch ex As Exception

            FecharBanco()
            CriaTabela()
            GeraRelatorio()
            c = ""
            c = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(c)
            c = ""
            c = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(c)

        End Try

        FecharBanco()
        AbrirBanco()

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        ' Hides the form instead of closing it, so the instance stays alive and can be shown
        ' again.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Handles the btnGerar link. Unlike the button handlers, it prepares the store with GeraBDTemp
    ''' and clears it afterwards with LimpaBDTemp instead of deleting tables itself. The form is
    ''' disposed as soon as the modal report closes, and the reopen and clean-up steps after that
    ''' still run in this method.
    ''' </summary>
    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerar.LinkClicked

        FecharBanco()
        GeraBDTemp()
        GeraRelatorio()


        If Not IsDate(CDate(dtpDataIni.Text)) Or Not IsDate(CDate(txtDataFim.Text)) Then
            MsgBox("Data Inválida", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")

        End If

        Geracamposrelatorio()

        RelatorioMonVisitante.ShowDialog()
        Me.Dispose()

        FecharBanco()
        AbrirBanco()


        LimpaBDTemp()

    End Sub

    Private Sub KryptonLinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.LinkClicked
        Me.Close()

    End Sub

    ''' <summary>
    ''' Moves the form through moverForm only while the left button is held, then detaches itself,
    ''' so each press produces at most one moverForm call.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkRelVisitantes.MouseMove, AddressOf arrastaFormulario
    End Sub

    ''' <summary>
    ''' Removing the handler before adding it keeps exactly one arrastaFormulario handler attached,
    ''' even after repeated presses.
    ''' </summary>
    Private Sub hdkRelVisitantes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkRelVisitantes.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return
        RemoveHandler hdkRelVisitantes.MouseMove, AddressOf arrastaFormulario
        AddHandler hdkRelVisitantes.MouseMove, AddressOf arrastaFormulario
    End Sub

    ''' <summary>
    ''' Escapes text for SQL string literals by doubling each single quote, so a'b becomes a''b.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

End Class
