''' <summary>
''' Lists the employees marked as receiving visits (RECEBEVISITAS = 'S') and lets the user pick one.
''' On load and after each keystroke, a query is built in the shared sql variable, and
''' BD.retTabela's result is bound to the grid. The filter combo chooses whether typed text matches
''' NOME or CODIGO. A double-click stores the chosen DataRow in funcoes.retDado and closes the form,
''' so the caller reads the selection after the form closes.
''' </summary>
Public Class PesquisaVisitado
    Private Sub PesquisaVisitado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 makes later searches match on NOME.
        Me.txtfiltro.SelectedIndex = 0
        sql = "select CODIGO,NOME from CAD_FUNCIONARIOS where RECEBEVISITAS = 'S' order by CODIGO"
        Me.DataGridView1.DataSource = BD.retTabela(sql)
        Me.DataGridView1.Columns(0).Width = 80
        Me.DataGridView1.Columns(1).Width = 310
        Me.DataGridView1.Columns(0).HeaderText = "Código"
        Me.DataGridView1.Columns(1).HeaderText = "Nome"
    End Sub

    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged
        ' Doubling quotes keeps the term inside the SQL literal, so O'Neil becomes O''Neil.
        Dim termo As String = Me.txtpesquisa.Text.Replace("'", "''")
        If Me.txtfiltro.SelectedIndex = 0 Then
            sql = "select CODIGO,NOME from CAD_FUNCIONARIOS where RECEBEVISITAS = 'S' and NOME CONTAINING '" & termo & "'"
        Else
            sql = "select CODIGO,NOME from CAD_FUNCIONARIOS where RECEBEVISITAS = 'S' and CODIGO CONTAINING '" & termo & "'"

        End If
        ' Rebinding replaces the columns, so widths and headers must be reapplied after every
        ' search.
        Me.DataGridView1.DataSource = BD.retTabela(sql)
        Me.DataGridView1.Columns(0).Width = 80
        Me.DataGridView1.Columns(1).Width = 310
        Me.DataGridView1.Columns(0).HeaderText = "Código"
        Me.DataGridView1.Columns(1).HeaderText = "Nome"

    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' With no rows, CurrentRow has nothing to read, so no selection is returned.
        If Me.DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        ' The record is taken from the grid row's bound item, so a sorted grid still returns
        ' the row that was clicked.
        funcoes.retDado = CType(Me.DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        Me.Close()

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
