' Manages provisional records in Cad_Funcionarios_Prov for the employee code typed in
' txtfuncionario. On load, the form fills txtcracha2 with the unused Cad_Crachas codes and fills
' txtprovisorios with that employee's existing records. Adding a record first takes the next
' number from Parametros.FuncProv through AumentaCodigo, then inserts the row, then writes the
' counter back when confirma is 1. Deleting a record reads the Codigo back out of the text of the
' selected list row, so the row layout built in BuscaProvisorios and the split in Button1_Click
' must stay in step.
Imports System.Data.OleDb
Public Class Cad_provisorios

    Private Sub btnAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        Dim SQL As String = ""

        ' The shared connection is closed and reopened on the database that BaseFirebird selects,
        ' so the INSERT and UPDATE below go to that database.
        If BaseFirebird = 1 Then
            FecharBanco()
            AbrirBanco()
        Else
            FecharBanco()
            AbrirBancoAcess()
        End If

        ' This call must come before the INSERT because it sets txtcodigo.Text, which becomes the
        ' Codigo column, and it sets AumentaCodigoParametros, which the UPDATE uses. If a date
        ' below fails CDate, the new number is already shown in txtcodigo but is never inserted or
        ' saved.
        AumentaCodigo()

        SQL += " INSERT INTO Cad_Funcionarios_Prov(CodEmpresa,"
        SQL += " CodFuncionario,"
        SQL += " Data_Ini,"
        SQL += " Codigo,"
        SQL += " Motivo,"
        SQL += " Data_Fim)"
        SQL += " VALUES ('" & Empresa & "',"
        SQL += " '" & Replace(txtfuncionario.Text, "'", "''") & "',"
        ' CDate parses using the current culture and throws on text that is not a date, so nothing
        ' is written if either date box is invalid. The date is stored as dd/MM/yyyy text.
        SQL += " '" & Format(CDate(txtdatainicio.Text), "dd/MM/yyyy") & "',"
        SQL += " '" & Replace(txtcodigo.Text, "'", "''") & "',"
        ' The Motivo column takes whatever text is in the txtcracha2 combo.
        SQL += " '" & Replace(txtcracha2.Text, "'", "''") & "',"
        SQL += " '" & Format(CDate(txtdatafim.Text), "dd/MM/yyyy") & "')   "

        ExecutarComando(SQL)

        If confirma = 1 Then
            SQL = ""
            SQL += " UPDATE Parametros"
            ' This writes the counter incremented by AumentaCodigo, so the next add starts one
            ' higher. For example, stored 0007 becomes 8 here.
            SQL += " SET FuncProv= '" & AumentaCodigoParametros & "'"

            ExecutarComando(SQL)
        End If
        ' The list is rebuilt from the database so that the new row appears. The combo text is
        ' then cleared for the next entry.
        BuscaProvisorios()
        txtcracha2.Text = ""
    End Sub

    Private Sub Cad_provisorios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregaCracha()
        BuscaProvisorios()
    End Sub

    ''' <summary>
    ''' Always uses RetornaStrConexao, whatever BaseFirebird holds.
    ''' </summary>
    Private Sub CarregaCracha()

        Dim StrConexao As String = funcoes.RetornaStrConexao()
        Dim AcessoAdicionar As New OleDbConnection(StrConexao)
        AcessoAdicionar.Open()

        Dim ComandoBuscarOrigem As OleDbCommand
        Dim AdptadorOrigem As OleDbDataAdapter
        Dim myDataSet As New DataSet
        Dim DtOrigem As DataTable
        Dim sql As String
        Dim rsdados As DataRow

        AdptadorOrigem = New OleDbDataAdapter
        With AdptadorOrigem
            .TableMappings.Add("Table", "Cad_Crachas")
            sql = ""
            ' OleDb binds ? parameters by position and ignores the name given, so the order in
            ' which parameters are added is what matters.
            sql = "Select * from Cad_Crachas where Usado = 'N' and CodEmpresa = ?"
            ComandoBuscarOrigem = New OleDbCommand(sql, AcessoAdicionar)
            ComandoBuscarOrigem.CommandType = CommandType.Text
            ' Concatenating with an empty string turns a Nothing Empresa into empty text instead
            ' of passing a null.
            ComandoBuscarOrigem.Parameters.AddWithValue("@CodEmpresa", "" & Empresa)
            .SelectCommand = ComandoBuscarOrigem
            .Fill(myDataSet)
            .Dispose()
        End With
        myDataSet.AcceptChanges()
        'carrega o dataset no datatable
        DtOrigem = myDataSet.Tables.Item(0)
        myDataSet.Dispose()
        AcessoAdicionar.Close()

        txtcracha2.Items.Clear()

        txtcracha2.BeginUpdate()
        For Each rsdados In DtOrigem.Rows
            txtcracha2.Items.Add(rsdados("CodigoCracha").ToString)
        Next
        txtcracha2.EndUpdate()

    End Sub
    ''' <summary>
    ''' Both branches run the same query. They differ in the connection string and in whether the
    ''' dates are reformatted before display.
    ''' </summary>
    Private Sub BuscaProvisorios()

        If BaseFirebird = 1 Then
            Dim StrConexao As String = funcoes.RetornaStrConexao()
            Dim AcessoAdicionar As New OleDbConnection(StrConexao)
            AcessoAdicionar.Open()

            Dim ComandoBuscarOrigem As OleDbCommand
            Dim AdptadorOrigem As OleDbDataAdapter
            Dim myDataSet As New DataSet
            Dim DtOrigem As DataTable
            Dim sql As String
            Dim rsdados As DataRow

            AdptadorOrigem = New OleDbDataAdapter
            With AdptadorOrigem
                .TableMappings.Add("Table", "Cad_Funcionarios_Prov")
                sql = ""
                sql = "Select * from Cad_Funcionarios_Prov where CodFuncionario = ?"
                ComandoBuscarOrigem = New OleDbCommand(sql, AcessoAdicionar)
                ComandoBuscarOrigem.CommandType = CommandType.Text
                ' An empty txtfuncionario matches only rows whose CodFuncionario is empty text.
                ComandoBuscarOrigem.Parameters.AddWithValue("@CodFuncionario", txtfuncionario.Text)
                .SelectCommand = ComandoBuscarOrigem
                .Fill(myDataSet)
                .Dispose()
            End With
            myDataSet.AcceptChanges()
            'carrega o dataset no datatable
            DtOrigem = myDataSet.Tables.Item(0)
            myDataSet.Dispose()
            AcessoAdicionar.Close()


            txtprovisorios.Items.Clear()

            txtprovisorios.BeginUpdate()
            For Each rsdados In DtOrigem.Rows
                ' Codigo is followed by exactly two spaces. Button1_Click recovers the code by
                ' splitting on those two spaces, so for example 0008  01/02/2024 - 05/02/2024  ->
                ' X yields 0008.
                txtprovisorios.Items.Add(rsdados("Codigo").ToString & "  " & rsdados("Data_Ini").ToString & " - " & rsdados("Data_Fim").ToString & "  ->  " & rsdados("Motivo").ToString)
            Next
            txtprovisorios.EndUpdate()
        Else
            Dim StrConexao As String = funcoes.RetornaStrConexaoSAPEwin()
            Dim AcessoAdicionar As New OleDbConnection(StrConexao)
            AcessoAdicionar.Open()

            Dim ComandoBuscarOrigem As OleDbCommand
            Dim AdptadorOrigem As OleDbDataAdapter
            Dim myDataSet As New DataSet
            Dim DtOrigem As DataTable
            Dim sql As String
            Dim rsdados As DataRow

            AdptadorOrigem = New OleDbDataAdapter
            With AdptadorOrigem
                .TableMappings.Add("Table", "Cad_Funcionarios_Prov")
                sql = ""
                sql = "Select * from Cad_Funcionarios_Prov where CodFuncionario = ?"
                ComandoBuscarOrigem = New OleDbCommand(sql, AcessoAdicionar)
                ComandoBuscarOrigem.CommandType = CommandType.Text
                ComandoBuscarOrigem.Parameters.AddWithValue("@CodFuncionario", txtfuncionario.Text)
                .SelectCommand = ComandoBuscarOrigem
                .Fill(myDataSet)
                .Dispose()
            End With
            myDataSet.AcceptChanges()
            'carrega o dataset no datatable
            DtOrigem = myDataSet.Tables.Item(0)
            myDataSet.Dispose()
            AcessoAdicionar.Close()


            txtprovisorios.Items.Clear()

            txtprovisorios.BeginUpdate()
            For Each rsdados In DtOrigem.Rows
                txtprovisorios.Items.Add(rsdados("Codigo").ToString & "  " & Format(CDate(rsdados("Data_Ini").ToString), "dd/MM/yyy") & " - " & Format(CDate(rsdados("Data_Fim").ToString), "dd/MM/yyy") & "  ->  " & rsdados("Motivo").ToString)
            Next
            txtprovisorios.EndUpdate()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SQL As String = ""

        If txtprovisorios.SelectedIndex <> -1 Then
            SQL += " DELETE FROM Cad_Funcionarios_Prov"
            ' The filter is on Codigo alone, so every row with that code is deleted, whatever its
            ' company or employee.
            SQL += " WHERE Codigo    = '" & Replace(Split(txtprovisorios.Items(txtprovisorios.SelectedIndex).ToString, "  ")(0), "'", "''") & "' "

            ExecutarComando(SQL)
        End If

        ' Only the selected list row is removed. With no selection nothing is deleted and the
        ' list is left as it is.
        If txtprovisorios.Items.Count > 0 Then
            If txtprovisorios.SelectedIndex = -1 Then
            Else
                ' The removed index is kept in the shared LinhaUsada.
                LinhaUsada = txtprovisorios.SelectedIndex
                txtprovisorios.Items.RemoveAt(LinhaUsada)
            End If
        End If
        txtcracha2.Text = ""

    End Sub

    ''' <summary>
    ''' Reads every Parametros row with a non-empty FuncProv, and the loop keeps only the last one.
    ''' Val turns the text into a number, with non-numeric text becoming 0. That number is padded to
    ''' four digits, incremented and shown padded, so 0007 becomes 8 and txtcodigo shows 0008. With
    ''' no rows, the value left from the previous call is incremented.
    ''' </summary>
    Private Sub AumentaCodigo()
        Dim StrConexao As String = funcoes.RetornaStrConexao()
        Dim AcessoAdicionar As New OleDbConnection(StrConexao)
        AcessoAdicionar.Open()

        Dim ComandoBuscarOrigem As OleDbCommand
        Dim AdptadorOrigem As OleDbDataAdapter
        Dim myDataSet As New DataSet
        Dim DtOrigem As DataTable
        Dim sql As String
        Dim rsdados As DataRow

        AdptadorOrigem = New OleDbDataAdapter
        With AdptadorOrigem
            .TableMappings.Add("Table", "Parametros")
            sql = "Select * from Parametros where FuncProv <> ''"
            ComandoBuscarOrigem = New OleDbCommand(sql, AcessoAdicionar)
            ComandoBuscarOrigem.CommandType = CommandType.Text
            .SelectCommand = ComandoBuscarOrigem
            .Fill(myDataSet)
            .Dispose()
        End With
        myDataSet.AcceptChanges()
        'carrega o dataset no datatable
        DtOrigem = myDataSet.Tables.Item(0)
        myDataSet.Dispose()
        AcessoAdicionar.Close()

        For Each rsdados In DtOrigem.Rows
            AumentaCodigoParametros = Format(Val(rsdados("FuncProv").ToString), "0000")
        Next
        AumentaCodigoParametros = CDbl(AumentaCodigoParametros) + 1

        txtcodigo.Text = Format(Val(AumentaCodigoParametros), "0000")
    End Sub
End Class
