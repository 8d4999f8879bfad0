''' <summary>
''' Loads the LOG table into a grid, newest date first, and copies the selected row's fields into
''' text boxes. Carrega runs once on Load and fills the shared sql and grid source. Both row events
''' write the shared retDado before reading its fields. A toggle button switches the window border
''' on and off. A left press on hdkLog attaches a move handler that calls moverForm once and then
''' detaches itself.
''' </summary>
Public Class frm_log

    Private Sub Carrega()

        FecharBanco()
        AbrirBanco()

        ' Rows are sorted only by Data, so rows with the same date come back in no defined order
        ' of Hora.
        sql = "select Usuario,Tela,Data,Hora,descricao from LOG where Hora <> '  :' order by Data Desc "

        dgvLog.DataSource = BD.retTabela(sql)

        ' Column indexes follow the select list order, so index 4 is descricao. Width 0 plus
        ' Visible False hides it from the grid, but it stays in the bound row for txtDescricao.
        dgvLog.Columns(0).Width = 180
        dgvLog.Columns(1).Width = 100
        dgvLog.Columns(2).Width = 80
        dgvLog.Columns(3).Width = 80
        dgvLog.Columns(4).Width = 0

        dgvLog.Columns(0).HeaderText = "Usuario"
        dgvLog.Columns(1).HeaderText = "Tela"
        dgvLog.Columns(2).HeaderText = "Data"
        dgvLog.Columns(3).HeaderText = "Hora"
        dgvLog.Columns(4).HeaderText = ""
        dgvLog.Columns(4).Visible = False

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carrega()
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLog.CellClick

        ' With no rows CurrentRow would be Nothing, so an empty grid leaves the text boxes
        ' unchanged.
        If dgvLog.RowCount = 0 Then

        Else

            Dim oTable As New DataTable
            Dim vNumLinha As Integer
            'Pegar o index da linha 
            vNumLinha = dgvLog.CurrentRow.Index
            'Pegar o datasoucer que está setado no grid 
            oTable = dgvLog.DataSource
            'pegar o registro na linha
            retDado = CType(dgvLog.CurrentRow.DataBoundItem, DataRowView).Row

            'transforma em texto um dado, a partir da coluna especificada 
            txtDescricao.Text = retDado("Descricao").ToString
            ' Fields are read from the bound DataRow by name. "Descricao" finds the "descricao"
            ' column because DataTable column lookup ignores case.
            txtTela.Text = retDado("Tela").ToString
            txtHora.Text = retDado("Hora").ToString
            txtData.Text = retDado("Data").ToString
            txtUsuario.Text = retDado("Usuario").ToString

        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLog.CellContentClick

    End Sub

    ''' <summary>
    ''' This fires on keyboard moves and rebinding, not just clicks, so the text boxes follow the
    ''' current row.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvLog.SelectionChanged

        If dgvLog.RowCount = 0 Then

        Else
            Dim oTable As New DataTable
            Dim vNumLinha As Integer
            'Pegar o index da linha 
            vNumLinha = dgvLog.CurrentRow.Index
            'Pegar o datasoucer que está setado no grid 
            oTable = dgvLog.DataSource
            'pegar o registro na linha
            retDado = CType(dgvLog.CurrentRow.DataBoundItem, DataRowView).Row

            'transforma em texto um dado, a partir da coluna especificada 
            txtDescricao.Text = retDado("Descricao").ToString
            txtTela.Text = retDado("Tela").ToString
            txtHora.Text = retDado("Hora").ToString
            txtData.Text = retDado("Data").ToString
            txtUsuario.Text = retDado("Usuario").ToString

        End If

    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        ' Hide keeps the instance, and Load does not fire again on a later Show, so the grid is
        ' not reloaded.
        Me.Hide()
    End Sub

    Dim Mover As Integer


    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        ' Mover starts at 0. The first click sets FixedSingle and the second sets None.
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        ' Detaching here means each press calls moverForm at most once.
        RemoveHandler Me.hdkLog.MouseMove, AddressOf arrastaFormulario
    End Sub
    Private Sub hdkLog_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkLog.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removing before adding keeps a single subscription. RemoveHandler on an unattached
            ' handler does nothing.
            RemoveHandler hdkLog.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkLog.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
