' Loads equipment and company records into this visitor registration form through OLE DB. Each
' method opens a connection, fills a DataSet with one query, closes the connection, and then
' writes the in-memory rows into controls. Equipment rows fill up to ten checkboxes in order of
' equipment number. For each of those rows the code sets the shared field EQUIPAMENTOUSADO, calls
' ProcuraEquipamentosVisitantes and then reads the shared field confirma to decide how the box
' looks. The company lookups take their key from the shared field Codigoatulizaempresa and write a
' "code - name" string into txtempresa.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Net.Mail
Imports System.Object
Imports System.Data.SqlClient
Imports System.Timers
Imports System.Net.NetworkInformation

Partial Public Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each checkbox is bound to a row position by ProcuraEquipamentos: EquipamentoN shows the Nth
    ''' row of the equipment query, so the numbers in the names matter.
    ''' </summary>
    Friend WithEvents Equipamento10 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento9 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento6 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento7 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento8 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento5 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento4 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento1 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento2 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento3 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Reads every equipment row, counts them into ContadorEquipamentos and fills Equipamento1 to
    ''' Equipamento10 in row order. Checkboxes with no matching row are left exactly as they were.
    ''' </summary>
    Private Sub ProcuraEquipamentos()

        'Consulta ao Banco de Dados
        Dim strConn, strCmd As String
        strConn = RetornaStrConexao()

        Dim cnConnection As New OleDbConnection(strConn)
        ' Any exception from Open or Fill propagates to the caller before any checkbox is touched.
        cnConnection.Open()

        'Consulta Datatable1
        Dim DataSet As New DataSet
        Dim DataAdapter As New OleDbDataAdapter

        With DataAdapter
            ' Maps the adapter's default table name, but the code later reads the table by index
            ' 0, so the mapping name is not relied on.
            .TableMappings.Add("Table", "Cad_Equipamento")

            ' The ORDER BY fixes which checkbox gets which equipment: the lowest NUMEROEQUIPAMENTO
            ' lands in Equipamento1.
            strCmd = "Select * from Cad_Equipamento order by NUMEROEQUIPAMENTO"

            Dim cmdCommand As New OleDbCommand(strCmd, cnConnection)
            cmdCommand.CommandType = CommandType.Text
            .SelectCommand = cmdCommand

            'Populando o DataSet
            .Fill(DataSet)
            ' Libere o Objeto DataAdapter da Conexao
            .Dispose()
        End With

        DataSet.AcceptChanges()

        'Armazena valores do DataSet em um DataTable
        Dim CategoriaTab As DataTable = DataSet.Tables(0)

        '=============================================================
        'Libere o Objeto DataSet
        DataSet.Dispose()
        'Fechando a Conexao
        cnConnection.Close()

        ' Reset before counting so repeated calls do not add to a previous total. The count
        ' includes rows beyond the tenth, which get no checkbox.
        ContadorEquipamentos = 0
        ' h is the 1-based row position that selects the checkbox; it advances once per row at the
        ' end of the loop body.
        Dim h As Integer = 1

        For Each linha As DataRow In CategoriaTab.Rows
            ContadorEquipamentos = ContadorEquipamentos + 1
            If h = 1 Then

                ' Caption is number and description joined by " - ", e.g. a row with 7 and
                ' "Notebook" shows "7 - Notebook".
                Equipamento1.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)

                ' EQUIPAMENTOUSADO must be set before ProcuraEquipamentosVisitantes is called, and
                ' confirma is read only after that call returns, so this order has to be kept.
                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()


                ' Only the exact value "N" disables the box and colours it red; any other value,
                ' including an empty string, enables it in green.
                If confirma = "N" Then
                    Equipamento1.Enabled = False
                    Equipamento1.ForeColor = Color.Red
                Else
                    Equipamento1.Enabled = True
                    Equipamento1.ForeColor = Color.Green
                End If

                ' Visible is set whatever the state of confirma, so a disabled box is still shown.
                Equipamento1.Visible = True

            End If
            ' Rows 2 to 10 repeat the steps of row 1 on their own checkbox, each overwriting
            ' EQUIPAMENTOUSADO and confirma again.
            If h = 2 Then
                Equipamento2.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)

                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()

                If confirma = "N" Then
                    Equipamento2.Enabled = False
                    Equipamento2.ForeColor = Color.Red
                Else
                    Equipamento2.Enabled = True
                    Equipamento2.ForeColor = Color.Green
                End If

                Equipamento2.Visible = True

            End If

            If h = 3 Then
                Equipamento3.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)

                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()

                If confirma = "N" Then
                    Equipamento3.Enabled = False
                    Equipamento3.ForeColor = Color.Red
                Else
                    Equipamento3.Enabled = True
                    Equipamento3.ForeColor = Color.Green
                End If

                Equipamento3.Visible = True

            End If
            If h = 4 Then
                Equipamento4.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)


                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()

                If confirma = "N" Then
                    Equipamento4.Enabled = False
                    Equipamento4.ForeColor = Color.Red
                Else
                    Equipamento4.Enabled = True
                    Equipamento4.ForeColor = Color.Green
                End If

                Equipamento4.Visible = True

            End If

            If h = 5 Then
                Equipamento5.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)


                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()

                If confirma = "N" Then
                    Equipamento5.Enabled = False
                    Equipamento5.ForeColor = Color.Red
                Else
                    Equipamento5.Enabled = True
                    Equipamento5.ForeColor = Color.Green
                End If

                Equipamento5.Visible = True

            End If

            If h = 6 Then
                Equipamento6.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)


                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()

                If confirma = "N" Then
                    Equipamento6.Enabled = False
                    Equipamento6.ForeColor = Color.Red
                Else
                    Equipamento6.Enabled = True
                    Equipamento6.ForeColor = Color.Green
                End If

                Equipamento6.Visible = True

            End If
            If h = 7 Then
                Equipamento7.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)


                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()

                If confirma = "N" Then
                    Equipamento7.Enabled = False
                    Equipamento7.ForeColor = Color.Red
                Else
                    Equipamento7.Enabled = True
                    Equipamento7.ForeColor = Color.Green
                End If

                Equipamento7.Visible = True

            End If
            If h = 8 Then
                Equipamento8.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)

                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()

                If confirma = "N" Then
                    Equipamento8.Enabled = False
                    Equipamento8.ForeColor = Color.Red
                Else
                    Equipamento8.Enabled = True
                    Equipamento8.ForeColor = Color.Green
                End If

                Equipamento8.Visible = True

            End If
            If h = 9 Then
                Equipamento9.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)

                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()


                If confirma = "N" Then
                    Equipamento9.Enabled = False
                    Equipamento9.ForeColor = Color.Red
                Else
                    Equipamento9.Enabled = True
                    Equipamento9.ForeColor = Color.Green
                End If

                Equipamento9.Visible = True

            End If
            ' The tenth row is the last one displayed; from the eleventh row on, the loop only
            ' increments ContadorEquipamentos.
            If h = 10 Then
                Equipamento10.Text = (linha.Item("NUMEROEQUIPAMENTO").ToString + " - " + linha.Item("Descricao").ToString)

                EQUIPAMENTOUSADO = linha.Item("NUMEROEQUIPAMENTO").ToString
                ProcuraEquipamentosVisitantes()

                If confirma = "N" Then
                    Equipamento10.Enabled = False
                    Equipamento10.ForeColor = Color.Red
                Else
                    Equipamento10.Enabled = True
                    Equipamento10.ForeColor = Color.Green
                End If

                Equipamento10.Visible = True

            End If
            h = h + 1
        Next

    End Sub


    ''' <summary>
    ''' Shows the company whose code is in Codigoatulizaempresa. The connection and the code column
    ''' depend on BaseFirebird, but both branches query the same table and key column.
    ''' </summary>
    Private Sub AtualizaEmpresa()
        ' Only the value 1 selects RetornaStrConexao; every other value goes to
        ' RetornaStrConexaoSAPEwin.
        If BaseFirebird = 1 Then
            'Consulta ao Banco de Dados
            Dim strConn, strCmd As String
            strConn = RetornaStrConexao()

            Dim cnConnection As New OleDbConnection(strConn)
            cnConnection.Open()

            'Consulta Datatable1
            Dim DataSet As New DataSet
            Dim DataAdapter As New OleDbDataAdapter

            With DataAdapter
                .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")

                strCmd = "Select * from CAD_EMPRESAS_VISITANTES where CodEmpresa = ?"

                Dim cmdCommand As New OleDbCommand(strCmd, cnConnection)
                cmdCommand.CommandType = CommandType.Text
                ' If() substitutes an empty string when Codigoatulizaempresa is Nothing. OLE DB
                ' binds "?" placeholders by position, so the parameter name is ignored and only
                ' the order counts.
                cmdCommand.Parameters.AddWithValue("@CodEmpresa", If(Codigoatulizaempresa, ""))
                .SelectCommand = cmdCommand

                'Populando o DataSet
                .Fill(DataSet)
                ' Libere o Objeto DataAdapter da Conexao
                .Dispose()
            End With

            DataSet.AcceptChanges()

            'Armazena valores do DataSet em um DataTable
            Dim CategoriaTab As DataTable = DataSet.Tables(0)

            '=============================================================
            'Libere o Objeto DataSet
            DataSet.Dispose()
            'Fechando a Conexao
            cnConnection.Close()

            ' txtempresa is overwritten per row, so with duplicates the last row wins; with no
            ' rows the textbox keeps its previous text.
            For Each linha As DataRow In CategoriaTab.Rows

                ' This branch shows the column Codigo before the name, while the other branch
                ' shows CodEmpresa, even though both filter on CodEmpresa.
                txtempresa.Text = (linha.Item("Codigo").ToString + " - " + linha.Item("Razao").ToString)

            Next
        Else
            'Consulta ao Banco de Dados
            Dim strconnsapewin, strCmd As String
            ' Same query and parameter as the first branch, run against the connection string from
            ' RetornaStrConexaoSAPEwin.
            strconnsapewin = RetornaStrConexaoSAPEwin()

            Dim cnConnection1 As New OleDbConnection(strconnsapewin)
            cnConnection1.Open()

            'Consulta Datatable1
            Dim DataSet1 As New DataSet
            Dim DataAdapter1 As New OleDbDataAdapter

            With DataAdapter1
                .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")

                strCmd = "Select * from CAD_EMPRESAS_VISITANTES where CodEmpresa = ?"

                Dim cmdCommand1 As New OleDbCommand(strCmd, cnConnection1)
                cmdCommand1.CommandType = CommandType.Text
                cmdCommand1.Parameters.AddWithValue("@CodEmpresa", If(Codigoatulizaempresa, ""))
                .SelectCommand = cmdCommand1

                'Populando o DataSet
                .Fill(DataSet1)
                ' Libere o Objeto DataAdapter da Conexao
                .Dispose()
            End With

            DataSet1.AcceptChanges()

            'Armazena valores do DataSet em um DataTable
            Dim CategoriaTab1 As DataTable = DataSet1.Tables(0)

            '=============================================================
            'Libere o Objeto DataSet
            DataSet1.Dispose()
            'Fechando a Conexao
            cnConnection1.Close()

            For Each linha1 As DataRow In CategoriaTab1.Rows

                ' Same overwrite rule as the first branch: the last matching row decides the text.
                txtempresa.Text = (linha1.Item("CodEmpresa").ToString + " - " + linha1.Item("Razao").ToString)

            Next
        End If
    End Sub

    ''' <summary>
    ''' Like AtualizaEmpresa but always uses RetornaStrConexao, and it uses only the leading part of
    ''' Codigoatulizaempresa as the key.
    ''' </summary>
    Private Sub AtualizaEmpresaVis()
        'Consulta ao Banco de Dados
        Dim strConn, strCmd As String
        strConn = RetornaStrConexao()

        Dim cnConnection As New OleDbConnection(strConn)
        cnConnection.Open()

        'Consulta Datatable1
        Dim DataSet As New DataSet
        Dim DataAdapter As New OleDbDataAdapter

        With DataAdapter
            .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")

            strCmd = "Select * from CAD_EMPRESAS_VISITANTES where CODEMPRESA = ?"

            Dim cmdCommand As New OleDbCommand(strCmd, cnConnection)
            cmdCommand.CommandType = CommandType.Text
            ' Left keeps at most the first four characters, e.g. "0012 - Alfa" becomes "0012". A
            ' shorter value is passed whole, and Nothing becomes an empty string.
            cmdCommand.Parameters.AddWithValue("@CODEMPRESA", Microsoft.VisualBasic.Left(Codigoatulizaempresa, 4))
            .SelectCommand = cmdCommand

            'Populando o DataSet
            .Fill(DataSet)
            ' Libere o Objeto DataAdapter da Conexao
            .Dispose()
        End With

        DataSet.AcceptChanges()

        'Armazena valores do DataSet em um DataTable
        Dim CategoriaTab As DataTable = DataSet.Tables(0)

        '=============================================================
        'Libere o Objeto DataSet
        DataSet.Dispose()
        'Fechando a Conexao
        cnConnection.Close()

        For Each linha As DataRow In CategoriaTab.Rows


            ' Shows CodEmpresa and Razao; with several rows the last one wins, and with none
            ' txtempresa is left unchanged.
            txtempresa.Text = (linha.Item("CodEmpresa").ToString + " - " + linha.Item("Razao").ToString)

        Next
    End Sub

    ''' <summary>
    ''' Selecting all text on focus lets the user type over the previous RG instead of appending to
    ''' it.
    ''' </summary>
    Private Sub txtrg_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtrg.GotFocus
        txtrg.SelectAll()
    End Sub
End Class
