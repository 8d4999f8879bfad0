' A search dialog that lists visitor companies from CAD_EMPRESAS_VISITANTES in a grid, filters
' them as the user types, and writes the clicked company into a text box on Cad_Visitantes. On
' load the grid shows every company ordered by code. Each text change rebuilds the query and
' rebinds the grid. A click copies the bound row into retDado, picks the target box from
' EmpresaCadastrada, and disposes the form.
Imports System.Windows.Forms.DataGridView
Public Class PesquisaEmpresas


    Private Sub PesquisaEmpresas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 makes txtpesquisa_TextChanged search by RAZAO. Any other index searches by
        ' CODEMPRESA.
        txtfiltro.SelectedIndex = 0
        sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS_VISITANTES order by CODEMPRESA"
        DataGridView1.DataSource = retTabela(sql)
        ' Widths and headers are set by position, so column 0 is CODEMPRESA and column 1 is RAZAO,
        ' following the select list. The same settings are repeated after each rebind in
        ' txtpesquisa_TextChanged.
        DataGridView1.Columns(0).Width = 70
        DataGridView1.Columns(1).Width = 350
        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Razão"

    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' An empty grid has no current row to read.
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        ' The row is taken from the item bound to the grid row, so it follows the grid's sort order.
        retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        ' Only the value 1 fills txtEmpresa. Any other value fills txtEmpresaAServico. Both get
        ' "code - name", for example "12 - X".
        If EmpresaCadastrada = 1 Then
            'Empresa principal
            Cad_Visitantes.txtEmpresa.Text = retDado.Item("CODEMPRESA").ToString & " - " & retDado.Item("RAZAO").ToString
        Else
            'Empresa Aserviço Função Vistante
            Cad_Visitantes.txtEmpresaAServico.Text = retDado.Item("CODEMPRESA").ToString & " - " & retDado.Item("RAZAO").ToString
        End If
        ' The dialog is closed after a single choice.
        Me.Dispose()
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged
        If txtfiltro.SelectedIndex = 0 Then
            ' Doubling single quotes keeps text like O'Neil inside the literal as O''Neil.
            ' CONTAINING matches the text anywhere in the field. This query has no order by,
            ' unlike the load query.
            sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS_VISITANTES where " & _
                            " RAZAO CONTAINING '" & Replace(txtpesquisa.Text, "'", "''") & "'"
        Else
            sql = "select CODEMPRESA,RAZAO from CAD_EMPRESAS_VISITANTES where " & _
                            " CODEMPRESA CONTAINING '" & Replace(txtpesquisa.Text, "'", "''") & "'"
        End If
        DataGridView1.DataSource = retTabela(sql)
        DataGridView1.Columns(0).Width = 70
        DataGridView1.Columns(1).Width = 350
        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Razão"
        
    End Sub

    Private Sub PesquisaEmpresas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The gradient spans the whole form, from WhiteSmoke on the left to SteelBlue on the
        ' right.
        Dim viewRect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim linearBrush As System.Drawing.Brush = _
                                New System.Drawing.Drawing2D.LinearGradientBrush(viewRect, Color.WhiteSmoke, Color.SteelBlue, _
                                   System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(linearBrush, viewRect)
        ' A new brush is created on every paint, so it is released here.
        linearBrush.Dispose()
    End Sub
End Class
