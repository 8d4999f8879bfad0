''' <summary>
''' Lets the user pick a vehicle brand from a grid, filtered by the vehicle type chosen on
''' cad_visitas and by the typed search text. The grid reloads when the form opens, on every text
''' change and after a new brand is registered. A double-click stores the chosen row in retDado and
''' an "id - name" string in V_Marca, then closes the form.
''' </summary>
Public Class PesquisaMarcas

    Private Sub PesquisaMarcas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Carrega o dgv
        CarregarGrid()
    End Sub

    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged
        CarregarGrid()
    End Sub

    Private Sub dgvMarcas_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMarcas.CellDoubleClick

        If dgvMarcas.RowCount = 0 Then Exit Sub

        ' The table row is taken from the item bound to the grid row, so sorting does not matter.

        retDado = CType(dgvMarcas.CurrentRow.DataBoundItem, DataRowView).Row
        ' The id is zero-padded to three digits, so Id_Marca 7 with Marca "Ford" gives "007 -
        ' Ford".
        V_Marca = Format(Val(retDado("Id_Marca").ToString), "000") & " - " & retDado("Marca").ToString
        ' Clearing a non-empty box raises TextChanged, so the grid reloads once more before the
        ' form closes.
        txtpesquisa.Text = ""
        Me.Close() : Me.Dispose()


    End Sub

    Private Sub CarregarGrid()

        Dim x As Integer = 0

        ' Type indexes 1, 2 and 3 map to Tipo 3, 2 and 1. Any other index leaves x at 0, and the
        ' query then asks for Tipo = 0.
        If cad_visitas.txttipoveiculo.SelectedIndex = 1 Then
            x = 3
        ElseIf cad_visitas.txttipoveiculo.SelectedIndex = 2 Then
            x = 2
        ElseIf cad_visitas.txttipoveiculo.SelectedIndex = 3 Then
            x = 1
        End If

        'modificado para carrgar a marcas em funcao do tipo de veiculo
        If txtpesquisa.Text <> "" And x <> 0 Then
            ' Quotes are doubled so the typed text stays inside the SQL literal. When no type is
            ' chosen, the name filter is dropped as well.
            sql = "Select Id_Marca, Tipo, Marca from Marcas where Marca CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' and Tipo = " & x & " order by Marca"
        Else
            sql = "Select Id_Marca, Tipo, Marca from Marcas where Tipo = " & x & " order by Marca"
        End If
        dgvMarcas.DataSource = BD.retTabela(sql)

        ' Columns are addressed by position, so they must follow the Id_Marca, Tipo, Marca order
        ' of the SELECT.
        dgvMarcas.Columns(2).Width = 400

        dgvMarcas.Columns(0).HeaderText = ""
        dgvMarcas.Columns(1).HeaderText = ""
        dgvMarcas.Columns(2).HeaderText = "Marca"


        dgvMarcas.Columns(0).Visible = False
        dgvMarcas.Columns(1).Visible = False

    End Sub

    Private Sub btn_novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_novo.Click
        '22-10-09
        Cad_Marcas.ShowDialog()
        ' ShowDialog blocks until the brand dialog closes, so this reload shows any brand added
        ' there.
        CarregarGrid()
    End Sub
End Class
