' Lets the user find a company in CAD_EMPRESAS and copy its code and name into fields on the
' Cad_Visitantes or cad_visitas forms. The shared values Condominio, confirma and
' EmpresaCadastrada pick the mode: with Condominio "S" and confirma 8 the grid also carries Sala,
' Andar and ramal, and otherwise only code and name. Load sets the first filter, builds the grid
' and then calls Carrega to query again with the current search text. Each keystroke rebuilds the
' query from the chosen filter, and a double-click writes the chosen row back and closes the form.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.Data.SqlClient

Public Class PesquisaEmpresas

    Private Sub PesquisaEmpresas_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Index 0 searches by name in both modes, so a search typed before any other choice
        ' matches on RAZAO.
        txtfiltro.SelectedIndex = 0

        If Condominio = "S" And confirma = "8" Then

            ' Column positions below follow this select list: 0 code, 1 name, 2 Sala, 3 Andar, 4
            ' Obs, 5 ramal.
            sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS  order by CODEMPRESA"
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
            ' Obs is fetched but hidden, so it stays in the bound row without showing in the grid.
            DataGridView1.Columns(4).Visible = False


        Else
            ' With none of these values set, this step leaves the grid unbound, and Carrega below
            ' still binds it.
            If EmpresaCadastrada = 1 Or EmpresaCadastrada = 2 Or confirma = 7 Then
                txtfiltro.SelectedIndex = 0
                sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS order by CODEMPRESA"
                DataGridView1.DataSource = BD.retTabela(sql)
                DataGridView1.Columns(0).Width = 70
                DataGridView1.Columns(1).Width = 380
                DataGridView1.Columns(0).HeaderText = "Código"
                DataGridView1.Columns(1).HeaderText = "Razão"
            End If
        End If

        ' Carrega runs last, so its filtered result replaces whatever grid the branches above
        ' built.
        Carrega()
    End Sub

    Private Sub txtpesquisa_TextChanged(sender As Object, e As System.EventArgs) Handles txtpesquisa.TextChanged
        If Condominio = "S" And confirma = 8 Then
            If txtfiltro.SelectedIndex = 0 Then
                ' Each query doubles single quotes so the typed text stays inside the SQL literal,
                ' e.g. O'Neil becomes O''Neil.
                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS where  RAZAO like '%" & txtpesquisa.Text.Replace("'", "''") & "%'"
            ElseIf txtfiltro.SelectedIndex = 1 Then

                ' This pattern has a leading % only, so it matches codes ending with the text:
                ' typing 12 finds 12 and 112 but not 120.
                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS where  CODEMPRESA like '%" & txtpesquisa.Text.Replace("'", "''") & "' "
            ElseIf txtfiltro.SelectedIndex = 2 Then

                ' Like the code filter, this matches rooms whose Sala ends with the typed text.
                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS where Sala like '%" & txtpesquisa.Text.Replace("'", "''") & "'"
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
                ' Outside condominium mode, index 0 is a substring match on the name and any other
                ' index matches on the code.
                sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS where  RAZAO CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
            Else
                sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS where  CODEMPRESA CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
            End If
            DataGridView1.DataSource = BD.retTabela(sql)
            DataGridView1.Columns(0).Width = 70
            DataGridView1.Columns(1).Width = 380
            DataGridView1.Columns(0).HeaderText = "Código"
            DataGridView1.Columns(1).HeaderText = "Razão"
        End If

    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A double-click on an empty grid has no row to read, so nothing is copied and the form
        ' stays open.
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If

        ' The grid's DataRowView is unwrapped so the columns can be read by name instead of by
        ' position.
        retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        ' Any value other than 1 fills the service-company box on Cad_Visitantes, including when
        ' the search was opened for a visit.
        If EmpresaCadastrada = 1 Then

            Cad_Visitantes.txtempresa.Text = retDado.Item("CODEMPRESA").ToString() & " - " & retDado.Item("RAZAO").ToString()
        Else
            Cad_Visitantes.txtempresaaservico.Text = retDado.Item("CODEMPRESA").ToString() & " - " & retDado.Item("RAZAO").ToString()
        End If
        ' confirma is tested as numeric first, so the comparisons with 7 and 8 only run on a value
        ' that converts to a number.
        If IsNumeric(confirma) Then
            If confirma = 7 Then
                cad_visitas.txtempresaservico.Text = retDado.Item("CODEMPRESA").ToString() & " - " & retDado.Item("RAZAO").ToString()
            ElseIf confirma = 8 Then
                cad_visitas.txtempresa.Text = retDado.Item("CODEMPRESA").ToString() & " - " & retDado.Item("RAZAO").ToString()
                ' Andar, Sala and Ramal exist only in the condominium query, which runs under this
                ' same Condominio "S" and confirma 8 pairing.
                If Condominio = "S" Then
                    cad_visitas.txtandar.Text = retDado.Item("Andar").ToString()
                    cad_visitas.txtsala.Text = retDado.Item("Sala").ToString()
                    ' The query names this column ramal. DataTable column lookup ignores case, so
                    ' Ramal still finds it.
                    cad_visitas.txtramal.Text = retDado.Item("Ramal").ToString()
                End If

            End If

        End If

        ' The form closes right after the fields are copied, so each opening yields at most one
        ' selection.
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub Carrega()
        If Condominio = "S" And confirma = 8 Then
            If txtfiltro.SelectedIndex = 0 Or txtfiltro.SelectedIndex = 2 Then
                ' With filter 0 or 2 this matches either the name or the room, unlike the typed
                ' search, which checks one column per filter.
                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS where  RAZAO CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' or Sala like '%" & txtpesquisa.Text.Replace("'", "''") & "%'"
            Else

                sql = "select CODEMPRESA,RAZAO,Sala,Andar,Obs,ramal from CAD_EMPRESAS where  CODEMPRESA CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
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
                sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS where  RAZAO CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
            Else
                sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS where  CODEMPRESA CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' "
            End If
            DataGridView1.DataSource = BD.retTabela(sql)
            DataGridView1.Columns(0).Width = 70
            DataGridView1.Columns(1).Width = 380
            DataGridView1.Columns(0).HeaderText = "Código"
            DataGridView1.Columns(1).HeaderText = "Razão"
        End If

    End Sub

End Class
