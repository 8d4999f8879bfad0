''' <summary>
''' Lets the user pick a vehicle model from a grid, narrowed by the vehicle type and brand chosen on
''' cad_visitas and by the typed search text, through a join with Marcas. The grid reloads when the
''' form opens, on each text change and after a new model is registered. A double-click stores the
''' row in retDado, puts an "id - name" string in V_Modelo and closes the form.
''' </summary>
Public Class PesquisaModelos

    Private Sub PesquisaModelos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregarGrid()

    End Sub
    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged
        CarregarGrid()
    End Sub

    Private Sub dgvModelos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvModelos.CellDoubleClick
        If dgvModelos.RowCount = 0 Then Exit Sub

        ' The table row is taken from the item bound to the current grid row.

        retDado = CType(dgvModelos.CurrentRow.DataBoundItem, DataRowView).Row
        ' The id is padded to four digits, so Id_Modelo 42 with Modelo "Gol" gives "0042 - Gol".
        V_Modelo = Format(Val(retDado("Id_Modelo").ToString), "0000") & " - " & retDado("Modelo").ToString
        ' Clearing a non-empty box fires TextChanged, which reloads the grid once more before the
        ' form closes.
        txtpesquisa.Text = ""
        Me.Close() : Me.Dispose()


    End Sub

    Private Sub CarregarGrid()

        Dim x As Integer = 0
        Dim xx As Integer = 0

        ' This uses the same index-to-Tipo mapping as the brand search: 1 gives 3, 2 gives 2, 3
        ' gives 1, and anything else gives 0.
        If cad_visitas.txttipoveiculo.SelectedIndex = 1 Then
            x = 3
        ElseIf cad_visitas.txttipoveiculo.SelectedIndex = 2 Then
            x = 2
        ElseIf cad_visitas.txttipoveiculo.SelectedIndex = 3 Then
            x = 1
        End If

        If cad_visitas.cmbMarca.SelectedIndex <> -1 Then
            ' The brand text is read as starting with a three-digit id, the layout PesquisaMarcas
            ' builds for V_Marca, so "007 - Ford" yields 7. When no brand is selected, xx stays 0.
            xx = cad_visitas.cmbMarca.Text.Substring(0, 3)
        End If

        'modificado para carrgar a marcas em funcao do tipo de veiculo
        If txtpesquisa.Text = "" Then

            ' Four queries cover each combination of brand filter (xx non-zero) and name filter
            ' (non-empty text). Every one of them keeps Marcas.Tipo = x.
            If xx <> 0 Then
                sql = "Select Modelos.Id_Modelo, Modelos.Id_Marca, Modelos.Modelo from Modelos inner join Marcas on Modelos.Id_Marca = Marcas.Id_Marca" & _
                " where Modelos.Id_Marca = " & xx & " and Marcas.Tipo = " & x & " order by Modelos.Modelo"

            Else
                sql = "Select Modelos.Id_Modelo, Modelos.Id_Marca, Modelos.Modelo from Modelos inner join Marcas on Modelos.Id_Marca = Marcas.Id_Marca" & _
                " where Marcas.Tipo = " & x & " order by Modelos.Modelo"

            End If


        Else

            If xx <> 0 Then
                sql = "Select Modelos.Id_Modelo, Modelos.Id_Marca, Modelos.Modelo" & _
               " from Modelos inner join Marcas on Modelos.Id_Marca = Marcas.Id_Marca" & _
               " where Modelos.Id_Marca = " & xx & " and Marcas.Tipo = " & x & " and Modelos.Modelo Containing '" & txtpesquisa.Text.Replace("'", "''") & "' order by Modelos.Modelo"


            Else
                sql = "Select Modelos.Id_Modelo, Modelos.Id_Marca, Modelos.Modelo" & _
                " from Modelos inner join Marcas on Modelos.Id_Marca = Marcas.Id_Marca" & _
                " where Marcas.Tipo = " & x & " and Modelos.Modelo Containing '" & txtpesquisa.Text.Replace("'", "''") & "' order by Modelos.Modelo"

            End If
        End If

        ' The whole statement is upper-cased before it runs, search text included.
        dgvModelos.DataSource = BD.retTabela(sql.ToUpper)

        ' Positional indexes follow the Id_Modelo, Id_Marca, Modelo order shared by every SELECT
        ' above.
        dgvModelos.Columns(2).Width = 400


        dgvModelos.Columns(0).HeaderText = ""
        dgvModelos.Columns(1).HeaderText = ""
        dgvModelos.Columns(2).HeaderText = "Modelo"

        dgvModelos.Columns(0).Visible = False
        dgvModelos.Columns(1).Visible = False

    End Sub

    Private Sub btn_novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_novo.Click
        '22-10-09
        Cad_Modelos.ShowDialog()
        ' ShowDialog blocks until the model dialog closes, so this reload picks up any model added
        ' there.
        CarregarGrid()
    End Sub
End Class
