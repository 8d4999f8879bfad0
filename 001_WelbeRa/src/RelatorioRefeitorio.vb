''' <summary>
''' Builds and shows a cafeteria meal report in CrystalReportViewer1 when the form loads, driven by
''' the report name and the checkbox chosen on ChamaRelatorioTotalRefeicoes. The Load handler picks
''' one of six DORSANEX report classes, then calls BuscaEmpresa for the company header data and
''' ChamarRelatorio to fill and bind the report. ChamarRelatorio reads the meal's three time windows
''' from CAD_REFEITORIO and calls verificaequipR to fill the six equip fields with cafeteria
''' equipment numbers. It then runs the access query with all of these as parameters. The equip
''' fields are shared state: verificaequipR only fills empty ones, so ChamarRelatorio clears them at
''' the end.
''' </summary>
Public Class RelatorioRefeitorio

    ''' <summary>
    ''' Equipment numbers used as the six EQUIPAMENTOUSADO filters. They start as Nothing, which
    ''' VB's = "" comparison treats as empty, so verificaequipR fills them on first use.
    ''' </summary>
    Private equip1 As String
    Private equip2 As String
    Private equip3 As String
    Private equip4 As String
    Private equip5 As String
    Private equip6 As String
    ''' <summary>
    ''' Each branch pairs one of checkAlfabetica, checkCodigo or checkSetor with the detailed or
    ''' simplified name of any of the four meals; the meal itself is resolved later in
    ''' ChamarRelatorio from the same text. If no checkbox matches or the text is none of the eight
    ''' names, no report is built and the viewer stays empty. BuscaEmpresa must run first because
    ''' ChamarRelatorio reads NomeEmpresa, CNPJ, ENDERECO and UF for the header parameters.
    ''' </summary>
    Private Sub RelatorioRefeitorio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '' DETALHADO
        If (ChamaRelatorioTotalRefeicoes.checkAlfabetica.Checked = True And (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Detalhado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Detalhado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Detalhado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Detalhado")) Then
            BuscaEmpresa()
            ' With checkAlfabetica, DORSANEX_010 serves detailed names and DORSANEX_012 simplified
            ' ones.
            Dim RelatorioDetalhado As DORSANEX_010 = New DORSANEX_010()
            ChamarRelatorio(RelatorioDetalhado)

        ElseIf (ChamaRelatorioTotalRefeicoes.checkAlfabetica.Checked = True And (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Simplificado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Simplificado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Simplificado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Simplificado")) Then
            BuscaEmpresa()
            Dim RelatorioSimplificado As DORSANEX_012 = New DORSANEX_012()
            ChamarRelatorio(RelatorioSimplificado)

            'POR CODIGO
        ElseIf (ChamaRelatorioTotalRefeicoes.checkCodigo.Checked = True And (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Detalhado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Detalhado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Detalhado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Detalhado")) Then
            BuscaEmpresa()
            ' With checkCodigo, DORSANEX_009 serves detailed names and DORSANEX_013 simplified
            ' ones.
            Dim RelatorioDetalhado As DORSANEX_009 = New DORSANEX_009()
            ChamarRelatorio(RelatorioDetalhado)

        ElseIf (ChamaRelatorioTotalRefeicoes.checkCodigo.Checked = True And (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Simplificado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Simplificado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Simplificado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Simplificado")) Then
            BuscaEmpresa()
            Dim RelatorioSimplificado As DORSANEX_013 = New DORSANEX_013()
            ChamarRelatorio(RelatorioSimplificado)


            'POR SETOR
        ElseIf (ChamaRelatorioTotalRefeicoes.checkSetor.Checked = True And (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Detalhado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Detalhado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Detalhado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Detalhado")) Then
            BuscaEmpresa()
            ' With checkSetor, DORSANEX_011 serves detailed names and DORSANEX_014 simplified
            ' ones.
            Dim PorSetorDetalhado As DORSANEX_011 = New DORSANEX_011()
            ChamarRelatorio(PorSetorDetalhado)

        ElseIf (ChamaRelatorioTotalRefeicoes.checkSetor.Checked = True And (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Simplificado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Simplificado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Simplificado" Or ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Simplificado")) Then
            BuscaEmpresa()
            Dim PorSetorSimplificado As DORSANEX_014 = New DORSANEX_014()
            ChamarRelatorio(PorSetorSimplificado)
        End If

    End Sub
    ''' <summary>
    ''' Reads the CAD_EMPRESAS row whose CODEMPRESA equals Empresa and copies RAZAO, CNPJ, ENDERECO
    ''' and UF into NomeEmpresa, CNPJ, ENDERECO and UF. With no matching row these keep whatever
    ''' they held before; with several, the last row read wins.
    ''' </summary>
    Private Sub BuscaEmpresa()
        Dim strSql As String

        Dim cn As String = RetornaStrConexao()
        Dim dbcon As New OleDb.OleDbConnection(cn)
        Dim da As OleDb.OleDbDataAdapter

        Dim dsE As DataSet
        Dim dtE As DataTable
        Dim drE As DataRow
        Dim cmd As OleDb.OleDbCommand

        dbcon.Open()

        dsE = New DataSet
        da = New OleDb.OleDbDataAdapter

        With da
            .TableMappings.Add("Table", "CAD_EMPRESAS")

            strSql = "Select * from CAD_EMPRESAS where CODEMPRESA = ?"
            cmd = New OleDb.OleDbCommand(strSql, dbcon)
            cmd.CommandType = CommandType.Text
            ' Empresa & "" turns Nothing into an empty string; OleDb binds ? placeholders by
            ' position, not by name.
            cmd.Parameters.AddWithValue("?", Empresa & "")
            .SelectCommand = cmd

            .Fill(dsE)
            .Dispose()
            dsE.AcceptChanges()

            dtE = dsE.Tables(0)

            dsE.Dispose()

            dbcon.Close()
            ' Rows are read after the connection is closed, which works because Fill has already
            ' copied them into dtE.
            For Each drE In dtE.Rows
                NomeEmpresa = drE.Item("RAZAO").ToString
                CNPJ = drE.Item("CNPJ").ToString
                ENDERECO = drE.Item("ENDERECO").ToString
                UF = drE.Item("UF").ToString
            Next
        End With
    End Sub

    ''' <summary>
    ''' Collects up to six NUMEROEQUIPAMENTO values from CAD_EQUIPAMENTO rows marked REFEITORIO =
    ''' 'Sim' into equip1 to equip6, in the order the rows come back. It only writes slots that are
    ''' still empty, so it relies on ChamarRelatorio clearing the fields after each report;
    ''' otherwise a second run would keep the first run's numbers.
    ''' </summary>
    Sub verificaequipR()
        Dim strSql As String
        Dim cn As String = RetornaStrConexao()
        Dim dbcon As New OleDb.OleDbConnection(cn)
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim dt As DataTable
        Dim dr As DataRow
        Dim cmd As OleDb.OleDbCommand
        dbcon.Open()
        ds = New DataSet
        da = New OleDb.OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
            strSql = "Select * from CAD_EQUIPAMENTO where REFEITORIO = '" & "Sim" & "'"
            cmd = New OleDb.OleDbCommand(strSql, dbcon)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
            ds.AcceptChanges()
            dt = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            ' Each row fills the first empty slot; from the seventh matching row on, every slot is
            ' taken and the row is ignored. Example: three matching rows fill equip1 to equip3 and
            ' leave equip4 to equip6 empty.
            For Each dr In dt.Rows

                If equip1 = "" Then
                    equip1 = dr.Item("NUMEROEQUIPAMENTO").ToString
                ElseIf equip2 = "" Then
                    equip2 = dr.Item("NUMEROEQUIPAMENTO").ToString
                ElseIf equip3 = "" Then
                    equip3 = dr.Item("NUMEROEQUIPAMENTO").ToString
                ElseIf equip4 = "" Then
                    equip4 = dr.Item("NUMEROEQUIPAMENTO").ToString
                ElseIf equip5 = "" Then
                    equip5 = dr.Item("NUMEROEQUIPAMENTO").ToString
                ElseIf equip6 = "" Then
                    equip6 = dr.Item("NUMEROEQUIPAMENTO").ToString
                End If
            Next
            ' Slots still empty after the loop are set to 99999, so each of the six
            ' EQUIPAMENTOUSADO parameters gets a non-empty value; in the example above, equip4 to
            ' equip6 become 99999.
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
        End With
    End Sub

    ''' <summary>
    ''' The report is passed as Object and used late-bound, so any of the six DORSANEX classes can
    ''' be passed. This method expects BuscaEmpresa to have run and leaves equip1 to equip6 empty on
    ''' return. strConn and dbConn are assigned here rather than declared as locals.
    ''' </summary>
    Sub ChamarRelatorio(ByVal relRelatorio As Object)

        Dim da As OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim dt As DataTable
        Dim dr As DataRow
        Dim cmd As OleDb.OleDbCommand
        da = New OleDb.OleDbDataAdapter
        strConn = RetornaStrConexao()
        dbConn = New OleDb.OleDbConnection(strConn)
        dbConn.Open()

        ' Start and end of the chosen meal's three time windows; they stay empty when the report
        ' name matches none of the four meals.
        Dim horaI1 As String = String.Empty
        Dim horaF1 As String = String.Empty
        Dim horaI2 As String = String.Empty
        Dim horaF2 As String = String.Empty
        Dim horaI3 As String = String.Empty
        Dim horaF3 As String = String.Empty

        Dim strSql As String
        With da
            .TableMappings.Add("Table", "CAD_REFEITORIO")
            strSql = "Select * from CAD_REFEITORIO"
            cmd = New OleDb.OleDbCommand(strSql, dbConn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
            ds.AcceptChanges()
            dt = ds.Tables(0)
            ds.Dispose()
            dbConn.Close()
        End With

        ' Each meal reads its own set of columns from CAD_REFEITORIO. The loop overwrites on every
        ' row, so the last row read supplies the windows, and an empty table leaves all six values
        ' empty.
        If (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Detalhado") Or (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Simplificado") Then
            For Each dr In dt.Rows
                horaI1 = dr.Item("Desjejum1_ini").ToString
                horaF1 = dr.Item("Desjejum1_fim").ToString
                horaI2 = dr.Item("Desjejum2_ini").ToString
                horaF2 = dr.Item("Desjejum2_fim").ToString
                horaI3 = dr.Item("Desjejum3_ini").ToString
                horaF3 = dr.Item("Desjejum3_fim").ToString
            Next

        ElseIf (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Detalhado") Or (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Simplificado") Then
            For Each dr In dt.Rows
                horaI1 = dr.Item("Refeicao1_ini").ToString
                horaF1 = dr.Item("Refeicao1_fim").ToString
                horaI2 = dr.Item("Refeicao2_ini").ToString
                horaF2 = dr.Item("Refeicao2_fim").ToString
                horaI3 = dr.Item("Refeicao3_ini").ToString
                horaF3 = dr.Item("Refeicao3_fim").ToString
            Next

        ElseIf (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Detalhado") Or (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Simplificado") Then
            For Each dr In dt.Rows
                horaI1 = dr.Item("CafeTarde1_ini").ToString
                horaF1 = dr.Item("CafeTarde1_fim").ToString
                horaI2 = dr.Item("CafeTarde2_ini").ToString
                horaF2 = dr.Item("CafeTarde2_fim").ToString
                horaI3 = dr.Item("CafeTarde3_ini").ToString
                horaF3 = dr.Item("CafeTarde3_fim").ToString
            Next

        ElseIf ((ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Detalhado") Or (ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Simplificado")) Then
            For Each dr In dt.Rows
                horaI1 = dr.Item("Janta1_ini").ToString
                horaF1 = dr.Item("Janta1_fim").ToString
                horaI2 = dr.Item("Janta2_ini").ToString
                horaF2 = dr.Item("Janta2_fim").ToString
                horaI3 = dr.Item("Janta3_ini").ToString
                horaF3 = dr.Item("Janta3_fim").ToString
            Next
        End If
        ' Must run before the parameter array below is built, since that array reads equip1 to
        ' equip6.
        verificaequipR()
        With da
            .TableMappings.Add("Table", "EQUIPAMENTO")
            ' Keeps 'Entrada' records with one of the three accepted GIROUCATRACA texts, a
            ' FORMATODATA in the date range, an HORA inside any of the three windows and an
            ' EQUIPAMENTOUSADO equal to one of the six equip values. Because AND binds tighter
            ' than OR, a row with CODIGOFUNC = 'OFF-LINE' passes without the sector and employee
            ' code ranges.
            strSql = "Select * from CAD_FUNCIONARIOS inner join EQUIPAMENTO on CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC inner join CAD_SETOR1 on CAD_FUNCIONARIOS.SETOR = CAD_SETOR1.CODIGO where ((CAD_SETOR1.CODIGO >= ? and CAD_SETOR1.CODIGO <= ?) and (CODIGOFUNC >= ? and CODIGOFUNC <= ?) OR  CODIGOFUNC='OFF-LINE') and (GIROUCATRACA = 'Girou a catraca!' or GIROUCATRACA = 'OFF-LINE' or Giroucatraca = 'Registro - OK!') and (FORMATODATA >= ? and FORMATODATA <= ? and ((HORA >= ? and HORA <= ?) or (HORA >= ? and HORA <= ?) or (HORA >= ? and HORA <= ?)) and (EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ? or EQUIPAMENTOUSADO = ?) and EQUIPAMENTO.ENTRADASAIDA = 'Entrada')order by FORMATODATA, HORA"

            cmd = New OleDb.OleDbCommand(strSql, dbConn)
            cmd.CommandType = CommandType.Text
            ' The array order must follow the ? placeholders in strSql: sector range, code range,
            ' date range, three hour pairs, then six equipment numbers, eighteen values in all.
            ' CDate throws if a picker's text is not a valid date; the dates are sent as
            ' MM/dd/yyyy for the FORMATODATA comparison.
            For Each valor As String In New String() {ChamaRelatorioTotalRefeicoes.txtSetorIni.Text, ChamaRelatorioTotalRefeicoes.txtSetorFim.Text, ChamaRelatorioTotalRefeicoes.txtCodigoIni.Text, ChamaRelatorioTotalRefeicoes.txtCodigoFim.Text, Format(CDate(ChamaRelatorioTotalRefeicoes.dtpDataIni.Text), "MM/dd/yyyy"), Format(CDate(ChamaRelatorioTotalRefeicoes.dtpDataFim.Text), "MM/dd/yyyy"), horaI1, horaF1, horaI2, horaF2, horaI3, horaF3, equip1, equip2, equip3, equip4, equip5, equip6}
                cmd.Parameters.AddWithValue("?", valor & "")
            Next
            .SelectCommand = cmd
            ' dbConn was closed above; Fill opens a closed connection for the call and closes it
            ' again afterwards.
            .Fill(ds, "Equipamento")

            ' Cad_Setor1 and Cad_Funcionarios are loaded whole, with no filter, into the same
            ' DataSet as the filtered Equipamento table.
            .SelectCommand = New OleDb.OleDbCommand("select * from cad_setor1", dbConn)
            .Fill(ds, "Cad_Setor1")

            .SelectCommand = New OleDb.OleDbCommand("select * from cad_funcionarios", dbConn)
            .Fill(ds, "Cad_Funcionarios")
            relRelatorio.SetDataSource(ds)

            ' This call binds the report to the Equipamento table alone, replacing the binding to
            ' the whole DataSet made just before.
            relRelatorio.SetDataSource(ds.Tables("Equipamento"))

            CrystalReportViewer1.ReportSource = relRelatorio


            ' Parameter fields are addressed by position, so these indexes must match the
            ' parameter order in each DORSANEX report class used by the Load event.
            relRelatorio.ParameterFields.Item(0).CurrentValues.AddValue(Empresa & " - " & NomeEmpresa)
            relRelatorio.ParameterFields.Item(1).CurrentValues.AddValue(ENDERECO & " , " & UF)
            relRelatorio.ParameterFields.Item(2).CurrentValues.AddValue("CNPJ - " & CNPJ)
            relRelatorio.ParameterFields.Item(5).CurrentValues.AddValue(ChamaRelatorioTotalRefeicoes.dtpDataIni.Text & " - " & ChamaRelatorioTotalRefeicoes.dtpDataFim.Text)

            ' A window whose start or end reads "  :" gets an empty caption. Example: horaI1 =
            ' "11:00" and horaF1 = "13:00" give "Primeiro horário - 11:00 - 13:00" in parameter
            ' 12.
            If Not horaI1 = "  :" And Not horaF1 = "  :" Then
                relRelatorio.ParameterFields.Item(12).CurrentValues.AddValue("Primeiro horário - " & horaI1 & " - " & horaF1)
            Else
                relRelatorio.ParameterFields.Item(12).CurrentValues.AddValue("")
            End If

            If Not horaI2 = "  :" And Not horaF2 = "  :" Then
                relRelatorio.ParameterFields.Item(13).CurrentValues.AddValue("Segundo horário - " & horaI2 & " - " & horaF2)
            Else
                relRelatorio.ParameterFields.Item(13).CurrentValues.AddValue("")
            End If

            If Not horaI3 = "  :" And Not horaF3 = "  :" Then
                relRelatorio.ParameterFields.Item(14).CurrentValues.AddValue("Terceiro horário - " & horaI3 & " - " & horaF3)
            Else
                relRelatorio.ParameterFields.Item(14).CurrentValues.AddValue("")
            End If

            ' Parameter 11 receives the report title; a report name outside these eight leaves it
            ' without a value.
            If ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Detalhado" Then
                relRelatorio.ParameterFields.Item(11).CurrentValues.AddValue("DESJEJUM - DETALHADO")

            ElseIf ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Simplificado" Then
                relRelatorio.ParameterFields.Item(11).CurrentValues.AddValue("DESJEJUM - SIMPLIFICADO")


            ElseIf ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Detalhado" Then
                relRelatorio.ParameterFields.Item(11).CurrentValues.AddValue("REFEIÇÃO - DETALHADO")
            ElseIf ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Simplificado" Then
                relRelatorio.ParameterFields.Item(11).CurrentValues.AddValue("REFEIÇÃO - SIMPLIFICADO")


            ElseIf ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Detalhado" Then
                relRelatorio.ParameterFields.Item(11).CurrentValues.AddValue("CAFÉ DA TARDE - DETALHADO")
            ElseIf ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Simplificado" Then
                relRelatorio.ParameterFields.Item(11).CurrentValues.AddValue("CAFÉ DA TARDE - SIMPLIFICADO")


            ElseIf ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Detalhado" Then
                relRelatorio.ParameterFields.Item(11).CurrentValues.AddValue("JANTA - DETALHADO")
            ElseIf ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Simplificado" Then
                relRelatorio.ParameterFields.Item(11).CurrentValues.AddValue("JANTA - SIMPLIFICADO")
            End If


            Me.CrystalReportViewer1.Refresh()
            .Dispose()
            ds.Dispose()
            dbConn.Close()

            ' Clears the equipment slots so the next call to verificaequipR fills them again from
            ' the database instead of keeping this run's values.
            equip1 = ""
            equip2 = ""
            equip3 = ""
            equip4 = ""
            equip5 = ""
            equip6 = ""

            dbConn.Close()

        End With
    End Sub
End Class
