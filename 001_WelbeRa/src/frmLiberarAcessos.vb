' Edits the access permissions of one Cad_Senhas record, whose Codigo is read from the txtcodigo
' box on the Cad_Senhas form. Load fetches that row and ticks each checkbox whose column is "S" or
' empty. Group toggles tick or untick their whole panel through chkTodos, and unticking the
' all-options box reloads the saved row. Save runs VerificarSelecoes, which turns every box into
' "S" or "N" in the class fields, then AtualizarPermissoes, which writes those fields back in one
' UPDATE on the shared oDB connection. Every close path re-enables the Cad_Senhas form, and
' hdkAcessos lets the form be dragged.
Imports System.Data.OleDb
Public Class frmLiberarAcessos
    ''' <summary>
    ''' Border toggle state for btnBarra. At 0, the default, the next click gives the form a
    ''' FixedSingle border; at 1, the next click removes the border.
    ''' </summary>
    Dim Mover As Integer
    ''' <summary>
    ''' Each of these string fields holds "S" or "N" for one Cad_Senhas column. VerificarSelecoes
    ''' fills them from the checkboxes and AtualizarPermissoes reads them, so they only carry
    ''' meaning after VerificarSelecoes has run.
    ''' </summary>
    Dim TodosCadastros As String
    Dim CadEmpresas As String
    Dim CadFeriados As String
    Dim CadEscalas As String
    Dim CadSetores As String
    Dim CadCartoes As String
    Dim CadVisitantes As String
    Dim CadSenhas As String
    Dim CadRefeitorio As String
    Dim CadFuncionarios As String
    Dim CadEmpVisitantes As String
    Dim TodosEquip As String
    Dim CadGrupEquip As String
    Dim CadIncAlt As String
    Dim CadRota As String
    Dim TodosRelatorios As String
    Dim RelMonitoramento As String
    Dim RelCadastrais As String
    Dim RelVisitantes As String
    Dim RelCrachas As String
    Dim RelRefeitorio As String
    Dim TodosUtil As String
    Dim UtilOpcoes As String
    Dim UtilLog As String
    Dim UtilImportCartoesTopAcesso As String
    Dim Configuracoes As String
    Dim ExportarBilhetes As String
    Dim TodasOpcoes As String
    Dim ManutencaoBio As String
    Dim ExBioEquip As String
    Dim ExBioBD As String
    Dim BaixaBalanca As String
    Dim ExcluirFuncVis As String
    Dim CheckOpcao As String

    Private Sub frmLiberarAcessos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The locals start empty so that a missing row, or a column left empty, ends up ticking
        ' its box below.
        Dim CadastroC, EmpresasC, FeriadosC, EscalasC, SetoresC, CartoesC, VisitantesC, SenhasC, RefeitorioC, FuncionariosC, EmpresasVisC As String
        CadastroC = String.Empty : EmpresasC = String.Empty : FeriadosC = String.Empty : EscalasC = String.Empty : SetoresC = String.Empty
        CartoesC = String.Empty : VisitantesC = String.Empty : SenhasC = String.Empty : RefeitorioC = String.Empty : FuncionariosC = String.Empty : EmpresasVisC = String.Empty
        Dim EquipamentosC, GruposEquipC, IncAltEquipC, RotaC As String
        EquipamentosC = String.Empty : GruposEquipC = String.Empty : IncAltEquipC = String.Empty : RotaC = String.Empty
        Dim RelatoriosC, RelMonitorC, RelCadC, RelVisitC, RelCracha, RelRefC As String
        RelatoriosC = String.Empty : RelMonitorC = String.Empty : RelCadC = String.Empty : RelVisitC = String.Empty : RelCracha = String.Empty : RelRefC = String.Empty
        Dim UtilC, LogC, OpcoesC, UtilImportC As String
        UtilC = String.Empty : LogC = String.Empty : OpcoesC = String.Empty : UtilImportC = String.Empty
        Dim ConfigC, ExportarC, OpcoesTodasC, ManutBioC, ExBioEquipC, ExBioBDC, BaixaBalancaC, ExFuncVisC As String
        ConfigC = String.Empty : ExportarC = String.Empty : OpcoesTodasC = String.Empty : ManutBioC = String.Empty : ExBioEquipC = String.Empty : ExBioBDC = String.Empty : BaixaBalancaC = String.Empty : ExFuncVisC = String.Empty
        ' Opens its own connection from funcoes.RetornaStrConexao, not the shared oDB used when
        ' saving. It is closed as soon as the row has been copied into _table.
        Dim ConnectionString As String = funcoes.RetornaStrConexao()
        Dim cn As OleDbConnection = New OleDbConnection(ConnectionString)
        cn.Open()
        Dim ds As DataSet = New DataSet("ConfigExe")
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        With da
            ' Maps the adapter's default result table name to Cad_Senhas, so the filled DataSet
            ' holds a table of that name. The code below still reaches it by index 0.
            .TableMappings.Add("Table", "Cad_Senhas")
            Dim strComando As String = "Select * from Cad_Senhas where Codigo = ?"
            Dim cmd As OleDbCommand = New OleDbCommand(strComando, cn)
            cmd.CommandType = CommandType.Text
            ' OleDb binds ? placeholders by position, so the parameter name is only a label. The
            ' Codigo comes from the text box on the Cad_Senhas form, which must hold the record
            ' being edited.
            cmd.Parameters.AddWithValue("@Codigo", Cad_Senhas.txtcodigo.Text)
            .SelectCommand = cmd
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        Dim _table As DataTable = ds.Tables(0)
        ' Fill has already copied the rows into the DataTable, so it stays readable after the
        ' DataSet is disposed and the connection closed.
        ds.Dispose()
        cn.Close()
        ' Normally there is one row. If the query returns several, the last row's values win; if
        ' it returns none, every local stays empty.
        For Each row As DataRow In _table.Rows
            CadastroC = row.Item("TodosCadastros").ToString
            EmpresasC = row.Item("Cad_Empresas").ToString
            FeriadosC = row.Item("Cad_Feriados").ToString
            EscalasC = row.Item("Cad_Escalas").ToString
            SetoresC = row.Item("Cad_Setores").ToString
            CartoesC = row.Item("Cad_Cartoes").ToString
            VisitantesC = row.Item("Cad_Visitantes").ToString
            SenhasC = row.Item("Cad_Senhas").ToString
            RefeitorioC = row.Item("Cad_Refeitorio").ToString
            FuncionariosC = row.Item("Cad_Funcionarios").ToString
            EmpresasVisC = row.Item("Cad_EmpresasVisitantes").ToString
            EquipamentosC = row.Item("TodosEquipamentos").ToString
            GruposEquipC = row.Item("Cad_GrupoEquipamentos").ToString
            IncAltEquipC = row.Item("Cad_IncAltEquipamentos").ToString
            RotaC = row.Item("Cad_Rota").ToString
            RelatoriosC = row.Item("TodosRelatorios").ToString
            RelMonitorC = row.Item("Rel_Monitoramento").ToString
            RelCadC = row.Item("Rel_Cadastrais").ToString
            RelVisitC = row.Item("Rel_Visitantes").ToString
            RelCracha = row.Item("Rel_Crachas").ToString
            RelRefC = row.Item("Rel_Refeitorio").ToString
            UtilC = row.Item("TodosUtil").ToString
            OpcoesC = row.Item("Util_Opcoes").ToString
            LogC = row.Item("Util_Log").ToString
            UtilImportC = row.Item("Util_ImpCartoesTopAcesso").ToString
            ConfigC = row.Item("Configuracoes").ToString
            ExportarC = row.Item("ExportarBilhetes").ToString
            OpcoesTodasC = row.Item("TodasOpcoes").ToString
            ManutBioC = row.Item("ManutencaoBio").ToString
            ExBioEquipC = row.Item("ExBioEquip").ToString
            ExBioBDC = row.Item("ExBioBD").ToString
            BaixaBalancaC = row.Item("BaixaBalanca").ToString
            ExFuncVisC = row.Item("ExFuncVis").ToString
        Next
        'CADASTROS
        If CadastroC = "S" Or CadastroC = "" Then
            checkCadastro.Checked = True
        Else
            checkCadastro.Checked = False
        End If
        If EmpresasC = "S" Or EmpresasC = "" Then
            checkEmpresas.Checked = True
        Else
            checkEmpresas.Checked = False
        End If
        If FeriadosC = "S" Or FeriadosC = "" Then
            checkFeriados.Checked = True
        Else
            checkFeriados.Checked = False
        End If
        If EscalasC = "S" Or EscalasC = "" Then
            checkEscalas.Checked = True
        Else
            checkEscalas.Checked = False
        End If
        If SetoresC = "S" Or SetoresC = "" Then
            checkSetores.Checked = True
        Else
            checkSetores.Checked = False
        End If
        If CartoesC = "S" Or CartoesC = "" Then
            checkCartoes.Checked = True
        Else
            checkCartoes.Checked = False
        End If
        If VisitantesC = "S" Or VisitantesC = "" Then
            checkVisitantes.Checked = True
        Else
            checkVisitantes.Checked = False
        End If
        If SenhasC = "S" Or SenhasC = "" Then
            checkSenhas.Checked = True
        Else
            checkSenhas.Checked = False
        End If
        If RefeitorioC = "S" Or RefeitorioC = "" Then
            checkRefeitorio.Checked = True
        Else
            checkRefeitorio.Checked = False
        End If
        If FuncionariosC = "S" Or FuncionariosC = "" Then
            checkFuncionarios.Checked = True
        Else
            checkFuncionarios.Checked = False
        End If
        If EmpresasVisC = "S" Or EmpresasVisC = "" Then
            checkEmpresasVisitantes.Checked = True
        Else
            checkEmpresasVisitantes.Checked = False
        End If
        'EQUIPAMENTOS
        If EquipamentosC = "S" Or EquipamentosC = "" Then
            checkTodosEquipamentos.Checked = True
        Else
            checkTodosEquipamentos.Checked = False
        End If
        If GruposEquipC = "S" Or GruposEquipC = "" Then
            checkGruposEquip.Checked = True
        Else
            checkGruposEquip.Checked = False
        End If
        If IncAltEquipC = "S" Or IncAltEquipC = "" Then
            checkInclusaoEquip.Checked = True
        Else
            checkInclusaoEquip.Checked = False
        End If
        If RotaC = "S" Or RotaC = "" Then
            checkRota.Checked = True
        Else
            checkRota.Checked = False
        End If
        'RELATÓRIOS
        If RelatoriosC = "S" Or RelatoriosC = "" Then
            checkTodosRelatorios.Checked = True
        Else
            checkTodosRelatorios.Checked = False
        End If
        If RelMonitorC = "S" Or RelMonitorC = "" Then
            checkRelMonitoramento.Checked = True
        Else
            checkRelMonitoramento.Checked = False
        End If
        If RelCadC = "S" Or RelCadC = "" Then
            checkRelCadastrais.Checked = True
        Else
            checkRelCadastrais.Checked = False
        End If
        If RelVisitC = "S" Or RelVisitC = "" Then
            checkRelVisitantes.Checked = True
        Else
            checkRelVisitantes.Checked = False
        End If
        If RelCracha = "S" Or RelCracha = "" Then
            checkRelCrachas.Checked = True
        Else
            checkRelCrachas.Checked = False
        End If
        If RelRefC = "S" Or RelRefC = "" Then
            checkRelRefeitorio.Checked = True
        Else
            checkRelRefeitorio.Checked = False
        End If
        'ÚTIL
        If UtilC = "S" Or UtilC = "" Then
            checkTodosUtil.Checked = True
        Else
            checkTodosUtil.Checked = False
        End If
        If OpcoesC = "S" Or OpcoesC = "" Then
            checkOpcoes.Checked = True
        Else
            checkOpcoes.Checked = False
        End If
        If LogC = "S" Or LogC = "" Then
            checkLog.Checked = True
        Else
            checkLog.Checked = False
        End If
        If UtilImportC = "S" Or UtilImportC = "" Then
            checkImportarCartoes.Checked = True
        Else
            checkImportarCartoes.Checked = False
        End If

        ' These two boxes and the five after them have no group toggle set in Load, and they
        ' follow the same "S"-or-empty rule.
        If ConfigC = "S" Or ConfigC = "" Then
            checkConfiguracoes.Checked = True
        Else
            checkConfiguracoes.Checked = False
        End If
        If ExportarC = "S" Or ExportarC = "" Then
            checkExportarBilhetes.Checked = True
        Else
            checkExportarBilhetes.Checked = False
        End If

        If ManutBioC = "S" Or ManutBioC = "" Then
            chkManutBio.Checked = True
        Else
            chkManutBio.Checked = False
        End If
        If ExBioBDC = "S" Or ExBioBDC = "" Then
            chkExBioBD.Checked = True
        Else
            chkExBioBD.Checked = False
        End If
        If ExBioEquipC = "S" Or ExBioEquipC = "" Then
            chkExBioEquip.Checked = True
        Else
            chkExBioEquip.Checked = False
        End If
        If BaixaBalancaC = "S" Or BaixaBalancaC = "" Then
            chkBaixaBalanca.Checked = True
        Else
            chkBaixaBalanca.Checked = False
        End If
        If ExFuncVisC = "S" Or ExFuncVisC = "" Then
            chkExcluirFuncVis.Checked = True
        Else
            chkExcluirFuncVis.Checked = False
        End If
        ' Unlike the boxes above, the all-options box needs every listed column to be exactly "S".
        ' For example, a row that is all "S" except an empty Cad_Rota ticks checkRota but leaves
        ' this box unticked. If this assignment changes the box, its handler runs: True ticks
        ' every group, and False reloads the row using the "S"-only rule.
        If CadastroC = "S" And EmpresasC = "S" And FeriadosC = "S" And EscalasC = "S" And SetoresC = "S" And CartoesC = "S" And VisitantesC = "S" And SenhasC = "S" And RefeitorioC = "S" And FuncionariosC = "S" And EmpresasVisC = "S" And EquipamentosC = "S" And GruposEquipC = "S" And IncAltEquipC = "S" And RotaC = "S" And RelatoriosC = "S" And RelMonitorC = "S" And RelCadC = "S" And RelVisitC = "S" And RelCracha = "S" And RelRefC = "S" And UtilC = "S" And OpcoesC = "S" And LogC = "S" And UtilImportC = "S" And ConfigC = "S" And ExportarC = "S" And ManutBioC = "S" And BaixaBalancaC = "S" And ExBioEquipC = "S" And ExBioBDC = "S" And ExFuncVisC = "S" Then
            checkTodasOpcoes.Checked = True
        Else
            checkTodasOpcoes.Checked = False
        End If
    End Sub

    Private Sub btnBarra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        ' Mover is 0 on first open, so the first click shows a FixedSingle border and the second
        ' click hides it again.
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        ' Close does not stop the rest of this handler, so Cad_Senhas is still re-enabled after
        ' this form closes.
        Me.Close()
        Cad_Senhas.Enabled = True
    End Sub

    ''' <summary>
    ''' Discards the edits, since only btnSalvar leads to AtualizarPermissoes writing anything.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
        Cad_Senhas.Enabled = True
    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        ' VerificarSelecoes must run first, because AtualizarPermissoes builds its UPDATE from the
        ' fields it fills. The form closes whether or not the save succeeded, and the outcome is
        ' left in confirma.
        VerificarSelecoes()
        AtualizarPermissoes()
        Me.Close()
        Cad_Senhas.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns each checkbox into "S" (ticked) or "N" (unticked) in its matching field. There is no
    ''' empty value here, unlike in Load, so saving writes an explicit "N" over a column that was
    ''' empty but shown unticked.
    ''' </summary>
    Sub VerificarSelecoes()
        'VERIFICAR SELEÇÕES
        If checkCadastro.Checked = True Then
            TodosCadastros = "S"
        Else
            TodosCadastros = "N"
        End If
        'Cadastro
        If checkEmpresas.Checked = True Then
            CadEmpresas = "S"
        Else
            CadEmpresas = "N"
        End If
        If checkFeriados.Checked = True Then
            CadFeriados = "S"
        Else
            CadFeriados = "N"
        End If
        If checkEscalas.Checked = True Then
            CadEscalas = "S"
        Else
            CadEscalas = "N"
        End If
        If checkSetores.Checked = True Then
            CadSetores = "S"
        Else
            CadSetores = "N"
        End If
        If checkCartoes.Checked = True Then
            CadCartoes = "S"
        Else
            CadCartoes = "N"
        End If
        If checkVisitantes.Checked = True Then
            CadVisitantes = "S"
        Else
            CadVisitantes = "N"
        End If
        If checkSenhas.Checked = True Then
            CadSenhas = "S"
        Else
            CadSenhas = "N"
        End If
        If checkRefeitorio.Checked = True Then
            CadRefeitorio = "S"
        Else
            CadRefeitorio = "N"
        End If
        If checkFuncionarios.Checked = True Then
            CadFuncionarios = "S"
        Else
            CadFuncionarios = "N"
        End If
        If checkEmpresasVisitantes.Checked = True Then
            CadEmpVisitantes = "S"
        Else
            CadEmpVisitantes = "N"
        End If
        'EQUIPAMENTOS
        If checkTodosEquipamentos.Checked = True Then
            TodosEquip = "S"
        Else
            TodosEquip = "N"
        End If
        If checkGruposEquip.Checked = True Then
            CadGrupEquip = "S"
        Else
            CadGrupEquip = "N"
        End If
        If checkInclusaoEquip.Checked = True Then
            CadIncAlt = "S"
        Else
            CadIncAlt = "N"
        End If
        If checkRota.Checked = True Then
            CadRota = "S"
        Else
            CadRota = "N"
        End If
        'RELATÓRIOS
        If checkTodosRelatorios.Checked = True Then
            TodosRelatorios = "S"
        Else
            TodosRelatorios = "N"
        End If
        If checkRelMonitoramento.Checked = True Then
            RelMonitoramento = "S"
        Else
            RelMonitoramento = "N"
        End If
        If checkRelCadastrais.Checked = True Then
            RelCadastrais = "S"
        Else
            RelCadastrais = "N"
        End If
        If checkRelVisitantes.Checked = True Then
            RelVisitantes = "S"
        Else
            RelVisitantes = "N"
        End If
        If checkRelCrachas.Checked = True Then
            RelCrachas = "S"
        Else
            RelCrachas = "N"
        End If
        If checkRelRefeitorio.Checked = True Then
            RelRefeitorio = "S"
        Else
            RelRefeitorio = "N"
        End If
        'ÚTIL
        If checkTodosUtil.Checked = True Then
            TodosUtil = "S"
        Else
            TodosUtil = "N"
        End If
        If checkOpcoes.Checked = True Then
            UtilOpcoes = "S"
        Else
            UtilOpcoes = "N"
        End If
        If checkLog.Checked = True Then
            UtilLog = "S"
        Else
            UtilLog = "N"
        End If
        If checkImportarCartoes.Checked = True Then
            UtilImportCartoesTopAcesso = "S"
        Else
            UtilImportCartoesTopAcesso = "N"
        End If

        If checkConfiguracoes.Checked = True Then
            Configuracoes = "S"
        Else
            Configuracoes = "N"
        End If
        If checkExportarBilhetes.Checked = True Then
            ExportarBilhetes = "S"
        Else
            ExportarBilhetes = "N"
        End If
        'NOVOS
        If chkManutBio.Checked = True Then
            ManutencaoBio = "S"
        Else
            ManutencaoBio = "N"
        End If
        If chkExBioEquip.Checked = True Then
            ExBioEquip = "S"
        Else
            ExBioEquip = "N"
        End If
        If chkExBioBD.Checked = True Then
            ExBioBD = "S"
        Else
            ExBioBD = "N"
        End If
        If chkBaixaBalanca.Checked = True Then
            BaixaBalanca = "S"
        Else
            BaixaBalanca = "N"
        End If
        If chkExcluirFuncVis.Checked = True Then
            ExcluirFuncVis = "S"
        Else
            ExcluirFuncVis = "N"
        End If

        ' TodasOpcoes is derived here, not read from checkTodasOpcoes: it is "S" only when all 32
        ' permission boxes are ticked. This keeps the stored value in step with the rule Load uses
        ' for the all-options box. For example, unticking only chkBaixaBalanca saves TodasOpcoes
        ' as "N".
        If checkCadastro.Checked = True And checkEmpresas.Checked = True And checkFeriados.Checked = True And checkEscalas.Checked = True And checkSetores.Checked = True And checkCartoes.Checked = True And checkVisitantes.Checked = True And checkSenhas.Checked = True And checkRefeitorio.Checked = True And checkFuncionarios.Checked = True And checkEmpresasVisitantes.Checked = True And checkTodosEquipamentos.Checked = True And checkGruposEquip.Checked = True And checkInclusaoEquip.Checked = True And checkRota.Checked = True And checkTodosRelatorios.Checked = True And checkRelMonitoramento.Checked = True And checkRelCadastrais.Checked = True And checkRelVisitantes.Checked = True And checkRelCrachas.Checked = True And checkRelRefeitorio.Checked = True And checkTodosUtil.Checked = True And checkOpcoes.Checked = True And checkLog.Checked = True And checkImportarCartoes.Checked = True And checkConfiguracoes.Checked = True And checkExportarBilhetes.Checked = True And chkManutBio.Checked = True And chkBaixaBalanca.Checked = True And chkExBioEquip.Checked = True And chkExBioBD.Checked = True And chkExcluirFuncVis.Checked = True Then
            TodasOpcoes = "S"
        Else
            TodasOpcoes = "N"
        End If
    End Sub

    ''' <summary>
    ''' Writes every field into the Cad_Senhas row for the current Codigo in a single UPDATE on the
    ''' shared oDB connection, which this method neither opens nor closes. Success sets the shared
    ''' flag confirma to 1, and failure sets it to 0.
    ''' </summary>
    Sub AtualizarPermissoes()
        Dim cmd As OleDbCommand
        Dim StrSql As String
        ' Each column value is placed between quotes inside the SQL text, so the fields must hold
        ' the "S" or "N" that VerificarSelecoes sets. Codigo is the only bound parameter.
        StrSql = "Update Cad_Senhas set " & _
        "TodosCadastros = '" & TodosCadastros & "', " & _
        "Cad_Empresas = '" & CadEmpresas & "', " & _
        "Cad_Feriados = '" & CadFeriados & "', " & _
        "Cad_Escalas = '" & CadEscalas & "', " & _
        "Cad_Setores = '" & CadSetores & "', " & _
        "Cad_Cartoes = '" & CadCartoes & "', " & _
        "Cad_Funcionarios = '" & CadFuncionarios & "', " & _
        "Cad_EmpresasVisitantes = '" & CadEmpVisitantes & "', " & _
        "Cad_Visitantes = '" & CadVisitantes & "', " & _
        "Cad_Senhas = '" & CadSenhas & "', " & _
        "Cad_Refeitorio = '" & CadRefeitorio & "', " & _
        "TodosEquipamentos = '" & TodosEquip & "', " & _
        "Cad_GrupoEquipamentos = '" & CadGrupEquip & "', " & _
        "Cad_IncAltEquipamentos = '" & CadIncAlt & "', " & _
        "Cad_Rota = '" & CadRota & "', " & _
        "TodosRelatorios = '" & TodosRelatorios & "', " & _
        "Rel_Monitoramento = '" & RelMonitoramento & "', " & _
        "Rel_Cadastrais = '" & RelCadastrais & "', " & _
        "Rel_Visitantes = '" & RelVisitantes & "', " & _
        "Rel_Crachas = '" & RelCrachas & "', " & _
        "Rel_Refeitorio = '" & RelRefeitorio & "', " & _
        "TodosUtil = '" & TodosUtil & "', " & _
        "Util_Opcoes = '" & UtilOpcoes & "', " & _
        "Util_Log = '" & UtilLog & "', " & _
        "Util_ImpCartoesTopAcesso = '" & UtilImportCartoesTopAcesso & "', " & _
        "Configuracoes = '" & Configuracoes & "', " & _
        "ExportarBilhetes = '" & ExportarBilhetes & "', " & _
        "TodasOpcoes = '" & TodasOpcoes & "', " & _
        "MANUTENCAOBIO = '" & ManutencaoBio & "', " & _
        "BaixaBalanca = '" & BaixaBalanca & "', " & _
        "ExBioEquip = '" & ExBioEquip & "', " & _
        "ExBioBD = '" & ExBioBD & "', " & _
        "ExFuncVis = '" & ExcluirFuncVis & "' where Codigo = ?"
        ' The single ? in the WHERE clause is matched by position to the Codigo taken from the
        ' Cad_Senhas form.
        cmd = New OleDbCommand(StrSql, oDB)
        cmd.Parameters.AddWithValue("@Codigo", Cad_Senhas.txtcodigo.Text)
        ' Any exception is caught here and the method returns normally. The error box appears only
        ' when the shared counter Contadorvezes is 0; otherwise only confirma shows the failure.
        Try
            With cmd : .CommandType = CommandType.Text : .ExecuteNonQuery() : End With
            confirma = 1
            StrSql = ""
        Catch ex As Exception
            confirma = 0
            If Contadorvezes = 0 Then
                MsgBox("Erro ao gravar.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets Checked on every control in the given panel through late binding. Each control there
    ''' must therefore expose a Checked property, or a runtime error is raised. Every change can
    ''' fire that box's own CheckedChanged handler, so a group toggle inside the panel would cascade
    ''' in turn.
    ''' </summary>
    Private Sub chkTodos(ByVal group As Panel, ByVal opcao As Boolean)
        For Each controle As Object In group.Controls
            controle.checked = opcao
        Next
    End Sub

    Private Sub checkCadastro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkCadastro.CheckedChanged
        ' Copies the Cadastros toggle's new state to every control in gpbCadastro's panel. The
        ' equipment, report and utility toggles below do the same for their own panels.
        chkTodos(gpbCadastro.Panel, checkCadastro.Checked)
    End Sub

    Private Sub checkTodosEquipamentos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkTodosEquipamentos.CheckedChanged
        chkTodos(gpbCadEquip.Panel, checkTodosEquipamentos.Checked)
    End Sub

    Private Sub checkTodosRelatorios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkTodosRelatorios.CheckedChanged
        chkTodos(gpbRelatorios.Panel, checkTodosRelatorios.Checked)
    End Sub

    Private Sub checkTodosUtil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkTodosUtil.CheckedChanged
        chkTodos(gpbUtil.Panel, checkTodosUtil.Checked)
    End Sub

    Private Sub checkTodasOpcoes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkTodasOpcoes.CheckedChanged
        ' Ticking "Todas as Opções" ticks every box; unticking reloads the saved
        ' row and resets every box to it, and only "S" counts as ticked here, unlike Load, where
        ' empty also ticks. The row must exist, because Rows(0) is read directly. Codigo is
        ' compared as a text literal, with single quotes doubled.
        If checkTodasOpcoes.Checked Then
            ' Ticks all five group panels, including gpbExpoteConfig, which no other handler here
            ' touches. Boxes in these panels fire their own handlers as they change.
            For Each g In {gpbCadastro, gpbCadEquip, gpbRelatorios, gpbUtil, gpbExpoteConfig} : chkTodos(g.Panel, True) : Next
            Exit Sub
        End If
        ' The group toggles are restored before the individual boxes, because each group handler
        ' resets its whole panel. The individual assignments afterward leave every box at its
        ' stored value.
        Dim dt As DataTable = BD.retTabela("Select * from Cad_Senhas where Codigo = '" + Replace(Cad_Senhas.txtcodigo.Text, "'", "''") + "'")
        checkCadastro.Checked = IIf(dt.Rows(0).Item("TodosCadastros").ToString = "S", True, False)
        checkTodosEquipamentos.Checked = IIf(dt.Rows(0).Item("TodosEquipamentos").ToString = "S", True, False)
        checkTodosRelatorios.Checked = IIf(dt.Rows(0).Item("TodosRelatorios").ToString = "S", True, False)
        checkTodosUtil.Checked = IIf(dt.Rows(0).Item("TodosUtil").ToString = "S", True, False)
        checkEmpresas.Checked = IIf(dt.Rows(0).Item("Cad_Empresas").ToString = "S", True, False)
        checkFeriados.Checked = IIf(dt.Rows(0).Item("Cad_Feriados").ToString = "S", True, False)
        checkEscalas.Checked = IIf(dt.Rows(0).Item("Cad_Escalas").ToString = "S", True, False)
        checkSetores.Checked = IIf(dt.Rows(0).Item("Cad_Setores").ToString = "S", True, False)
        checkCartoes.Checked = IIf(dt.Rows(0).Item("Cad_Cartoes").ToString = "S", True, False)
        checkVisitantes.Checked = IIf(dt.Rows(0).Item("Cad_Visitantes").ToString = "S", True, False)
        checkSenhas.Checked = IIf(dt.Rows(0).Item("Cad_Senhas").ToString = "S", True, False)
        checkRefeitorio.Checked = IIf(dt.Rows(0).Item("Cad_Refeitorio").ToString = "S", True, False)
        checkFuncionarios.Checked = IIf(dt.Rows(0).Item("Cad_Funcionarios").ToString = "S", True, False)
        checkEmpresasVisitantes.Checked = IIf(dt.Rows(0).Item("Cad_EmpresasVisitantes").ToString = "S", True, False)
        chkExcluirFuncVis.Checked = IIf(dt.Rows(0).Item("ExFuncVis").ToString = "S", True, False)
        checkGruposEquip.Checked = IIf(dt.Rows(0).Item("Cad_GrupoEquipamentos").ToString = "S", True, False)
        checkInclusaoEquip.Checked = IIf(dt.Rows(0).Item("Cad_IncAltEquipamentos").ToString = "S", True, False)
        checkRota.Checked = IIf(dt.Rows(0).Item("Cad_Rota").ToString = "S", True, False)
        checkRelMonitoramento.Checked = IIf(dt.Rows(0).Item("Rel_Monitoramento").ToString = "S", True, False)
        checkRelCadastrais.Checked = IIf(dt.Rows(0).Item("Rel_Cadastrais").ToString = "S", True, False)
        checkRelVisitantes.Checked = IIf(dt.Rows(0).Item("Rel_Visitantes").ToString = "S", True, False)
        checkRelCrachas.Checked = IIf(dt.Rows(0).Item("Rel_Crachas").ToString = "S", True, False)
        checkRelRefeitorio.Checked = IIf(dt.Rows(0).Item("Rel_Refeitorio").ToString = "S", True, False)
        checkOpcoes.Checked = IIf(dt.Rows(0).Item("Util_Opcoes").ToString = "S", True, False)
        checkLog.Checked = IIf(dt.Rows(0).Item("Util_Log").ToString = "S", True, False)
        checkImportarCartoes.Checked = IIf(dt.Rows(0).Item("Util_ImpCartoesTopAcesso").ToString = "S", True, False)
        chkBaixaBalanca.Checked = IIf(dt.Rows(0).Item("BaixaBalanca").ToString = "S", True, False)
        chkManutBio.Checked = IIf(dt.Rows(0).Item("MANUTENCAOBIO").ToString = "S", True, False)
        chkExBioEquip.Checked = IIf(dt.Rows(0).Item("ExBioEquip").ToString = "S", True, False)
        chkExBioBD.Checked = IIf(dt.Rows(0).Item("ExBioBD").ToString = "S", True, False)
        checkConfiguracoes.Checked = IIf(dt.Rows(0).Item("Configuracoes").ToString = "S", True, False)
        checkExportarBilhetes.Checked = IIf(dt.Rows(0).Item("ExportarBilhetes").ToString = "S", True, False)
    End Sub
    ''' <summary>
    ''' Runs on the first MouseMove after a left-button press on hdkAcessos. If the left button is
    ''' still down, it calls moverForm on this form, then unsubscribes itself, so the next drag
    ''' needs a new press.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkAcessos.MouseMove, AddressOf arrastaFormulario
    End Sub
    ''' <summary>
    ''' Removing the handler before adding it keeps at most one subscription, so repeated presses
    ''' without movement do not stack several drag calls.
    ''' </summary>
    Private Sub hdkAcessos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkAcessos.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            RemoveHandler hdkAcessos.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkAcessos.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
