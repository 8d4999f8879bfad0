' Loads equipment records and access-scale records from the database into ten numbered rows of
' controls on the employee form, and keeps each row's access controls enabled or disabled to match
' that row's access-type choice. CarregaEquipamentos and CarregaEscalaAcesso each open an OleDb
' connection, fill a DataTable, close the connection in a Finally block, and only then write the
' rows into check boxes and combo boxes. CarregaValores gives the ten access-type combos the items
' that the selection handler tests against. When any access-type combo changes, one shared handler
' rewrites the state of all ten rows and then calls verificatick, which recomputes which controls
' are enabled. Controls that share a number suffix from 1 to 10 form one row and are always
' updated together.
Imports funcoes
Imports System.Data.OleDb
Imports Componentes
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every CAD_EQUIPAMENTO row and shows at most the first ten, each as a numbered check
    ''' box and as an item in cmbEquipamentos. Check box n and combo index n-1 come from the same
    ''' row. For example, 12 rows give ten visible boxes and ten combo items, 4 rows give boxes 1-4
    ''' and four items, and an empty table hides all boxes and leaves the combo empty.
    ''' </summary>
    Private Sub CarregaEquipamentos()
        Dim oConnection As OleDbConnection
        Dim bconsulta As Boolean = True
        Dim strSQL As String
        Dim StrConexao As String
        Dim oDataSet As DataSet
        Dim oDataAdapter As OleDbDataAdapter
        Dim oRow As DataRow
        Dim Table As DataTable
        Dim itens As Integer


        ' This loader always uses RetornaStrConexao, while CarregaEscalaAcesso chooses its
        ' connection string from BaseFirebird.
        StrConexao = RetornaStrConexao()

        oConnection = New OleDbConnection(StrConexao)
        ' Open is called before Try, so a failed open throws out of the method with nothing to
        ' close and no controls touched. Once the connection is open, the Finally block closes it
        ' even if Fill throws.
        oConnection.Open()
        Try

        oDataSet = New DataSet
        oDataAdapter = New OleDbDataAdapter

        ' Adiciona a Tabela ao DataSet
        With oDataAdapter
            ' The mapping renames the adapter's default "Table" result to CAD_EQUIPAMENTO. The
            ' code reads Tables(0) by index, so this name matters only to lookups by name.
            .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
            ' The ORDER BY decides which rows fill slots 1-10: the lowest NUMEROEQUIPAMENTO
            ' values, in the order the database sorts that column's type.
            strSQL = "Select * from CAD_EQUIPAMENTO order by NUMEROEQUIPAMENTO"
            Dim oCommand As New OleDbCommand(strSQL, oConnection)
            oCommand.CommandType = CommandType.Text
            .SelectCommand = oCommand
            ' Fill finds the connection already open and leaves it open, so closing it is the
            ' Finally block's job.
            .Fill(oDataSet)

            .Dispose()
        End With

        ' Marks the filled rows as Unchanged. The table is only read from here on.
        oDataSet.AcceptChanges()

        'Carrega dados em uma Datatable
        Table = oDataSet.Tables(0)
        ' Table still refers to the filled DataTable. The loop below reads it after the connection
        ' is closed, with no further database access.
        oDataSet.Dispose()
        Finally
            oConnection.Close()
        End Try

        itens = 1
        ' All ten boxes are hidden first so that a reload with fewer rows hides the extra slots.
        ' For example, if an earlier load showed 12 rows and this one returns 4, boxes 5-10 are
        ' hidden.
        checkEquipamento1.Visible = False
        checkEquipamento2.Visible = False
        checkEquipamento3.Visible = False
        checkEquipamento4.Visible = False
        checkEquipamento5.Visible = False
        checkEquipamento6.Visible = False
        checkEquipamento7.Visible = False
        checkEquipamento8.Visible = False
        checkEquipamento9.Visible = False
        checkEquipamento10.Visible = False

        ' Clearing first keeps repeated calls from adding duplicate items.
        cmbEquipamentos.Items.Clear()
        itens = 1
        ' itens numbers the rows from 1, and each If block below handles exactly one slot number.
        For Each oRow In Table.Rows

            If itens = 1 Then

                checkEquipamento1.Visible = True
                ' The check box shows the raw number, but the combo item pads it with
                ' Format(Val(...), "0000"). NumeroEquipamento 7 gives "7 - desc" on the box and
                ' "0007 - desc" in the combo. Val reads leading digits, so "12A" becomes "0012"
                ' and a non-numeric value becomes "0000". "0000" sets a minimum width, so 12345
                ' stays "12345".
                checkEquipamento1.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)

            End If
            If itens = 2 Then

                checkEquipamento2.Visible = True
                checkEquipamento2.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)
            End If

            If itens = 3 Then
                checkEquipamento3.Visible = True
                checkEquipamento3.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)
            End If

            If itens = 4 Then
                checkEquipamento4.Visible = True
                checkEquipamento4.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)
            End If

            If itens = 5 Then
                checkEquipamento5.Visible = True
                checkEquipamento5.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)
            End If

            If itens = 6 Then
                checkEquipamento6.Visible = True
                checkEquipamento6.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)
            End If

            If itens = 7 Then
                checkEquipamento7.Visible = True
                checkEquipamento7.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)
            End If

            If itens = 8 Then
                checkEquipamento8.Visible = True
                checkEquipamento8.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)
            End If

            If itens = 9 Then
                checkEquipamento9.Visible = True
                checkEquipamento9.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)
            End If

            ' Slot 10 is the last one. From the eleventh row on, no If matches and only the
            ' counter advances, so those rows appear in neither the boxes nor the combo.
            If itens = 10 Then
                checkEquipamento10.Visible = True
                checkEquipamento10.Text = oRow("NumeroEquipamento").ToString + " - " + oRow("Descricao").ToString
                cmbEquipamentos.Items.Add(Format(Val(oRow("NumeroEquipamento").ToString), "0000") + " - " + oRow("Descricao").ToString)
            End If

            itens = itens + 1

        Next

        ' Acesso_visible runs once the check boxes and combo are filled, including when the table
        ' was empty.
        Acesso_visible()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Each of the ten access-type combos gets the same three items in a fixed order: index 0
    ''' blank, 1 "Livre", 2 "Controlada". Clearing first keeps exactly three items after repeated
    ''' calls. The handlers compare Text with the "Controlada" literal, so these strings must stay
    ''' identical to the ones tested there.
    ''' </summary>
    Private Sub CarregaValores()

        cmbAcesso1.Items.Clear()
        cmbAcesso2.Items.Clear()
        cmbAcesso3.Items.Clear()
        cmbAcesso4.Items.Clear()
        cmbAcesso5.Items.Clear()
        cmbAcesso6.Items.Clear()
        cmbAcesso7.Items.Clear()
        cmbAcesso8.Items.Clear()
        cmbAcesso9.Items.Clear()
        cmbAcesso10.Items.Clear()

        cmbAcesso1.Items.Add("")
        cmbAcesso1.Items.Add("Livre")
        cmbAcesso1.Items.Add("Controlada")

        cmbAcesso2.Items.Add("")
        cmbAcesso2.Items.Add("Livre")
        cmbAcesso2.Items.Add("Controlada")

        cmbAcesso3.Items.Add("")
        cmbAcesso3.Items.Add("Livre")
        cmbAcesso3.Items.Add("Controlada")

        cmbAcesso4.Items.Add("")
        cmbAcesso4.Items.Add("Livre")
        cmbAcesso4.Items.Add("Controlada")

        cmbAcesso5.Items.Add("")
        cmbAcesso5.Items.Add("Livre")
        cmbAcesso5.Items.Add("Controlada")

        cmbAcesso6.Items.Add("")
        cmbAcesso6.Items.Add("Livre")
        cmbAcesso6.Items.Add("Controlada")

        cmbAcesso7.Items.Add("")
        cmbAcesso7.Items.Add("Livre")
        cmbAcesso7.Items.Add("Controlada")

        cmbAcesso8.Items.Add("")
        cmbAcesso8.Items.Add("Livre")
        cmbAcesso8.Items.Add("Controlada")

        cmbAcesso9.Items.Add("")
        cmbAcesso9.Items.Add("Livre")
        cmbAcesso9.Items.Add("Controlada")

        cmbAcesso10.Items.Add("")
        cmbAcesso10.Items.Add("Livre")
        cmbAcesso10.Items.Add("Controlada")

    End Sub
    ''' <summary>
    ''' Shared by all ten access-type combos. It ignores sender and recomputes every row on each
    ''' change, so picking a value in one combo also clears the scale text of every row whose type
    ''' is not "Controlada".
    ''' </summary>
    Private Sub txtacesso1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAcesso1.SelectedIndexChanged, cmbAcesso10.SelectedIndexChanged, cmbAcesso9.SelectedIndexChanged, cmbAcesso8.SelectedIndexChanged, cmbAcesso7.SelectedIndexChanged, cmbAcesso6.SelectedIndexChanged, cmbAcesso5.SelectedIndexChanged, cmbAcesso4.SelectedIndexChanged, cmbAcesso3.SelectedIndexChanged, cmbAcesso2.SelectedIndexChanged

        ' Only cmbAcesso1 is tested. While it is disabled, a change in any of the ten combos
        ' updates no row and skips verificatick.
        If cmbAcesso1.Enabled = False Then Exit Sub
        ' "Controlada" enables the quantity, ponto and access controls and ticks the access box. A
        ' CheckBox raises CheckedChanged only on a real change, so in row 1 this tick fires
        ' checkacesso1_CheckedChanged, which enables cmbEscalaAcesso1.
        If cmbAcesso1.Text = "Controlada" Then
            cmbQtdAcessos1.Enabled = True
            Checkponto1.Enabled = True
            checkacesso1.Enabled = True
            checkacesso1.Checked = True

        Else
            cmbQtdAcessos1.Enabled = True
            Checkponto1.Enabled = False
            checkacesso1.Enabled = False
            checkacesso1.Checked = False
            cmbEscalaAcesso1.Text = ""
        End If

        If cmbAcesso2.Text = "Controlada" Then
            cmbQtdAcessos2.Enabled = True
            Checkponto2.Enabled = True
            checkacesso2.Enabled = True
            checkacesso2.Checked = True
        Else
            cmbQtdAcessos2.Enabled = True
            Checkponto2.Enabled = False
            checkacesso2.Enabled = False
            checkacesso2.Checked = False
            cmbEscalaAcesso2.Text = ""
        End If

        If cmbAcesso3.Text = "Controlada" Then
            cmbQtdAcessos3.Enabled = True
            Checkponto3.Enabled = True
            checkacesso3.Enabled = True
            checkacesso3.Checked = True
        Else
            cmbQtdAcessos3.Enabled = True
            Checkponto3.Enabled = False
            checkacesso3.Enabled = False
            checkacesso3.Checked = False
            cmbEscalaAcesso3.Text = ""
        End If

        If cmbAcesso4.Text = "Controlada" Then
            cmbQtdAcessos4.Enabled = True
            Checkponto4.Enabled = True
            checkacesso4.Enabled = True
            checkacesso4.Checked = True
        Else
            cmbQtdAcessos4.Enabled = True
            Checkponto4.Enabled = False
            checkacesso4.Enabled = False
            checkacesso4.Checked = False
            cmbEscalaAcesso4.Text = ""
        End If

        If cmbAcesso5.Text = "Controlada" Then
            cmbQtdAcessos5.Enabled = True
            Checkponto5.Enabled = True
            checkacesso5.Enabled = True
            checkacesso5.Checked = True
        Else
            cmbQtdAcessos5.Enabled = True
            Checkponto5.Enabled = False
            checkacesso5.Enabled = False
            checkacesso5.Checked = False
            cmbEscalaAcesso5.Text = ""
        End If

        If cmbAcesso6.Text = "Controlada" Then
            cmbQtdAcessos6.Enabled = True
            Checkponto6.Enabled = True
            checkacesso6.Enabled = True
            checkacesso6.Checked = True
        Else
            cmbQtdAcessos6.Enabled = True
            Checkponto6.Enabled = False
            checkacesso6.Enabled = False
            checkacesso6.Checked = False
            cmbEscalaAcesso6.Text = ""
        End If

        If cmbAcesso7.Text = "Controlada" Then
            cmbQtdAcessos7.Enabled = True
            Checkponto7.Enabled = True
            checkacesso7.Enabled = True
            checkacesso7.Checked = True
        Else
            cmbQtdAcessos7.Enabled = True
            Checkponto7.Enabled = False
            checkacesso7.Enabled = False
            checkacesso7.Checked = False
            cmbEscalaAcesso7.Text = ""
        End If

        If cmbAcesso8.Text = "Controlada" Then
            cmbQtdAcessos8.Enabled = True
            Checkponto8.Enabled = True
            checkacesso8.Enabled = True
            checkacesso8.Checked = True
        Else
            cmbQtdAcessos8.Enabled = True
            Checkponto8.Enabled = False
            checkacesso8.Enabled = False
            checkacesso8.Checked = False
            cmbEscalaAcesso8.Text = ""
        End If

        ' Row 9 sets no Checkponto control in either branch. Only its quantity combo, access box
        ' and scale text change.
        If cmbAcesso9.Text = "Controlada" Then
            cmbQtdAcessos9.Enabled = True
            checkacesso9.Enabled = True
            checkacesso9.Checked = True
        Else
            cmbQtdAcessos9.Enabled = True
            checkacesso9.Enabled = False
            checkacesso9.Checked = False
            cmbEscalaAcesso9.Text = ""
        End If

        If cmbAcesso10.Text = "Controlada" Then
            cmbQtdAcessos10.Enabled = True
            Checkponto10.Enabled = True
            checkacesso10.Enabled = True
            checkacesso10.Checked = True
        Else
            cmbQtdAcessos10.Enabled = True
            Checkponto10.Enabled = False
            checkacesso10.Enabled = False
            checkacesso10.Checked = False
            cmbEscalaAcesso10.Text = ""
        End If

        ' verificatick runs after all ten rows are set, so it sees the new access-box states. For
        ' example, choosing "Controlada" in row 3 ticks checkacesso3 and verificatick enables
        ' cmbEscalaAcesso3. Choosing "Livre" unticks it, clears the text, and verificatick
        ' disables the combo.
        verificatick()
    End Sub
    ''' <summary>
    ''' Raised by any of the ten equipment check boxes. Every If/Else here has empty branches, so
    ''' ticking or unticking equipment leaves the other controls as they are.
    ''' </summary>
    Private Sub CheckEquipamento1_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkEquipamento10.CheckedChanged, checkEquipamento9.CheckedChanged, checkEquipamento8.CheckedChanged, checkEquipamento7.CheckedChanged, checkEquipamento6.CheckedChanged, checkEquipamento5.CheckedChanged, checkEquipamento4.CheckedChanged, checkEquipamento3.CheckedChanged, checkEquipamento2.CheckedChanged, checkEquipamento1.CheckedChanged
        If checkEquipamento1.Checked Then
        Else
        End If

        If checkEquipamento2.Checked Then
        Else
        End If

        If checkEquipamento3.Checked Then
        Else

        End If

        If checkEquipamento4.Checked Then

        Else


        End If

        If checkEquipamento5.Checked Then

        Else

        End If

        If checkEquipamento6.Checked Then

        Else

        End If

        If checkEquipamento7.Checked Then

        Else

        End If

        If checkEquipamento8.Checked Then

        Else

        End If

        If checkEquipamento9.Checked Then

        Else

        End If

        If checkEquipamento10.Checked Then

        Else

        End If

    End Sub
    ''' <summary>
    ''' Recomputes only the Enabled state of each row's access controls. It never changes texts or
    ''' checked states, so calling it again gives the same result. It works in two passes, and the
    ''' second pass has the last word on the scale combos.
    ''' </summary>
    Private Sub verificatick()

        ' These equipment tests have empty branches. The result depends only on the access-type
        ' texts and the access check boxes.
        If checkEquipamento1.Checked Then

        Else

        End If

        If checkEquipamento2.Checked Then

        Else


        End If

        If checkEquipamento3.Checked Then

        Else


        End If

        If checkEquipamento4.Checked Then

        Else

        End If

        If checkEquipamento5.Checked Then

        Else

        End If

        If checkEquipamento6.Checked Then

        Else

        End If

        If checkEquipamento7.Checked Then

        Else

        End If

        If checkEquipamento8.Checked Then

        Else

        End If

        If checkEquipamento9.Checked Then

        Else

        End If

        If checkEquipamento10.Checked Then

        Else

        End If

        ' First pass, keyed on the type text. "Controlada" enables quantity, scale, ponto and
        ' access. Anything else disables scale, ponto and access and keeps quantity enabled.
        If cmbAcesso1.Text = "Controlada" Then
            cmbQtdAcessos1.Enabled = True
            cmbEscalaAcesso1.Enabled = True
            Checkponto1.Enabled = True
            checkacesso1.Enabled = True

        Else
            cmbQtdAcessos1.Enabled = True
            cmbEscalaAcesso1.Enabled = False
            Checkponto1.Enabled = False
            checkacesso1.Enabled = False
        End If

        If cmbAcesso2.Text = "Controlada" Then
            cmbQtdAcessos2.Enabled = True
            cmbEscalaAcesso2.Enabled = True
            Checkponto2.Enabled = True
            checkacesso2.Enabled = True
        Else
            cmbQtdAcessos2.Enabled = True
            cmbEscalaAcesso2.Enabled = False
            Checkponto2.Enabled = False
            checkacesso2.Enabled = False
        End If

        If cmbAcesso3.Text = "Controlada" Then
            cmbQtdAcessos3.Enabled = True
            cmbEscalaAcesso3.Enabled = True
            Checkponto3.Enabled = True
            checkacesso3.Enabled = True
        Else
            cmbQtdAcessos3.Enabled = True
            cmbEscalaAcesso3.Enabled = False
            Checkponto3.Enabled = False
            checkacesso3.Enabled = False
        End If

        If cmbAcesso4.Text = "Controlada" Then
            cmbQtdAcessos4.Enabled = True
            cmbEscalaAcesso4.Enabled = True
            Checkponto4.Enabled = True
            checkacesso4.Enabled = True
        Else
            cmbQtdAcessos4.Enabled = True
            cmbEscalaAcesso4.Enabled = False
            Checkponto4.Enabled = False
            checkacesso4.Enabled = False
        End If

        If cmbAcesso5.Text = "Controlada" Then
            cmbQtdAcessos5.Enabled = True
            cmbEscalaAcesso5.Enabled = True
            Checkponto5.Enabled = True
            checkacesso5.Enabled = True
        Else
            cmbQtdAcessos5.Enabled = True
            cmbEscalaAcesso5.Enabled = False
            Checkponto5.Enabled = False
            checkacesso5.Enabled = False
        End If

        If cmbAcesso6.Text = "Controlada" Then
            cmbQtdAcessos6.Enabled = True
            cmbEscalaAcesso6.Enabled = True
            Checkponto6.Enabled = True
            checkacesso6.Enabled = True
        Else
            cmbQtdAcessos6.Enabled = True
            cmbEscalaAcesso6.Enabled = False
            Checkponto6.Enabled = False
            checkacesso6.Enabled = False
        End If

        If cmbAcesso7.Text = "Controlada" Then
            cmbQtdAcessos7.Enabled = True
            cmbEscalaAcesso7.Enabled = True
            Checkponto7.Enabled = True
            checkacesso7.Enabled = True
        Else
            cmbQtdAcessos7.Enabled = True
            cmbEscalaAcesso7.Enabled = False
            Checkponto7.Enabled = False
            checkacesso7.Enabled = False
        End If

        If cmbAcesso8.Text = "Controlada" Then
            cmbQtdAcessos8.Enabled = True
            cmbEscalaAcesso8.Enabled = True
            Checkponto8.Enabled = True
            checkacesso8.Enabled = True
        Else
            cmbQtdAcessos8.Enabled = True
            cmbEscalaAcesso8.Enabled = False
            Checkponto8.Enabled = False
            checkacesso8.Enabled = False
        End If

        ' Row 9 follows the same rule, with no Checkponto control involved.
        If cmbAcesso9.Text = "Controlada" Then
            cmbQtdAcessos9.Enabled = True
            cmbEscalaAcesso9.Enabled = True
            checkacesso9.Enabled = True
        Else
            cmbQtdAcessos9.Enabled = True
            cmbEscalaAcesso9.Enabled = False
            checkacesso9.Enabled = False
        End If

        If cmbAcesso10.Text = "Controlada" Then
            cmbQtdAcessos10.Enabled = True
            cmbEscalaAcesso10.Enabled = True
            Checkponto10.Enabled = True
            checkacesso10.Enabled = True
        Else
            cmbQtdAcessos10.Enabled = True
            cmbEscalaAcesso10.Enabled = False
            Checkponto10.Enabled = False
            checkacesso10.Enabled = False
        End If
        ' Second pass: the access box alone now decides whether each scale combo is enabled,
        ' overriding the first pass. For example, if row 1 is "Controlada" but the user unticks
        ' checkacesso1, the first pass enables cmbEscalaAcesso1 and this pass disables it again.
        If checkacesso1.Checked Then
            cmbEscalaAcesso1.Enabled = True
        Else
            cmbEscalaAcesso1.Enabled = False
        End If
        If checkacesso2.Checked Then
            cmbEscalaAcesso2.Enabled = True
        Else
            cmbEscalaAcesso2.Enabled = False
        End If
        If checkacesso3.Checked Then
            cmbEscalaAcesso3.Enabled = True
        Else
            cmbEscalaAcesso3.Enabled = False
        End If
        If checkacesso4.Checked Then
            cmbEscalaAcesso4.Enabled = True
        Else
            cmbEscalaAcesso4.Enabled = False
        End If
        If checkacesso5.Checked Then
            cmbEscalaAcesso5.Enabled = True
        Else
            cmbEscalaAcesso5.Enabled = False
        End If
        If checkacesso6.Checked Then
            cmbEscalaAcesso6.Enabled = True
        Else
            cmbEscalaAcesso6.Enabled = False
        End If
        If checkacesso7.Checked Then
            cmbEscalaAcesso7.Enabled = True
        Else
            cmbEscalaAcesso7.Enabled = False
        End If
        If checkacesso8.Checked Then
            cmbEscalaAcesso8.Enabled = True
        Else
            cmbEscalaAcesso8.Enabled = False
        End If
        If checkacesso9.Checked Then
            cmbEscalaAcesso9.Enabled = True
        Else
            cmbEscalaAcesso9.Enabled = False
        End If
        If checkacesso10.Checked Then
            cmbEscalaAcesso10.Enabled = True
        Else
            cmbEscalaAcesso10.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reads the CAD_ESCALADEACESSO rows whose CodEmpresa equals Empresa and fills all ten scale
    ''' combos with the same list.
    ''' </summary>
    Private Sub CarregaEscalaAcesso()
        Dim oConnection As OleDbConnection
        Dim bconsulta As Boolean = True
        Dim strSQL As String
        Dim StrConexao As String
        Dim oDataSet As DataSet
        Dim oDataAdapter As OleDbDataAdapter
        Dim oRow As DataRow
        Dim Table As DataTable


        ' BaseFirebird = 1 selects RetornaStrConexao. Any other value selects
        ' RetornaStrConexaoSAPEwin.
        If BaseFirebird = 1 Then
            StrConexao = RetornaStrConexao()
        Else
            StrConexao = RetornaStrConexaoSAPEwin()
        End If


        oConnection = New OleDbConnection(StrConexao)
        oConnection.Open()
        Try


        oDataSet = New DataSet
        oDataAdapter = New OleDbDataAdapter

        ' Adiciona a Tabela ao DataSet
        With oDataAdapter
            ' Tables(0) is read by index below, so the mapped table name is not used for lookup.
            .TableMappings.Add("Table", " CAD_ESCALADEACESSO")
            ' OleDb binds "?" placeholders by position, not by name. With one placeholder, the
            ' single parameter added below fills it.
            strSQL = "Select * from  CAD_ESCALADEACESSO where  CodEmpresa = ?"
            Dim oCommand As New OleDbCommand(strSQL, oConnection)
            oCommand.CommandType = CommandType.Text
            ' If(Empresa, "") passes an empty string in place of Nothing.
            oCommand.Parameters.AddWithValue("?", If(Empresa, ""))
            .SelectCommand = oCommand
            .Fill(oDataSet)

            .Dispose()
        End With

        oDataSet.AcceptChanges()


        'Carrega dados em uma Datatable
        Table = oDataSet.Tables(0)
        oDataSet.Dispose()
        Finally
            oConnection.Close()
        End Try


        ' Every combo is cleared and then gets a blank item at index 0, so records start at index
        ' 1. The query has no ORDER BY, so records appear in the order the database returns them.
        cmbEscalaAcesso1.Items.Clear()
        cmbEscalaAcesso2.Items.Clear()
        cmbEscalaAcesso3.Items.Clear()
        cmbEscalaAcesso4.Items.Clear()
        cmbEscalaAcesso5.Items.Clear()
        cmbEscalaAcesso6.Items.Clear()
        cmbEscalaAcesso7.Items.Clear()
        cmbEscalaAcesso8.Items.Clear()
        cmbEscalaAcesso9.Items.Clear()
        cmbEscalaAcesso10.Items.Clear()
        cmbEscalaAcesso1.Items.Add("")
        cmbEscalaAcesso2.Items.Add("")
        cmbEscalaAcesso3.Items.Add("")
        cmbEscalaAcesso4.Items.Add("")
        cmbEscalaAcesso5.Items.Add("")
        cmbEscalaAcesso6.Items.Add("")
        cmbEscalaAcesso7.Items.Add("")
        cmbEscalaAcesso8.Items.Add("")
        cmbEscalaAcesso9.Items.Add("")
        cmbEscalaAcesso10.Items.Add("")
        For Each oRow In Table.Rows

            ' Items read "Codigo - Descricao" with no padding: Codigo 3 gives "3 - <Descricao>".
            ' This differs from the zero-padded equipment combo. An empty result leaves each combo
            ' with only the blank item.
            cmbEscalaAcesso1.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)
            cmbEscalaAcesso2.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)
            cmbEscalaAcesso3.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)
            cmbEscalaAcesso4.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)
            cmbEscalaAcesso5.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)
            cmbEscalaAcesso6.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)
            cmbEscalaAcesso7.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)
            cmbEscalaAcesso8.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)
            cmbEscalaAcesso9.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)
            cmbEscalaAcesso10.Items.Add(oRow("Codigo").ToString + " - " + oRow("Descricao").ToString)

        Next

    End Sub

    ''' <summary>
    ''' Applies to row 1 only. Ticking enables cmbEscalaAcesso1 without picking a value, and
    ''' unticking disables it and clears its text. It also fires when the access-type handler sets
    ''' Checked in code.
    ''' </summary>
    Private Sub checkacesso1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles checkacesso1.CheckedChanged
        If checkacesso1.Checked Then
            cmbEscalaAcesso1.Enabled = True
        Else
            cmbEscalaAcesso1.Enabled = False
            cmbEscalaAcesso1.Text = ""
        End If
    End Sub

End Class
