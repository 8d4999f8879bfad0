Imports System.Data.OleDb

Partial Public Class frm_inicial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the permission rows for the login typed on frm_login and, for each row whose SENHA
    ''' matches the typed password, sets which menu items, toolbar buttons and separators of this
    ''' form are visible. It also sets V_ExFuncVis. A login with no matching row changes no
    ''' visibility.
    ''' </summary>
    Public Sub VerificaPermissoes()
        ' Every data method here opens its own short-lived connection from
        ' funcoes.RetornaStrConexao, so they can be called in any order.
        Dim strConeccao As String = funcoes.RetornaStrConexao()
        Using conn As New OleDbConnection(strConeccao)
        conn.Open()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "CAD_SENHAS")
            Dim sql As String
            ' The login is upper-cased before it is bound, so only LOGIN values stored in upper
            ' case can match. The password on the matching row is compared as typed, without
            ' upper-casing.
            sql = "Select * from CAD_SENHAS where LOGIN  = ?"
            Dim Cmd As New OleDbCommand(sql, conn)
            Cmd.CommandType = CommandType.Text
            ' OleDb binds parameters by position against the ? placeholder, so the "@LOGIN" name
            ' is only a label.
            Cmd.Parameters.AddWithValue("@LOGIN", UCase(frm_login.txtlogin.Text))
            .SelectCommand = Cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()

        ' Fill has already copied the rows into memory, so Tb stays readable after the DataSet is
        ' disposed and the connection is closed.
        Dim Tb As DataTable = ds.Tables(0)
        ds.Dispose()
        conn.Close()

        ' If the same login has several rows with a matching password, each one is applied in
        ' turn, and the last one decides the final visibility.
        For Each rw As DataRow In Tb.Rows
            ' Rows whose stored password differs are skipped entirely, so a wrong password leaves
            ' every menu as it was.
            If rw("SENHA").ToString = frm_login.txtsenha.Text Then
                Me.Visible = True

