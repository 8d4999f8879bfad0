' Builds a canteen report of meal counts per employee over a date range, selected by the
' ChamaRelatorioTotalRefeitorioFunc form, and shows it in a Crystal Reports viewer. On load it
' reads the company header and empties the RELATORIO_TOTALREFEITORIOFUNC work table, then picks
' one of eight report layouts and passes it to ChamarRelatorio. ChamarRelatorio must first fill
' the meal time windows (PreencheVariavesHorarios) and the canteen equipment slots
' (verificaequipR), because ArmazenarTabelaTotalRefeitorioFunc builds its SQL from those fields.
' It then reads the stored totals back, binds them to the report and resets the shared fields, so
' the next run starts empty.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Public Class RelatorioTotalRefeitorioFunc
    ''' <summary>
    ''' Six slots for canteen equipment numbers, filled in row order by verificaequipR. Every query
    ''' compares EQUIPAMENTOUSADO against all six, so each slot must hold a value before any query
    ''' text is built.
    ''' </summary>
    Private equip1 As String
    Private equip2 As String
    Private equip3 As String
    Private equip4 As String
    Private equip5 As String
    Private equip6 As String
    Private HIDesjejum As String
    Private HIRefeicao As String
    Private HICafe As String
    Private HIJanta As String
    Private HFDesjejum As String
    Private HFRefeicao As String
    Private HFCafe As String
    Private HFJanta As String
    ''' <summary>
    ''' Start and end of the three time windows per meal, copied from the CAD_REFEITORIO columns in
    ''' PreencheVariavesHorarios. Each meal's six values are passed, in pairs, as the window
    ''' parameters of that meal's count query.
    ''' </summary>
    Private H1ID As String
    Private H1FD As String
    Private H2ID As String
    Private H2FD As String
    Private H3ID As String
    Private H3FD As String
    Private H1IR As String
    Private H1FR As String
    Private H2IR As String
    Private H2FR As String
    Private H3IR As String
    Private H3FR As String
    Private H1IC As String
    Private H1FC As String
    Private H2IC As String
    Private H2FC As String
    Private H3IC As String
    Private H3FC As String
    Private H1IJ As String
    Private H1FJ As String
    Private H2IJ As String
    Private H2FJ As String
    Private H3IJ As String
    Private H3FJ As String
    ''' <summary>
    ''' Per-employee counts for the row being processed in ArmazenarTabelaTotalRefeitorioFunc. They
    ''' are zeroed at the start of each loop pass and summed into Total before the insert.
    ''' </summary>
    Dim Desjejum As Integer
    Dim Refeicao As Integer
    Dim Cafe As Integer
    Dim Janta As Integer
    Dim Total As Integer


    ''' <summary>
    ''' The order matters: the company data must be loaded and the work table emptied before
    ''' ChamarRelatorio refills it and binds the report.
    ''' </summary>
    Private Sub RelatorioTotalRefeitorio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fills NomeEmpresa, CNPJ, ENDERECO and UF, which ChamarRelatorio later writes into report
        ' parameters 0 to 2.
        BuscaEmpresa()

        Dim Conexao As OleDbConnection
        Dim stringDeConexao As String = funcoes.RetornaStrConexao

        Conexao = New OleDbConnection(stringDeConexao)

        Conexao.Open()

        ' Conexao2 is closed before its ConnectionString is reassigned, because an open
        ' OleDbConnection does not accept a new connection string.
        Conexao2.Close()
        Conexao2.ConnectionString = "Provider=ZStyle IBOLE Provider;Data Source=C:\Torrazo\WELBERA\BD\Relatorios.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)

        Comando2.Connection = Conexao2

        ' Empties the work table so the rows read back in ChamarRelatorio come only from this
        ' run's inserts.
        Comando2.CommandText = "Delete from RELATORIO_TOTALREFEITORIOFUNC"

        Conexao2.Open()

        DR2 = Comando2.ExecuteReader()

        ' The three option groups choose among eight layouts: order (alphabetical or by code),
        ' detail level (detailed or totalized) and whether each employee gets a page.
        ' Alphabetical, totalized, not one per page leads to DORSANEX_017. If neither order box is
        ' ticked, or neither detail option is selected, no report runs.
        If ChamaRelatorioTotalRefeitorioFunc.checkAlfabetica.Checked = True Then
            If ChamaRelatorioTotalRefeitorioFunc.rdbDetalhado.Checked = True Then
                If ChamaRelatorioTotalRefeitorioFunc.chkFuncPorPagina.Checked = True Then
                    Dim DORSANEX_024 As New DORSANEX_024
                    ChamarRelatorio(DORSANEX_024)
                Else
                    Dim DORSANEX_022 As New DORSANEX_022
                    ChamarRelatorio(DORSANEX_022)
                End If
            ElseIf ChamaRelatorioTotalRefeitorioFunc.rdbTotalizado.Checked = True Then
                If ChamaRelatorioTotalRefeitorioFunc.chkFuncPorPagina.Checked = True Then
                    Dim DORSANEX_023 As New DORSANEX_023
                    ChamarRelatorio(DORSANEX_023)
                Else
                    Dim DORSANEX_017 As New DORSANEX_017
                    ChamarRelatorio(DORSANEX_017)
                End If
            End If
        ElseIf ChamaRelatorioTotalRefeitorioFunc.checkCodigo.Checked = True Then
            If ChamaRelatorioTotalRefeitorioFunc.rdbDetalhado.Checked = True Then
                If ChamaRelatorioTotalRefeitorioFunc.chkFuncPorPagina.Checked = True Then
                    Dim DORSANEX_021 As New DORSANEX_021
                    ChamarRelatorio(DORSANEX_021)
                Else
                    Dim DORSANEX_018 As New DORSANEX_018
                    ChamarRelatorio(DORSANEX_018)
                End If
            ElseIf ChamaRelatorioTotalRefeitorioFunc.rdbTotalizado.Checked = True Then
                If ChamaRelatorioTotalRefeitorioFunc.chkFuncPorPagina.Checked = True Then
                    Dim DORSANEX_020 As New DORSANEX_020
                    ChamarRelatorio(DORSANEX_020)
                Else
                    Dim DORSANEX_016 As New DORSANEX_016
                    ChamarRelatorio(DORSANEX_016)
                End If
            End If
        End If

        Conexao.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the current company's row from CAD_EMPRESAS into the module-level header fields.
    ''' </summary>
    Private Sub BuscaEmpresa()
        Dim Conexao As OleDbConnection
        Dim stringDeConexao As String = funcoes.RetornaStrConexao

        Conexao = New OleDbConnection(stringDeConexao)

        Conexao.Open()

        Dim ds As DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim comm As OleDbCommand
        Dim aStr As String


        ds = New DataSet
        objDataAdapter = New OleDbDataAdapter
        stringDeConexao = funcoes.RetornaStrConexao()

        With objDataAdapter
            .TableMappings.Add("Table", "CAD_EMPRESAS")

            ' Single quotes in the company code are doubled, so the value stays inside the SQL
            ' literal.
            aStr = "Select * from CAD_EMPRESAS where CODEMPRESA = '" & Replace(Module1.Empresa, "'", "''") & "'"
            comm = New OleDbCommand(aStr, Conexao)
            comm.CommandType = CommandType.Text
            .SelectCommand = comm
            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()

        Dim tb As DataTable
        Dim dr1 As DataRow
        tb = ds.Tables(0)
        ds.Dispose()
        Conexao.Close()

        ' Each row overwrites the header fields, so the last row returned wins. With no row, the
        ' fields keep whatever they held before.
        For Each dr1 In tb.Rows
            NomeEmpresa = dr1("RAZAO").ToString
            CNPJ = dr1("CNPJ").ToString
            ENDERECO = dr1("ENDERECO").ToString
            UF = dr1("UF").ToString
        Next

    End Sub

    ''' <summary>
    ''' Collects the canteen equipment numbers (REFEITORIO = 'Sim') into the six slots. It only
    ''' fills slots that are still empty, so it depends on ChamarRelatorio clearing them after each
    ''' run.
    ''' </summary>
    Sub verificaequipR()
        Dim Conexao As OleDbConnection
        Dim stringDeConexao As String = funcoes.RetornaStrConexao

        Conexao = New OleDbConnection(stringDeConexao)

        Conexao.Open()

        Dim ds As DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim comm As OleDbCommand
        Dim aStr As String


        ds = New DataSet
        objDataAdapter = New OleDbDataAdapter

        With objDataAdapter
            .TableMappings.Add("Table", "CAD_EQUIPAMENTO")

            aStr = "Select * from CAD_EQUIPAMENTO where REFEITORIO = 'Sim'"
            comm = New OleDbCommand(aStr, Conexao)
            comm.CommandType = CommandType.Text
            .SelectCommand = comm
            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()

        Dim tb As DataTable
        Dim dr As DataRow
        tb = ds.Tables(0)
        ds.Dispose()
        Conexao.Close()

        ' Each row goes into the first empty slot; rows past the sixth find no empty slot and are
        ' dropped. A String field that is still Nothing compares equal to "" here, so the first
        ' run also starts at equip1.
        For Each dr In tb.Rows
            If equip1 = "" Then
                equip1 = dr("NUMEROEQUIPAMENTO").ToString
            ElseIf equip2 = "" Then
                equip2 = dr("NUMEROEQUIPAMENTO").ToString
            ElseIf equip3 = "" Then
                equip3 = dr("NUMEROEQUIPAMENTO").ToString
            ElseIf equip4 = "" Then
                equip4 = dr("NUMEROEQUIPAMENTO").ToString
            ElseIf equip5 = "" Then
                equip5 = dr("NUMEROEQUIPAMENTO").ToString
            ElseIf equip6 = "" Then
                equip6 = dr("NUMEROEQUIPAMENTO").ToString
            End If
        Next
        ' Slots left empty get "99999", so each EQUIPAMENTOUSADO comparison has a literal. With
        ' two rows, 3 and 7, equip1 = "3", equip2 = "7" and equip3 to equip6 = "99999".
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
    ''' Drives one report run: it fills the time windows and equipment slots, rebuilds the work
    ''' table, reads back the filtered totals plus the raw EQUIPAMENTO rows in the period, binds
    ''' them to the report and sets the header parameters. relRelatorio is late-bound (Option Strict
    ''' Off), so any of the DORSANEX report classes can be passed.
    ''' </summary>
    Public Sub ChamarRelatorio(ByVal relRelatorio)
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Dim da1 As New OleDbDataAdapter
        Dim comScript As OleDbCommand
        Dim aStr As String

        Module1.strConn = funcoes.RetornaStrConexao()
        Module1.dbConn = New OleDb.OleDbConnection(Module1.strConn)
        Module1.dbConn.Open()
        'Conector para BD
        Dim tb1 As DataTable

        With da
            .TableMappings.Add("Table", "CAD_REFEITORIO")
            aStr = "Select * from CAD_REFEITORIO"
            comScript = New OleDbCommand(aStr, dbConn)
            comScript.CommandType = CommandType.Text
            .SelectCommand = comScript
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()

        tb1 = ds.Tables(0)
        ds.Dispose()

        dbConn.Close()

        ' Order is required: the count queries take the hours as parameters and embed the
        ' equipment slots in their text, so both must be set before
        ' ArmazenarTabelaTotalRefeitorioFunc builds them.
        PreencheVariavesHorarios(relRelatorio)
        verificaequipR()
        ArmazenarTabelaTotalRefeitorioFunc(relRelatorio)

        ' dbConn is reopened on the reports database, with user and password read from ArqIni. The
        ' totals written by ArmazenarTabelaTotalRefeitorioFunc are read through it.
        strConn = "Provider=ZStyle IBOLE Provider;Data Source=C:\Torrazo\WELBERA\BD\Relatorios.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)
        dbConn = New OleDb.OleDbConnection(strConn)
        dbConn.Open()

        strConn = funcoes.RetornaStrConexao()

        ' Conexao2 points at the main database, where the EQUIPAMENTO records live, so one DataSet
        ' ends up holding tables from two databases.
        Conexao2 = New OleDb.OleDbConnection(strConn)
        Conexao2.Open()

        ds = New DataSet
        With da1
            ' Rows are loaded under the names the report layouts bind to,
            ' RELATORIO_TOTALREFEITORIOFUNC and EQUIPAMENTO, so these table names must not change.
            .TableMappings.Add("Table", "RELATORIO_TOTALREFEITORIOFUNC")

            ' Reads the totals back from Relatorios.fdb. Rows coded 'OFF-LINE' are kept whatever
            ' the employee range, and rows with TOTAL '0' are left out, so employees with no
            ' counted meal do not appear. Quotes in the code boxes are doubled to keep the
            ' literals closed; the sectors are padded to six digits, as in the counting query.
            aStr = "SELECT * FROM RELATORIO_TOTALREFEITORIOFUNC where (((CODIGOFUNC >= '" & Replace(ChamaRelatorioTotalRefeitorioFunc.txtCodigoIni.Text, "'", "''") & "' AND CODIGOFUNC <= '" & Replace(ChamaRelatorioTotalRefeitorioFunc.txtCodigoFim.Text, "'", "''") & "') OR " & _
                                                                "CODIGOFUNC='OFF-LINE') AND " & _
                                                                "(CODIGOSETOR >= '" & Format(Val(ChamaRelatorioTotalRefeitorioFunc.txtSetorIni.Text), "000000") & "' AND CODIGOSETOR <= '" & Format(Val(ChamaRelatorioTotalRefeitorioFunc.txtSetorFim.Text), "000000") & "') AND " & _
                                                                "(TOTAL <> '0'))"
            comScript = New OleDbCommand(aStr, dbConn)
            comScript.CommandType = CommandType.Text
            .SelectCommand = comScript
            .Fill(ds, "RELATORIO_TOTALREFEITORIOFUNC")

            ' The dates typed in the form are parsed with CDate and rewritten as month/day/year
            ' text, then compared as strings against FORMATODATA, the same way as in the counting
            ' queries.
            .SelectCommand = New OleDbCommand("SELECT * FROM EQUIPAMENTO WHERE FORMATODATA >= '" & _
            Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataIni.Text), "MM/dd/yyyy") & "' and formatodata <= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataFim.Text), "MM/dd/yyyy") & "'", Conexao2)

            .Fill(ds, "EQUIPAMENTO")

        End With

        ' The DataSet must be attached before the viewer gets the report, so the layout finds both
        ' named tables.
        relRelatorio.SetDataSource(ds)
        CrystalReportViewer1.ReportSource = relRelatorio

        ' Parameters 0, 1, 2 and 5 get the company line, address, CNPJ and the date range text.
        ' These are positional indexes into the report's parameter list.
        relRelatorio.ParameterFields.Item(0).CurrentValues.AddValue(Empresa & " - " & NomeEmpresa)
        relRelatorio.ParameterFields.Item(1).CurrentValues.AddValue(ENDERECO & " , " & UF)
        relRelatorio.ParameterFields.Item(2).CurrentValues.AddValue("CNPJ - " & CNPJ)
        relRelatorio.ParameterFields.Item(5).CurrentValues.AddValue(ChamaRelatorioTotalRefeitorioFunc.dtpDataIni.Text & " - " & ChamaRelatorioTotalRefeitorioFunc.dtpDataFim.Text)

        Me.CrystalReportViewer1.Refresh()
        ds.Dispose()
        da1 = Nothing
        ds.Dispose()
        dbConn.Close()
        Conexao2.Close()
        ' Emptying the slots lets the next run's verificaequipR fill them again from the first
        ' slot; otherwise the old numbers would stay and new ones would be ignored.
        equip1 = ""
        equip2 = ""
        equip3 = ""
        equip4 = ""
        equip5 = ""
        equip6 = ""


        ' Every time field is reset to "  :" so values from this run do not carry into the next.
        ' PreencheVariavesHorarios overwrites them only if CAD_REFEITORIO returns a row.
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
    ''' Copies the meal time windows from CAD_REFEITORIO into the H fields. relRelatorio is accepted
    ''' but not read here.
    ''' </summary>
    Private Sub PreencheVariavesHorarios(ByVal relRelatorio)
        Dim Conexao As OleDbConnection
        Dim stringDeConexao As String = funcoes.RetornaStrConexao

        Conexao = New OleDbConnection(stringDeConexao)

        Conexao.Open()

        Dim ds As DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim comm As OleDbCommand
        Dim aStr As String

        ds = New DataSet
        objDataAdapter = New OleDbDataAdapter

        stringDeConexao = funcoes.RetornaStrConexao()

        Conexao = New OleDbConnection(stringDeConexao)
        Conexao.Open()

        With objDataAdapter
            .TableMappings.Add("Table", "CAD_REFEITORIO")

            aStr = "Select * from CAD_REFEITORIO"
            comm = New OleDbCommand(aStr, Conexao)
            comm.CommandType = CommandType.Text
            .SelectCommand = comm
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()

        Dim tb As DataTable
        Dim dr As DataRow

        tb = ds.Tables(0)
        ds.Dispose()
        Conexao.Close()

        ' Every row overwrites all 24 fields, so when several rows exist the last one returned
        ' sets the windows.
        For Each dr In tb.Rows
            H1ID = dr("DESJEJUM1_INI").ToString
            H1FD = dr("DESJEJUM1_FIM").ToString
            H2ID = dr("DESJEJUM2_INI").ToString
            H2FD = dr("DESJEJUM2_FIM").ToString
            H3ID = dr("DESJEJUM3_INI").ToString
            H3FD = dr("DESJEJUM3_FIM").ToString
            H1IR = dr("REFEICAO1_INI").ToString
            H1FR = dr("REFEICAO1_FIM").ToString
            H2IR = dr("REFEICAO2_INI").ToString
            H2FR = dr("REFEICAO2_FIM").ToString
            H3IR = dr("REFEICAO3_INI").ToString
            H3FR = dr("REFEICAO3_FIM").ToString
            H1IC = dr("CAFETARDE1_INI").ToString
            H1FC = dr("CAFETARDE1_FIM").ToString
            H2IC = dr("CAFETARDE2_INI").ToString
            H2FC = dr("CAFETARDE2_FIM").ToString
            H3IC = dr("CAFETARDE3_INI").ToString
            H3FC = dr("CAFETARDE3_FIM").ToString
            H1IJ = dr("JANTA1_INI").ToString
            H1FJ = dr("JANTA1_FIM").ToString
            H2IJ = dr("JANTA2_INI").ToString
            H2FJ = dr("JANTA2_FIM").ToString
            H3IJ = dr("JANTA3_INI").ToString
            H3FJ = dr("JANTA3_FIM").ToString

        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the per-employee totals. It lists the employees who have an entry on canteen
    ''' equipment in the period, counts their passes in each meal's windows, and inserts one row per
    ''' employee into RELATORIO_TOTALREFEITORIOFUNC, which ChamarRelatorio reads back.
    ''' </summary>
    Private Sub ArmazenarTabelaTotalRefeitorioFunc(ByVal relRelatorio)

        Dim sql As String
        Dim Setor As String
        Dim sqlIn As String

        ' DISTINCT leaves one row per employee even with many entries. Sectors are padded to six
        ' digits before the string comparison: setor text "42" becomes "000042", and empty text
        ' becomes "000000" through Val returning 0.
        sql = "Select distinct CAD_FUNCIONARIOS.CODIGO, CAD_FUNCIONARIOS.NOME, CAD_SETOR1.DESCRICAO, CAD_FUNCIONARIOs.SETOR " & _
                                                         "from EQUIPAMENTO " & _
                                                         "inner join CAD_FUNCIONARIOS on CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC " & _
                                                         "inner join CAD_SETOR1 on CAD_FUNCIONARIOS.SETOR = CAD_SETOR1.CODIGO " & _
                                                         "where((formatodata >= '" & _
                                                          Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataIni.Text), "MM/dd/yyyy") & "' and formatodata <= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataFim.Text), "MM/dd/yyyy") & "') and " & _
                                                          "(CAD_FUNCIONARIOS.SETOR >= '" & Format(Val(ChamaRelatorioTotalRefeitorioFunc.txtSetorIni.Text), "000000") & "' AND " & _
                                                          "CAD_FUNCIONARIOS.SETOR <= '" & Format(Val(ChamaRelatorioTotalRefeitorioFunc.txtSetorFim.Text), "000000") & "') AND " & _
                                                          "equipamento.entradasaida = 'Entrada' and " & _
                                                          "equipamento.codigofunc >= '" & Replace(ChamaRelatorioTotalRefeitorioFunc.txtCodigoIni.Text, "'", "''") & "' and " & _
                                                          "equipamento.codigofunc <= '" & Replace(ChamaRelatorioTotalRefeitorioFunc.txtCodigoFim.Text, "'", "''") & "' and " & _
                                                          "(equipamentousado = '" & equip1 & "' or " & _
                                                          "equipamentousado = '" & equip2 & "' or " & _
                                                          "equipamentousado = '" & equip3 & "' or " & _
                                                          "equipamentousado = '" & equip4 & "' or " & _
                                                          "equipamentousado = '" & equip5 & "' or " & _
                                                          "equipamentousado = '" & equip6 & "')) "

        ' The loop below reads DR by the four columns this query selects: CODIGO, NOME, DESCRICAO
        ' and SETOR.
        ExecultaPesquisaFireBird(sql)
        GeraBDTemp()
        AbrirBanco()

        Setor = ""

        ' Per employee, four counts are run on their own connection and command pairs (3 to 6),
        ' one for each meal, and their results make up one inserted row.
        Do While DR.Read()

            ' Zeroing here keeps one employee's counts from carrying into the next, even if a
            ' query below fails to set them.
            Desjejum = 0
            Refeicao = 0
            Cafe = 0
            Janta = 0

            'DESJEJUM

            Conexao3.Close()
            ' Closing first releases the previous pass's reader and lets the connection string be
            ' set again, since an open connection does not accept a new one.
            Conexao3.ConnectionString = funcoes.RetornaStrConexao()

            Comando3.Connection = Conexao3

            ' Counts entry records for this employee, or coded 'OFF-LINE', that fall in any of the
            ' three breakfast windows, have one of the three accepted GIROUCATRACA texts, lie in
            ' the date range and come from one of the six equipment slots. The inner join keeps
            ' only codes that exist in CAD_FUNCIONARIOS.
            Comando3.CommandText = "SELECT COUNT(*) AS Desjejum FROM CAD_FUNCIONARIOS INNER JOIN EQUIPAMENTO ON CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC WHERE(((HORA >= ? AND Hora<= ?) OR " & _
                                                                                                                                                                      "(HORA >= ? AND Hora<= ?) OR " & _
                                                                                                                                                                      "(HORA >= ? AND Hora<= ?)) AND " & _
                                                                                                                                                                      "(CODIGOFUNC = ? OR CODIGOFUNC = 'OFF-LINE') AND " & _
                                                                                                                                                                      "(GIROUCATRACA = 'Girou a catraca!' OR GIROUCATRACA = 'OFF-LINE' OR GIROUCATRACA = 'Registro - OK!') AND " & _
                                                                                                                                                                      "(FORMATODATA >= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataIni.Text), "MM/dd/yyyy") & "' and " & _
                                                                                                                                                                      "formatodata <= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataFim.Text), "MM/dd/yyyy") & "') and " & _
                                                                                                                                                                      "(EQUIPAMENTOUSADO = '" & equip1 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip2 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip3 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip4 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip5 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip6 & "') AND " & _
                                                                                                                                                                      "equipamento.ENTRADASAIDA = 'Entrada')"

            ' OleDb binds "?" by position, so the values go in text order: three start/end pairs,
            ' then the employee code.
            AdicionaParametros(Comando3, H1ID, H1FD, H2ID, H2FD, H3ID, H3FD, DR("CODIGO").ToString)

            Conexao3.Open()

            DR3 = Comando3.ExecuteReader()
            DR3.Read()

            ' COUNT(*) returns one row. The IIf replaces an empty value with "0", and Option
            ' Strict Off lets the result convert into the Integer field.
            Desjejum = IIf(DR3("DESJEJUM").ToString <> "", DR3("DESJEJUM"), "0")

            'REFEICAO
            Conexao4.Close()
            ' The lunch count repeats the breakfast steps on connection 4, with the lunch windows.
            Conexao4.ConnectionString = funcoes.RetornaStrConexao()

            Comando4.Connection = Conexao4

            Comando4.CommandText = "SELECT COUNT(*) AS Refeicao FROM CAD_FUNCIONARIOS INNER JOIN EQUIPAMENTO ON CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC WHERE(((HORA >= ? AND Hora<= ?) OR " & _
                                                                                                                                                                      "(HORA >= ? AND Hora<= ?) OR " & _
                                                                                                                                                                      "(HORA >= ? AND Hora<= ?)) AND " & _
                                                                                                                                                                      "(CODIGOFUNC = ? OR CODIGOFUNC = 'OFF-LINE') AND " & _
                                                                                                                                                                      "(GIROUCATRACA = 'Girou a catraca!' OR GIROUCATRACA = 'OFF-LINE' OR GIROUCATRACA = 'Registro - OK!') AND " & _
                                                                                                                                                                      "(FORMATODATA >= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataIni.Text), "MM/dd/yyyy") & "' and " & _
                                                                                                                                                                      "formatodata <= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataFim.Text), "MM/dd/yyyy") & "') and " & _
                                                                                                                                                                      "(EQUIPAMENTOUSADO = '" & equip1 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip2 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip3 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip4 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip5 & "' or " & _
                                                                                                                                                                      "EQUIPAMENTOUSADO = '" & equip6 & "') AND " & _
                                                                                                                                                                      "equipamento.ENTRADASAIDA = 'Entrada')"

            ' H1IR to H3FR hold the REFEICAO1 to REFEICAO3 windows, bound in the same positional
            ' order.
            AdicionaParametros(Comando4, H1IR, H1FR, H2IR, H2FR, H3IR, H3FR, DR("CODIGO").ToString)

            Conexao4.Open()

            DR4 = Comando4.ExecuteReader()
            DR4.Read()

            ' The column is read by its alias Refeicao, so the alias in the SQL and this name must
            ' match.
            Refeicao = IIf(DR4("Refeicao").ToString <> "", DR4("Refeicao"), "0")

            'Cafe
            Conexao5.Close()
            ' The afternoon coffee count uses connection 5 with the CAFETARDE windows.
            Conexao5.ConnectionString = funcoes.RetornaStrConexao()

            Comando5.Connection = Conexao5

            Comando5.CommandText = "SELECT COUNT(*) AS Cafe FROM CAD_FUNCIONARIOS INNER JOIN EQUIPAMENTO ON CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC WHERE(((HORA >= ? AND Hora<= ?) OR " & _
                                                                                                                                                                        "(HORA >= ? AND Hora<= ?) OR " & _
                                                                                                                                                                        "(HORA >= ? AND Hora<= ?)) AND " & _
                                                                                                                                                                        "(CODIGOFUNC = ? OR CODIGOFUNC = 'OFF-LINE') AND " & _
                                                                                                                                                                        "(GIROUCATRACA = 'Girou a catraca!' OR GIROUCATRACA = 'OFF-LINE' OR GIROUCATRACA = 'Registro - OK!') AND " & _
                                                                                                                                                                        "(FORMATODATA >= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataIni.Text), "MM/dd/yyyy") & "' and " & _
                                                                                                                                                                        "formatodata <= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataFim.Text), "MM/dd/yyyy") & "') and " & _
                                                                                                                                                                        "(EQUIPAMENTOUSADO = '" & equip1 & "' or " & _
                                                                                                                                                                        "EQUIPAMENTOUSADO = '" & equip2 & "' or " & _
                                                                                                                                                                        "EQUIPAMENTOUSADO = '" & equip3 & "' or " & _
                                                                                                                                                                        "EQUIPAMENTOUSADO = '" & equip4 & "' or " & _
                                                                                                                                                                        "EQUIPAMENTOUSADO = '" & equip5 & "' or " & _
                                                                                                                                                                        "EQUIPAMENTOUSADO = '" & equip6 & "') AND " & _
                                                                                                                                                                        "equipamento.ENTRADASAIDA = 'Entrada')"

            ' The six coffee window values and then the employee code fill the seven placeholders
            ' in order.
            AdicionaParametros(Comando5, H1IC, H1FC, H2IC, H2FC, H3IC, H3FC, DR("CODIGO").ToString)

            Conexao5.Open()
            DR5 = Comando5.ExecuteReader()
            DR5.Read()

            Cafe = IIf(DR5("Cafe").ToString <> "", DR5("Cafe"), "0")

            'Janta
            Conexao6.Close()
            ' The dinner count uses connection 6 with the JANTA windows.
            Conexao6.ConnectionString = funcoes.RetornaStrConexao()

            Comando6.Connection = Conexao6

            Comando6.CommandText = "SELECT COUNT(*) AS Janta FROM CAD_FUNCIONARIOS INNER JOIN EQUIPAMENTO ON CAD_FUNCIONARIOS.CODIGO = EQUIPAMENTO.CODIGOFUNC WHERE(((HORA >= ? AND Hora<= ?) OR " & _
                                                                                                                                                                       "(HORA >= ? AND Hora<= ?) OR " & _
                                                                                                                                                                       "(HORA >= ? AND Hora<= ?)) AND " & _
                                                                                                                                                                       "(CODIGOFUNC = ? OR CODIGOFUNC = 'OFF-LINE') AND " & _
                                                                                                                                                                        "(GIROUCATRACA = 'Girou a catraca!' OR GIROUCATRACA = 'OFF-LINE' OR GIROUCATRACA = 'Registro - OK!') AND " & _
                                                                                                                                                                       "(FORMATODATA >= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataIni.Text), "MM/dd/yyyy") & "' and " & _
                                                                                                                                                                       "formatodata <= '" & Format(CDate(ChamaRelatorioTotalRefeitorioFunc.dtpDataFim.Text), "MM/dd/yyyy") & "') and " & _
                                                                                                                                                                       "(EQUIPAMENTOUSADO = '" & equip1 & "' or " & _
                                                                                                                                                                       "EQUIPAMENTOUSADO = '" & equip2 & "' or " & _
                                                                                                                                                                       "EQUIPAMENTOUSADO = '" & equip3 & "' or " & _
                                                                                                                                                                       "EQUIPAMENTOUSADO = '" & equip4 & "' or " & _
                                                                                                                                                                       "EQUIPAMENTOUSADO = '" & equip5 & "' or " & _
                                                                                                                                                                       "EQUIPAMENTOUSADO = '" & equip6 & "') AND " & _
                                                                                                                                                                       "equipamento.ENTRADASAIDA = 'Entrada')"

            ' The same positional binding as the other three meals, with the dinner windows.
            AdicionaParametros(Comando6, H1IJ, H1FJ, H2IJ, H2FJ, H3IJ, H3FJ, DR("CODIGO").ToString)

            Conexao6.Open()
            DR6 = Comando6.ExecuteReader()
            DR6.Read()

            Janta = IIf(DR6("Janta").ToString <> "", DR6("Janta"), "0")

            ' For example, 1 breakfast, 2 lunches, 0 coffees and 1 dinner give Total = 4. An
            ' employee with all four at 0 is stored with TOTAL '0', and the read-back in
            ' ChamarRelatorio drops that row.
            Total = Desjejum + Refeicao + Cafe + Janta

            ' Every value, counts included, is written as a quoted literal. Quotes in code, name,
            ' sector name and sector code are doubled so the literals stay closed.
            sqlIn = "Insert into RELATORIO_TOTALREFEITORIOFUNC (CODIGOFUNC, NOME, SETOR, CODIGOSETOR, DESJEJUM, REFEICAO, CAFE, JANTA, TOTAL) values ('" & Replace(DR("CODIGO").ToString, "'", "''") & "', " & _
                                                                                                                    "'" & Replace(DR("NOME").ToString, "'", "''") & "', " & _
                                                                                                                    "'" & Replace(DR("DESCRICAO").ToString, "'", "''") & "', " & _
                                                                                                                    "'" & Replace(DR("SETOR").ToString, "'", "''") & "', " & _
                                                                                                                    "'" & Desjejum & "', " & _
                                                                                                                    "'" & Refeicao & "', " & _
                                                                                                                    "'" & Cafe & "', " & _
                                                                                                                    "'" & Janta & "', " & _
                                                                                                                    "'" & Total & "') "

            ' Each row is written as soon as its counts are known, so the table fills as the loop
            ' runs.
            ExecultaPesquisaFireBird2(sqlIn)

        Loop

    End Sub

    ''' <summary>
    ''' Replaces a command's parameters with the given values, in the order given.
    ''' </summary>
    Private Sub AdicionaParametros(ByVal comando As OleDbCommand, ByVal ParamArray valores() As Object)
        ' Clearing is needed because the same command objects are reused on every loop pass;
        ' without it, each pass would add seven more parameters, giving 14 on the second employee.
        comando.Parameters.Clear()
        For Each valor As Object In valores
            ' The "?" name is only a label; OleDb matches parameters by position, so the order of
            ' valores decides which placeholder each value fills.
            comando.Parameters.AddWithValue("?", valor)
        Next
    End Sub

End Class
