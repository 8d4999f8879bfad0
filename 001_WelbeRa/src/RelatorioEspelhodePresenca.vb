' Builds a Crystal report from EQUIPAMENTO records joined to Cad_Funcionarios. On load,
' BuscaEmpresa first fills the shared company values. The query is then filtered by code, date and
' sector ranges read from the ChamaRelatorioEspelhoDeAcessos form. The rows feed a DORSANEX_008
' report whose six positional parameters carry the company header and the date range.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

Public Class RelatorioEspelhodePresenca


    ''' <summary>
    ''' BuscaEmpresa must run before the report parameters are set, since parameters 0 to 2 read the
    ''' NomeEmpresa, CNPJ, ENDERECO and UF values it fills.
    ''' </summary>
    Private Sub RelatorioEspelhodePresenca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        BuscaEmpresa()

        Dim StrSelect As String
        Dim cnString As String
        Dim cn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim ds As DataSet
        Dim da As OleDbDataAdapter
        Dim rpt As DORSANEX_008

        cnString = RetornaStrConexao()
        cn = New OleDbConnection(cnString)
        rpt = New DORSANEX_008()
        cn.Open()
        ds = New DataSet
        da = New OleDbDataAdapter

        With da
            .TableMappings.Add("Table", "EQUIPAMENTO")
            ' OleDb binds ? placeholders by position, so the six AddWithValue calls below must
            ' keep this order: code range, date range, sector range. Because AND binds tighter
            ' than OR, rows whose CODIGOFUNC is 'OFF-LINE' pass whatever the code range.
            StrSelect = "select * from EQUIPAMENTO inner join Cad_Funcionarios on Cad_Funcionarios.Cracha = Equipamento.Cracha where (CODIGOFUNC >= ? and CODIGOFUNC <= ? OR  CODIGOFUNC='OFF-LINE') and (GIROUCATRACA = 'Girou a catraca!' or GIROUCATRACA = 'OFF-LINE' or Giroucatraca = 'Registro - OK!') and FORMATODATA >= ? and FORMATODATA <= ? and (Cad_Funcionarios.Setor >= ? and Cad_Funcionarios.Setor <= ?) order by FORMATODATA,HORA"
            cmd = New OleDbCommand(StrSelect, cn)
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("?", ChamaRelatorioEspelhoDeAcessos.txtCodigoIni.Text)
            cmd.Parameters.AddWithValue("?", ChamaRelatorioEspelhoDeAcessos.txtCodigoFim.Text)
            ' CDate parses the picker text with the current culture, and Format rewrites it
            ' month-first as MM/dd/yyyy before it is compared with FORMATODATA.
            cmd.Parameters.AddWithValue("?", Format(CDate(ChamaRelatorioEspelhoDeAcessos.dtpDataIni.Text), "MM/dd/yyyy"))
            cmd.Parameters.AddWithValue("?", Format(CDate(ChamaRelatorioEspelhoDeAcessos.dtpDataFim.Text), "MM/dd/yyyy"))
            ' Val keeps the leading number and Format pads it to six digits: text "42" becomes
            ' "000042", and empty or non-numeric text becomes "000000".
            cmd.Parameters.AddWithValue("?", Format(Val(ChamaRelatorioEspelhoDeAcessos.txtSetorIni.Text), "000000"))
            cmd.Parameters.AddWithValue("?", Format(Val(ChamaRelatorioEspelhoDeAcessos.txtSetorFim.Text), "000000"))
            .SelectCommand = cmd
            .Fill(ds, "Resultado")
        End With

        rpt.SetDataSource(ds.Tables("Resultado"))
        CrystalReportViewer1.ReportSource = rpt
        ' Report parameters are set by index, so this order must match DORSANEX_008's parameter
        ' order; parameter 5 shows the raw picker texts as the period.
        rpt.ParameterFields(0).CurrentValues.AddValue(Empresa & " - " & NomeEmpresa)
        rpt.ParameterFields(1).CurrentValues.AddValue("CNPJ - " & CNPJ)
        rpt.ParameterFields(2).CurrentValues.AddValue(ENDERECO & " , " & UF)
        rpt.ParameterFields(3).CurrentValues.AddValue("0001 - Padrão")
        rpt.ParameterFields(4).CurrentValues.AddValue("0001 - Padrão")
        rpt.ParameterFields(5).CurrentValues.AddValue(ChamaRelatorioEspelhoDeAcessos.dtpDataIni.Text & " - " & ChamaRelatorioEspelhoDeAcessos.dtpDataFim.Text)
        CrystalReportViewer1.Refresh()

        da.Dispose()
        da = Nothing
        ds.Dispose()
        cn.Close()


    End Sub

    ''' <summary>
    ''' Loads the CAD_EMPRESAS row whose CODEMPRESA equals Empresa, with Nothing sent as an empty
    ''' string.
    ''' </summary>
    Private Sub BuscaEmpresa()

        Dim cnString As String
        Dim cn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim ds As DataSet
        Dim da As OleDbDataAdapter
        Dim Texto As String
        Dim Tabela As DataTable
        Dim Row As DataRow

        cnString = RetornaStrConexao()
        cn = New OleDbConnection(cnString)
        cn.Open()

        ds = New DataSet
        da = New OleDbDataAdapter
        da.TableMappings.Add("Table", "CAD_EMPRESAS")

        Texto = "Select * from CAD_EMPRESAS"
        Texto = Texto & " where CODEMPRESA = ?"

        cmd = New OleDbCommand(Texto, cn)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("?", If(Empresa, ""))
        da.SelectCommand = cmd
        da.Fill(ds)
        da.Dispose()
        da = Nothing

        ds.AcceptChanges()

        Tabela = ds.Tables(0)
        ds.Dispose()
        cn.Close()

        ' If several rows match, the last one wins; with no match, the four shared values keep
        ' their earlier contents.
        For Each Row In Tabela.Rows
            NomeEmpresa = Row("RAZAO").ToString
            CNPJ = Row("CNPJ").ToString
            ENDERECO = Row("ENDERECO").ToString
            UF = Row("UF").ToString
            
           
        Next


    End Sub

End Class