#Region "Verifica Cadastros"
                ' Each flag shows its item only when the column text is exactly "S". "N", an empty
                ' string, a DBNull (which gives "") or any other value hides it. Indexing a column
                ' missing from CAD_SENHAS raises an exception and stops the method.
                If rw("CAD_EMPRESAS").ToString = "S" Then
                    Me.EmpresasToolStripMenuItem.Visible = True
                Else
                    ' The separator next to a hidden item is also hidden here. Nothing in this
                    ' method makes it visible again.
                    Me.EmpresasToolStripMenuItem.Visible = False
                    Me.ToolStripSeparator2.Visible = False
                End If
                If rw("CAD_FERIADOS").ToString = "S" Then
                    Me.FeriadosToolStripMenuItem.Visible = True
                Else
                    Me.FeriadosToolStripMenuItem.Visible = False
                    Me.ToolStripSeparator3.Visible = False
                End If
                ' Some permissions control both a menu item and the matching toolbar button, so
                ' both are always set together.
                If rw("CAD_ESCALAS").ToString = "S" Then
                    Me.EscalasToolStripMenuItem.Visible = True
                    Me.btnEscalas.Visible = True
                Else
                    Me.EscalasToolStripMenuItem.Visible = False
                    Me.btnEscalas.Visible = False
                End If
                If rw("CAD_SETORES").ToString = "S" Then
                    Me.SetoresToolStripMenuItem.Visible = True
                    Me.btnSetores.Visible = True
                Else
                    Me.SetoresToolStripMenuItem.Visible = False
                    Me.btnSetores.Visible = False
                End If
                If rw("CAD_CARTOES").ToString = "S" Then
                    Me.CartoesToolStripMenuItem.Visible = True
                    Me.btnCartoes.Visible = True
                Else
                    Me.CartoesToolStripMenuItem.Visible = False
                    Me.btnCartoes.Visible = False
                End If
                If rw("CAD_FUNCIONARIOS").ToString = "S" Then
                    Me.FuncionariosToolStripMenuItem.Visible = True
                    Me.btnFuncionarios.Visible = True
                Else
                    Me.FuncionariosToolStripMenuItem.Visible = False
                    Me.btnFuncionarios.Visible = False
                End If
                If rw("CAD_EMPRESASVISITANTES").ToString = "S" Then
                    Me.EmpresaVisitantesToolStripMenuItem.Visible = True
                    Me.btnEmpresasVisitantes.Visible = True
                Else
                    Me.EmpresaVisitantesToolStripMenuItem.Visible = False
                    Me.btnEmpresasVisitantes.Visible = False
                End If
                If rw("CAD_VISITANTES").ToString = "S" Then
                    Me.VisitantesToolStripMenuItem.Visible = True
                    Me.btnVisitantes.Visible = True
                Else
                    Me.VisitantesToolStripMenuItem.Visible = False
                    Me.btnVisitantes.Visible = False
                End If
                If rw("CAD_SENHAS").ToString = "S" Then
                    Me.SenhasToolStripMenuItem.Visible = True
                Else
                    Me.SenhasToolStripMenuItem.Visible = False
                End If
                If rw("CAD_REFEITORIO").ToString = "S" Then
                    Me.RefeitorioToolStripMenuItem.Visible = True
                Else
                    Me.RefeitorioToolStripMenuItem.Visible = False
                End If
                If rw("CAD_GRUPOEQUIPAMENTOS").ToString = "S" Then
                    Me.GruposDeEquipamentosToolStripMenuItem.Visible = True
                Else
                    Me.GruposDeEquipamentosToolStripMenuItem.Visible = False
                End If
                If rw("CAD_INCALTEQUIPAMENTOS").ToString = "S" Then
                    Me.EquipamentosToolStripMenuItem2.Visible = True
                    Me.btnEquipamentos.Visible = True
                Else
                    Me.EquipamentosToolStripMenuItem2.Visible = False
                    Me.btnEquipamentos.Visible = False
                End If
                If rw("CAD_ROTA").ToString = "S" Then
                    Me.ROTAToolStripMenuItem.Visible = True
                Else
                    Me.ROTAToolStripMenuItem.Visible = False
                End If
#End Region

#Region "Verifica Relatórios"
                ' Report permissions follow the same rule: only "S" shows the item.
                If rw("REL_MONITORAMENTO").ToString = "S" Then
                    Me.MonitoramentoToolStripMenuItem.Visible = True
                Else
                    Me.MonitoramentoToolStripMenuItem.Visible = False
                End If

                If rw("REL_CADASTRAIS").ToString = "S" Then
                    Me.CadastraisToolStripMenuItem.Visible = True
                Else
                    Me.CadastraisToolStripMenuItem.Visible = False
                End If

                If rw("REL_VISITANTES").ToString = "S" Then
                    Me.VisitantesToolStripMenuItem1.Visible = True
                Else
                    Me.VisitantesToolStripMenuItem1.Visible = False
                End If

                If rw("REL_CRACHAS").ToString = "S" Then
                    Me.CrachasToolStripMenuItem.Visible = True
                Else
                    Me.CrachasToolStripMenuItem.Visible = False
                End If

                If rw("REL_REFEITORIO").ToString = "S" Then
                    Me.RelRefeitorioToolStripMenuItem.Visible = True
                Else
                    Me.RelRefeitorioToolStripMenuItem.Visible = False
                End If

#End Region

