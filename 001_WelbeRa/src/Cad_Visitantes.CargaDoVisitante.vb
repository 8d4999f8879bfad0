' Loads one visitor from Cad_Visitantes into the form and shows which access devices that visitor
' may use. A grid click puts the selected code in txtCodigo and calls CarregaVisitante, which
' fills the badge, document, company, schedule and name fields and then ticks the matching device
' check boxes. ProcuraEquipamentos labels up to ten check boxes from Cad_Equipamento. Both
' routines pass each device number to ProcuraEquipamentosVisitantes through the shared
' EQUIPAMENTOUSADO and read its answer back from the shared confirma. The schedule loaders choose
' a connection from BaseFirebird and fill txtescala. SalvaCracha moves badge usage flags over the
' shared connection oDB, which it expects to be open already.
#Region "Imports"
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.OleDb
#End Region

Partial Public Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the visitor photo path in DataGridView1_CellClick.
    ''' </summary>
    Friend WithEvents imgFotoFuncionario As System.Windows.Forms.PictureBox
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents txtcracha As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' The ten boxes Equipamento1 to Equipamento10 each stand for one device. ProcuraEquipamentos
    ''' sets their labels in device order, and CarregaVisitante ticks them by matching the first
    ''' four characters of each label.
    ''' </summary>
    Friend WithEvents Equipamento10 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento9 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento6 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento7 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento8 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento5 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento4 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento1 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento2 As System.Windows.Forms.CheckBox
    Friend WithEvents Equipamento3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtEmpresa As System.Windows.Forms.TextBox

