' Lists employees who accept visits (RECEBEVISITAS = 'S') together with their sector, filters them
' by name or code as the user types, and writes the double-clicked employee into
' cad_visitas.txtvisitado before closing. Load reopens the connection on the side chosen by
' BaseFirebird, fills the grid and then reads card-reader settings into the shared TipoCartaoLido,
' ConverterCartaoPara and UsaLeitorUSB values. Those values are used later: pressing Enter in code
' mode converts a scanned card number, and the new text triggers the code search. Every query
' shares the sql string, the oDB connection and the same five-column grid layout.
Imports System.Data.OleDb

Public Class PesquisaVisitado
    Private Sub PesquisaVisitado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim comando As OleDbDataAdapter
        ' BaseFirebird = 1 reopens through AbrirBanco, any other value through AbrirBancoAcess.
        ' The connection is closed first in both cases, and both branches build the same query.
        If BaseFirebird = 1 Then
            FecharBanco()
            AbrirBanco()
            sql = "select CAD_FUNCIONARIOS.CODIGO,CAD_FUNCIONARIOS.NOME,CAD_FUNCIONARIOS.RecebeVisitasDescri, Cad_setor1.codigo, Cad_setor1.Descricao from CAD_FUNCIONARIOS inner join Cad_setor1 on Cad_funcionarios.setor = Cad_Setor1.codigo where CAD_FUNCIONARIOS.RECEBEVISITAS = 'S' order by CAD_FUNCIONARIOS.CODIGO"
        Else
            FecharBanco()
            AbrirBancoAcess()
            sql = "select CAD_FUNCIONARIOS.CODIGO,CAD_FUNCIONARIOS.NOME,CAD_FUNCIONARIOS.RecebeVisitasDescri, Cad_setor1.codigo, Cad_setor1.Descricao from CAD_FUNCIONARIOS inner join Cad_setor1 on Cad_funcionarios.setor = Cad_Setor1.codigo where CAD_FUNCIONARIOS.RECEBEVISITAS = 'S' order by CAD_FUNCIONARIOS.CODIGO"
        End If

        ' Index 0 is the name filter. When this line changes the index,
        ' txtfiltro_SelectedIndexChanged disables the reader checkbox.
        txtfiltro.SelectedIndex = 0
        Dim dt As New DataTable
        comando = New OleDbDataAdapter(sql, oDB)
        ' If the fill fails, only a message box is shown. The grid then gets an empty table with
        ' no columns, which is why the formatting below is guarded by ColumnCount.
        Try
            comando.Fill(dt)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        DataGridView1.DataSource = dt
        If DataGridView1.ColumnCount > 1 Then
            DataGridView1.Columns(0).Width = 80
            DataGridView1.Columns(1).Width = 250
            DataGridView1.Columns(0).HeaderText = "Código"
            DataGridView1.Columns(1).HeaderText = "Nome"
        End If

        ' This check only asks for more than two columns but then formats columns 3 and 4, so it
        ' relies on the query always returning all five columns.
        If DataGridView1.ColumnCount > 2 Then
            DataGridView1.Columns(2).Width = 122
            DataGridView1.Columns(2).HeaderText = "Identificação"
            DataGridView1.Columns(3).Width = 90
            DataGridView1.Columns(3).HeaderText = "Cód. Setor"
            DataGridView1.Columns(4).Width = 195
            DataGridView1.Columns(4).HeaderText = "Desc. Setor"
        End If

        'seta comboBox(chkUtilizaLeitor).
        UtilizaLeitorUsb()

    End Sub
    ''' <summary>
    ''' Every keystroke rebuilds and reruns the query. Index 0 matches NOME and any other index
    ''' matches CODIGO, both with LIKE '%text%'. For example, typing 12 in code mode matches codes
    ''' 12, 112 and 1203, and empty text gives '%%', which lists every visitable employee. Single
    ''' quotes are doubled so that a name containing an apostrophe stays inside the SQL literal.
    ''' </summary>
    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged
        Dim comando As OleDbDataAdapter
        If BaseFirebird = 1 Then
            If txtfiltro.SelectedIndex = 0 Then
                sql = "select CAD_FUNCIONARIOS.CODIGO,CAD_FUNCIONARIOS.NOME,CAD_FUNCIONARIOS.RecebeVisitasDescri, Cad_setor1.codigo, Cad_setor1.Descricao from CAD_FUNCIONARIOS inner join Cad_setor1 on Cad_funcionarios.setor = Cad_Setor1.codigo where CAD_FUNCIONARIOS.RECEBEVISITAS = 'S' and CAD_FUNCIONARIOS.NOME like '%" & Replace(txtpesquisa.Text, "'", "''") & "%' order by CAD_FUNCIONARIOS.CODIGO"
            Else
                sql = "select CAD_FUNCIONARIOS.CODIGO,CAD_FUNCIONARIOS.NOME,CAD_FUNCIONARIOS.RecebeVisitasDescri, Cad_setor1.codigo, Cad_setor1.Descricao from CAD_FUNCIONARIOS inner join Cad_setor1 on Cad_funcionarios.setor = Cad_Setor1.codigo where CAD_FUNCIONARIOS.RECEBEVISITAS = 'S'  and CAD_FUNCIONARIOS.CODIGO Like '%" & Replace(txtpesquisa.Text, "'", "''") & "%' order by CAD_FUNCIONARIOS.CODIGO"
            End If
        Else
            If txtfiltro.SelectedIndex = 0 Then
                sql = "select CAD_FUNCIONARIOS.CODIGO,CAD_FUNCIONARIOS.NOME,CAD_FUNCIONARIOS.RecebeVisitasDescri, Cad_setor1.codigo, Cad_setor1.Descricao from CAD_FUNCIONARIOS inner join Cad_setor1 on Cad_funcionarios.setor = Cad_Setor1.codigo where CAD_FUNCIONARIOS.RECEBEVISITAS = 'S' and CAD_FUNCIONARIOS.NOME like '%" & Replace(txtpesquisa.Text, "'", "''") & "%' order by CAD_FUNCIONARIOS.CODIGO"
            Else
                sql = "select CAD_FUNCIONARIOS.CODIGO,CAD_FUNCIONARIOS.NOME,CAD_FUNCIONARIOS.RecebeVisitasDescri, Cad_setor1.codigo, Cad_setor1.Descricao from CAD_FUNCIONARIOS inner join Cad_setor1 on Cad_funcionarios.setor = Cad_Setor1.codigo where CAD_FUNCIONARIOS.RECEBEVISITAS = 'S'  and CAD_FUNCIONARIOS.CODIGO Like '%" & Replace(txtpesquisa.Text, "'", "''") & "%' order by CAD_FUNCIONARIOS.CODIGO"
            End If
        End If


        Dim dt As New DataTable

        comando = New OleDbDataAdapter(sql, oDB)
        ' There is no Try here, so an exception from Fill leaves the handler. The column
        ' formatting below assumes that the columns exist.
        comando.Fill(dt)
        DataGridView1.DataSource = dt
        DataGridView1.Columns(0).Width = 80
        DataGridView1.Columns(1).Width = 250
        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Nome"

        If DataGridView1.ColumnCount > 2 Then
            DataGridView1.Columns(2).Width = 122
            DataGridView1.Columns(2).HeaderText = "Identificação"
            DataGridView1.Columns(3).Width = 90
            DataGridView1.Columns(3).HeaderText = "Cód. Setor"
            DataGridView1.Columns(4).Width = 195
            DataGridView1.Columns(4).HeaderText = "Desc. Setor"
        End If
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        ' The guard skips the double-click when the grid is empty. Otherwise the selected row
        ' comes from the DataRowView bound to the current row, not from the cell that was clicked.
        If DataGridView1.RowCount <> 0 Then

            retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
            ' Writes "code - name" into the visit form's field, for example "15 - " followed by
            ' the name, through the shared retDado row.
            cad_visitas.txtvisitado.Text = retDado("CODIGO").ToString + " - " + retDado("NOME").ToString
            ' The connection is always reopened through AbrirBanco here, whatever BaseFirebird
            ' says, before the form closes.
            FecharBanco()
            AbrirBanco()
            Me.Close()
        End If
    End Sub
    
    'MOVIDO --------------------------------
    'moveu pq precisa setar o 'combobox' chkUtilizaLeitor com o valor usado na escrita! 
    'mesmo passando a verificar qual o formato de escrita do tagLeitor enviado a função.
    Private Sub UtilizaLeitorUsb()

        ' Only the first row of Parametros is read. A TipoCartaoLido text that matches none of the
        ' five names leaves the shared value as it was.
        Dim tabela As DataTable = BD.retTabela("SELECT * FROM Parametros")

        If tabela.Rows.Count > 0 Then
            If tabela.Rows(0).Item("TipoCartaoLido").ToString = "CartaoAba" Then
                TipoCartaoLido = TipoCartao.CartaoAba
            ElseIf tabela.Rows(0).Item("TipoCartaoLido").ToString = "CartaoSerial" Then
                TipoCartaoLido = TipoCartao.CartaoSerial
            ElseIf tabela.Rows(0).Item("TipoCartaoLido").ToString = "CartaoSerialKeypass" Then
                TipoCartaoLido = TipoCartao.CartaoSerialKeypass
            ElseIf tabela.Rows(0).Item("TipoCartaoLido").ToString = "CartaoWiegand" Then
                TipoCartaoLido = TipoCartao.CartaoWiegand
            ElseIf tabela.Rows(0).Item("TipoCartaoLido").ToString = "CartaoWiegandFC" Then
                TipoCartaoLido = TipoCartao.CartaoWiegandFC
            End If

            If tabela.Rows(0).Item("UsaLeitorCartao").ToString = "S" Then
                UsaLeitorUSB = "S"
                ' Setting Checked raises chkUtilizaLeitor_CheckedChanged, which writes the same
                ' value to UsaLeitorUSB again.
                chkUtilizaLeitor.Checked = True
            Else
                UsaLeitorUSB = "N"
                chkUtilizaLeitor.Checked = False
            End If
        End If

        'traz tambem para que formato de cartão deve ser feito a conversão do cartao ao proximo formulario..
        'vai automaticamente evitar de chamar e executar a conversao para cartões do mesmo formato
        tabela = BD.retTabela("SELECT TIPOLEITOR, FACILITYCODE FROM Cad_Config_Catraca")
        ' TIPOLEITOR maps to the target format: 0, 1 and 4 give semProximidade, 2 gives CartaoAba,
        ' and 3 gives CartaoWiegandFC or CartaoWiegand depending on whether FACILITYCODE is S or
        ' N. Any other value, or a FACILITYCODE other than S or N, leaves ConverterCartaoPara
        ' unchanged.
        If tabela.Rows.Count > 0 Then
            If tabela.Rows(0).Item("TIPOLEITOR").ToString = "0" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            ElseIf tabela.Rows(0).Item("TIPOLEITOR").ToString = "1" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            ElseIf tabela.Rows(0).Item("TIPOLEITOR").ToString = "2" Then
                ConverterCartaoPara = TipoCartao.CartaoAba
            ElseIf tabela.Rows(0).Item("TIPOLEITOR").ToString = "3" Then
                If tabela.Rows(0).Item("FACILITYCODE").ToString = "S" Then
                    ConverterCartaoPara = TipoCartao.CartaoWiegandFC
                ElseIf tabela.Rows(0).Item("FACILITYCODE").ToString = "N" Then
                    ConverterCartaoPara = TipoCartao.CartaoWiegand
                End If
            ElseIf tabela.Rows(0).Item("TIPOLEITOR").ToString = "4" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            End If

        End If
    End Sub
    Private Sub txtpesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpesquisa.KeyPress
        ' Only Enter (Chr 13) in code mode does anything. In name mode, Enter is ignored.
        If e.KeyChar = Chr(13) Then
            If txtfiltro.SelectedIndex = 1 Then 'É codigo ?
                'formatar o numero, usar a funcao!
                If UsaLeitorUSB = "S" Then
                    ' The text is converted from the read format to the target format. Assigning
                    ' Text raises txtpesquisa_TextChanged, so the grid is queried again with the
                    ' converted code.
                    txtpesquisa.Text = converterCartao(txtpesquisa.Text, TipoCartaoLido, ConverterCartaoPara)
                End If

                ' Selecting all the text means the next scan or typed code replaces it instead of
                ' being added to it.
                txtpesquisa.SelectAll()
            End If
        End If
    End Sub
    Private Sub txtfiltro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtfiltro.SelectedIndexChanged
        ' Card conversion only applies to code searches, so the checkbox is usable only when the
        ' code filter is selected.
        If txtfiltro.SelectedIndex = 0 Then 'é nome. desabilita o campo leitor de cartao
            chkUtilizaLeitor.Enabled = False
        Else
            chkUtilizaLeitor.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' A manual toggle overrides the Parametros value for as long as the form is open, because
    ''' txtpesquisa_KeyPress reads only the shared flag.
    ''' </summary>
    Private Sub chkUtilizaLeitor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUtilizaLeitor.CheckedChanged
        If chkUtilizaLeitor.Checked Then
            UsaLeitorUSB = "S"

        Else
            UsaLeitorUSB = "N"
        End If
    End Sub

End Class