#Region "Verifica Utilitários"
                ' Utility permissions follow the same "S"-only rule.
                If rw("UTIL_OPCOES").ToString = "S" Then
                    Me.OpcoesToolStripMenuItem.Visible = True
                Else
                    Me.OpcoesToolStripMenuItem.Visible = False
                End If

                If rw("UTIL_LOG").ToString = "S" Then
                    Me.LogToolStripMenuItem.Visible = True
                Else
                    Me.LogToolStripMenuItem.Visible = False
                End If

                If rw("UTIL_IMPCARTOESTOPACESSO").ToString = "S" Then
                    Me.ImportarCartoesTopAcessoToolStripMenuItem.Visible = True
                Else
                    Me.ImportarCartoesTopAcessoToolStripMenuItem.Visible = False
                End If

                ' CONFIGURACOES, EXPORTARBILHETES, MANUTENCAOBIO and BAIXABALANCA each control one
                ' item. They are not part of the test below that hides the whole utilities menu.
                If rw("CONFIGURACOES").ToString = "S" Then
                    Me.ConfiguracoesToolStripMenuItem.Visible = True
                Else
                    Me.ConfiguracoesToolStripMenuItem.Visible = False
                End If

                If rw("EXPORTARBILHETES").ToString = "S" Then
                    Me.ExportarToolStripMenuItem.Visible = True
                Else
                    Me.ExportarToolStripMenuItem.Visible = False
                End If

                If rw("MANUTENCAOBIO").ToString = "S" Then
                    Me.ManutencaoDeBiometriasToolStripMenuItem.Visible = True
                Else
                    Me.ManutencaoDeBiometriasToolStripMenuItem.Visible = False
                End If

                If rw("BAIXABALANCA").ToString = "S" Then
                    Me.BaixaDaBalançaToolStripMenuItem.Visible = True
                Else
                    Me.BaixaDaBalançaToolStripMenuItem.Visible = False
                End If
