' Loads, searches and edits visitors on the visitor form, and shows a webcam preview inside the
' photo box. Clicking a grid row puts its Codigo into txtcodigo. CarregaVisitante then queries
' Cad_Visitantes by that number and fills the fields, calling AtualizaEmpresaVis and
' CarregaEscalaVis for the linked company and schedule before it ticks the equipment boxes.
' txtcodigo is the key the photo, record and equipment steps all read, and AumentaCodigo fills it
' when it is empty. The capture window handle hHwnd is created by abreJanelaVisualizacao and
' released by fechaJanelaVisualizacao, and both close paths call FecharConexaoWebcam.
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlClient
Imports DirectShowLib
Imports System.Runtime.InteropServices
Imports System.Media
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System

Partial Public Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks a photo file for the visitor. When no code has been entered yet, a new one is taken
    ''' from AumentaCodigo first, so the photo path below has a number to build on.
    ''' </summary>
    Private Sub btncaminho_Click_1(sender As Object, e As EventArgs) Handles btncaminho.Click
        If txtcodigo.Text = "" Then
            AumentaCodigo()
        End If
        ' The filter is set only when SalvarCaminhoFoto is empty or ends with the exact literal
        ' compared; in any other case the dialog keeps whatever filter it already had.
        If SalvarCaminhoFoto = "" Then
            OpenFileDialog1.Filter = "Imagem | *.jpg;*.bmp"
        ElseIf SalvarCaminhoFoto.EndsWith(".jpeg / .bmp") Then
            OpenFileDialog1.Filter = "Imagem | *.jpg;*.bmp"
        End If
        ' Cancelling the dialog leaves the existing photo file and V_FotoVisitante as they were.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' The stored photo is named by the code padded to eight digits under the Fotos folder, so
        ' code 42 maps to 00000042.bmp; an existing file for this code is deleted before the new
        ' picture is shown.
        If Dir(CaminhoFoto & "\Fotos\" & Format(Val(txtcodigo.Text), "00000000") & ".bmp", FileAttribute.Normal) <> "" Then
            Kill(CaminhoFoto & "\Fotos\" & Format(Val(txtcodigo.Text), "00000000") & ".bmp")
        End If
        ' V_FotoVisitante records whether a picture was chosen: "s" when the selected file exists,
        ' empty otherwise. Only in the first case does the picture box load the file.
        If Dir(OpenFileDialog1.FileName) = "" Then
            V_FotoVisitante = String.Empty
        Else
            FotoFuncionario.ImageLocation = OpenFileDialog1.FileName
            V_FotoVisitante = "s"
        End If
    End Sub

    ''' <summary>
    ''' While AtualizaGrid is 1, clicks do nothing. Otherwise all ten equipment boxes are cleared
    ''' first, so that CarregaVisitante ticks only those of the visitor just clicked.
    ''' </summary>
    Private Sub KryptonDataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If AtualizaGrid = 1 Then
        Else
            Equipamento1.Checked = False
            Equipamento2.Checked = False
            Equipamento3.Checked = False
            Equipamento4.Checked = False
            Equipamento5.Checked = False
            Equipamento6.Checked = False
            Equipamento7.Checked = False
            Equipamento8.Checked = False
            Equipamento9.Checked = False
            Equipamento10.Checked = False
            ' With an empty grid there is no current row to read, so the method stops once the
            ' boxes are cleared.
            If DataGridView1.RowCount = 0 Then
                Exit Sub
            End If
            ' The data row is taken from the bound item of the current grid row, so the grid's
            ' sort order does not change which visitor is loaded.
            retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
            txtcodigo.Text = retDado("Codigo").ToString()
            CarregaVisitante()
            ' The photo is loaded again after CarregaVisitante, which sets it only inside its row
            ' loop, so a code with no matching record still gets its photo (or none) shown.
            FotoFuncionario.Image = funcoes.MostrarFotoFuncVis(Format(Val(txtcodigo.Text), "00000000"))
        End If
    End Sub

    Private Sub KryptonDataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
    End Sub
    ''' <summary>
    ''' The empty search box shows a placeholder that starts with a space. Focus removes it, and the
    ''' box becomes read-only while GroupBox3 is disabled.
    ''' </summary>
    Private Sub txtpesquisa_GotFocus(sender As Object, e As EventArgs) Handles txtpesquisa.GotFocus
        If GroupBox3.Enabled = False Then
            txtpesquisa.ReadOnly = True
        Else
            txtpesquisa.ReadOnly = False
        End If
        If txtpesquisa.Text = " Busca Avançada" Then
            txtpesquisa.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Putting the placeholder back raises TextChanged, which is why that handler returns early on
    ''' the placeholder text.
    ''' </summary>
    Private Sub txtpesquisa_LostFocus(sender As Object, e As EventArgs) Handles txtpesquisa.LostFocus
        If txtpesquisa.Text = "" Then
            txtpesquisa.Text = " Busca Avançada"
        End If
    End Sub

    ''' <summary>
    ''' Requeries the grid on every change of the search text, restricted to the current Empresa.
    ''' </summary>
    Private Sub KryptonTextBox1_TextChanged(sender As Object, e As EventArgs) Handles txtpesquisa.TextChanged
        If txtpesquisa.Text = " Busca Avançada" Then
            Exit Sub
        End If
        ' Filter index 0 matches the name with CONTAINING or any part of the code with LIKE and
        ' sorts by name; any other index matches the code only and sorts by code. Each single
        ' quote in the input is doubled so it stays inside the SQL literal.
        If txtfiltro.SelectedIndex = 0 Then
            sql = "select Codigo,Nome,RG from Cad_Visitantes where (Nome CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' or Codigo like '%" & txtpesquisa.Text.Replace("'", "''") & "%') and CodEmpresa = '" & Empresa.Replace("'", "''") & "' order by Nome"
        Else
            sql = "select Codigo,Nome,RG from Cad_Visitantes where Codigo CONTAINING '" & txtpesquisa.Text.Replace("'", "''") & "' and CodEmpresa = '" & Empresa.Replace("'", "''") & "' order by  Codigo"
        End If

        ' Assigning a new data source rebuilds the columns, so the widths and headers below must
        ' be reapplied after every query.
        DataGridView1.DataSource = BD.retTabela(sql)

        ' Columns are addressed by position, which relies on the select listing Codigo, Nome and
        ' RG in that order; RG is fetched but hidden.
        DataGridView1.Columns(0).Width = 50 'codigo
        DataGridView1.Columns(1).Width = 275
        DataGridView1.Columns(2).Width = 0  'rg
        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Nome"
        DataGridView1.Columns(2).Visible = False 'rg
    End Sub
    Private Sub KryptonButton4_Click(sender As Object, e As EventArgs) Handles KryptonButton4.Click
        ' Toggles Mover between 0 and 1: at 0 the window has no border, at 1 it has a fixed single
        ' border.
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        ' When Dinamico is 1, cad_visitas is made visible again before this form closes. The
        ' webcam is released before Close, and FormClosed releases it once more.
        If Dinamico = 1 Then
            cad_visitas.Visible = True
        End If
        FecharConexaoWebcam()
        Me.Close()
    End Sub
    Private Sub KryptonButton1_Click(sender As Object, e As EventArgs) Handles empresas.Click
        ' Both company buttons open the same modal search dialog. They set confirma,
        ' EmpresaCadastrada (1 here, 2 for the other button) and formOrigemEmpVis first, so these
        ' values are in place while the dialog runs.
        confirma = 9
        EmpresaCadastrada = 1
        formOrigemEmpVis = "cadvisitanteEmpresa"
        PesquisaEmpresasVisitantes.ShowDialog()
    End Sub
    Private Sub KryptonButton2_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Same as the other company button, but with EmpresaCadastrada 2 and the
        ' "cadvisitanteAServico" origin.
        confirma = 9
        EmpresaCadastrada = 2
        formOrigemEmpVis = "cadvisitanteAServico"
        PesquisaEmpresasVisitantes.ShowDialog()
    End Sub
    Private Sub Cad_Visitantes_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every way the form closes, including the title bar, so the webcam is released
        ' even when btn_close is not used.
        FecharConexaoWebcam()
    End Sub
    Private Sub carregaDispositivos()
        ' Asks capGetDriverDescriptionA for driver index 0, 1, 2 and so on until it returns False,
        ' adding each description to lstDispositivos. The loop stops at the first index that
        ' fails, and the buffers are preallocated to the 100 characters passed as their lengths.
        Dim resultadoCaption As Boolean
        Dim caption As String = Space$(100)
        Dim version As String = Space$(100)
        ' This local iDevice only counts drivers; the capture window below uses a different
        ' iDevice that is not set here.
        Dim iDevice As Integer = 0
        Do
            resultadoCaption = capGetDriverDescriptionA(iDevice, _
                caption, 100, version, 100)
            If resultadoCaption Then
                lstDispositivos.Items.Add(caption.Trim)
            End If
            iDevice = iDevice + 1
        Loop While resultadoCaption
    End Sub

    Private Sub abreJanelaVisualizacao()
        Dim altura As Integer = FotoFuncionario.Height
        Dim largura As Integer = FotoFuncionario.Width
        ' Creates a visible 320x240 child capture window inside FotoFuncionario, for the device
        ' number held in iDevice.
        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or WS_CHILD, 0, 0, _
                320, 240, FotoFuncionario.Handle.ToInt32, 0)
        ' Preview is set up only after a successful driver connect: scaling on, a 66 ms preview
        ' rate, preview on, then resizing to the picture box. btnIniciar is then disabled so a
        ' second window is not opened. If the connect fails, the window is destroyed at once.
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)
            ' SWP_NOMOVE and SWP_NOZORDER keep the position and z-order, so this call changes only
            ' the size and HWND_BOTTOM has no effect.
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, FotoFuncionario.Width, FotoFuncionario.Height, _
                SWP_NOMOVE Or SWP_NOZORDER)
            btnIniciar.Enabled = False
        Else
            DestroyWindow(hHwnd)
        End If
    End Sub

    Private Sub fechaJanelaVisualizacao()
        ' Disconnects the driver before destroying the window. It relies on hHwnd and iDevice
        ' still holding the values used to open it.
        SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, iDevice, 0)
        DestroyWindow(hHwnd)
    End Sub
    Private Sub AumentaCodigo()
        ' The next code is the FUNCIONARIO value from Parametros plus one, so "0041" gives 42.
        ' With several rows the last one wins; with none, the previous AumentaCodigoParametros
        ' value is incremented instead.
        Dim strconexao As String = RetornaStrConexao()
        Dim conn As New OleDbConnection(strconexao)
        conn.Open()
        Dim dt As New DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "Parametros")
            Dim sql As String = "Select * from Parametros where FUNCIONARIO <> ''"
            Dim command4 As New OleDbCommand(sql, conn)
            command4.CommandType = CommandType.Text
            .SelectCommand = command4
            .Fill(dt)
            .Dispose()
        End With
        dt.AcceptChanges()
        ' The rows are held in tab, so they stay readable after the DataSet is disposed and the
        ' connection is closed.
        Dim tab As DataTable = dt.Tables(0)
        dt.Dispose()
        conn.Close()
        For Each row As DataRow In tab.Rows
            AumentaCodigoParametros = row("Funcionario").ToString
        Next
        AumentaCodigoParametros = (Val(AumentaCodigoParametros)) + 1
        txtcodigo.Text = AumentaCodigoParametros
    End Sub
    Private Sub CarregaVisitante()
        Dim strconexao As String = RetornaStrConexao()
        Dim conn As New OleDbConnection(strconexao)
        conn.Open()
        Dim dt As New DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "Cad_Visitantes")
            ' Both sides are compared as numbers: txtcodigo goes through Val and the column is
            ' cast to int, so "00042" and "42" find the same visitor.
            Dim sql As String = "Select * from Cad_Visitantes where Cast(Codigo as int) Like '" & Val(txtcodigo.Text) & "'"
            Dim command4 As New OleDbCommand(sql, conn)
            command4.CommandType = CommandType.Text
            .SelectCommand = command4
            .Fill(dt)
            .Dispose()
        End With
        dt.AcceptChanges()
        Dim tab As DataTable = dt.Tables(0)
        dt.Dispose()
        conn.Close()
        ' Fields are filled once per returned row. When no row comes back nothing changes, and the
        ' previous visitor's values stay on screen.
        For Each row As DataRow In tab.Rows
            txtcracha.Text() = row("Cracha").ToString
            txtrg.Text() = row("RG").ToString
            TxtOrgao.Text() = row("ORGAO").ToString
            txtCpf.Text() = row("CPF").ToString
            txtdataexp.Text() = row("DATAEXPEDICAO").ToString
            txtdata.Text() = row("DATA").ToString
            ' TipoDoc's text is assigned to SelectedIndex through implicit conversion, so it must
            ' hold a number within the list's range.
            txtTipodoc.SelectedIndex = row("TipoDoc").ToString
            txtempresaaservico.Text() = row("ASERVICO").ToString
            txtTelefone.Text() = row("Telefone").ToString
            txtTelefone2.Text() = row("Telefone2").ToString
            ' Only the first four characters of Empresa go into Codigoatulizaempresa before
            ' AtualizaEmpresaVis runs. Likewise, EscalaFuncionario is set before CarregaEscalaVis,
            ' which reads it.
            Codigoatulizaempresa = Microsoft.VisualBasic.Left(row("Empresa").ToString, 4)
            AtualizaEmpresaVis()
            txtescala.Text() = row("Escala").ToString
            EscalaFuncionario = row("Escala").ToString
            CarregaEscalaVis()
            txtnome.Text() = row("Nome").ToString
            txtempresa.Text() = row("Empresa").ToString
            Contador = 1
            ' The counter runs from 1 to 10, so the columns read are Equipamento1 through
            ' Equipamento10.
            Do While Contador <= 10
                ' Only a value of exactly "S" marks a piece of equipment as used.
                If row("Equipamento" & Contador).ToString = "S" Then
                    ' Each equipment box is matched by the first four characters of its text
                    ' against the counter padded to four digits, so counter 3 looks for "0003". The ElseIf
                    ' chain ticks only the first box that matches.
                    If Microsoft.VisualBasic.Left(Equipamento1.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ' The value of confirma after ProcuraEquipamentosVisitantes decides only
                        ' whether the box stays editable ("S") or is locked. The box is ticked
                        ' either way.
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento1.Enabled = True
                        Else
                            Equipamento1.Enabled = False
                        End If
                        Equipamento1.Checked = True
                    ElseIf Microsoft.VisualBasic.Left(Equipamento2.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento2.Enabled = True
                        Else
                            Equipamento2.Enabled = False
                        End If
                        Equipamento2.Checked = True
                    ElseIf Microsoft.VisualBasic.Left(Equipamento3.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento3.Enabled = True
                        Else
                            Equipamento3.Enabled = False
                        End If
                        Equipamento3.Checked = True
                    ElseIf Microsoft.VisualBasic.Left(Equipamento4.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento4.Enabled = True
                        Else
                            Equipamento4.Enabled = False
                        End If
                        Equipamento4.Checked = True
                    ElseIf Microsoft.VisualBasic.Left(Equipamento5.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento5.Enabled = True
                        Else
                            Equipamento5.Enabled = False
                        End If
                        Equipamento5.Checked = True
                    ElseIf Microsoft.VisualBasic.Left(Equipamento6.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento6.Enabled = True
                        Else
                            Equipamento6.Enabled = False
                        End If
                        Equipamento6.Checked = True
                    ElseIf Microsoft.VisualBasic.Left(Equipamento7.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento7.Enabled = True
                        Else
                            Equipamento7.Enabled = False
                        End If
                        Equipamento7.Checked = True
                    ElseIf Microsoft.VisualBasic.Left(Equipamento8.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento8.Enabled = True
                        Else
                            Equipamento8.Enabled = False
                        End If
                        Equipamento8.Checked = True
                    ElseIf Microsoft.VisualBasic.Left(Equipamento9.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento9.Enabled = True
                        Else
                            Equipamento9.Enabled = False
                        End If
                        Equipamento9.Checked = True
                    ElseIf Microsoft.VisualBasic.Left(Equipamento10.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                        EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                        ProcuraEquipamentosVisitantes()
                        If confirma = "S" Then
                            Equipamento10.Enabled = True
                        Else
                            Equipamento10.Enabled = False
                        End If
                        Equipamento10.Checked = True
                    End If
                End If
                Contador = Contador + 1
            Loop
            ' Shows the photo stored under the eight-digit form of the current code.
            FotoFuncionario.Image = funcoes.MostrarFotoFuncVis(Format(Val(txtcodigo.Text), "00000000"))
        Next
    End Sub
    Private Sub CarregaEscalaVis()
        ' Looks up the one schedule whose code equals EscalaFuncionario and shows it as the
        ' combo's text. BaseFirebird chooses between RetornaStrConexao and
        ' RetornaStrConexaoSAPEwin; the two branches are otherwise identical.
        If BaseFirebird = 1 Then
            Dim strconexao As String = RetornaStrConexao()
            Dim conn As New OleDbConnection(strconexao)
            conn.Open()
            Dim dt As New DataSet
            Dim da As New OleDbDataAdapter
            With da
                .TableMappings.Add("Table", "Cad_Escalas")
                Dim sql As String = "Select * from Cad_Escalas where Codigo = '" & EscalaFuncionario.Replace("'", "''") & "'"
                Dim command4 As New OleDbCommand(sql, conn)
                command4.CommandType = CommandType.Text
                .SelectCommand = command4
                .Fill(dt)
                .Dispose()
            End With
            dt.AcceptChanges()
            Dim tab As DataTable = dt.Tables(0)
            dt.Dispose()
            conn.Close()
            ' The item list is cleared, so after this only the text is set. A code of 7 with
            ' description "Night" shows as "0007 - Night".
            txtescala.Items.Clear()
            txtescala.BeginUpdate()
            For Each row As DataRow In tab.Rows
                txtescala.Text = Format(Val(row("Codigo").ToString), "0000") & " - " & row("Descricao").ToString
            Next
        Else
            ' Same query and display as the branch above, on the RetornaStrConexaoSAPEwin
            ' connection.
            Dim strconexao As String = RetornaStrConexaoSAPEwin()
            Dim conn As New OleDbConnection(strconexao)
            conn.Open()
            Dim dt As New DataSet
            Dim da As New OleDbDataAdapter
            With da
                .TableMappings.Add("Table", "Cad_Escalas")
                Dim sql As String = "Select * from Cad_Escalas where Codigo = '" & EscalaFuncionario.Replace("'", "''") & "'"
                Dim command4 As New OleDbCommand(sql, conn)
                command4.CommandType = CommandType.Text
                .SelectCommand = command4
                .Fill(dt)
                .Dispose()
            End With
            dt.AcceptChanges()
            Dim tab As DataTable = dt.Tables(0)
            dt.Dispose()
            conn.Close()
            txtescala.Items.Clear()
            txtescala.BeginUpdate()
            For Each row As DataRow In tab.Rows
                txtescala.Text = Format(Val(row("Codigo").ToString), "0000") & " - " & row("Descricao").ToString
            Next
        End If
        ' A single EndUpdate closes the BeginUpdate from whichever branch ran.
        txtescala.EndUpdate()
    End Sub
    Private Sub CarregaEscala()
        ' Fills the schedule list with every schedule of the current Empresa, using the same "0000
        ' - Descricao" format and the same choice of database by BaseFirebird.
        If BaseFirebird = 1 Then
            Dim strconexao As String = RetornaStrConexao()
            Dim conn As New OleDbConnection(strconexao)
            conn.Open()
            Dim dt As New DataSet
            Dim da As New OleDbDataAdapter
            With da
                .TableMappings.Add("Table", "Cad_Escalas")
                ' The first condition excludes only one literal code, so in practice the rows are
                ' chosen by the CodEmpresa filter.
                Dim sql As String = "Select * from Cad_Escalas where Codigo <> 'naoencontrarnadahaha' and CodEmpresa = '" & Empresa.Replace("'", "''") & "'"
                Dim command4 As New OleDbCommand(sql, conn)
                command4.CommandType = CommandType.Text
                .SelectCommand = command4
                .Fill(dt)
                .Dispose()
            End With
            dt.AcceptChanges()
            Dim tab As DataTable = dt.Tables(0)
            dt.Dispose()
            conn.Close()
            ' The list is cleared before filling, so calling this again does not duplicate the
            ' entries.
            txtescala.Items.Clear()
            txtescala.BeginUpdate()
            For Each row As DataRow In tab.Rows
                txtescala.Items.Add(Format(Val(row("Codigo").ToString), "0000") & " - " & row("Descricao").ToString)
            Next
        Else
            Dim strconexao As String = RetornaStrConexaoSAPEwin()
            Dim conn As New OleDbConnection(strconexao)
            conn.Open()
            Dim dt As New DataSet
            Dim da As New OleDbDataAdapter
            With da
                .TableMappings.Add("Table", "Cad_Escalas")
                Dim sql As String = "Select * from Cad_Escalas where Codigo <> 'naoencontrarnadahaha' and CodEmpresa = '" & Empresa.Replace("'", "''") & "'"
                Dim command4 As New OleDbCommand(sql, conn)
                command4.CommandType = CommandType.Text
                .SelectCommand = command4
                .Fill(dt)
                .Dispose()
            End With
            dt.AcceptChanges()
            Dim tab As DataTable = dt.Tables(0)
            dt.Dispose()
            conn.Close()
            txtescala.Items.Clear()
            txtescala.BeginUpdate()
            For Each row As DataRow In tab.Rows
                txtescala.Items.Add(Format(Val(row("Codigo").ToString), "0000") & " - " & row("Descricao").ToString)
            Next
        End If
        ' Ends the update started in either branch, so the list redraws once after all items are
        ' added.
        txtescala.EndUpdate()
    End Sub
End Class
