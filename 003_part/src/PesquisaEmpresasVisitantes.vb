''' <summary>
''' Lets the user find a visitor company in CAD_EMPRESAS_VISITANTES and hands the chosen code and
''' name back to the form that opened this one. There are two layouts. When Condominio is "S" and
''' confirma is 8, the grid shows code, name, room, floor, a hidden Obs column and extension;
''' otherwise it shows only code and name. Loading, typing in txtpesquisa and returning from the
''' new-company dialog all rebuild the shared sql variable, rebind the grid through BD.retTabela,
''' and then reapply widths and headers. The opener must set formOrigemEmpVis first, since the
''' double-click reads it to pick the target text box.
''' </summary>
Public Class PesquisaEmpresasVisitantes

    Private Sub PesquisaEmpresas_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Index 0 is the name filter, which both layouts use as their starting search.
        txtfiltro.SelectedIndex = 0

        ' In the six-column layout, widths and headers are set by position, so they depend on the
        ' select list keeping CODEMPRESA, RAZAO, Sala, Andar, Obs, ramal in this order.
        If Condominio = "S" And confirma = "8" Then
            sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS_VISITANTES  order by CODEMPRESA"
            DataGridView1.DataSource = BD.retTabela(sql)
            DataGridView1.Columns(0).Width = 40
            DataGridView1.Columns(1).Width = 260
            DataGridView1.Columns(2).Width = 50
            DataGridView1.Columns(3).Width = 50
            DataGridView1.Columns(4).Width = 50
            DataGridView1.Columns(5).Width = 50


            DataGridView1.Columns(0).HeaderText = "Código"
            DataGridView1.Columns(1).HeaderText = "Razão"
            DataGridView1.Columns(2).HeaderText = "Sala"
            DataGridView1.Columns(3).HeaderText = "Andar"
            DataGridView1.Columns(4).HeaderText = ""
            DataGridView1.Columns(5).HeaderText = "Ramal"

            ' Obs stays in the bound table for the selected row but is not shown.
            DataGridView1.Columns(4).Visible = False

        ElseIf EmpresaCadastrada = 1 Or EmpresaCadastrada = 2 Or confirma = 7 Then
            txtfiltro.SelectedIndex = 0
            sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS_Visitantes order by CODEMPRESA"
            DataGridView1.DataSource = BD.retTabela(sql)
            DataGridView1.Columns(0).Width = 70
            DataGridView1.Columns(1).Width = 380

            DataGridView1.Columns(0).HeaderText = "Código"
            DataGridView1.Columns(1).HeaderText = "Razão"

        End If

        ' Carrega runs the filtered query with the current search text and replaces the grid
        ' source set above; when neither condition above holds, its two-column branch still fills
        ' the grid.
        Carrega()
    End Sub


    Private Sub txtpesquisa_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtpesquisa.TextChanged
        If Condominio = "S" And confirma = 8 Then
            If txtfiltro.SelectedIndex = 0 Then
                ' The name filter matches the text anywhere in RAZAO; each single quote is doubled
                ' so that a name such as D'Ávila stays inside the SQL literal.
                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS_VISITANTES where  RAZAO like '%" & txtpesquisa.Text.Replace("'", "''") & "%'"
            ElseIf txtfiltro.SelectedIndex = 1 Then
                ' With only a leading %, this matches codes that end in the typed text: typing 5
                ' finds 5, 15 and 105 but not 51.
                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS_VISITANTES where  CODEMPRESA like '%" & txtpesquisa.Text.Replace("'", "''") & "' "
            ElseIf txtfiltro.SelectedIndex = 2 Then
                ' The room filter works the same way, matching Sala values that end with the typed
                ' text.
                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS_VISITANTES where Sala like '%" & txtpesquisa.Text.Replace("'", "''") & "'"
            End If
            DataGridView1.DataSource = BD.retTabela(sql)
            DataGridView1.Columns(0).Width = 40
            DataGridView1.Columns(1).Width = 260
            DataGridView1.Columns(2).Width = 50
            DataGridView1.Columns(3).Width = 50
            DataGridView1.Columns(4).Width = 50
            DataGridView1.Columns(5).Width = 50


            DataGridView1.Columns(0).HeaderText = "Código"
            DataGridView1.Columns(1).HeaderText = "Razão"
            DataGridView1.Columns(2).HeaderText = "Sala"
            DataGridView1.Columns(3).HeaderText = "Andar"
            DataGridView1.Columns(4).HeaderText = ""
            DataGridView1.Columns(5).HeaderText = "Ramal"

            DataGridView1.Columns(4).Visible = False

        Else
            If txtfiltro.SelectedIndex = 0 Then
                ' CONTAINING matches the text anywhere in the column; index 0 searches by name,
                ' and any other index searches by code.
                sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS_VISITANTES where  RAZAO CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
            Else
                sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS_VISITANTES where  CODEMPRESA CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
            End If
            DataGridView1.DataSource = BD.retTabela(sql)
            DataGridView1.Columns(0).Width = 70
            DataGridView1.Columns(1).Width = 380

            DataGridView1.Columns(0).HeaderText = "Código"
            DataGridView1.Columns(1).HeaderText = "Razão"
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the current filter and search text; it runs after load and after the
    ''' new-company dialog closes.
    ''' </summary>
    Private Sub Carrega()
        If Condominio = "S" And confirma = 8 Then
            If txtfiltro.SelectedIndex = 0 Or txtfiltro.SelectedIndex = 2 Then
                ' With the name or room filter, one query keeps rows whose RAZAO contains the text
                ' or whose Sala contains it anywhere, unlike the typing handler, which matches
                ' rooms by ending only.
                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS_VISITANTES where  RAZAO CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' or Sala like '%" & txtpesquisa.Text.Replace("'", "''") & "%'"
            Else
                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS_VISITANTES where  CODEMPRESA CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
            End If
            DataGridView1.DataSource = BD.retTabela(sql)
            DataGridView1.Columns(0).Width = 40
            DataGridView1.Columns(1).Width = 260
            DataGridView1.Columns(2).Width = 50
            DataGridView1.Columns(3).Width = 50
            DataGridView1.Columns(4).Width = 50
            DataGridView1.Columns(5).Width = 50


            DataGridView1.Columns(0).HeaderText = "Código"
            DataGridView1.Columns(1).HeaderText = "Razão"
            DataGridView1.Columns(2).HeaderText = "Sala"
            DataGridView1.Columns(3).HeaderText = "Andar"
            DataGridView1.Columns(4).HeaderText = ""
            DataGridView1.Columns(5).HeaderText = "Ramal"

            DataGridView1.Columns(4).Visible = False

        Else
            If txtfiltro.SelectedIndex = 0 Then
                sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS_VISITANTES where  RAZAO CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
            Else
                sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS_VISITANTES where  CODEMPRESA CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
            End If

            DataGridView1.DataSource = BD.retTabela(sql)
            DataGridView1.Columns(0).Width = 70
            DataGridView1.Columns(1).Width = 380

            DataGridView1.Columns(0).HeaderText = "Código"
            DataGridView1.Columns(1).HeaderText = "Razão"
        End If
    End Sub

    Private Sub btn_novo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_novo.Click
        EmprVisitDinamico = "Sim"
        Funcao = "Novo"
        ' ShowDialog blocks until the dialog closes, so the reload below sees anything saved
        ' there.
        Cad_Empresasvisitantes.ShowDialog()
        Carrega()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' An empty grid has no current row to read.
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If

        ' The chosen row is read from the grid row's bound item, so it does not depend on grid order
        ' matching table order.

        retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row

        ' The opener's marker picks the text box that receives "code - name"; code 12 with name
        ' Acme is written as "12 - Acme". An unmatched marker writes nothing, but the form still
        ' closes.
        If formOrigemEmpVis = "cadvisitanteEmpresa" Then
            Cad_Visitantes.txtempresa.Text = retDado.Item("CODEMPRESA").ToString & " - " & retDado.Item("RAZAO").ToString
        ElseIf formOrigemEmpVis = "cadvisitanteAServico" Then
            Cad_Visitantes.txtempresaaservico.Text = retDado.Item("CODEMPRESA").ToString & " - " & retDado.Item("RAZAO").ToString
        ElseIf formOrigemEmpVis = "cadvisitaAServico" Then
            cad_visitas.txtempresaservico.Text = retDado.Item("CODEMPRESA").ToString & " - " & retDado.Item("RAZAO").ToString
        End If

        ' Cleared so that a later opening without a fresh marker does not write into the previous
        ' caller's field.
        formOrigemEmpVis = String.Empty

        Me.Close() : Me.Dispose()
    End Sub
End Class
