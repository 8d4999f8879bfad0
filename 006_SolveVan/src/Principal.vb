''' <summary>
''' Main window that lists badge visits from BaixaBalanca joined to Cad_Crachas and records a
''' visitor's exit. The list is filtered by entry date range, an open-only option and a search box.
''' Load reads the ini settings and asks for a login only when cad_senhas has rows. It then fills
''' the grid and reads the card reader settings. An exit can start from the button, a double-click
''' or Enter in the search box, and each goes through DarBaixa: it copies the visit to the Acessos
''' table through EnviaReceita, then frees the badge and stamps the exit date. DarBaixa reads grid
''' cells by the column order that CarregarGrid's SELECT sets.
''' </summary>
Public Class Principal
    Private Shared BD As New clsBD

    Private Sub Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Build is read as days after 1 Jan 2000 and Revision as half the seconds since midnight,
        ' so version 1.0 with Build 100 and Revision 1800 gives 1.0-20000410.0100.
        Me.Text &= My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "-" & Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." & Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm")

        'Versão 
        hdrBaixa.Values.Description = "V." & My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "-" & Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." & Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm") & "                         ."

        ' CarregaIni runs before the first query, since every later step in Load reads through BD.
        BD.CarregaIni()

        ' With an empty cad_senhas table the window opens straight away with no login.
        If SenhasCadastradas() = True Then
            ' The main window stays hidden while the login dialog is shown modally.
            Me.Visible = False

            frm_login.ShowDialog()
            Me.Enabled = True 'Mono leaves a form disabled after a dialog shown in its Load
        End If

        ' The grid is filled only after the login dialog has closed.
        CarregarGrid()

        'LE CADASTRO DE PARAMETROS E VER SE USA LEITOR USB
        UtilizaLeitorUsb()

        ' Moving the start date one day back fires dtpIni_ValueChanged, which reloads the grid
        ' over the wider range, so visits from the previous day are listed as well.
        dtpIni.Value = DateAdd(DateInterval.Day, -1, dtpIni.Value)
        txtPesquisa.Focus()
    End Sub
    Private Sub btnBaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaixa.Click
        DarBaixa()
        txtPesquisa.SelectAll()
    End Sub

    Private Sub btnAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtualizarLista.Click
        CarregarGrid()
    End Sub

    ''' <summary>
    ''' End stops the whole program at once instead of just closing this window.
    ''' </summary>
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        End
    End Sub

    Private Sub btnMinimizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Closes the first selected visit: it asks for confirmation, copies the visit to Acessos, then
    ''' frees the badge and stamps the exit on the open BaixaBalanca record.
    ''' </summary>
    Private Sub DarBaixa()
        Dim DataAtual As DateTime
        Dim HoraAtual As String

        ' Only the first selected row is handled, because of the Exit For after the work is done.
        For Each drw As DataGridViewRow In dgvLista.Rows
            If drw.Selected = True Then
                ' Column 8 is DataSaida; a null prints as an empty string, so only open visits go
                ' on, and a closed one ends the method silently.
                If drw.Cells(8).Value.ToString <> "" Then Exit Sub

                If MsgBox("Deseja realmente dar baixa no" & Chr(13) & _
                               "Crachá Nº - " & drw.Cells(1).Value.ToString & Chr(13) & _
                               "Nome - " & drw.Cells(2).Value.ToString & Chr(13) & _
                               "Placa - " & drw.Cells(3).Value.ToString, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção") = MsgBoxResult.No Then Exit Sub

                ' The date is cut to midnight and the time kept as HH:mm, for example 14:05.
                DataAtual = CDate(Today.ToShortDateString)
                HoraAtual = Format(CDate(Now.ToShortTimeString), "HH:mm")

                ' This must run before the visitor update below, because EnviaReceita finds the
                ' visitor in Cad_Visitantes by this badge, and that link is cleared next.
                EnviaReceita(drw.Cells(0).Value.ToString, drw.Cells(2).Value.ToString, CDate(drw.Cells(6).Value), drw.Cells(7).Value.ToString, DataAtual, HoraAtual, drw.Cells(3).Value.ToString, drw.Cells(4).Value.ToString, drw.Cells(5).Value.ToString)

                ' The badge code is padded to 16 digits to match the stored key, so "123" becomes
                ' 0000000000000123.
                BD.ExecutaSQL("UPDATE Cad_Crachas SET Usado = 'N' WHERE CodigoCracha  = '" & Format(Val(drw.Cells(0).Value.ToString), "0000000000000000") & "'")
                BD.ExecutaSQL("UPDATE CAD_VISITANTES SET CRACHA = '', VISITADO = '' WHERE CRACHA  = '" & Format(Val(drw.Cells(0).Value.ToString), "0000000000000000") & "'")

                ' Only the record still without DATASAIDA gets the exit, so earlier closed visits
                ' on the same badge keep their own dates.
                BD.ExecutaSQL("UPDATE BAIXABALANCA SET DATASAIDA = '" & Format(DataAtual, "MM/dd/yyyy") & "', HORASAIDA = '" & HoraAtual & "' WHERE CRACHA = '" & Format(Val(drw.Cells(0).Value.ToString), "0000000000000000") & "' and DATASAIDA IS NULL")
                CarregarGrid()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reloads the grid from the date range, the all/open option and the search text.
    ''' </summary>
    Private Sub CarregarGrid()
        Dim dt As DataTable

        Try
            ' When the range is invalid the grid keeps its previous contents.
            If dtpIni.Value.Date > dtpFim.Value.Date Then
                MsgBox("A Data Inicial não pode ser maior que a Data Final.", MsgBoxStyle.Information, "Atenção")
                dtpIni.Focus()
                Exit Sub
            End If

            ' "All" lists closed and open visits; the other branch adds datasaida is null so that
            ' only open visits are listed.
            If rdbTodos.Checked = True Then
                ' An empty search gives LIKE '%%', which matches every row; name and plate are
                ' compared in upper case, so that search ignores case.
                dt = BD.RetornaTabela("SELECT Cracha, Referencia_Cracha, Nome, Placa, Marca, Modelo, DataEntrada, HoraEntrada, DataSaida, HoraSaida FROM BaixaBalanca inner join Cad_Crachas on BaixaBalanca.Cracha = Cad_Crachas.CodigoCracha where dataentrada >= '" & Format(dtpIni.Value, "MM/dd/yyyy") & "' and dataentrada <= '" & Format(dtpFim.Value, "MM/dd/yyyy") & "' and (cracha like '%" & EscapaSQL(txtPesquisa.Text) & "%' or referencia_cracha like '%" & EscapaSQL(txtPesquisa.Text) & "%' or upper(nome) like '%" & EscapaSQL(txtPesquisa.Text.ToUpper) & "%' or upper(placa) like '%" & EscapaSQL(txtPesquisa.Text.ToUpper) & "%') order by dataentrada, horaentrada")
            Else
                dt = BD.RetornaTabela("SELECT Cracha, Referencia_Cracha, Nome, Placa, Marca, Modelo, DataEntrada, HoraEntrada, DataSaida, HoraSaida FROM BaixaBalanca inner join Cad_Crachas on BaixaBalanca.Cracha = Cad_Crachas.CodigoCracha where dataentrada >= '" & Format(dtpIni.Value, "MM/dd/yyyy") & "' and dataentrada <= '" & Format(dtpFim.Value, "MM/dd/yyyy") & "' and datasaida is null and (cracha like '%" & EscapaSQL(txtPesquisa.Text) & "%' or referencia_cracha like '%" & EscapaSQL(txtPesquisa.Text) & "%' or upper(nome) like '%" & EscapaSQL(txtPesquisa.Text.ToUpper) & "%' or upper(placa) like '%" & EscapaSQL(txtPesquisa.Text.ToUpper) & "%') order by dataentrada, horaentrada")
            End If

            dgvLista.DataSource = dt

            dgvLista.Columns.Item("Nome").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' Headers are set by position and follow the SELECT order; DarBaixa and
            ' txtPesquisa_KeyPress read cells by the same positions, for example 8 for DataSaida.
            dgvLista.Columns.Item(0).HeaderText = "Código (ID)"
            dgvLista.Columns.Item(1).HeaderText = "Crachá Nº"
            dgvLista.Columns.Item(2).HeaderText = "Nome"
            dgvLista.Columns.Item(3).HeaderText = "Placa"
            dgvLista.Columns.Item(4).HeaderText = "Marca"
            dgvLista.Columns.Item(5).HeaderText = "Modelo"
            dgvLista.Columns.Item(6).HeaderText = "Data Entrada"
            dgvLista.Columns.Item(7).HeaderText = "Hora Entrada"
            dgvLista.Columns.Item(8).HeaderText = "Data Saída"
            dgvLista.Columns.Item(9).HeaderText = "Hora Saída"

        Catch
            ' Any failure in the query or the column setup shows only this message.
            MsgBox("Não foi possível carregar a Lista de Visitas.", MsgBoxStyle.Information, "Anteção")
        End Try
    End Sub
    ''' <summary>
    ''' True when cad_senhas has at least one row; Load uses it to decide whether to show the login.
    ''' </summary>
    Private Function SenhasCadastradas() As Boolean
        Dim dt As DataTable

        dt = BD.RetornaTabela("SELECT * FROM cad_senhas")
        If dt.Rows.Count > 0 Then Return True

        Return False
    End Function

    Private Function EscapaSQL(ByVal Texto As String) As String
        ' Doubles single quotes for SQL literals, so O'Neil becomes O''Neil.
        Return Replace(Texto, "'", "''")
    End Function

    ''' <summary>
    ''' Builds one Acessos record by following a chain of lookups: the visitor by badge, the
    ''' visitor's latest visit, the visited employee, then that employee's sector.
    ''' </summary>
    Private Sub EnviaReceita(ByVal Cracha As String, ByVal Nome As String, ByVal DataEntrada As DateTime, ByVal HoraEntrada As String, ByVal DataSaida As DateTime, ByVal HoraSaida As String, ByVal Placa As String, ByVal Marca As String, ByVal Modelo As String)
        Dim Rg As String
        Dim Doc As String
        Dim Cpf As String
        Dim Aservico As String = String.Empty
        Dim Assunto As String
        Dim Visitado As String
        Dim SetorVisitado As String
        Dim Codigo As String = String.Empty
        Dim dt As DataTable
        Dim SQL As String

        Rg = String.Empty
        Doc = String.Empty
        Cpf = String.Empty
        Assunto = String.Empty
        Visitado = String.Empty
        SetorVisitado = String.Empty

        dt = BD.RetornaTabela("Select Codigo, RG, TipoDoc, CPF from Cad_Visitantes where Cracha = '" & EscapaSQL(Cracha) & "'")
        If dt.Rows.Count = 0 Then dt.Rows.Add(dt.NewRow())
        ' With no visitor on this badge the blank row leaves the visitor's fields empty.
        Codigo = dt.Rows(0).Item("Codigo").ToString

        ' Any other TipoDoc value, an empty one included, leaves Doc empty.
        If dt.Rows(0).Item("TipoDoc").ToString = "0" Then
            Doc = "RG"
        ElseIf dt.Rows(0).Item("TipoDoc").ToString = "1" Then
            Doc = "PIS"
        ElseIf dt.Rows(0).Item("TipoDoc").ToString = "2" Then
            Doc = "CNH"
        ElseIf dt.Rows(0).Item("TipoDoc").ToString = "3" Then
            Doc = "CTPS"
        ElseIf dt.Rows(0).Item("TipoDoc").ToString = "4" Then
            Doc = "OUTRO"
        End If
        Rg = dt.Rows(0).Item("Rg").ToString
        Cpf = dt.Rows(0).Item("Cpf").ToString

        ' The latest visit is the one with the highest CODIGO_VIS for the visitor code padded to 8
        ' digits; an empty code gives 00000000.
        dt = BD.RetornaTabela("Select * from CAD_VISITAS where CODIGO_VIS = (select max(CODIGO_VIS) from CAD_VISITAS where CODIGO = '" & Format(Val(Codigo), "00000000") & "')")
        If dt.Rows.Count = 0 Then dt.Rows.Add(dt.NewRow())
        ' The first seven characters are dropped and the rest is kept.
        Aservico = Mid(dt.Rows(0).Item("AServico").ToString, 8, dt.Rows(0).Item("AServico").ToString.Length)
        ' The first 8 characters serve as the employee code for the next lookup; Visitado is then
        ' replaced by that employee's name.
        Visitado = Mid(dt.Rows(0).Item("Visitado").ToString, 1, 8)
        Assunto = dt.Rows(0).Item("Assunto").ToString

        dt = BD.RetornaTabela("Select Setor, Nome from Cad_Funcionarios where Codigo = '" & EscapaSQL(Visitado) & "'")
        If dt.Rows.Count = 0 Then dt.Rows.Add(dt.NewRow())
        SetorVisitado = dt.Rows(0).Item("Setor").ToString
        Visitado = dt.Rows(0).Item("Nome").ToString

        dt = BD.RetornaTabela("Select Descricao from Cad_Setor1 where Codigo = '" & EscapaSQL(SetorVisitado) & "'")
        If dt.Rows.Count = 0 Then dt.Rows.Add(dt.NewRow())
        SetorVisitado = dt.Rows(0).Item("Descricao").ToString

        ' The summary is modal, so the insert waits until it is closed.
        MsgBox("RG - " & Rg & Chr(13) & _
               "Doc - " & Doc & Chr(13) & _
               "CPF - " & Cpf & Chr(13) & _
               "A serviço - " & Aservico & Chr(13) & _
               "Visitado - " & Visitado & Chr(13) & _
               "Assunto - " & Assunto & Chr(13) & _
               "Setor - " & SetorVisitado)

        'GRAVA BANCO RECECITA
        Call ValidaBancoReceita()

        ' Doc and HoraSaida are not escaped: Doc is one of the fixed labels above and HoraSaida
        ' comes from the HH:mm format.
        SQL = "Insert Into Acessos (Nome, Tipo_Doc, Numero_Doc, CPF, Empresa_Origem, Visitado, Departamento, Assunto, Data_Entrada, Hora_Entrada, Data_Saida, Hora_Saida, Placa, Marca, Modelo) values ('" & EscapaSQL(Nome) & "', '" & Doc & "', '" & EscapaSQL(Rg) & "', '" & EscapaSQL(Cpf) & "', '" & EscapaSQL(Aservico) & "', '" & EscapaSQL(Visitado) & "', '" & EscapaSQL(SetorVisitado) & "', '" & EscapaSQL(Assunto) & "', '" & Format(DataEntrada, "MM/dd/yyyy") & "', '" & EscapaSQL(HoraEntrada) & "', '" & Format(DataSaida, "MM/dd/yyyy") & "', '" & HoraSaida & "', '" & EscapaSQL(Placa) & "', '" & EscapaSQL(Marca) & "', '" & EscapaSQL(Modelo) & "')"

        ' The insert runs on the DBReceita connection after ValidaBancoReceita has been called.
        cmd = New OleDb.OleDbCommand(SQL, DBReceita)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the card type, the reader flag and the target conversion type from the first row of
    ''' Parametros and of Cad_Config_Catraca.
    ''' </summary>
    Private Sub UtilizaLeitorUsb()
        Dim dt As DataTable

        dt = BD.RetornaTabela("SELECT * FROM Parametros")
        If dt.Rows.Count > 0 Then
            ' Text that matches none of these leaves TipoCartaoLido as it was.
            If dt.Rows(0).Item("TipoCartaoLido").ToString = "CartaoAba" Then
                TipoCartaoLido = TipoCartao.CartaoAba
            ElseIf dt.Rows(0).Item("TipoCartaoLido").ToString = "CartaoSerial" Then
                TipoCartaoLido = TipoCartao.CartaoSerial
            ElseIf dt.Rows(0).Item("TipoCartaoLido").ToString = "CartaoSerialKeypass" Then
                TipoCartaoLido = TipoCartao.CartaoSerialKeypass
            ElseIf dt.Rows(0).Item("TipoCartaoLido").ToString = "CartaoWiegand" Then
                TipoCartaoLido = TipoCartao.CartaoWiegand
            ElseIf dt.Rows(0).Item("TipoCartaoLido").ToString = "CartaoWiegandFC" Then
                TipoCartaoLido = TipoCartao.CartaoWiegandFC
            End If

            If dt.Rows(0).Item("UsaLeitorCartao").ToString = "S" Then
                UsaLeitorUSB = "S"
                ' Setting Checked fires chkUtilizaLeitor_CheckedChanged, which sets the same flag
                ' again.
                chkUtilizaLeitor.Checked = True
            Else
                UsaLeitorUSB = "N"
                chkUtilizaLeitor.Checked = False
            End If
        End If

        dt = BD.RetornaTabela("SELECT TIPOLEITOR, FACILITYCODE FROM Cad_Config_Catraca")
        If dt.Rows.Count > 0 Then
            ' Codes 0, 1 and 4 all map to semProximidade, and 3 depends on FACILITYCODE; any other
            ' value, or a 3 with neither S nor N, leaves ConverterCartaoPara unchanged.
            If dt.Rows(0).Item("TIPOLEITOR").ToString = "0" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            ElseIf dt.Rows(0).Item("TIPOLEITOR").ToString = "1" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            ElseIf dt.Rows(0).Item("TIPOLEITOR").ToString = "2" Then
                ConverterCartaoPara = TipoCartao.CartaoAba
            ElseIf dt.Rows(0).Item("TIPOLEITOR").ToString = "3" Then
                If dt.Rows(0).Item("FACILITYCODE").ToString = "S" Then 'FACILITY CODE
                    ConverterCartaoPara = TipoCartao.CartaoWiegandFC
                ElseIf dt.Rows(0).Item("FACILITYCODE").ToString = "N" Then '32 bits
                    ConverterCartaoPara = TipoCartao.CartaoWiegand
                End If
            ElseIf dt.Rows(0).Item("TIPOLEITOR").ToString = "4" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            End If

        End If
    End Sub

    ''' <summary>
    ''' Every keystroke reloads the grid, so the list narrows as the user types.
    ''' </summary>
    Private Sub txtPesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged
        CarregarGrid()
    End Sub

    Private Sub txtPesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress
        If e.KeyChar = Chr(13) Then
            If UsaLeitorUSB = "S" Then
                ' Setting Text fires TextChanged, so the grid is filtered by the converted number
                ' before DarBaixa runs.
                txtPesquisa.Text = converterCartao(txtPesquisa.Text, TipoCartaoLido, ConverterCartaoPara)
            End If
            ' With all visits listed the selected first row can be an earlier, closed visit; the
            ' first open one is taken instead.
            If dgvLista.CurrentRow IsNot Nothing AndAlso dgvLista.CurrentRow.Cells(8).Value.ToString <> "" Then
                For Each drw As DataGridViewRow In dgvLista.Rows
                    If drw.Cells(8).Value.ToString = "" Then dgvLista.CurrentCell = drw.Cells(0) : Exit For
                Next
            End If
            ' Enter closes the visit in the current row, the same as the button.
            DarBaixa()
            txtPesquisa.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Each date change reloads the grid, so an inverted range shows the warning right away.
    ''' </summary>
    Private Sub dtpIni_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpIni.ValueChanged
        CarregarGrid()
    End Sub

    Private Sub dtpFim_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpFim.ValueChanged
        CarregarGrid()
    End Sub

    ''' <summary>
    ''' Switching between all visits and open visits reloads the grid.
    ''' </summary>
    Private Sub rdbTodos_Click(sender As System.Object, e As System.EventArgs) Handles rdbTodos.Click
        CarregarGrid()
    End Sub

    Private Sub rdbSemSaida_Click(sender As System.Object, e As System.EventArgs) Handles rdbSemSaida.Click
        CarregarGrid()
    End Sub

    ''' <summary>
    ''' A double-click closes the selected visit, just like the button.
    ''' </summary>
    Private Sub dgvLista_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLista.CellDoubleClick
        DarBaixa()
    End Sub

    ''' <summary>
    ''' Closing this window ends the whole program.
    ''' </summary>
    Private Sub Principal_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    ''' <summary>
    ''' The flag decides whether Enter in the search box converts the scanned card number.
    ''' </summary>
    Private Sub chkUtilizaLeitor_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUtilizaLeitor.CheckedChanged
        If chkUtilizaLeitor.Checked = True Then
            UsaLeitorUSB = "S"
        Else
            UsaLeitorUSB = "N"
        End If
    End Sub

    ''' <summary>
    ''' After one move with the left button the handler removes itself, so moverForm runs once per
    ''' press.
    ''' </summary>
    Private Sub arrastaFormulario(sender As Object, e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdrBaixa.MouseMove, AddressOf arrastaFormulario
    End Sub

    ''' <summary>
    ''' Removing before adding keeps exactly one subscription even after repeated presses.
    ''' </summary>
    Private Sub hdrManutencaoBio_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles hdrBaixa.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            RemoveHandler hdrBaixa.MouseMove, AddressOf arrastaFormulario
            AddHandler hdrBaixa.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