#End Region

                ' The parent equipment menu stays visible if any of its three children is allowed.
                ' For example, CAD_ROTA = "S" with the two equipment flags "N" keeps it visible.
                ' It and ToolStripSeparator1 are hidden only when none of the three is "S".
                If rw("CAD_GRUPOEQUIPAMENTOS").ToString = "S" Or rw("CAD_INCALTEQUIPAMENTOS").ToString = "S" _
                Or rw("CAD_ROTA").ToString = "S" Then
                    Me.EquipamentosToolStripMenuItem.Visible = True
                Else
                    Me.EquipamentosToolStripMenuItem.Visible = False
                    Me.ToolStripSeparator1.Visible = False
                End If
                ' ToolStripSeparator4 appears when at least one item of the
                ' escalas/setores/cartões/funcionários group is allowed.
                If rw("CAD_ESCALAS").ToString = "S" Or rw("CAD_SETORES").ToString = "S" _
                Or rw("CAD_CARTOES").ToString = "S" Or rw("CAD_FUNCIONARIOS").ToString = "S" Then
                    Me.ToolStripSeparator4.Visible = True
                Else
                    Me.ToolStripSeparator4.Visible = False
                End If
                If rw("CAD_VISITANTES").ToString = "S" Or rw("CAD_EMPRESASVISITANTES").ToString = "S" Then
                    Me.ToolStripSeparator12.Visible = True
                Else
                    Me.ToolStripSeparator12.Visible = False
                End If
                ' ToolStripSeparator5 is shown only when both CAD_SENHAS and CAD_REFEITORIO are
                ' "S". Any other combination hides it.
                If rw("CAD_SENHAS").ToString = "S" Then
                    If rw("CAD_REFEITORIO").ToString = "S" Then
                        Me.ToolStripSeparator5.Visible = True
                    Else
                        Me.ToolStripSeparator5.Visible = False
                    End If
                Else
                    Me.ToolStripSeparator5.Visible = False
                End If

                ' The top-level Cadastro menu is hidden only when every one of these thirteen
                ' flags is exactly "N". A single empty or null flag keeps the menu visible, even
                ' though that flag's own item was hidden above.
                If rw("CAD_EMPRESAS").ToString = "N" And rw("CAD_FERIADOS").ToString = "N" _
                And rw("CAD_ESCALAS").ToString = "N" And rw("CAD_SETORES").ToString = "N" _
                And rw("CAD_CARTOES").ToString = "N" And rw("CAD_FUNCIONARIOS").ToString = "N" _
                And rw("CAD_EMPRESASVISITANTES").ToString = "N" And rw("CAD_VISITANTES").ToString = "N" _
                And rw("CAD_SENHAS").ToString = "N" And rw("CAD_REFEITORIO").ToString = "N" _
                And rw("CAD_GRUPOEQUIPAMENTOS").ToString = "N" And rw("CAD_INCALTEQUIPAMENTOS").ToString = "N" _
                And rw("CAD_ROTA").ToString = "N" Then
                    Me.CadastroToolStripMenuItem.Visible = False
                Else
                    Me.CadastroToolStripMenuItem.Visible = True
                End If

                ' The Relatórios menu uses the same rule over the five report flags: it is hidden
                ' only when all five are "N".
                If rw("REL_MONITORAMENTO").ToString = "N" And rw("REL_CADASTRAIS").ToString = "N" _
                And rw("REL_VISITANTES").ToString = "N" And rw("REL_CRACHAS").ToString = "N" _
                And rw("REL_REFEITORIO").ToString = "N" Then
                    Me.RelatoriosToolStripMenuItem.Visible = False
                Else
                    Me.RelatoriosToolStripMenuItem.Visible = True
                End If

                ' The Utilitários menu is hidden only when all three of these flags are "N". The
                ' other utility flags above do not take part in this test.
                If rw("UTIL_OPCOES").ToString = "N" And rw("UTIL_LOG").ToString = "N" _
                And rw("UTIL_IMPCARTOESTOPACESSO").ToString = "N" Then
                    Me.UtilToolStripMenuItem.Visible = False
                Else
                    Me.UtilToolStripMenuItem.Visible = True
                End If

                ' V_ExFuncVis becomes "N" only for an explicit "N". Any other value, including
                ' null, gives "S".
                If rw("ExFuncVis").ToString = "N" Then
                    V_ExFuncVis = "N"
                Else
                    V_ExFuncVis = "S"
                End If

                ' Hide sets Visible back to False, so after a matching row the form ends hidden,
                ' while the visibility of the items set above is kept.
                Me.Hide()
            End If

        Next
        ' When no row matched and V_ExFuncVis was never set, it defaults to "S". A value left from
        ' an earlier call is kept as it is.
        If V_ExFuncVis = String.Empty Then
            V_ExFuncVis = "S"
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Opens the card registration form as an MDI child of this form.
    ''' </summary>
    Private Sub CadastrarCartãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastrarCartãoToolStripMenuItem.Click
        Cad_Cartoes.MdiParent = Me
        Cad_Cartoes.Show()
    End Sub

    Private Sub AtualizarBaixaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AtualizarBaixaToolStripMenuItem.Click
        ' Answering No stops before any database change is made.
        If MsgBox("Deseja continuar o processo de Atualizar as Baixas?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção") = MsgBoxResult.No Then
            Exit Sub
        End If
        ProcuraCrachaCadastradoparabaixa("atualizar")
        MsgBox("Processo de baixa concluído.", MsgBoxStyle.Information, "Fim do Processo")
    End Sub

    ''' <summary>
    ''' Loads every badge currently marked Usado = 'S', then checks each one with the routine chosen
    ''' by operacao. Only "atualizar" and "visitantes" are recognized; any other value reads the
    ''' badges and does nothing with them.
    ''' </summary>
    Private Sub ProcuraCrachaCadastradoparabaixa(ByVal operacao As String)
        Dim strConeccao As String = funcoes.RetornaStrConexao()
        Using conn As New OleDbConnection(strConeccao)
        conn.Open()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "CAD_CRACHAS")
            Dim sql As String
            ' Only badges already in use are read, so a badge marked 'N' is never rechecked.
            sql = "Select CODIGOCRACHA from CAD_CRACHAS where Usado = 'S'"
            Dim Cmd As New OleDbCommand(sql, conn)
            Cmd.CommandType = CommandType.Text
            .SelectCommand = Cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        ' The connection is closed before the loop, so each per-badge check opens its own
        ' connection.
        Dim Tb As DataTable = ds.Tables(0)
        ds.Dispose()
        conn.Close()
        ' "atualizar" frees badges that nobody holds. "visitantes" frees badges held by visitors.
        If operacao = "atualizar" Then
            For Each rw As DataRow In Tb.Rows
                VerificarCartaoUtilizado(rw("CODIGOCRACHA").ToString)
            Next
        ElseIf operacao = "visitantes" Then
            For Each rw As DataRow In Tb.Rows
                VerificarCartaoUtilizadoVis(rw("CODIGOCRACHA").ToString)
            Next
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Marks a badge as unused only when no employee and no visitor references it. For example, for
    ''' badge 123 with no rows in either table, it runs UPDATE Cad_Crachas SET Usado = 'N' WHERE
    ''' CODIGOCRACHA = '123'. A badge held by anyone keeps Usado = 'S'.
    ''' </summary>
    Private Sub VerificarCartaoUtilizado(ByVal CodigoCracha As String)
        Dim strConeccao As String = funcoes.RetornaStrConexao()
        Using conn As New OleDbConnection(strConeccao)
        conn.Open()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        With da
            ' The employee lookup fills ds and the visitor lookup fills ds1, so the two row counts
            ' are tested separately.
            .TableMappings.Add("Table", "Cad_Funcionarios")
            Dim sql As String
            sql = "Select * from Cad_Funcionarios where Cracha  = ?"
            Dim Cmd As New OleDbCommand(sql, conn)
            Cmd.CommandType = CommandType.Text
            Cmd.Parameters.AddWithValue("@Cracha", CodigoCracha)
            .SelectCommand = Cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        ' The connection is closed and reopened between the two lookups, and the same adapter
        ' object is reused for the second one.
        conn.Close()
        conn.Open()
        Dim ds1 As New DataSet
        With da
            .TableMappings.Add("Table", "Cad_Visitantes")
            Dim sql As String
            sql = "Select * from Cad_Visitantes where Cracha  = ?"
            Dim Cmd As New OleDbCommand(sql, conn)
            Cmd.CommandType = CommandType.Text
            Cmd.Parameters.AddWithValue("@Cracha", CodigoCracha)
            .SelectCommand = Cmd
            .Fill(ds1)
            .Dispose()
        End With
        ds1.AcceptChanges()
        conn.Close()
        ' The And here evaluates both counts. Both tables must be empty for this badge before it
        ' is freed.
        If ds.Tables(0).Rows.Count < 1 And ds1.Tables(0).Rows.Count < 1 Then
            Dim str_comando As String
            str_comando = ""
            str_comando &= " UPDATE Cad_Crachas"
            str_comando &= " SET Usado = 'N'  "
            ' Single quotes are doubled so the badge code stays inside the SQL literal; a code O'1
            ' is sent as 'O''1'. The statement itself is run by ExecutarComando.
            str_comando &= " WHERE CODIGOCRACHA  = '" & Replace(CodigoCracha, "'", "''") & "'  "
            ExecutarComando(str_comando)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Returns True when CAD_EQUIPAMENTO has at least one row and False when it is empty. With no
    ''' As clause, the result is returned as Object holding a Boolean.
    ''' </summary>
    Public Function VerificaEquipCadastrados()
        Dim strConeccao As String = funcoes.RetornaStrConexao()
        Using conn As New OleDbConnection(strConeccao)
        conn.Open()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
            Dim sql As String
            sql = "Select * from CAD_EQUIPAMENTO"
            Dim Cmd As New OleDbCommand(sql, conn)
            Cmd.CommandType = CommandType.Text
            .SelectCommand = Cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim Tb As DataTable = ds.Tables(0)
        ds.Dispose()
        conn.Close()
        ' Assigning to the function name sets the value returned when the function ends.
        If Tb.Rows.Count < 1 Then
            VerificaEquipCadastrados = False
        Else
            VerificaEquipCadastrados = True
        End If
        End Using
    End Function

    ''' <summary>
    ''' Frees every in-use badge that is currently held by a visitor, after the user confirms.
    ''' Badges held only by employees are left as they are.
    ''' </summary>
    Private Sub DarBaixaVisitantesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DarBaixaVisitantesToolStripMenuItem.Click
        If MsgBox("Deseja continuar o processo de Dar Baixa para TODOS os crachás de Visitantes?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção") = MsgBoxResult.No Then
            Exit Sub
        End If
        ProcuraCrachaCadastradoparabaixa("visitantes")
        MsgBox("Processo de baixa concluído.", MsgBoxStyle.Information, "Fim do Processo")
    End Sub

    ''' <summary>
    ''' Unlike VerificarCartaoUtilizado, this acts only when a visitor does hold the badge. An
    ''' unused or employee-only badge is left unchanged.
    ''' </summary>
    Private Sub VerificarCartaoUtilizadoVis(ByVal CodigoCracha As String)
        Dim strConeccao As String = funcoes.RetornaStrConexao()
        Using conn As New OleDbConnection(strConeccao)
        conn.Open()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Dim ds1 As New DataSet
        With da
            .TableMappings.Add("Table", "Cad_Visitantes")
            Dim sql As String
            sql = "Select * from Cad_Visitantes where Cracha  = ?"
            Dim Cmd As New OleDbCommand(sql, conn)
            Cmd.CommandType = CommandType.Text
            Cmd.Parameters.AddWithValue("@Cracha", CodigoCracha)
            .SelectCommand = Cmd
            .Fill(ds1)
            .Dispose()
        End With
        ds1.AcceptChanges()
        conn.Close()
        ' Both updates run only if at least one visitor row references the badge.
        If ds1.Tables(0).Rows.Count > 0 Then
            Dim str_comando As String
            str_comando = ""
            str_comando &= " UPDATE Cad_Crachas"
            ' The first update marks the badge itself as free.
            str_comando &= " SET Usado = 'N' "
            str_comando &= " WHERE CODIGOCRACHA  = '" & Replace(CodigoCracha, "'", "''") & "'"
            ExecutarComando(str_comando)
            str_comando = ""
            ' The second update removes the badge and the VISITADO value from every visitor row
            ' that held it. After this, the badge no longer appears in Cad_Visitantes, so a later
            ' check treats it as unreferenced.
            str_comando &= " UPDATE CAD_VISITANTES"
            str_comando &= " SET CRACHA = '', "
            str_comando &= " VISITADO = '' "
            str_comando &= " WHERE CRACHA  = '" & Replace(CodigoCracha, "'", "''") & "'"
            ExecutarComando(str_comando)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Starts a separate executable from the application folder, passing the fixed argument shown.
    ''' Shell returns without waiting for it to finish.
    ''' </summary>
    Private Sub ManutencaoDeBiometriasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutencaoDeBiometriasToolStripMenuItem.Click
        ' The path is wrapped in quotes because the file name contains spaces. Window style 2 is
        ' AppWinStyle.MinimizedFocus.
        Shell("""" & IO.Path.Combine(Application.StartupPath, "WelbeRa - Manutenção de Biometria.exe") & """ torrazo_liberado", 2)
    End Sub

    Private Sub BaixaDaBalançaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaixaDaBalançaToolStripMenuItem.Click
        ' Starts the scale executable the same way, with the same argument and window style.
        Shell("""" & IO.Path.Combine(Application.StartupPath, "WelbeRa - Baixa Balança.exe") & """ torrazo_liberado", 2)
    End Sub

    ''' <summary>
    ''' Shows the database path settings modally, blocking this form until that dialog is closed.
    ''' </summary>
    Private Sub ConfigurarCaminhoDoBDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurarCaminhoDoBDToolStripMenuItem.Click
        configBd.ShowDialog()
    End Sub

End Class
