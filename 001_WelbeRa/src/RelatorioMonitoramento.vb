' Builds and shows a Crystal monitoring report of equipment access records, filtered by the
' choices made on the ChamaRelatorioMonitoramento form. When the form loads, it first calls
' BuscaEmpresa, which fills the shared company fields NomeEmpresa, CNPJ, ENDERECO and UF from
' CAD_EMPRESAS for the code held in Empresa. Those fields become report parameters later, so that
' lookup must come first. The form then builds one SELECT joining EQUIPAMENTO with
' Cad_Funcionarios from the caller form's date, employee code, sector and equipment filters. It
' fills a DataSet, binds the result table to a DORSANEX_001 report and shows it in the viewer.
Imports CrystalDecisions.CrystalReports.Engine
Public Class RelatorioMonitoramento


    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub


    ''' <summary>
    ''' Reads the filter controls of the ChamaRelatorioMonitoramento form directly through its
    ''' default instance, so that form must hold the wanted values before this form is loaded. Any
    ''' failure inside the Try disposes the report and passes the exception on to the caller.
    ''' </summary>
    Private Sub RelatorioMonitoramento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run before the parameter fields are filled below, because it sets NomeEmpresa,
        ' CNPJ, ENDERECO and UF.
        BuscaEmpresa()
        Dim strConn As String = RetornaStrConexao()
        Dim cnn As OleDb.OleDbConnection
        cnn = New OleDb.OleDbConnection(strConn)
        Dim oRpt As New DORSANEX_001

        Dim ds As DataSet
        ds = New DataSet
        Dim dataAdapter As OleDb.OleDbDataAdapter
        dataAdapter = New OleDb.OleDbDataAdapter
        Try
        cnn.Open()
        Dim command As OleDb.OleDbCommand
        Dim strSQL As String
        strSQL = String.Empty


        'Monta o SQL
        With dataAdapter
            .TableMappings.Add("Table", "EQUIPAMENTO")
        End With

        ' The radio buttons pick the status filter: rdbTodos adds none, rdbBloqueados excludes
        ' three status texts and rdbLiberados keeps only them. Inside each branch the three order
        ' checkboxes are tested independently, so if more than one is checked the later assignment
        ' wins: CheckEquipamento over checkData over checkAlfabetica. All nine strings share the
        ' same WHERE prefix and differ only in the status clause and ORDER BY.
        If ChamaRelatorioMonitoramento.rdbTodos.Checked = True Then

            If ChamaRelatorioMonitoramento.checkAlfabetica.Checked = True Then
                strSQL = "Select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where FORMATODATA >= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataFim.Text), "MM/dd/yyyy") & "' and (CODIGOFUNC >= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoIni.Text), "00000000") & "'  and CODIGOFUNC <= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoFim.Text), "00000000") & "') and (Cad_Funcionarios.Setor >= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorIni.Text), "000000") & "' and Cad_Funcionarios.Setor <= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorFim.Text), "000000") & "')" & IIf(ChamaRelatorioMonitoramento.cbEquipamento.Text = "Todos", "", " and EQUIPAMENTOUSADO = " & Val(ChamaRelatorioMonitoramento.cbEquipamento.Text)) & " order by Equipamento.Nome, FORMATODATA,Hora"
            End If
            If ChamaRelatorioMonitoramento.checkData.Checked = True Then
                ' Same filters, ordered by date and hour only.
                strSQL = "Select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where FORMATODATA >= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataFim.Text), "MM/dd/yyyy") & "' and (CODIGOFUNC >= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoIni.Text), "00000000") & "'  and CODIGOFUNC <= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoFim.Text), "00000000") & "') and (Cad_Funcionarios.Setor >= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorIni.Text), "000000") & "' and Cad_Funcionarios.Setor <= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorFim.Text), "000000") & "')" & IIf(ChamaRelatorioMonitoramento.cbEquipamento.Text = "Todos", "", " and EQUIPAMENTOUSADO = " & Val(ChamaRelatorioMonitoramento.cbEquipamento.Text)) & " order by FORMATODATA,Hora"
            End If
            If ChamaRelatorioMonitoramento.CheckEquipamento.Checked = True Then
                ' Same filters, grouped by equipment number first, then name, date and hour.
                strSQL = "Select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where FORMATODATA >= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataFim.Text), "MM/dd/yyyy") & "' and (CODIGOFUNC >= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoIni.Text), "00000000") & "'  and CODIGOFUNC <= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoFim.Text), "00000000") & "') and (Cad_Funcionarios.Setor >= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorIni.Text), "000000") & "' and Cad_Funcionarios.Setor <= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorFim.Text), "000000") & "')" & IIf(ChamaRelatorioMonitoramento.cbEquipamento.Text = "Todos", "", " and EQUIPAMENTOUSADO = " & Val(ChamaRelatorioMonitoramento.cbEquipamento.Text)) & " order by EQUIPAMENTOUSADO,Equipamento.Nome, FORMATODATA,Hora"
            End If

        ElseIf ChamaRelatorioMonitoramento.rdbBloqueados.Checked = True Then

            If ChamaRelatorioMonitoramento.checkAlfabetica.Checked = True Then
                ' Keeps rows whose trimmed GIROUCATRACA is none of the three texts that the
                ' rdbLiberados branch accepts. Trim lets padded values compare equal. Under SQL
                ' null comparison, a row with a NULL status satisfies neither this clause nor the
                ' rdbLiberados one, so it appears in neither report.
                strSQL = "Select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where FORMATODATA >= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataFim.Text), "MM/dd/yyyy") & "' and (CODIGOFUNC >= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoIni.Text), "00000000") & "'  and CODIGOFUNC <= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoFim.Text), "00000000") & "') and (Cad_Funcionarios.Setor >= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorIni.Text), "000000") & "' and Cad_Funcionarios.Setor <= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorFim.Text), "000000") & "')" & IIf(ChamaRelatorioMonitoramento.cbEquipamento.Text = "Todos", "", " and EQUIPAMENTOUSADO = " & Val(ChamaRelatorioMonitoramento.cbEquipamento.Text)) & " AND (Trim(GIROUCATRACA) <> 'Registro - OK!' and Trim(GIROUCATRACA) <> 'Girou a catraca!' and Trim(GIROUCATRACA) <> 'OFF-LINE') order by Equipamento.Nome, FORMATODATA,Hora"
            End If
            If ChamaRelatorioMonitoramento.checkData.Checked = True Then
                strSQL = "Select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where FORMATODATA >= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataFim.Text), "MM/dd/yyyy") & "' and (CODIGOFUNC >= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoIni.Text), "00000000") & "'  and CODIGOFUNC <= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoFim.Text), "00000000") & "') and (Cad_Funcionarios.Setor >= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorIni.Text), "000000") & "' and Cad_Funcionarios.Setor <= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorFim.Text), "000000") & "')" & IIf(ChamaRelatorioMonitoramento.cbEquipamento.Text = "Todos", "", " and EQUIPAMENTOUSADO = " & Val(ChamaRelatorioMonitoramento.cbEquipamento.Text)) & " AND (Trim(GIROUCATRACA) <> 'Registro - OK!' and Trim(GIROUCATRACA) <> 'Girou a catraca!' and Trim(GIROUCATRACA) <> 'OFF-LINE') order by FORMATODATA,Hora"
            End If
            If ChamaRelatorioMonitoramento.CheckEquipamento.Checked = True Then
                strSQL = "Select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where FORMATODATA >= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataFim.Text), "MM/dd/yyyy") & "' and (CODIGOFUNC >= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoIni.Text), "00000000") & "'  and CODIGOFUNC <= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoFim.Text), "00000000") & "') and (Cad_Funcionarios.Setor >= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorIni.Text), "000000") & "' and Cad_Funcionarios.Setor <= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorFim.Text), "000000") & "')" & IIf(ChamaRelatorioMonitoramento.cbEquipamento.Text = "Todos", "", " and EQUIPAMENTOUSADO = " & Val(ChamaRelatorioMonitoramento.cbEquipamento.Text)) & " AND (Trim(GIROUCATRACA) <> 'Registro - OK!' and Trim(GIROUCATRACA) <> 'Girou a catraca!' and Trim(GIROUCATRACA) <> 'OFF-LINE') order by EQUIPAMENTOUSADO,Equipamento.Nome, FORMATODATA,Hora"
            End If

        ElseIf ChamaRelatorioMonitoramento.rdbLiberados.Checked = True Then

            If ChamaRelatorioMonitoramento.checkAlfabetica.Checked = True Then
                ' The parentheses around the OR group are needed because AND binds tighter than
                ' OR. Without them, a row with either of the last two statuses would pass
                ' regardless of the date, code, sector and equipment filters.
                strSQL = "Select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where FORMATODATA >= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataFim.Text), "MM/dd/yyyy") & "' and (CODIGOFUNC >= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoIni.Text), "00000000") & "'  and CODIGOFUNC <= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoFim.Text), "00000000") & "') and (Cad_Funcionarios.Setor >= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorIni.Text), "000000") & "' and Cad_Funcionarios.Setor <= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorFim.Text), "000000") & "')" & IIf(ChamaRelatorioMonitoramento.cbEquipamento.Text = "Todos", "", " and EQUIPAMENTOUSADO = " & Val(ChamaRelatorioMonitoramento.cbEquipamento.Text)) & " AND (Trim(GIROUCATRACA) = 'Registro - OK!' or Trim(GIROUCATRACA) = 'Girou a catraca!' or Trim(GIROUCATRACA) = 'OFF-LINE') order by Equipamento.Nome, FORMATODATA,Hora"
            End If
            If ChamaRelatorioMonitoramento.checkData.Checked = True Then
                strSQL = "Select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where FORMATODATA >= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataFim.Text), "MM/dd/yyyy") & "' and (CODIGOFUNC >= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoIni.Text), "00000000") & "'  and CODIGOFUNC <= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoFim.Text), "00000000") & "') and (Cad_Funcionarios.Setor >= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorIni.Text), "000000") & "' and Cad_Funcionarios.Setor <= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorFim.Text), "000000") & "')" & IIf(ChamaRelatorioMonitoramento.cbEquipamento.Text = "Todos", "", " and EQUIPAMENTOUSADO = " & Val(ChamaRelatorioMonitoramento.cbEquipamento.Text)) & " AND (Trim(GIROUCATRACA) = 'Registro - OK!' or Trim(GIROUCATRACA) = 'Girou a catraca!' or Trim(GIROUCATRACA) = 'OFF-LINE') order by FORMATODATA,Hora"
            End If
            If ChamaRelatorioMonitoramento.CheckEquipamento.Checked = True Then
                strSQL = "Select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where FORMATODATA >= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(ChamaRelatorioMonitoramento.dtpDataFim.Text), "MM/dd/yyyy") & "' and (CODIGOFUNC >= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoIni.Text), "00000000") & "'  and CODIGOFUNC <= '" & Format(Val(ChamaRelatorioMonitoramento.txtCodigoFim.Text), "00000000") & "') and (Cad_Funcionarios.Setor >= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorIni.Text), "000000") & "' and Cad_Funcionarios.Setor <= '" & Format(Val(ChamaRelatorioMonitoramento.txtSetorFim.Text), "000000") & "')" & IIf(ChamaRelatorioMonitoramento.cbEquipamento.Text = "Todos", "", " and EQUIPAMENTOUSADO = " & Val(ChamaRelatorioMonitoramento.cbEquipamento.Text)) & " AND (Trim(GIROUCATRACA) = 'Registro - OK!' or Trim(GIROUCATRACA) = 'Girou a catraca!' or Trim(GIROUCATRACA) = 'OFF-LINE') order by EQUIPAMENTOUSADO,Equipamento.Nome, FORMATODATA,Hora"
            End If
        End If

        ' Runs against the connection opened at the start of the Try.
        command = New OleDb.OleDbCommand(strSQL, cnn)
        command.CommandType = CommandType.Text
        dataAdapter.SelectCommand = command

        ' Passing "Resultado" as the source table name makes Fill create a table with that name,
        ' which the next line looks up by name.
        dataAdapter.Fill(ds, "Resultado")

        oRpt.SetDataSource(ds.Tables("Resultado"))
        ' The report is bound to the viewer before its parameters get values; the Refresh below
        ' redraws it once they are set.
        CrystalReportViewer1.ReportSource = oRpt

        ' The indexes are positional and must follow the parameter order defined in DORSANEX_001:
        ' company code, company name, CNPJ line, then address with state.
        oRpt.ParameterFields(0).CurrentValues.AddValue(Empresa)
        oRpt.ParameterFields(1).CurrentValues.AddValue(NomeEmpresa)
        ' The CNPJ parameter is prefixed with "CNPJ - ", and the address parameter joins ENDERECO
        ' and UF with " , ".
        oRpt.ParameterFields(2).CurrentValues.AddValue("CNPJ - " & CNPJ)
        oRpt.ParameterFields(3).CurrentValues.AddValue(ENDERECO & " , " & UF)
        CrystalReportViewer1.Refresh()

        Catch
            ' Disposes the report only on failure, since on success the viewer keeps using it. A
            ' bare Throw rethrows the original exception with its stack trace.
            oRpt.Dispose()
            Throw
        Finally
        ' Runs on both paths, releasing the adapter and dataset and closing the connection whether
        ' or not the report loaded.
        dataAdapter.Dispose()
        dataAdapter = Nothing
        ds.Dispose()
        cnn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the company row for the code in Empresa and copies RAZAO, CNPJ, ENDERECO and UF
    ''' into the shared fields used as report parameters. If no row matches, the fields keep
    ''' whatever values they had before. If several match, the last row read wins.
    ''' </summary>
    Private Sub BuscaEmpresa()

        Dim strConn As String = RetornaStrConexao()
        Dim cnn As OleDb.OleDbConnection
        cnn = New OleDb.OleDbConnection(strConn)


        cnn.Open()
        Dim ds As DataSet
        ds = New DataSet
        Dim dataAdapter As OleDb.OleDbDataAdapter
        dataAdapter = New OleDb.OleDbDataAdapter
        Dim command As OleDb.OleDbCommand
        Dim strSQL As String

        'Monta o SQL
        With dataAdapter
            ' Fill(ds) without a table name uses the default source name "Table", which this
            ' mapping renames to CAD_EMPRESAS; the table is still read by index 0 below.
            .TableMappings.Add("Table", "CAD_EMPRESAS")
        End With

        ' OleDb binds the ? marker by position, so the "@CODEMPRESA" name below is not matched
        ' against the SQL; only the order of added parameters matters.
        strSQL = "Select * from CAD_EMPRESAS where CODEMPRESA = ?"


        command = New OleDb.OleDbCommand(strSQL, cnn)
        command.CommandType = CommandType.Text
        ' If(Empresa, String.Empty) replaces a Nothing Empresa before binding.
        command.Parameters.AddWithValue("@CODEMPRESA", If(Empresa, String.Empty))
        dataAdapter.SelectCommand = command

        dataAdapter.Fill(ds)
        dataAdapter.Dispose()
        dataAdapter = Nothing
        ds.AcceptChanges()

        ' Fill has already read the rows, so the loop below does not need the open connection that
        ' is closed next.
        Dim dtb As DataTable = ds.Tables(0)
        ds.Dispose()
        cnn.Close()

        Dim dr As DataRow

        ' Each row overwrites the four fields, which is why only the last matching row's values
        ' remain.
        For Each dr In dtb.Rows

            NomeEmpresa = dr("RAZAO").ToString
            CNPJ = dr("CNPJ").ToString
            ENDERECO = dr("ENDERECO").ToString
            UF = dr("UF").ToString
        Next

    End Sub


End Class