#Region "Procedimentos"

    ''' <summary>
    ''' Reads the visitor whose code is in txtCodigo and copies the row's columns onto the form.
    ''' Callers must set txtCodigo first, as DataGridView1_CellClick does. The routine only ever
    ''' ticks device boxes and never unticks them, so any earlier ticks stay unless the caller
    ''' clears the boxes first. It also reads the box labels, so those labels must already hold the
    ''' device numbers.
    ''' </summary>
    Private Sub CarregaVisitante()
        Dim strConexao As String = funcoes.RetornaStrConexao
        Dim cnConexao As OleDbConnection = New OleDbConnection(strConexao)
        cnConexao.Open()
        Dim dsFun As DataSet = New DataSet()
        Dim daFun As OleDbDataAdapter = New OleDbDataAdapter()
        With daFun.TableMappings
            .Add("Table", "Cad_Visitantes")
        End With
        Dim strCom As String
        Dim com As OleDbCommand
        ' Val turns the text into a number, so text that is not numeric gives 0 and the query
        ' looks for code 0. With no wildcard in the pattern, Like on the cast code works as an
        ' equality test. For example, "12" becomes '12' and matches only the row whose code is 12.
        strCom = "Select * from Cad_Visitantes where Cast(Codigo as int) Like '" & Val(txtCodigo.Text) & "'"
        com = New OleDbCommand(strCom, cnConexao)
        com.CommandType = System.Data.CommandType.Text
        With daFun
            .SelectCommand = com
            .Fill(dsFun)
            .Dispose()
        End With
        dsFun.AcceptChanges()
        With dsFun
            ' Fill has already loaded the rows into memory, so the table can still be read after
            ' the dataset is disposed and the connection is closed.
            Dim dtFun As DataTable = .Tables(0)
            dsFun.Dispose()
            cnConexao.Close()
            ' If the code is not found, the loop runs zero times and every field keeps its earlier
            ' value. If several rows match, the last row's values win.
            For Each dar As DataRow In dtFun.Rows
                'carrega os dados
                txtcracha.Text = dar.Item("Cracha").ToString
                ' The badge number is copied to txtCracha2 because SalvaCracha and the badge
                ' lookup both work from that box.
                txtCracha2.Text = txtcracha.Text
                txtRg.Text = dar.Item("RG").ToString
                txtOrgao.Text = dar.Item("ORGAO").ToString
                txtDataExp.Text = dar.Item("DATAEXPEDICAO").ToString
                txtData.Text = dar.Item("DATA").ToString
                ' TipoDoc is converted to the list index, so it must hold a number within the
                ' combo's item range. Any other value makes this assignment throw.
                cmbTipoDoc.SelectedIndex = dar.Item("TipoDoc").ToString
                txtEmpresaAServico.Text = dar.Item("ASERVICO").ToString
                ' txtEmpresa is emptied before AtualizaEmpresaVis is called. That routine gets the
                ' company through the shared Codigoatulizaempresa, which holds the first four
                ' characters of the stored Empresa value; a value that starts with 0012 gives
                ' "0012".
                txtEmpresa.Text = Nothing
                Codigoatulizaempresa = Microsoft.VisualBasic.Left(dar.Item("Empresa").ToString, 4)
                Call AtualizaEmpresaVis()
                txtescala.Text = dar.Item("Escala").ToString
                ' CarregaEscalaVis reads EscalaFuncionario, so this assignment must come before
                ' the call.
                EscalaFuncionario = dar.Item("Escala").ToString
                Call CarregaEscalaVis()
                txtNome.Text = dar.Item("Nome").ToString

                ' Contador is a shared variable, not a local one, so this routine resets it before
                ' the loop.
                Contador = 1
                ' Contador runs from 1 to 10, so this reads the row columns Equipamento1 through
                ' Equipamento10. A value of "S" marks the visitor as allowed on the device with
                ' that number.
                Do While Contador <= 10
                    If dar.Item("Equipamento" & Contador).ToString = "S" Then
                        ' The device number is padded to four digits: Contador 3 gives "000" & 3 =
                        ' "0003", and Contador 10 gives "00010", whose right four characters are
                        ' "0010". A box matches only if its label starts with those four
                        ' characters, which means NUMEROEQUIPAMENTO must be stored as four digits
                        ' for the tick to land.
                        If Microsoft.VisualBasic.Left(Me.Equipamento1.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            ' ProcuraEquipamentosVisitantes reads the padded number from
                            ' EQUIPAMENTOUSADO and leaves its answer in confirma. Only "S" enables
                            ' the box here; any other value disables it.
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento1.Enabled = True
                            Else
                                Me.Equipamento1.Enabled = False
                            End If
                            ' The box is ticked whether or not it was enabled, so a permitted
                            ' device that is now locked still shows as assigned.
                            Me.Equipamento1.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(Me.Equipamento2.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento2.Enabled = True
                            Else
                                Me.Equipamento2.Enabled = False
                            End If
                            Me.Equipamento2.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(Me.Equipamento3.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento3.Enabled = True
                            Else
                                Me.Equipamento3.Enabled = False
                            End If
                            Me.Equipamento3.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(Me.Equipamento4.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento4.Enabled = True
                            Else
                                Me.Equipamento4.Enabled = False
                            End If
                            Me.Equipamento4.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(Me.Equipamento5.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento5.Enabled = True
                            Else
                                Me.Equipamento5.Enabled = False
                            End If
                            Me.Equipamento5.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(Me.Equipamento6.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento6.Enabled = True
                            Else
                                Me.Equipamento6.Enabled = False
                            End If
                            Me.Equipamento6.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(Me.Equipamento7.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento7.Enabled = True
                            Else
                                Me.Equipamento7.Enabled = False
                            End If
                            Me.Equipamento7.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(Me.Equipamento8.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento8.Enabled = True
                            Else
                                Me.Equipamento8.Enabled = False
                            End If
                            Me.Equipamento8.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(Me.Equipamento9.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento9.Enabled = True
                            Else
                                Me.Equipamento9.Enabled = False
                            End If
                            Me.Equipamento9.Checked = True
                        ElseIf Microsoft.VisualBasic.Left(Me.Equipamento10.Text, 4) = Microsoft.VisualBasic.Right("000" & Contador, 4) Then
                            EQUIPAMENTOUSADO = Microsoft.VisualBasic.Right("000" & Contador, 4)
                            Call ProcuraEquipamentosVisitantes()
                            If confirma = "S" Then
                                Me.Equipamento10.Enabled = True
                            Else
                                Me.Equipamento10.Enabled = False
                            End If
                            Me.Equipamento10.Checked = True
                        End If
                    End If
                    ' Without this step the Do While would never end, because Contador is the
                    ' loop's only exit condition.
                    Contador = Contador + 1
                Loop

            Next
        End With
    End Sub

    ''' <summary>
    ''' Looks up the single schedule whose code is in EscalaFuncionario. It writes the result into
    ''' txtescala's text rather than its items, so the list stays empty afterwards. When
    ''' BaseFirebird is 1 it uses the RetornaStrConexao connection; otherwise it uses
    ''' RetornaStrConexaoSAPEwin. The query is the same in both branches.
    ''' </summary>
    Private Sub CarregaEscalaVis()
        If BaseFirebird = 1 Then
            Dim strConexao As String = funcoes.RetornaStrConexao
            Dim cnConexao As OleDbConnection = New OleDbConnection(strConexao)
            cnConexao.Open()
            Dim dsFun As DataSet = New DataSet()
            Dim daFun As OleDbDataAdapter = New OleDbDataAdapter()
            With daFun.TableMappings
                .Add("Table", "Cad_Escalas")
            End With
            Dim strCom As String
            Dim com As OleDbCommand
            strCom = "Select * from Cad_Escalas where Codigo = ?"
            com = New OleDbCommand(strCom, cnConexao)
            com.CommandType = System.Data.CommandType.Text
            ' A null EscalaFuncionario is sent as an empty string, so it matches only a schedule
            ' whose code is empty.
            com.Parameters.AddWithValue("?", If(EscalaFuncionario, ""))
            With daFun
                .SelectCommand = com
                .Fill(dsFun)
                .Dispose()
            End With
            dsFun.AcceptChanges()
            With dsFun
                Dim dtFun As DataTable = .Tables(0)
                dsFun.Dispose()
                cnConexao.Close()
                txtescala.Items.Clear()
                ' BeginUpdate is called in each branch, and the single EndUpdate after the If
                ' closes it on both paths.
                txtescala.BeginUpdate()
                For Each dar As DataRow In dtFun.Rows
                    'carrega os caixas de seleção
                    txtescala.Text = Format(Val(dar.Item("Codigo").ToString), "0000") & " - " & dar.Item("Descricao").ToString
                Next
            End With
        Else
            Dim strConexao As String = funcoes.RetornaStrConexaoSAPEwin
            Dim cnConexao As OleDbConnection = New OleDbConnection(strConexao)
            cnConexao.Open()
            Dim dsFun As DataSet = New DataSet()
            Dim daFun As OleDbDataAdapter = New OleDbDataAdapter()
            With daFun.TableMappings
                .Add("Table", "Cad_Escalas")
            End With
            Dim strCom As String
            Dim com As OleDbCommand
            strCom = "Select * from Cad_Escalas where Codigo = ?"
            com = New OleDbCommand(strCom, cnConexao)
            com.CommandType = System.Data.CommandType.Text
            com.Parameters.AddWithValue("?", If(EscalaFuncionario, ""))
            With daFun
                .SelectCommand = com
                .Fill(dsFun)
                .Dispose()
            End With
            dsFun.AcceptChanges()
            With dsFun
                Dim dtFun As DataTable = .Tables(0)
                dsFun.Dispose()
                cnConexao.Close()
                txtescala.Items.Clear()
                txtescala.BeginUpdate()
                For Each dar As DataRow In dtFun.Rows
                    'carrega os caixas de seleção
                    txtescala.Text = Format(Val(dar.Item("Codigo").ToString), "0000") & " - " & dar.Item("Descricao").ToString
                Next
            End With
        End If
        txtescala.EndUpdate()
    End Sub
    ''' <summary>
    ''' Fills txtescala's drop-down list with every schedule of the company in the shared Empresa,
    ''' using the same BaseFirebird choice of connection as CarregaEscalaVis. A null Empresa is sent
    ''' as an empty string.
    ''' </summary>
    Private Sub CarregaEscala()
        If BaseFirebird = 1 Then
            Dim strConexao As String = funcoes.RetornaStrConexao
            Dim cnConexao As OleDbConnection = New OleDbConnection(strConexao)
            cnConexao.Open()
            Dim dsFun As DataSet = New DataSet()
            Dim daFun As OleDbDataAdapter = New OleDbDataAdapter()
            With daFun.TableMappings
                .Add("Table", "Cad_Escalas")
            End With
            Dim strCom As String
            Dim com As OleDbCommand
            strCom = "Select * from Cad_Escalas where Codigo <> 'naoencontrarnadahaha' and CodEmpresa = ?"
            com = New OleDbCommand(strCom, cnConexao)
            com.CommandType = System.Data.CommandType.Text
            com.Parameters.AddWithValue("?", If(Empresa, ""))
            With daFun
                .SelectCommand = com
                .Fill(dsFun)
                .Dispose()
            End With
            dsFun.AcceptChanges()
            With dsFun
                Dim dtFun As DataTable = .Tables(0)
                dsFun.Dispose()
                cnConexao.Close()
                ' The list is cleared first so that reloading for another company replaces the
                ' entries instead of adding to them.
                txtescala.Items.Clear()
                txtescala.BeginUpdate()
                For Each dar As DataRow In dtFun.Rows
                    'carrega os caixas de seleção
                    txtescala.Items.Add(Format(Val(dar.Item("Codigo").ToString), "0000") & " - " & dar.Item("Descricao").ToString)
                Next
            End With
        Else
            Dim strConexao As String = funcoes.RetornaStrConexaoSAPEwin
            Dim cnConexao As OleDbConnection = New OleDbConnection(strConexao)
            cnConexao.Open()
            Dim dsFun As DataSet = New DataSet()
            Dim daFun As OleDbDataAdapter = New OleDbDataAdapter()
            With daFun.TableMappings
                .Add("Table", "Cad_Escalas")
            End With
            Dim strCom As String
            Dim com As OleDbCommand
            strCom = "Select * from Cad_Escalas where Codigo <> 'naoencontrarnadahaha' and CodEmpresa = ?"
            com = New OleDbCommand(strCom, cnConexao)
            com.CommandType = System.Data.CommandType.Text
            com.Parameters.AddWithValue("?", If(Empresa, ""))
            With daFun
                .SelectCommand = com
                .Fill(dsFun)
                .Dispose()
            End With
            dsFun.AcceptChanges()
            With dsFun
                Dim dtFun As DataTable = .Tables(0)
                dsFun.Dispose()
                cnConexao.Close()
                txtescala.Items.Clear()
                txtescala.BeginUpdate()
                For Each dar As DataRow In dtFun.Rows
                    'carrega os caixas de seleção
                    txtescala.Items.Add(Format(Val(dar.Item("Codigo").ToString), "0000") & " - " & dar.Item("Descricao").ToString)
                Next
            End With
        End If
        txtescala.EndUpdate()
    End Sub

