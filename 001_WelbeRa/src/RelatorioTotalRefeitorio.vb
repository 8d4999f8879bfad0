' Builds and shows a Crystal report that counts canteen turnstile entries over a chosen date range
' for four meal periods. On load, BuscaEmpresa reads the company header fields, then
' ChamarRelatorio drives the rest. PreencheVariavesH fills the meal time windows and
' verificaequipR fills six equipment slots, and both must run before the query parameters are
' bound. The counting query returns one row of four counts, which are passed with the company data
' and date range into the report's parameter fields. ChamarRelatorio finally clears the shared
' fields so that a later call starts with empty equipment slots.
Imports System.Data.OleDb
Public Class RelatorioTotalRefeitorio
    ''' <summary>
    ''' Six equipment slots filled in order by verificaequipR. An empty slot means "not yet filled",
    ''' so they must be blank, or Nothing, before that method runs.
    ''' </summary>
    Dim equip1 As String
    Dim equip2 As String
    Dim equip3 As String
    Dim equip4 As String
    Dim equip5 As String
    Dim equip6 As String
    Dim HIDesjejum As String
    Dim HIRefeicao As String
    Dim HICafe As String
    Dim HIJanta As String
    Dim HFDesjejum As String
    Dim HFRefeicao As String
    Dim HFCafe As String
    Dim HFJanta As String
    ''' <summary>
    ''' Three start/end time pairs per meal (D, R, C, J suffixes), loaded by PreencheVariavesH and
    ''' bound, six per subquery, as the HORA bounds of the counting query.
    ''' </summary>
    Dim H1ID As String
    Dim H1FD As String
    Dim H2ID As String
    Dim H2FD As String
    Dim H3ID As String
    Dim H3FD As String
    Dim H1IR As String
    Dim H1FR As String
    Dim H2IR As String
    Dim H2FR As String
    Dim H3IR As String
    Dim H3FR As String
    Dim H1IC As String
    Dim H1FC As String
    Dim H2IC As String
    Dim H2FC As String
    Dim H3IC As String
    Dim H3FC As String
    Dim H1IJ As String
    Dim H1FJ As String
    Dim H2IJ As String
    Dim H2FJ As String
    Dim H3IJ As String
    Dim H3FJ As String

    ''' <summary>
    ''' BuscaEmpresa runs first so NomeEmpresa, CNPJ, ENDERECO and UF are set before ChamarRelatorio
    ''' writes them into report parameters 0 to 2.
    ''' </summary>
    Private Sub RelatorioTotalRefeitorio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        BuscaEmpresa()
        Dim oConn As OleDbConnection
        Dim strConn As String
        Dim Relatorio As DORSANEX_015
        strConn = funcoes.RetornaStrConexao
        oConn = New OleDbConnection(strConn)
        Relatorio = New DORSANEX_015
        oConn.Open()

        ChamarRelatorio(Relatorio)
        oConn.Dispose()

    End Sub

    ''' <summary>
    ''' Loads the CAD_EMPRESAS row whose CODEMPRESA equals Empresa and copies its name, tax number,
    ''' address and state into the shared header fields.
    ''' </summary>
    Private Sub BuscaEmpresa()

        Dim dbAdapter As OleDbDataAdapter
        Dim dbConexao As OleDbConnection
        Dim dbCommand As OleDbCommand
        Dim strSQL As String
        Dim strConn As String
        Dim dbDataSet As DataSet
        strConn = funcoes.RetornaStrConexao
        dbConexao = New OleDbConnection(strConn)
        dbConexao.Open()
        dbDataSet = New DataSet
        dbAdapter = New OleDbDataAdapter
        With dbAdapter
            .TableMappings.Add("Table", "CAD_EMPRESAS")
            strSQL = "Select * from CAD_EMPRESAS where CODEMPRESA = ?"
            dbCommand = New OleDbCommand(strSQL, dbConexao)
            dbCommand.CommandType = CommandType.Text
            ' A Nothing Empresa is bound as an empty string, so the command always gets a value
            ' for its single placeholder.
            dbCommand.Parameters.AddWithValue("?", If(Empresa, ""))
            .SelectCommand = dbCommand
            .Fill(dbDataSet)
            .Dispose()
        End With
        dbDataSet.AcceptChanges()

        Dim dbTable As DataTable
        Dim dbRow As DataRow
        dbTable = dbDataSet.Tables(0)
        dbDataSet.Dispose()
        dbConexao.Close()

        ' With no matching row the header fields keep whatever they held before, and with several
        ' rows the last one read wins.
        For Each dbRow In dbTable.Rows
            NomeEmpresa = dbRow.Item("RAZAO").ToString
            CNPJ = dbRow.Item("CNPJ").ToString
            ENDERECO = dbRow.Item("ENDERECO").ToString
            UF = dbRow.Item("UF").ToString
        Next
    End Sub

    ''' <summary>
    ''' Collects up to six equipment numbers flagged REFEITORIO = 'Sim' and pads unused slots, so
    ''' that the six equipment placeholders in each subquery always have a value.
    ''' </summary>
    Sub verificaequipR()
        Dim dbAdapter As OleDbDataAdapter
        Dim dbConexao As OleDbConnection
        Dim dbCommand As OleDbCommand
        Dim strSQL As String
        Dim strConn As String
        Dim dbDataSet As DataSet
        strConn = funcoes.RetornaStrConexao
        dbConexao = New OleDbConnection(strConn)
        dbConexao.Open()
        dbDataSet = New DataSet
        dbAdapter = New OleDbDataAdapter
        With dbAdapter
            .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
            strSQL = "Select * from CAD_EQUIPAMENTO where REFEITORIO = 'Sim'"
            dbCommand = New OleDbCommand(strSQL, dbConexao)
            dbCommand.CommandType = CommandType.Text
            .SelectCommand = dbCommand
            .Fill(dbDataSet)
            .Dispose()
        End With
        dbDataSet.AcceptChanges()

        Dim dbTable As DataTable
        Dim dbRow As DataRow
        dbTable = dbDataSet.Tables(0)
        dbDataSet.Dispose()
        dbConexao.Close()

        ' Each row goes into the first slot still empty, so rows beyond the sixth are ignored. VB
        ' compares Nothing as equal to "", so fields never assigned count as empty.
        For Each dbRow In dbTable.Rows

            If equip1 = "" Then
                equip1 = dbRow.Item("NUMEROEQUIPAMENTO").ToString
            ElseIf equip2 = "" Then
                equip2 = dbRow.Item("NUMEROEQUIPAMENTO").ToString
            ElseIf equip3 = "" Then
                equip3 = dbRow.Item("NUMEROEQUIPAMENTO").ToString
            ElseIf equip4 = "" Then
                equip4 = dbRow.Item("NUMEROEQUIPAMENTO").ToString
            ElseIf equip5 = "" Then
                equip5 = dbRow.Item("NUMEROEQUIPAMENTO").ToString
            ElseIf equip6 = "" Then
                equip6 = dbRow.Item("NUMEROEQUIPAMENTO").ToString

            End If
        Next

        ' Slots left empty get the fixed value 99999. For example, with two flagged devices equip1
        ' and equip2 take their numbers and equip3 to equip6 become 99999.
        If equip1 = "" Then
            equip1 = "99999"
        End If
        If equip2 = "" Then
            equip2 = "99999"
        End If
        If equip3 = "" Then
            equip3 = "99999"
        End If
        If equip4 = "" Then
            equip4 = "99999"
        End If
        If equip5 = "" Then
            equip5 = "99999"
        End If
        If equip6 = "" Then
            equip6 = "99999"
        End If

    End Sub
    ''' <summary>
    ''' Loads the meal windows and equipment, runs one counting query, binds the result and header
    ''' data to the report, shows it in CrystalReportViewer1, then resets the shared fields. The
    ''' SetDataSource and ParameterFields calls are late-bound because relRelatorio is typed Object.
    ''' </summary>
    Public Sub ChamarRelatorio(ByVal relRelatorio As Object)

        Dim dbDataSet As New DataSet
        Dim dTable As DataTable
        Dim dbAdapter As New OleDb.OleDbDataAdapter
        Dim dbCommand As OleDbCommand
        Dim strSQL As String

        strConn = funcoes.RetornaStrConexao()
        dbConn = New OleDbConnection(strConn)
        dbConn.Open()

        With dbAdapter
            .TableMappings.Add("Table", "CAD_REFEITORIO")
            strSQL = "Select * from CAD_REFEITORIO"
            dbCommand = New OleDbCommand(strSQL, dbConn)
            dbCommand.CommandType = CommandType.Text
            .SelectCommand = dbCommand
            .Fill(dbDataSet)
            .Dispose()
        End With

        dbDataSet.AcceptChanges()
        dTable = dbDataSet.Tables(0)
        dbDataSet.Dispose()
        dbConn.Close()

        'CARREGAR HORARIO 
        PreencheVariavesH(relRelatorio)
        ' Must follow PreencheVariavesH and precede parameter binding, because the binding loop
        ' reads the equipment fields.
        verificaequipR()
        Dim datafimref As String = String.Empty
        ' Both picker texts are parsed with CDate and re-emitted month first, and these strings
        ' are bound as the FORMATODATA bounds of every subquery. Text that CDate cannot parse
        ' raises an exception here.
        datafimref = Format(CDate(ChamaRelatorioTotalRefeitorio.dtpDataFim.Text), "MM/dd/yyyy")
        Dim datainiref As String = Format(CDate(ChamaRelatorioTotalRefeitorio.dtpDataIni.Text), "MM/dd/yyyy")

        With dbAdapter
            .TableMappings.Add("Table", "EQUIPAMENTO")

            ' Four uncorrelated subqueries, one per meal, each count joined employee, entry and
            ' sector rows matching: HORA inside any of three inclusive windows, CODIGOFUNC in the
            ' eight-digit range or 'OFF-LINE', one of three GIROUCATRACA texts, FORMATODATA in
            ' range, one of six devices, and 'Entrada'. DISTINCT over CAD_FUNCIONARIOS collapses
            ' the repeated identical rows to one. Entries whose employee has no CAD_SETOR1 match
            ' are not counted.
            strSQL = "Select distinct (select count(*) from  CAD_FUNCIONARIOS inner join EQUIPAMENTO on CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC inner join CAD_SETOR1 on CAD_FUNCIONARIOS.SETOR = CAD_SETOR1.CODIGO " _
            & "where (((HORA >=  ? and Hora<= ?) or (HORA >=  ? and Hora<= ?) or (HORA >=  ? and Hora<= ?)) and ((CODIGOFUNC >= '00000001' and CODIGOFUNC <= '99999999') OR CODIGOFUNC='OFF-LINE') and (GIROUCATRACA = 'Girou a catraca!' or GIROUCATRACA = 'OFF-LINE' or Giroucatraca = 'Registro - OK!') and (FORMATODATA >= ? and FORMATODATA <= ?) and " _
            & "(EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ?) and equipamento.ENTRADASAIDA = 'Entrada')) as desjejum, " _
            & "(select count(*) from CAD_FUNCIONARIOS inner join EQUIPAMENTO on CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC inner join CAD_SETOR1 on CAD_FUNCIONARIOS.SETOR = CAD_SETOR1.CODIGO " _
            & "where (((HORA >=  ? and Hora<= ?) or (HORA >=  ? and Hora<= ?) or (HORA >=  ? and Hora<= ?)) and ((CODIGOFUNC >= '00000001' and CODIGOFUNC <= '99999999') OR CODIGOFUNC='OFF-LINE')and (GIROUCATRACA = 'Girou a catraca!' or GIROUCATRACA = 'OFF-LINE' or Giroucatraca = 'Registro - OK!') and(FORMATODATA >= ? and FORMATODATA <= ?) and (EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ?) and equipamento.ENTRADASAIDA = 'Entrada')) as refeicao," _
             & "(select count(*) from CAD_FUNCIONARIOS inner join EQUIPAMENTO on CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC inner join CAD_SETOR1 on CAD_FUNCIONARIOS.SETOR = CAD_SETOR1.CODIGO " _
             & "where (((HORA >=  ? and Hora<= ?) or (HORA >=  ? and Hora<= ?) or (HORA >=  ? and Hora<= ?)) and ((CODIGOFUNC >= '00000001' and CODIGOFUNC <= '99999999') OR CODIGOFUNC='OFF-LINE')and (GIROUCATRACA = 'Girou a catraca!' or GIROUCATRACA = 'OFF-LINE' or Giroucatraca = 'Registro - OK!') and(FORMATODATA >= ? and FORMATODATA <= ?) and (EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ?) and equipamento.ENTRADASAIDA = 'Entrada')) as cafe," _
              & "(select count(*) from CAD_FUNCIONARIOS inner join EQUIPAMENTO on CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC inner join CAD_SETOR1 on CAD_FUNCIONARIOS.SETOR = CAD_SETOR1.CODIGO " _
              & "where (((HORA >=  ? and Hora<= ?) or (HORA >=  ? and Hora<= ?) or (HORA >=  ? and Hora<= ?)) and ((CODIGOFUNC >= '00000001' and CODIGOFUNC <= '99999999') OR CODIGOFUNC='OFF-LINE')and (GIROUCATRACA = 'Girou a catraca!' or GIROUCATRACA = 'OFF-LINE' or Giroucatraca = 'Registro - OK!') and(FORMATODATA >= ? and FORMATODATA <= ?) and (EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ?) and equipamento.ENTRADASAIDA = 'Entrada')) as janta from CAD_FUNCIONARIOS totais"

            dbCommand = New OleDbCommand(strSQL, dbConn)
            dbCommand.CommandType = CommandType.Text
            ' OleDb binds "?" placeholders by position, so the order added must mirror the SQL
            ' text. For each meal that is six hours, the two dates, then six devices, which makes
            ' 4 × 14 = 56 parameters. Reordering either side shifts every later value.
            For Each horas As String() In New String()() {New String() {H1ID, H1FD, H2ID, H2FD, H3ID, H3FD}, New String() {H1IR, H1FR, H2IR, H2FR, H3IR, H3FR}, New String() {H1IC, H1FC, H2IC, H2FC, H3IC, H3FC}, New String() {H1IJ, H1FJ, H2IJ, H2FJ, H3IJ, H3FJ}}
                For Each hora As String In horas
                    dbCommand.Parameters.AddWithValue("?", If(hora, ""))
                Next
                dbCommand.Parameters.AddWithValue("?", datainiref)
                dbCommand.Parameters.AddWithValue("?", datafimref)
                For Each equip As String In New String() {equip1, equip2, equip3, equip4, equip5, equip6}
                    dbCommand.Parameters.AddWithValue("?", If(equip, ""))
                Next
            Next
            .SelectCommand = dbCommand
            ' The earlier fill put CAD_REFEITORIO at Tables(0), so this result becomes Tables(1),
            ' which the totals below read by index.
            .Fill(dbDataSet, "Equipamento")

            .SelectCommand = New OleDbCommand("select * from cad_setor1", dbConn)
            .Fill(dbDataSet, "Cad_Setor1")
            .SelectCommand = New OleDbCommand("select * from cad_funcionarios", dbConn)
            .Fill(dbDataSet, "Cad_Funcionarios")

            ' After the second call, the report ends bound to the Equipamento table.
            relRelatorio.SetDataSource(dbDataSet)

            relRelatorio.SetDataSource(dbDataSet.Tables("Equipamento"))

            Me.CrystalReportViewer1.ReportSource = relRelatorio

            ' Report parameters are addressed by index, so these positions must match the
            ' parameter order defined in the report.
            relRelatorio.ParameterFields.Item(0).CurrentValues.AddValue(Empresa & " - " & NomeEmpresa)
            relRelatorio.ParameterFields.Item(1).CurrentValues.AddValue(ENDERECO & " , " & UF)
            relRelatorio.ParameterFields.Item(2).CurrentValues.AddValue("CNPJ - " & CNPJ)

            ' Shows the range as the raw picker texts, not the month-first strings used in the
            ' query.
            relRelatorio.ParameterFields.Item(5).CurrentValues.AddValue(ChamaRelatorioTotalRefeitorio.dtpDataIni.Text & " - " & ChamaRelatorioTotalRefeitorio.dtpDataFim.Text)

            ' Column order follows the SELECT list: desjejum, refeicao, cafe, janta. Rows(0) needs
            ' CAD_FUNCIONARIOS to have at least one row, since the outer query selects from it.
            Dim totaldesjejum As String = dbDataSet.Tables(1).Rows(0).Item(0).ToString '0
            Dim totalrefeicao As String = dbDataSet.Tables(1).Rows(0).Item(1).ToString  '1
            Dim totalcafe As String = dbDataSet.Tables(1).Rows(0).Item(2).ToString '2
            Dim totaljanta As String = dbDataSet.Tables(1).Rows(0).Item(3).ToString  '3
            ' Each count is text and is converted back with CInt. For example, 10 + 25 + 8 + 12
            ' gives 55.
            Dim totalquantidade As Integer = CInt(totaldesjejum) + CInt(totalrefeicao) + CInt(totalcafe) + CInt(totaljanta)

            ' Parameters 27 to 30 receive the four per-meal counts and 31 receives their sum.
            relRelatorio.ParameterFields.Item(27).CurrentValues.AddValue(dbDataSet.Tables(1).Rows(0).Item(0).ToString)
            relRelatorio.ParameterFields.Item(28).CurrentValues.AddValue(dbDataSet.Tables(1).Rows(0).Item(1).ToString)
            relRelatorio.ParameterFields.Item(29).CurrentValues.AddValue(dbDataSet.Tables(1).Rows(0).Item(2).ToString)
            relRelatorio.ParameterFields.Item(30).CurrentValues.AddValue(dbDataSet.Tables(1).Rows(0).Item(3).ToString)
            relRelatorio.ParameterFields.Item(31).CurrentValues.AddValue(totalquantidade)

            Me.CrystalReportViewer1.Refresh()
            .Dispose()
        End With
        dbDataSet.Dispose()

        dbConn.Close()

        ' Clearing the slots lets the next verificaequipR start at equip1 again. The hour fields
        ' are set to the same "  :" text.
        equip1 = ""
        equip2 = ""
        equip3 = ""
        equip4 = ""
        equip5 = ""
        equip6 = ""
        HIDesjejum = "  :"
        HIRefeicao = "  :"
        HICafe = "  :"
        HIJanta = "  :"
        HFDesjejum = "  :"
        HFRefeicao = "  :"
        HFCafe = "  :"
        HFJanta = "  :"

        H1ID = "  :"
        H1FD = "  :"
        H2ID = "  :"
        H2FD = "  :"
        H3ID = "  :"
        H3FD = "  :"

        H1IR = "  :"
        H1FR = "  :"
        H2IR = "  :"
        H2FR = "  :"
        H3IR = "  :"
        H3FR = "  :"

        H1IC = "  :"
        H1FC = "  :"
        H2IC = "  :"
        H2FC = "  :"
        H3IC = "  :"
        H3FC = "  :"

        H1IJ = "  :"
        H1FJ = "  :"
        H2IJ = "  :"
        H2FJ = "  :"
        H3IJ = "  :"
        H3FJ = "  :"

    End Sub
    ''' <summary>
    ''' Copies the twelve start/end columns of CAD_REFEITORIO into the H fields. relRelatorio is
    ''' accepted but not read.
    ''' </summary>
    Private Sub PreencheVariavesH(ByVal relRelatorio As Object)

        Dim dbAdapter As OleDbDataAdapter
        Dim dbConexao As OleDbConnection
        Dim dbCommand As OleDbCommand
        Dim strSQL As String
        Dim strConn As String
        Dim dbDataSet As DataSet
        strConn = funcoes.RetornaStrConexao
        dbConexao = New OleDbConnection(strConn)
        dbConexao.Open()
        dbDataSet = New DataSet
        dbAdapter = New OleDbDataAdapter
        With dbAdapter
            .TableMappings.Add("Table", "CAD_REFEITORIO")
            strSQL = "Select * from CAD_REFEITORIO"
            dbCommand = New OleDbCommand(strSQL, dbConexao)
            dbCommand.CommandType = CommandType.Text
            .SelectCommand = dbCommand
            .Fill(dbDataSet)
            .Dispose()
        End With
        dbDataSet.AcceptChanges()

        Dim dbTable As DataTable
        Dim dbRow As DataRow
        dbTable = dbDataSet.Tables(0)
        dbDataSet.Dispose()
        dbConexao.Close()

        ' Every row overwrites the fields, so the last row's windows are used. With an empty table
        ' the fields keep their earlier values. A DBNull column becomes an empty string through
        ' ToString.
        For Each dbRow In dbTable.Rows

            H1ID = dbRow.Item("DESJEJUM1_INI").ToString
            H1FD = dbRow.Item("DESJEJUM1_FIM").ToString
            H2ID = dbRow.Item("DESJEJUM2_INI").ToString
            H2FD = dbRow.Item("DESJEJUM2_FIM").ToString
            H3ID = dbRow.Item("DESJEJUM3_INI").ToString
            H3FD = dbRow.Item("DESJEJUM3_FIM").ToString

            H1IR = dbRow.Item("REFEICAO1_INI").ToString
            H1FR = dbRow.Item("REFEICAO1_FIM").ToString
            H2IR = dbRow.Item("REFEICAO2_INI").ToString
            H2FR = dbRow.Item("REFEICAO2_FIM").ToString
            H3IR = dbRow.Item("REFEICAO3_INI").ToString
            H3FR = dbRow.Item("REFEICAO3_FIM").ToString

            H1IC = dbRow.Item("CAFETARDE1_INI").ToString
            H1FC = dbRow.Item("CAFETARDE1_FIM").ToString
            H2IC = dbRow.Item("CAFETARDE2_INI").ToString
            H2FC = dbRow.Item("CAFETARDE2_FIM").ToString
            H3IC = dbRow.Item("CAFETARDE3_INI").ToString
            H3FC = dbRow.Item("CAFETARDE3_FIM").ToString

            H1IJ = dbRow.Item("JANTA1_INI").ToString
            H1FJ = dbRow.Item("JANTA1_FIM").ToString
            H2IJ = dbRow.Item("JANTA2_INI").ToString
            H2FJ = dbRow.Item("JANTA2_FIM").ToString
            H3IJ = dbRow.Item("JANTA3_INI").ToString
            H3FJ = dbRow.Item("JANTA3_FIM").ToString

        Next

    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub
End Class
