''' <summary>
''' Visitor search pop-up: each edit of txtbusca queries Cad_Visitantes by name into
''' DataGridVisitante, and picking a row fills the cad_visitas form. Selecting or double-clicking a
''' row copies that row's fields into cad_visitas, loads the photo for the zero-padded code and
''' clears the badge and visited fields. The shared sql and retDado variables, declared outside this
''' class, carry the query text and the chosen row. The selection handler then resets txtbusca,
''' which runs the search handler again and hides the results.
''' </summary>
Public Class frm_Pesquisa_visita

    Private Sub txtbusca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbusca.TextChanged
        ' The placeholder text and an empty box both hide the results without querying.
        If txtbusca.Text = "Busca Visitante" Or txtbusca.Text = "" Then
            GroupBusca.Visible = False
        Else
            GroupBusca.Visible = True
            ' CONTAINING matches the typed text anywhere in Nome, and each ' is doubled to '' so a
            ' quote in the typed text stays inside the SQL literal.
            sql = "select Codigo,Nome,Rg,Empresa,ASERVICO,Telefone,Telefone2 from Cad_Visitantes where Nome CONTAINING '" & txtbusca.Text.Replace("'", "''") & "'"
            DataGridVisitante.DataSource = retTabela(sql)
            ' Column indexes follow the SELECT order (Codigo, Nome, Rg, Empresa, ASERVICO, ...), so
            ' reordering that list breaks these lines.
            DataGridVisitante.Columns.Item(0).Width = 0
            DataGridVisitante.Columns.Item(1).Width = 120
            DataGridVisitante.Columns.Item(2).Width = 90
            DataGridVisitante.Columns.Item(3).Width = 120
            DataGridVisitante.Columns.Item(4).Width = 0



            DataGridVisitante.Columns.Item(0).HeaderText = ""
            DataGridVisitante.Columns.Item(1).HeaderText = "Nome"
            DataGridVisitante.Columns.Item(2).HeaderText = "Documento"
            DataGridVisitante.Columns.Item(3).HeaderText = "Empresa"
            DataGridVisitante.Columns.Item(4).HeaderText = "Empresa"


            ' Codigo and ASERVICO are hidden but stay in the bound DataTable, so the row handlers
            ' can still read them.
            DataGridVisitante.Columns.Item(0).Visible = False
            DataGridVisitante.Columns.Item(4).Visible = False
        End If
        ' This runs in both branches, so every edit resets cad_visitas.FotoFuncionario to the
        ' image MostrarFotoVisitas returns for "000000".
        cad_visitas.FotoFuncionario.Image = MostrarFotoVisitas("000000")

    End Sub

    Private Sub DataGridVisitante_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridVisitante.CellContentClick

    End Sub

 
    Private Sub DataGridVisitante_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridVisitante.CellDoubleClick
        ' An empty grid has no current row to read.
        If DataGridVisitante.RowCount = 0 Then
            Exit Sub
        End If

        ' The DataTable row is taken from the current grid row's bound item, so it matches even
        ' when the grid is sorted.
        retDado = CType(DataGridVisitante.CurrentRow.DataBoundItem, DataRowView).Row

        cad_visitas.txtcodigo.Text = retDado("Codigo").ToString
        cad_visitas.txtnome.Text = retDado("Nome").ToString
        cad_visitas.txtempresa.Text = retDado("Empresa").ToString
        cad_visitas.txtdocumento.Text = retDado("Rg").ToString
        cad_visitas.txtempresaservico.Text = retDado("ASERVICO").ToString
        cad_visitas.txtTelefone.Text = retDado("Telefone").ToString
        cad_visitas.txtTelefone2.Text = retDado("Telefone2").ToString
        Dim cod As String
        ' Val reads the leading number and Format pads it to eight digits, so "123" becomes
        ' "00000123" and non-numeric text becomes "00000000".
        cod = Format(Val(cad_visitas.txtcodigo.Text), "00000000")
        cad_visitas.FotoFuncionario.Image = MostrarFotoFuncVis(cod)
        cad_visitas.PictureBox1.Image = MostrarFotoFuncVis(cod)
        ' Puts cad_visitas's own search box back to its placeholder text and blanks the badge and
        ' visited fields for the newly chosen visitor.
        cad_visitas.txtbusca.Text = "Busca Visitante"
        cad_visitas.txtcracha.Text = ""
        cad_visitas.txtvisitado.Text = ""
    End Sub

    Private Sub DataGridVisitante_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridVisitante.SelectionChanged
        If DataGridVisitante.RowCount = 0 Then
            Exit Sub
        End If

        retDado = CType(DataGridVisitante.CurrentRow.DataBoundItem, DataRowView).Row

        cad_visitas.txtcodigo.Text = retDado("Codigo").ToString
        cad_visitas.txtnome.Text = retDado("Nome").ToString
        cad_visitas.txtempresa.Text = retDado("Empresa").ToString
        cad_visitas.txtdocumento.Text = retDado("Rg").ToString
        cad_visitas.txtempresaservico.Text = retDado("ASERVICO").ToString
        cad_visitas.txtTelefone.Text = retDado("Telefone").ToString
        cad_visitas.txtTelefone2.Text = retDado("Telefone2").ToString
        Dim cod As String
        cod = Format(Val(cad_visitas.txtcodigo.Text), "00000000")
        cad_visitas.FotoFuncionario.Image = MostrarFotoFuncVis(cod)
        cad_visitas.PictureBox1.Image = MostrarFotoFuncVis(cod)
        cad_visitas.txtbusca.Text = "Busca Visitante"
        cad_visitas.txtcracha.Text = ""
        cad_visitas.txtvisitado.Text = ""
        ' Setting this text raises txtbusca_TextChanged, which hides GroupBusca and reassigns
        ' cad_visitas.FotoFuncionario after the photo set above.
        txtbusca.Text = "Busca Visitante"
    End Sub
End Class