#End Region
    ''' <summary>
    ''' Shows the visitor of the clicked grid row. The ten boxes are cleared first because
    ''' CarregaVisitante only sets ticks; without this step the previous visitor's devices would
    ''' stay ticked.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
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
        ' On an empty grid the boxes end up cleared and every other field keeps its value.
        If dgvVisitantesCadastrados.RowCount = 0 Then Exit Sub
        ' The current row's bound item gives the matching table row, whatever the grid's sort order.
        retDado = CType(dgvVisitantesCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
        ' txtCodigo is how the code reaches CarregaVisitante, so it must be set before the call.
        txtCodigo.Text = retDado("Codigo").ToString
        Call CarregaVisitante()

        ' Dir returns an empty string when no file matches. The photo file name is the code padded
        ' to eight digits, so code 45 looks for 00000045.bmp under Fotos. When that file is
        ' missing, 000000.jpg from the same folder is shown instead.
        If Dir(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp") = "" Then
            imgFotoFuncionario.ImageLocation = CaminhoFoto & "\Fotos\" & "000000.jpg"
        Else
            imgFotoFuncionario.ImageLocation = CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp"
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Disposing the form closes it and releases its controls, so the same instance cannot be
        ' shown again.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Labels the device check boxes in NUMEROEQUIPAMENTO order, one device per box, and marks each
    ''' one from the ProcuraEquipamentosVisitantes answer. This sets the labels that
    ''' CarregaVisitante later matches against.
    ''' </summary>
    Private Sub ProcuraEquipamentos()
        Dim strConexao As String = funcoes.RetornaStrConexao
        Dim cnConexao As OleDbConnection = New OleDbConnection(strConexao)
        cnConexao.Open()
        Dim dsEqu As DataSet = New DataSet()
        Dim daEqu As OleDbDataAdapter = New OleDbDataAdapter()
        With daEqu.TableMappings
            .Add("Table", "Cad_Equipamento")
        End With
        Dim strCom As String
        Dim com As OleDbCommand
        strCom = "Select * from Cad_Equipamento order by NUMEROEQUIPAMENTO"
        com = New OleDbCommand(strCom, cnConexao)
        com.CommandType = System.Data.CommandType.Text
        With daEqu
            .SelectCommand = com
            .Fill(dsEqu)
            .Dispose()
        End With
        dsEqu.AcceptChanges()
        With dsEqu
            Dim dtEqu As DataTable = .Tables(0)
            dsEqu.Dispose()
            cnConexao.Close()
            ' ContadorEquipamentos counts every device row, but x stops matching after 10. With 12
            ' devices the count is 12, yet only ten boxes are labelled.
            ContadorEquipamentos = 0
            Dim x As Integer = 1
            For Each dar As DataRow In dtEqu.Rows
                ContadorEquipamentos = ContadorEquipamentos + 1
                If x = 1 Then
                    Me.Equipamento1.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    ' The number is passed exactly as stored. CarregaVisitante passes a four-digit
                    ' padded form instead, so both only agree when the stored number is already
                    ' four digits.
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    ' Only "N" locks the box and shows it in red; any other value in confirma
                    ' leaves it enabled and green.
                    If confirma = "N" Then
                        Me.Equipamento1.Enabled = False
                        Me.Equipamento1.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento1.Enabled = True
                        Me.Equipamento1.ForeColor = System.Drawing.Color.Green
                    End If
                    ' Only boxes that get a device are made visible here. When there are fewer
                    ' than ten devices, the remaining boxes keep whatever visibility they had.
                    Me.Equipamento1.Visible = True
                End If
                If x = 2 Then
                    Me.Equipamento2.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    If confirma = "N" Then
                        Me.Equipamento2.Enabled = False
                        Me.Equipamento2.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento2.Enabled = True
                        Me.Equipamento2.ForeColor = System.Drawing.Color.Green
                    End If
                    Me.Equipamento2.Visible = True
                End If
                If x = 3 Then
                    Me.Equipamento3.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    If confirma = "N" Then
                        Me.Equipamento3.Enabled = False
                        Me.Equipamento3.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento3.Enabled = True
                        Me.Equipamento3.ForeColor = System.Drawing.Color.Green
                    End If
                    Me.Equipamento3.Visible = True
                End If
                If x = 4 Then
                    Me.Equipamento4.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    If confirma = "N" Then
                        Me.Equipamento4.Enabled = False
                        Me.Equipamento4.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento4.Enabled = True
                        Me.Equipamento4.ForeColor = System.Drawing.Color.Green
                    End If
                    Me.Equipamento4.Visible = True
                End If
                If x = 5 Then
                    Me.Equipamento5.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    If confirma = "N" Then
                        Me.Equipamento5.Enabled = False
                        Me.Equipamento5.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento5.Enabled = True
                        Me.Equipamento5.ForeColor = System.Drawing.Color.Green
                    End If
                    Me.Equipamento5.Visible = True
                End If
                If x = 6 Then
                    Me.Equipamento6.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    If confirma = "N" Then
                        Me.Equipamento6.Enabled = False
                        Me.Equipamento6.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento6.Enabled = True
                        Me.Equipamento6.ForeColor = System.Drawing.Color.Green
                    End If
                    Me.Equipamento6.Visible = True
                End If
                If x = 7 Then
                    Me.Equipamento7.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    If confirma = "N" Then
                        Me.Equipamento7.Enabled = False
                        Me.Equipamento7.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento7.Enabled = True
                        Me.Equipamento7.ForeColor = System.Drawing.Color.Green
                    End If
                    Me.Equipamento7.Visible = True
                End If
                If x = 8 Then
                    Me.Equipamento8.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    If confirma = "N" Then
                        Me.Equipamento8.Enabled = False
                        Me.Equipamento8.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento8.Enabled = True
                        Me.Equipamento8.ForeColor = System.Drawing.Color.Green
                    End If
                    Me.Equipamento8.Visible = True
                End If
                If x = 9 Then
                    Me.Equipamento9.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    If confirma = "N" Then
                        Me.Equipamento9.Enabled = False
                        Me.Equipamento9.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento9.Enabled = True
                        Me.Equipamento9.ForeColor = System.Drawing.Color.Green
                    End If
                    Me.Equipamento9.Visible = True
                End If
                If x = 10 Then
                    Me.Equipamento10.Text = dar.Item("NUMEROEQUIPAMENTO").ToString & " - " & dar.Item("Descricao").ToString
                    EQUIPAMENTOUSADO = dar.Item("NUMEROEQUIPAMENTO").ToString
                    Call ProcuraEquipamentosVisitantes()
                    If confirma = "N" Then
                        Me.Equipamento10.Enabled = False
                        Me.Equipamento10.ForeColor = System.Drawing.Color.Red
                    Else
                        Me.Equipamento10.Enabled = True
                        Me.Equipamento10.ForeColor = System.Drawing.Color.Green
                    End If
                    Me.Equipamento10.Visible = True
                End If
                x = x + 1
            Next
        End With

    End Sub
    Private Sub empresas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the badge lookup and puts the chosen badge code in txtCracha2, which is where
    ''' SalvaCracha reads it from. The shared FUNCIONARIO is set to 0 before the dialog opens.
    ''' </summary>
    Private Sub crachas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaCracha.Click
        'chama a tela de localizaçao de crachas
        FUNCIONARIO = 0
        ' The lookup leaves the picked card in funcoes.retDado.
        funcoes.retDado = Nothing
        PesquisaCracha.ShowDialog()
        ' Because retDado was cleared before the dialog, a value left from an earlier lookup
        ' cannot be mistaken for a pick made in this one.
        If funcoes.retDado IsNot Nothing Then txtCracha2.Text = funcoes.retDado("CODIGOCRACHA").ToString
    End Sub

    ' Gives the visitor the badge in txtCracha2 and marks it used, freeing the one it held (as Cad_Funcionarios' save).
    Private Sub SalvaCracha(ByVal codigo As String)
        ' The old badge is freed through a subquery on the visitor's current Cracha. This must run
        ' before the Cracha update below; otherwise the subquery would find the new badge and mark
        ' it free.
        Dim cmd As New OleDbCommand("update Cad_Crachas set Usado = 'N' where CodigoCracha in (select Cracha from Cad_Visitantes where Codigo = ?)", oDB)
        cmd.Parameters.AddWithValue("?", codigo)
        cmd.ExecuteNonQuery()
        ' OleDb fills the ? markers by position, so the badge parameter has to be added before the
        ' code parameter.
        cmd = New OleDbCommand("update Cad_Visitantes set Cracha = ? where Codigo = ?", oDB)
        cmd.Parameters.AddWithValue("?", txtCracha2.Text)
        cmd.Parameters.AddWithValue("?", codigo)
        cmd.ExecuteNonQuery()
        ' Worked case: a visitor holding badge 100 who is given 200 ends with 100 marked N, Cracha
        ' set to 200, and 200 marked S. Choosing the same badge again marks it N and then S, so it
        ' stays in use.
        cmd = New OleDbCommand("update Cad_Crachas set Usado = 'S' where CodigoCracha = ?", oDB)
        cmd.Parameters.AddWithValue("?", txtCracha2.Text)
        cmd.ExecuteNonQuery()
    End Sub

End Class
