' Runs the visitor search grid, fills the company box for a visitor, and turns ten equipment
' checkboxes into ten "S"/"N" flags. The search handler builds a Firebird CONTAINING query from
' txtPesquisa and txtfiltro and binds the result to dgvVisitantesCadastrados. AtualizaEmpresa and
' AtualizaEmpresaVis both read CAD_EMPRESAS_VISITANTES by the code held in Codigoatulizaempresa,
' so that field must be set before either is called; both write "code - name" into txtEmpresa.
' VerificaEquipamentochicado rebuilds SalvaEquipamento1 to SalvaEquipamento10 from scratch on
' every call, using the numeric prefix of each checked box's text to pick which flag becomes "S".
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.IO.Ports
Imports System.Net.Mail
Imports System.Data
Imports System.Runtime.InteropServices.Marshal
Imports DirectShowLib
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses the search column for txtpesquisa_TextChanged: index 0 searches by Nome, and any
    ''' other index, including -1 when nothing is selected, searches by Codigo.
    ''' </summary>
    Friend WithEvents txtfiltro As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Rebuilds and rebinds the whole grid on each text change instead of filtering rows already
    ''' loaded, so every keystroke runs one query through retTabela. CONTAINING is Firebird's
    ''' substring match, so typing "ana" matches any name with "ana" anywhere in it, and an empty
    ''' box matches every visitor of the current Empresa.
    ''' </summary>
    Private Sub txtpesquisa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If txtfiltro.SelectedIndex = 0 Then
            ' Replace doubles each single quote so the typed text stays inside the SQL literal;
            ' for example, O'Brien becomes 'O''Brien'. Empresa is inserted as it stands.
            sql = "select Codigo,Nome from Cad_Visitantes where Nome CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' and CodEmpresa = '" & Empresa & "'"
        Else
            ' The same query as above, but it matches the typed text inside Codigo, so "12" finds
            ' codes 12, 120 and 312.
            sql = "select Codigo,Nome from Cad_Visitantes where Codigo CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' and CodEmpresa = '" & Empresa & "'"
        End If

        ' The grid's columns follow the select list, so column 0 is Codigo and column 1 is Nome;
        ' the width and header lines below rely on that order and must change if the select list
        ' changes.
        dgvVisitantesCadastrados.DataSource = retTabela(sql)

        dgvVisitantesCadastrados.Columns(0).Width = 50
        dgvVisitantesCadastrados.Columns(1).Width = 275

        dgvVisitantesCadastrados.Columns(0).HeaderText = "Código"
        dgvVisitantesCadastrados.Columns(1).HeaderText = "Nome"


    End Sub

    ''' <summary>
    ''' Opens the PesquisaVisitado form modally, so this handler does not return until that form is
    ''' closed.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PesquisaVisitado.ShowDialog()


    End Sub
    ''' <summary>
    ''' Looks up the company whose CodEmpresa equals Codigoatulizaempresa and shows it in
    ''' txtEmpresa. BaseFirebird = 1 uses RetornaStrConexao and shows the Codigo column; any other
    ''' value uses RetornaStrConexaoSAPEwin and shows the CodEmpresa column. Apart from that, the
    ''' two branches do the same steps.
    ''' </summary>
    Private Sub AtualizaEmpresa()
        If BaseFirebird = 1 Then
            Dim sql As String
            Dim strConexao As String
            Dim oleDbConexao As OleDbConnection
            Dim oleDbcommand As OleDbCommand
            Dim oleDbDataAdapter As OleDbDataAdapter
            Dim oleDbDataSet As DataSet
            Dim oleDbDataTable As DataTable
            Dim dtRow As DataRow

            strConexao = RetornaStrConexao()
            oleDbConexao = New OleDbConnection(strConexao)
            oleDbConexao.Open()
            oleDbDataSet = New DataSet()
            oleDbDataAdapter = New OleDbDataAdapter()

            With oleDbDataAdapter
                ' Renames the adapter's default "Table" result to CAD_EMPRESAS_VISITANTES. The
                ' code below still reads it by position with Tables(0).
                .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")

                sql = "Select * from CAD_EMPRESAS_VISITANTES where CodEmpresa = ?"
                oleDbcommand = New OleDbCommand(sql, oleDbConexao)
                oleDbcommand.CommandType = CommandType.Text
                ' OleDb binds "?" markers by position, so this single parameter fills the one "?"
                ' in the query. Appending "" turns a Nothing code into an empty string, which then
                ' matches only rows whose CodEmpresa is empty.
                oleDbcommand.Parameters.AddWithValue("?", Codigoatulizaempresa & "")
                .SelectCommand = oleDbcommand
                ' The connection is already open, so Fill reuses it and leaves it open; it is
                ' closed explicitly further down.
                .Fill(oleDbDataSet)
                .Dispose()
            End With
            ' AcceptChanges only marks the freshly filled rows as unchanged. Nothing here writes
            ' back, so it does not affect the text shown.
            oleDbDataSet.AcceptChanges()
            oleDbDataTable = oleDbDataSet.Tables(0)
            oleDbDataSet.Dispose()
            oleDbConexao.Close()

            ' Each row overwrites txtEmpresa, so when several rows share the code the last one
            ' read is shown. With no rows the box keeps whatever text it had before.
            For Each dtRow In oleDbDataTable.Rows
                ' For example, Codigo 12 and Razao "Alfa Ltda" produce "12 - Alfa Ltda".
                txtEmpresa.Text = dtRow("Codigo").ToString & " - " & dtRow("Razao").ToString
            Next
        Else

            Dim sql As String
            Dim strConexao As String
            Dim oleDbConexao As OleDbConnection
            Dim oleDbcommand As OleDbCommand
            Dim oleDbDataAdapter As OleDbDataAdapter
            Dim oleDbDataSet As DataSet
            Dim oleDbDataTable As DataTable
            Dim dtRow As DataRow

            ' Non-Firebird branch: same query and parameter against the connection from
            ' RetornaStrConexaoSAPEwin.
            strConexao = RetornaStrConexaoSAPEwin()
            oleDbConexao = New OleDbConnection(strConexao)
            oleDbConexao.Open()
            oleDbDataSet = New DataSet()
            oleDbDataAdapter = New OleDbDataAdapter()

            With oleDbDataAdapter
                .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")

                sql = "Select * from CAD_EMPRESAS_VISITANTES where CodEmpresa = ?"
                oleDbcommand = New OleDbCommand(sql, oleDbConexao)
                oleDbcommand.CommandType = CommandType.Text
                oleDbcommand.Parameters.AddWithValue("?", Codigoatulizaempresa & "")
                .SelectCommand = oleDbcommand
                .Fill(oleDbDataSet)
                .Dispose()
            End With
            oleDbDataSet.AcceptChanges()
            oleDbDataTable = oleDbDataSet.Tables(0)
            oleDbDataSet.Dispose()
            oleDbConexao.Close()

            For Each dtRow In oleDbDataTable.Rows
                ' This database's table is read through its CodEmpresa column rather than Codigo,
                ' so the text has the same "code - name" shape under either connection.
                txtEmpresa.Text = dtRow("CodEmpresa").ToString & " - " & dtRow("Razao").ToString
            Next
        End If
    End Sub

    Private Sub txtempresa_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtcracha2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Variant of AtualizaEmpresa that always uses RetornaStrConexao, whatever BaseFirebird is, and
    ''' searches with only the first four characters of Codigoatulizaempresa. This lets a combined
    ''' value such as "0012 - Alfa Ltda" be looked up by "0012".
    ''' </summary>
    Private Sub AtualizaEmpresaVis()
        Dim sql As String
        Dim strConexao As String
        Dim oleDbConexao As OleDbConnection
        Dim oleDbcommand As OleDbCommand
        Dim oleDbDataAdapter As OleDbDataAdapter
        Dim oleDbDataSet As DataSet
        Dim oleDbDataTable As DataTable
        Dim dtRow As DataRow

        strConexao = RetornaStrConexao()
        oleDbConexao = New OleDbConnection(strConexao)
        oleDbConexao.Open()
        oleDbDataSet = New DataSet()
        oleDbDataAdapter = New OleDbDataAdapter()

        With oleDbDataAdapter
            .TableMappings.Add("Table", "CAD_EMPRESAS_VISITANTES")

            sql = "Select * from CAD_EMPRESAS_VISITANTES where CODEMPRESA = ?"
            oleDbcommand = New OleDbCommand(sql, oleDbConexao)
            oleDbcommand.CommandType = CommandType.Text
            ' Left returns the whole string when it is shorter than four characters, so "12" is
            ' sent as "12", not padded. A Nothing value becomes an empty string.
            oleDbcommand.Parameters.AddWithValue("?", Microsoft.VisualBasic.Left(Codigoatulizaempresa, 4))
            .SelectCommand = oleDbcommand
            .Fill(oleDbDataSet)
            .Dispose()
        End With
        oleDbDataSet.AcceptChanges()
        oleDbDataTable = oleDbDataSet.Tables(0)
        oleDbDataSet.Dispose()
        oleDbConexao.Close()

        ' As in AtualizaEmpresa, the last matching row wins and an empty result leaves txtEmpresa
        ' unchanged.
        For Each dtRow In oleDbDataTable.Rows
            txtEmpresa.Text = dtRow("CodEmpresa").ToString & " - " & dtRow("Razao").ToString
        Next
    End Sub


    ''' <summary>
    ''' Selecting the whole RG on focus means the first keystroke replaces the old value instead of
    ''' appending to it.
    ''' </summary>
    Private Sub txtrg_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRg.GotFocus
        txtRg.SelectAll()
    End Sub


    ''' <summary>
    ''' Works out which of the ten equipment codes are marked. For each checked EquipamentoN box,
    ''' the first four characters of its text are parsed as the code, and the SalvaEquipamento flag
    ''' with that number is set to "S". A final pass turns every flag still empty into "N". The flag
    ''' a box sets depends on the code in its text, not on the box's position.
    ''' </summary>
    Private Sub VerificaEquipamentochicado()

        ' Clearing all ten flags first keeps "S" values from an earlier call from surviving after
        ' their boxes are unchecked.
        SalvaEquipamento1 = ""
        SalvaEquipamento2 = ""
        SalvaEquipamento3 = ""
        SalvaEquipamento4 = ""
        SalvaEquipamento5 = ""
        SalvaEquipamento6 = ""
        SalvaEquipamento7 = ""
        SalvaEquipamento8 = ""
        SalvaEquipamento9 = ""
        SalvaEquipamento10 = ""


        If Equipamento1.Checked = True Then
            ' CInt on the four-character prefix turns text like "0003 - Notebook" into 3; the
            ' literals 0001 to 0010 are just the integers 1 to 10. A prefix that is not numeric
            ' makes CInt throw. A code outside 1 to 10 sets no flag. CadastroEquipamento1 is only
            ' updated while its box is checked, so when the box is unchecked it keeps the value
            ' from an earlier call.
            CadastroEquipamento1 = CInt(Microsoft.VisualBasic.Left(Equipamento1.Text, 4))
            If CadastroEquipamento1 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento1 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento1 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento1 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento1 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento1 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento1 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento1 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento1 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento1 = 0010 Then
                SalvaEquipamento10 = "S"
            End If
        End If

        ' Same mapping for the second box. If two checked boxes carry the same code, they set the
        ' same flag to "S", and it stays a single "S".
        If Equipamento2.Checked = True Then
            CadastroEquipamento2 = CInt(Microsoft.VisualBasic.Left(Equipamento2.Text, 4))
            If CadastroEquipamento2 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento2 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento2 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento2 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento2 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento2 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento2 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento2 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento2 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento2 = 0010 Then
                SalvaEquipamento10 = "S"
            End If
        End If

        ' Same mapping for the third box, stored in CadastroEquipamento3.
        If Equipamento3.Checked = True Then
            CadastroEquipamento3 = CInt(Microsoft.VisualBasic.Left(Equipamento3.Text, 4))
            If CadastroEquipamento3 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento3 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento3 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento3 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento3 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento3 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento3 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento3 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento3 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento3 = 0010 Then
                SalvaEquipamento10 = "S"
            End If
        End If

        ' Same mapping for the fourth box, stored in CadastroEquipamento4.
        If Equipamento4.Checked = True Then
            CadastroEquipamento4 = CInt(Microsoft.VisualBasic.Left(Equipamento4.Text, 4))
            If CadastroEquipamento4 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento4 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento4 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento4 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento4 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento4 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento4 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento4 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento4 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento4 = 0010 Then
                SalvaEquipamento10 = "S"
            End If
        End If

        ' Same mapping for the fifth box, stored in CadastroEquipamento5.
        If Equipamento5.Checked = True Then
            CadastroEquipamento5 = CInt(Microsoft.VisualBasic.Left(Equipamento5.Text, 4))
            If CadastroEquipamento5 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento5 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento5 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento5 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento5 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento5 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento5 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento5 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento5 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento5 = 0010 Then
                SalvaEquipamento10 = "S"
            End If
        End If

        ' Same mapping for the sixth box, stored in CadastroEquipamento6.
        If Equipamento6.Checked = True Then
            CadastroEquipamento6 = CInt(Microsoft.VisualBasic.Left(Equipamento6.Text, 4))
            If CadastroEquipamento6 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento6 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento6 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento6 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento6 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento6 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento6 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento6 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento6 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento6 = 0010 Then
                SalvaEquipamento10 = "S"
            End If
        End If

        ' Same mapping for the seventh box, stored in CadastroEquipamento7.
        If Equipamento7.Checked = True Then
            CadastroEquipamento7 = CInt(Microsoft.VisualBasic.Left(Equipamento7.Text, 4))
            If CadastroEquipamento7 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento7 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento7 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento7 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento7 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento7 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento7 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento7 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento7 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento7 = 0010 Then
                SalvaEquipamento10 = "S"
            End If
        End If

        ' Same mapping for the eighth box, stored in CadastroEquipamento8.
        If Equipamento8.Checked = True Then
            CadastroEquipamento8 = CInt(Microsoft.VisualBasic.Left(Equipamento8.Text, 4))
            If CadastroEquipamento8 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento8 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento8 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento8 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento8 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento8 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento8 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento8 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento8 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento8 = 0010 Then
                SalvaEquipamento10 = "S"
            End If
        End If

        ' Same mapping for the ninth box, stored in CadastroEquipamento9.
        If Equipamento9.Checked = True Then
            CadastroEquipamento9 = CInt(Microsoft.VisualBasic.Left(Equipamento9.Text, 4))
            If CadastroEquipamento9 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento9 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento9 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento9 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento9 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento9 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento9 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento9 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento9 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento9 = 0010 Then
                SalvaEquipamento10 = "S"
            End If
        End If

        ' Same mapping for the tenth box, and the last source of "S" flags before the defaults
        ' below.
        If Equipamento10.Checked = True Then
            CadastroEquipamento10 = CInt(Microsoft.VisualBasic.Left(Equipamento10.Text, 4))
            If CadastroEquipamento10 = 0001 Then
                SalvaEquipamento1 = "S"
            End If
            If CadastroEquipamento10 = 0002 Then
                SalvaEquipamento2 = "S"
            End If
            If CadastroEquipamento10 = 0003 Then
                SalvaEquipamento3 = "S"
            End If
            If CadastroEquipamento10 = 0004 Then
                SalvaEquipamento4 = "S"
            End If
            If CadastroEquipamento10 = 0005 Then
                SalvaEquipamento5 = "S"
            End If
            If CadastroEquipamento10 = 0006 Then
                SalvaEquipamento6 = "S"
            End If
            If CadastroEquipamento10 = 0007 Then
                SalvaEquipamento7 = "S"
            End If
            If CadastroEquipamento10 = 0008 Then
                SalvaEquipamento8 = "S"
            End If
            If CadastroEquipamento10 = 0009 Then
                SalvaEquipamento9 = "S"
            End If
            If CadastroEquipamento10 = 0010 Then
                SalvaEquipamento10 = "S"

            End If
        End If
        ' A flag still empty here means no checked box carried that code. Defaulting each one to
        ' "N" leaves all ten flags as exactly "S" or "N" when the method returns. For example,
        ' with only boxes reading "0002 ..." and "0007 ..." checked, flags 2 and 7 are "S" and the
        ' other eight are "N".
        If SalvaEquipamento1 = "" Then
            SalvaEquipamento1 = "N"
        End If

        If SalvaEquipamento2 = "" Then
            SalvaEquipamento2 = "N"
        End If

        If SalvaEquipamento3 = "" Then
            SalvaEquipamento3 = "N"
        End If
        If SalvaEquipamento4 = "" Then
            SalvaEquipamento4 = "N"
        End If
        If SalvaEquipamento5 = "" Then
            SalvaEquipamento5 = "N"
        End If
        If SalvaEquipamento6 = "" Then
            SalvaEquipamento6 = "N"
        End If
        If SalvaEquipamento7 = "" Then
            SalvaEquipamento7 = "N"
        End If
        If SalvaEquipamento8 = "" Then
            SalvaEquipamento8 = "N"
        End If
        If SalvaEquipamento9 = "" Then
            SalvaEquipamento9 = "N"
        End If
        If SalvaEquipamento10 = "" Then
            SalvaEquipamento10 = "N"
        End If
    End Sub
    ''' <summary>
    ''' Empty handler: double-clicking a cell content does nothing.
    ''' </summary>
    Private Sub DataGridView1_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
End Class
