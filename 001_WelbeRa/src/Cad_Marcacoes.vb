''' <summary>
''' Supports entering a manual punch record for an employee and a piece of equipment. On load, two
''' combo boxes are filled from Cad_Funcionarios and Cad_Equipamento, and the date and time boxes
''' are stamped. Picking a name looks up its badge, and picking an equipment description looks up
''' its number. Button1 checks that the fields are filled and builds an INSERT into Coleta, which it
''' hands to Controlaacesso. Button2 clears the entry fields.
''' </summary>
Public Class Cad_Marcacoes


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' The four checks run in order, and the first empty field gets focus and stops the save.
        ' Date and hour are not checked because load fills them.
        If txtcracha.Text = "" Then
            MsgBox("Preencha todos os Campos", vbInformation, "Antenção")
            txtcracha.Focus()
            Exit Sub
        End If


        If txtequipamento.Text = "" Then
            MsgBox("Preencha todos os Campos", vbInformation, "Antenção")
            txtequipamento.Focus()
            Exit Sub
        End If

        If txtnumeroequipamento.Text = "" Then
            MsgBox("Preencha todos os Campos", vbInformation, "Antenção")
            txtnumeroequipamento.Focus()
            Exit Sub
        End If

        If txtnome.Text = "" Then
            MsgBox("Preencha todos os Campos", vbInformation, "Antenção")
            txtnome.Focus()
            Exit Sub
        End If

        Dim sql As String


        sql = ""
        ' The column list order must match the VALUES order below. Equipamento receives
        ' txtnumeroequipamento, not the description chosen in txtequipamento.
        sql = sql & " INSERT INTO Coleta("
        sql = sql & "CodigoCracha,"
        sql = sql & " Dia,"
        sql = sql & " Hora,"
        sql = sql & " Equipamento)"

        ' The badge is padded to sixteen digits, so "123" becomes "0000000000000123". Val reads
        ' only leading digits, so "12ab" stores as 12. The other values have single quotes doubled
        ' so they stay inside their SQL literals.
        sql = sql & " VALUES ('" & Format(Val(txtcracha.Text), "0000000000000000") & "',"
        sql = sql & " '" & Replace(txtdata.Text, "'", "''") & "',"
        sql = sql & " '" & Replace(txthora.Text, "'", "''") & "',"
        sql = sql & " '" & Replace(txtnumeroequipamento.Text, "'", "''") & "')   "


        Controlaacesso(sql)

        MsgBox("Marcação Gerada Com Sucesso", vbInformation, "Sucesso")
        ' Date and hour are left as they are, so consecutive entries reuse them.
        txtcracha.Text = ""
        txtequipamento.Text = ""
        txtnumeroequipamento.Text = ""
        txtnome.Text = ""

    End Sub

    Private Sub Cad_Marcacoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FecharBanco runs before AbrirBanco, and both run before the combo boxes are loaded.
        FecharBanco()
        AbrirBanco()

        txtdata.Text = Today.ToShortDateString
        CarregaFuncionario()
        CarregaEquipamento()

        TimerDataeHora.Start()

        ' The hour is captured once here, after TimerDataeHora is started.
        txthora.Text = Now.ToLongTimeString


    End Sub

    Private Sub CarregaFuncionario()

        Dim conn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim tb As DataTable
        Dim dr As DataRow
        Dim cmd As OleDb.OleDbCommand

        Dim sql As String

        Dim RetornaStr As String

        ' Each lookup opens its own OleDb connection from funcoes.RetornaStrConexao. It fills a
        ' DataSet, keeps its first table, and closes the connection before reading rows, so the
        ' loop works on detached data.
        RetornaStr = funcoes.RetornaStrConexao()


        conn = New OleDb.OleDbConnection(RetornaStr)
        conn.Open()
        ds = New DataSet
        da = New OleDb.OleDbDataAdapter

        With da
            .TableMappings.Add("Table", "Cad_Funcionarios")

            ' Rows whose Nome equals this literal are left out of the name list.
            sql = "Select * from Cad_Funcionarios where Nome <> 'sasasasa'"
            cmd = New OleDb.OleDbCommand(sql, conn)

            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        tb = ds.Tables(0)
        ds.Dispose()

        conn.Close()

        ' The list is emptied before refilling. BeginUpdate and EndUpdate hold off redrawing until
        ' every name is added.
        txtnome.Text = ""
        txtnome.Items.Clear()

        txtnome.BeginUpdate()

        For Each dr In tb.Rows
            txtnome.Items.Add(dr.Item("Nome").ToString)

            ' This uses the same sixteen-digit padding that the insert uses for the badge.
            Cracha = Format(Val(dr.Item("Cracha").ToString), "0000000000000000")
        Next

        txtnome.EndUpdate()

    End Sub

    Private Sub txtnome_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnome.SelectedIndexChanged

        Dim conn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim tb As DataTable
        Dim dr As DataRow
        Dim cmd As OleDb.OleDbCommand

        Dim sql As String

        Dim RetornaStr As String

        RetornaStr = funcoes.RetornaStrConexao()


        conn = New OleDb.OleDbConnection(RetornaStr)
        conn.Open()
        ds = New DataSet
        da = New OleDb.OleDbDataAdapter

        With da
            .TableMappings.Add("Table", "Cad_Funcionarios")

            ' OleDb binds "?" by position, so the single AddWithValue supplies the exact name
            ' text.
            sql = "Select * from Cad_Funcionarios where Nome = ?"
            cmd = New OleDb.OleDbCommand(sql, conn)
            cmd.Parameters.AddWithValue("?", txtnome.Text)

            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        tb = ds.Tables(0)
        ds.Dispose()

        conn.Close()


        ' If several employees share the name, the last row's badge remains. If none match,
        ' txtcracha keeps its previous value.
        For Each dr In tb.Rows
            txtcracha.Text = Format(Val(dr.Item("Cracha").ToString), "0000000000000000")

        Next

    End Sub
    Private Sub CarregaEquipamento()

        Dim conn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim tb As DataTable
        Dim dr As DataRow
        Dim cmd As OleDb.OleDbCommand

        Dim sql As String

        Dim RetornaStr As String

        RetornaStr = funcoes.RetornaStrConexao()


        conn = New OleDb.OleDbConnection(RetornaStr)
        conn.Open()
        ds = New DataSet
        da = New OleDb.OleDbDataAdapter

        With da
            .TableMappings.Add("Table", "Cad_Equipamento")

            ' Rows whose Descricao equals this literal are left out of the equipment list.
            sql = "Select * from Cad_Equipamento where Descricao <> 'sasasasa'"
            cmd = New OleDb.OleDbCommand(sql, conn)

            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        tb = ds.Tables(0)
        ds.Dispose()

        conn.Close()

        ' Items are appended without clearing, and the list is only loaded once from the Load
        ' handler.
        For Each dr In tb.Rows
            txtequipamento.Items.Add(dr.Item("Descricao").ToString)
        Next

    End Sub

    Private Sub txtequipamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtequipamento.SelectedIndexChanged

        Dim conn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim tb As DataTable
        Dim dr As DataRow
        Dim cmd As OleDb.OleDbCommand

        Dim sql As String

        Dim RetornaStr As String

        RetornaStr = funcoes.RetornaStrConexao()


        conn = New OleDb.OleDbConnection(RetornaStr)
        conn.Open()
        ds = New DataSet
        da = New OleDb.OleDbDataAdapter

        With da
            .TableMappings.Add("Table", "Cad_Equipamento")

            ' The lookup is an exact match on the description shown in the combo box.
            sql = "Select * from Cad_Equipamento where Descricao = ?"
            cmd = New OleDb.OleDbCommand(sql, conn)
            cmd.Parameters.AddWithValue("?", txtequipamento.Text)

            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With

        ds.AcceptChanges()
        tb = ds.Tables(0)
        ds.Dispose()

        conn.Close()

        For Each dr In tb.Rows
            ' The number is copied as stored, without padding, and becomes the Equipamento value
            ' of the insert.
            txtnumeroequipamento.Text = dr.Item("NumeroEquipamento").ToString

        Next


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The same four fields are cleared as after a save, while date and hour stay.
        txtcracha.Text = ""
        txtequipamento.Text = ""
        txtnumeroequipamento.Text = ""
        txtnome.Text = ""
    End Sub
End Class
