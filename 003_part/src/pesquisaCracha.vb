''' <summary>
''' Lets the user pick a badge and sends its code back to whichever calling form is open. On load it
''' scans the open forms and sets formAberto. That value decides two things: whether the grid lists
''' unused badges or badges joined to visitor records, and which form's text box gets the code when
''' a row is clicked. Typing re-runs the query with a CONTAINING filter. Load also copies
''' card-reader settings from Parametros and Cad_Config_Catraca into funcoes, so that pressing Enter
''' in the search box can convert a scanned card number.
''' </summary>
Public Class PesquisaCracha

    ''' <summary>
    ''' Only Load sets this. Any value other than "visitas", including empty when neither caller is
    ''' open, takes the visitor-join query and sends clicks to frm_BaixaCartao.
    ''' </summary>
    Dim formAberto As String = String.Empty

    Private Sub txtpesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged

        ' Empty text lists every row of the mode; otherwise the text is matched as a substring of
        ' the code or the reference. Quotes are doubled so they stay inside the SQL literal, so
        ' O'B is sent as O''B.
        If (formAberto = "visitas") Then

            If (txtpesquisa.Text <> "") Then

                sql = "Select Cad_Crachas.CodigoCracha, Cad_Crachas.Referencia_Cracha from Cad_Crachas " &
                      "where CAD_CRACHAS.Usado = 'N' and " &
                      "(CAD_CRACHAS.CODIGOCRACHA CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' or " &
                      "Cad_Crachas.Referencia_Cracha CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "') order by CAD_CRACHAS.CODIGOCRACHA"
            Else
                sql = "Select Cad_Crachas.CodigoCracha, Cad_Crachas.Referencia_Cracha from Cad_Crachas " &
                "where Cad_Crachas.Usado = 'N' order by Cad_Crachas.CODIGOCRACHA"

            End If

        Else

            ' This mode filters on Cad_Visitantes.Cracha rather than on the badge table's code.
            ' Because of the inner join, a badge with several visitor rows appears once per
            ' visitor.
            If (txtpesquisa.Text <> "") Then

                sql = "Select Cad_Crachas.CodigoCracha, Cad_Crachas.Referencia_Cracha from Cad_Crachas " &
                      "inner join Cad_Visitantes on Cad_Crachas.CodigoCracha = Cad_Visitantes.Cracha " &
                      "where (Cad_Visitantes.Cracha containing '" & txtpesquisa.Text.Replace("'", "''") & "' or " &
                      "Cad_Crachas.Referencia_Cracha containing '" & txtpesquisa.Text.Replace("'", "''") & "') order by Cad_Crachas.CODIGOCRACHA"
            Else
                sql = "Select Cad_Crachas.CodigoCracha, Cad_Crachas.Referencia_Cracha from Cad_Crachas " &
                "inner join Cad_Visitantes on Cad_Crachas.CodigoCracha = Cad_Visitantes.Cracha " &
                "order by Cad_Crachas.CODIGOCRACHA"

            End If

        End If

        ' The whole statement is upper-cased here but not in Load, so the typed text "ab" is
        ' searched as 'AB'. Widths and headers are set again after every rebind.
        DataGridView1.DataSource = BD.retTabela(sql.ToUpper)
        DataGridView1.Columns(0).Width = 220
        DataGridView1.Columns(0).HeaderText = "Código (ID)"
        DataGridView1.Columns(1).Width = 220
        DataGridView1.Columns(1).HeaderText = "Crachá Nº"

    End Sub

    Private Sub PesquisaCracha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        formAberto = String.Empty

        ' The loop keeps the last match, so if several caller forms are open, the one latest in
        ' OpenForms decides the mode. Forms named Cad_Funcionarios or Cad_Visitantes also count as
        ' "visitas".
        For Each f In Application.OpenForms

            If f Is My.Forms.m_cad_visitas Then
                formAberto = "visitas"
            ElseIf f Is My.Forms.m_frm_BaixaCartao Then
                formAberto = "baixa"
            ElseIf f.Name = "Cad_Funcionarios" OrElse f.Name = "Cad_Visitantes" Then
                formAberto = "visitas"
            End If
        Next

        ' The first fill uses the same queries as the empty-text branches of
        ' txtpesquisa_TextChanged.
        If (formAberto = "visitas") Then

            sql = "Select Cad_Crachas.CodigoCracha, Cad_Crachas.Referencia_Cracha from Cad_Crachas " &
                  "where Cad_Crachas.Usado = 'N' order by Cad_Crachas.CODIGOCRACHA"

        Else

            sql = "Select Cad_Crachas.CodigoCracha, Cad_Crachas.Referencia_Cracha from Cad_Crachas " &
                  "inner join Cad_Visitantes on Cad_Crachas.CodigoCracha = Cad_Visitantes.Cracha " &
                  "order by Cad_Crachas.CODIGOCRACHA"

        End If

        DataGridView1.DataSource = BD.retTabela(sql)
        DataGridView1.Columns(0).Width = 220
        DataGridView1.Columns(0).HeaderText = "Código (ID)"
        DataGridView1.Columns(1).Width = 220
        DataGridView1.Columns(1).HeaderText = "Crachá Nº"

        ' Reader settings are loaded after the grid is filled. Setting chkUtilizaLeitor here also
        ' fires its CheckedChanged handler.
        UtilizaLeitorUsb()

    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        ' Without rows CurrentRow is Nothing, so the row read below would fail.
        If DataGridView1.RowCount = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If

        ' The grid is bound to the DataTable returned by retTabela, and the table row is taken
        ' from the item bound to the grid row, so a sorted grid still gives the row clicked.
        funcoes.retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row

        ' The mode chosen in Load picks the target text box; the code column is read by its
        ' upper-case name CODIGOCRACHA.
        If (formAberto = "visitas") Then

            cad_visitas.txtcracha.Text = funcoes.retDado("CODIGOCRACHA").ToString

        Else

            frm_BaixaCartao.txtpesquisa.Text = funcoes.retDado("CODIGOCRACHA").ToString

        End If

        ' Closing ends the search once a badge is handed back, so each opening of the form returns
        ' at most one code.
        Me.Close() : Me.Dispose()

    End Sub

    ''' <summary>
    ''' Same steps as DataGridView1_CellClick, for clicks that land on cell content; the guard has
    ''' the same reason.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        If DataGridView1.RowCount = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If

        funcoes.retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row

        If (formAberto = "visitas") Then

            cad_visitas.txtcracha.Text = funcoes.retDado("CODIGOCRACHA").ToString

        Else

            frm_BaixaCartao.txtpesquisa.Text = funcoes.retDado("CODIGOCRACHA").ToString

        End If

        Me.Close() : Me.Dispose()

    End Sub

    Private Sub txtpesquisa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtpesquisa.KeyPress

        ' Chr(13) is Enter. When the reader is on, the typed or scanned number is converted from
        ' TipoCartaoLido to ConverterCartaoPara, both set in UtilizaLeitorUsb. Assigning Text
        ' fires TextChanged, so the grid refilters on the converted value. SelectAll lets the next
        ' scan replace the text.
        If e.KeyChar = Chr(13) Then
            If funcoes.UsaLeitorUSB = "S" Then
                txtpesquisa.Text = funcoes.converterCartao(txtpesquisa.Text, funcoes.TipoCartaoLido, funcoes.ConverterCartaoPara)
            End If

            txtpesquisa.SelectAll()
        End If

    End Sub

    Private Sub chkUtilizaLeitor_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUtilizaLeitor.CheckedChanged
        ' Changes funcoes.UsaLeitorUSB, which txtpesquisa_KeyPress checks on each Enter; the
        ' database parameter is not written.
        If chkUtilizaLeitor.Checked = True Then
            funcoes.UsaLeitorUSB = "S"
        Else
            funcoes.UsaLeitorUSB = "N"
        End If

    End Sub

    ''' <summary>
    ''' Reads only the first row of each table. An empty table, or a value not listed, leaves the
    ''' funcoes setting unchanged.
    ''' </summary>
    Private Sub UtilizaLeitorUsb()
        Dim tabela As DataTable = BD.retTabela("SELECT * FROM Parametros")
        If tabela.Rows.Count > 0 Then
            If tabela.Rows(0)("TipoCartaoLido").ToString = "CartaoAba" Then
                funcoes.TipoCartaoLido = funcoes.TipoCartao.CartaoAba
            ElseIf tabela.Rows(0)("TipoCartaoLido").ToString = "CartaoSerial" Then
                funcoes.TipoCartaoLido = funcoes.TipoCartao.CartaoSerial
            ElseIf tabela.Rows(0)("TipoCartaoLido").ToString = "CartaoSerialKeypass" Then
                funcoes.TipoCartaoLido = funcoes.TipoCartao.CartaoSerialKeypass
            ElseIf tabela.Rows(0)("TipoCartaoLido").ToString = "CartaoWiegand" Then
                funcoes.TipoCartaoLido = funcoes.TipoCartao.CartaoWiegand
            ElseIf tabela.Rows(0)("TipoCartaoLido").ToString = "CartaoWiegandFC" Then
                funcoes.TipoCartaoLido = funcoes.TipoCartao.CartaoWiegandFC
            End If

            If tabela.Rows(0)("UsaLeitorCartao").ToString = "S" Then
                funcoes.UsaLeitorUSB = "S"
                chkUtilizaLeitor.Checked = True
            Else
                funcoes.UsaLeitorUSB = "N"
                chkUtilizaLeitor.Checked = False
            End If
        End If

        ' TIPOLEITOR "0", "1" and "4" map to semProximidade and "2" maps to CartaoAba. For "3",
        ' FACILITYCODE "S" gives CartaoWiegandFC and "N" gives CartaoWiegand; any other
        ' FACILITYCODE keeps the previous target.
        tabela = BD.retTabela("SELECT TIPOLEITOR, FACILITYCODE FROM Cad_Config_Catraca")
        If tabela.Rows.Count > 0 Then
            If tabela.Rows(0)("TIPOLEITOR").ToString = "0" Then
                funcoes.ConverterCartaoPara = funcoes.TipoCartao.semProximidade
            ElseIf tabela.Rows(0)("TIPOLEITOR").ToString = "1" Then
                funcoes.ConverterCartaoPara = funcoes.TipoCartao.semProximidade
            ElseIf tabela.Rows(0)("TIPOLEITOR").ToString = "2" Then
                funcoes.ConverterCartaoPara = funcoes.TipoCartao.CartaoAba
            ElseIf tabela.Rows(0)("TIPOLEITOR").ToString = "3" Then
                If tabela.Rows(0)("FACILITYCODE").ToString = "S" Then
                    funcoes.ConverterCartaoPara = funcoes.TipoCartao.CartaoWiegandFC
                ElseIf tabela.Rows(0)("FACILITYCODE").ToString = "N" Then
                    funcoes.ConverterCartaoPara = funcoes.TipoCartao.CartaoWiegand
                End If
            ElseIf tabela.Rows(0)("TIPOLEITOR").ToString = "4" Then
                funcoes.ConverterCartaoPara = funcoes.TipoCartao.semProximidade
            End If

        End If
    End Sub

End Class
