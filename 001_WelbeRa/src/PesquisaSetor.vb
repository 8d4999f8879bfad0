' A search dialog for the sectors in Cad_Setor1 that belong to the company in Empresa, with the
' grid filtered as the user types. A double-click writes the choice into Cad_Funcionarios.cmbSetor
' and closes the form. Every query keeps the condition CodEmpresa = Empresa, so other companies'
' sectors never appear. The CodEmpresa column is fetched but hidden.
Imports System.Windows.Forms.DataGridView
Public Class PesquisaSetor

    Private Sub PesquisaSetor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtfiltro.SelectedIndex = 0
        ' Empresa has its quotes doubled, the same as the search text, so a quote cannot end the
        ' literal early.
        sql = "select Codigo,Descricao,CodEmpresa from Cad_Setor1 where CodEmpresa = '" & Replace(Empresa, "'", "''") & "'" & " order by CODIGO"
        DataGridView1.DataSource = retTabela(sql)
        DataGridView1.Columns(0).Width = 70
        DataGridView1.Columns(1).Width = 310
        ' CodEmpresa is hidden with both zero width and Visible False. These settings must be
        ' reapplied after each rebind, as in txtpesquisa_TextChanged.
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Setor"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(2).Visible = False
    End Sub

    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged
        If txtfiltro.SelectedIndex = 0 Then
            ' The search keeps the company condition and adds CONTAINING on Descricao for index 0,
            ' or on Codigo otherwise. These queries have no order by.
            sql = "select Codigo,Descricao,CodEmpresa from Cad_Setor1 where CodEmpresa = '" & Replace(Empresa, "'", "''") & _
            "' and Descricao CONTAINING '" & Replace(txtpesquisa.Text, "'", "''") & "'"
        Else
            sql = "select Codigo,Descricao,CodEmpresa from Cad_Setor1 where CodEmpresa = '" & Replace(Empresa, "'", "''") & _
                        "' and Codigo CONTAINING '" & Replace(txtpesquisa.Text, "'", "''") & "'"
        End If
        DataGridView1.DataSource = retTabela(sql)
        DataGridView1.Columns(0).Width = 70
        DataGridView1.Columns(1).Width = 310
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Setor"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(2).Visible = False
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' With no rows there is no current row, so the double-click does nothing.
        If DataGridView1.RowCount = 0 Then
        Else
            ' The selected row is read through its bound item, so the grid may be sorted
            ' in any order.
            retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
            ' For example, Codigo 3 with Descricao "Compras" becomes "3 - Compras".
            Cad_Funcionarios.cmbSetor.Text = retDado.Item("Codigo").ToString & " - " & retDado.Item("Descricao").ToString
            Me.Close() : Me.Dispose()
        End If

    End Sub

    Private Sub PesquisaSetor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' This paints the same horizontal WhiteSmoke-to-SteelBlue gradient as the other search
        ' forms, and the brush is disposed after each paint.
        Dim viewRect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim linearBrush As System.Drawing.Brush = _
                                New System.Drawing.Drawing2D.LinearGradientBrush(viewRect, Color.WhiteSmoke, Color.SteelBlue, _
                                   System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(linearBrush, viewRect)
        linearBrush.Dispose()
    End Sub
End Class
