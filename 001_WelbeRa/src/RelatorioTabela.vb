''' <summary>
''' Report window over one table of the report database (Relatorios.fdb) that a ChamaRelatorio screen has filled.
''' </summary>
Public Class RelatorioTabela
    Public Tabela As String

    Private Sub RelatorioTabela_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As New OleDb.OleDbConnection("Provider=ZStyle IBOLE Provider;Data Source=C:\Torrazo\WELBERA\BD\Relatorios.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha))
        Dim da As New OleDb.OleDbDataAdapter
        Dim dt As New DataTable(Tabela)
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        da.SelectCommand = New OleDb.OleDbCommand("Select * from " & Tabela, cn)
        da.Fill(dt)
        cn.Close()
        rpt.SetDataSource(dt)
        CrystalReportViewer1.ReportSource = rpt
    End Sub
End Class
