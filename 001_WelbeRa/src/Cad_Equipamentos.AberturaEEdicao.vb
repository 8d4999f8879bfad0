Imports System.Drawing.Bitmap
Imports System.Text.Encoding


Partial Public Class Cad_Equipamentos
    Inherits System.Windows.Forms.Form


#Region "Variaveis"

#End Region

#Region "Abre o Form"

    Private Sub Cad_Equipamentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The filter list must already hold an item, or setting index 0 throws.
        txtfiltro.SelectedIndex = 0

        TimerDataeHora.Start()
        FecharBanco()
        AbrirBanco()
        Desabilita()

        '<<<<<<<<<<<<<<<<<<<<<<<<<<< BOTÕES DE MANIPULAÇÃO DA BASE > >>>>>>>>>>>>>>>>>>>>>>>>>>
        alterar.Enabled = True
        ' Outside edit mode only novo, alterar and excluir are active. salvar and cancelar are
        ' enabled only by novo_Click and alterar_Click.
        salvar.Enabled = False
        excluir.Enabled = True
        cancelar.Enabled = False
        novo.Enabled = True

        checkCatraca.Checked = False

        '----------------------------------
        '               ACIONAMENTO DOS ACESSOS
        '----------------------------------
        With cmbAcionamento1.Items
            ' novo_Click sets index 0, so "Desabilitado/Ausente" must stay the first item in both
            ' relay lists.
            .Add("Desabilitado/Ausente")
            .Add("Entrada/Saida")
            .Add("Entrada")
            .Add("Saida")
        End With

        With cmbAcionamento2.Items
            .Add("Desabilitado/Ausente")
            .Add("Entrada/Saida")
            .Add("Entrada")
            .Add("Saida")
        End With

        '-----------------------------
        'HABILITAR DESABILITAR TECLADO
        'OBS - Esta opção esta presente apenas no IDFACE
        '------------------------------

        With txtHabilitaTeclado.Items
            ' Index 0 means the keypad is disabled. Both Load and novo_Click fall back to it.
            .Add("Desabilita o teclado ")
            .Add("Habilita o teclado")
        End With


        '-------------------------
        '          TIPO DE LEITOR 
        '--------------------------

        With txttipoLeitor.Items
            .Add("Leitor de código de barras(Default)")
            .Add("Leitor Magnético")
            .Add("Leitor proximidade AbaTrack2")
            .Add("Leitor proximidade Wiegand")
            .Add("Leitor proximidade Smart Card")
        End With

        ' The reader types must be added before this call so the list is filled when it runs.
        CarregaTipoLeitor()

        ABREFORM()

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<< DATAGRID COM OS EQUIPAMENTOS JÁ CADASTRADOS >>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        sql = "select NumeroEquipamento,Descricao,Codigo from Cad_Equipamento where Descricao <> 'usuarioteste' order by NumeroEquipamento"

        ' The grid columns are read by position below, so this select must keep the order
        ' NumeroEquipamento, Descricao, Codigo. The row with Descricao 'usuarioteste' is never
        ' listed and so never counts toward the device limit.
        dgvEquipamentosCadastrados.DataSource = BD.retTabela(sql)
        dgvEquipamentosCadastrados.Columns(0).Width = 40
        dgvEquipamentosCadastrados.Columns(1).Width = 290
        dgvEquipamentosCadastrados.Columns(2).Width = 0

        dgvEquipamentosCadastrados.Columns(0).HeaderText = "N°"
        dgvEquipamentosCadastrados.Columns(1).HeaderText = "Equipamento"
        dgvEquipamentosCadastrados.Columns(2).HeaderText = ""

        ' Codigo is hidden rather than dropped because the code reads it from the DataTable by
        ' name to identify the selected device.
        dgvEquipamentosCadastrados.Columns(2).Visible = False

        ''''''''''''''''''''' Bloqueia abas quando carrega o sistema
        TabControl3.TabPages(1).Enabled = False
        ' These tabs stay locked until novo or alterar unlocks them.
        TabControl3.TabPages(2).Enabled = False
        TabControl3.TabPages(3).Enabled = False


        '''' Correção do erro IndexWasoutOfRange
        If dgvEquipamentosCadastrados.RowCount = 0 Then
            ' With no rows CurrentRow is Nothing, so the steps below would fail. On an empty list
            ' the form stops here, before any config is loaded or the keypad and relay controls
            ' are set.
            Exit Sub
        Else
            Dim dtbEquipamentos As New DataTable
            Dim linha As Integer

            'recupera a linha principal
            linha = dgvEquipamentosCadastrados.CurrentRow.Index

            'recupera a tabela preenchida em tempo de execução
            dtbEquipamentos = dgvEquipamentosCadastrados.DataSource

            'dataset recupera 1 linha inteira na tabela
            funcoes.retDado = dtbEquipamentos.Rows(linha)
            '///////////////////////////////////////////////////////

            txtcodigo.Text = funcoes.retDado("Codigo").ToString

            '--------- Carrega configurações físicas do Equipamento --------------
            Carregaconfig()

            CarregaConfigCatraca()

            ' If the loaded config leaves the keypad choice empty, it defaults to index 0, the
            ' disabled keypad.
            If txtHabilitaTeclado.SelectedIndex = -1 Then
                txtHabilitaTeclado.SelectedIndex = 0
            End If

            '-----------------Carrega o comboBox com os grupos de equipamento-------
            CarregaGruposdeEquipamentos()

            'esconde o checkbox de antipassback
            checkantipassback.Visible = False
            dudTempoAcionamento1.Enabled = False

            GroupLiberaSentidos.Enabled = False
            DestivaoMarditoGroup()
        End If


    End Sub
#End Region

#Region "Novo"
    Private Sub novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles novo.Click

        '' AO CLICAR EM NOVO ESTA SENDO VERIFICADO SE NO DATAGRID DE EQUIPAMENTOS EXISTE MAIS DE DEZ LINHAS

        ''ENTAO É MOSTRADA UMA MENSAGEM COM A INFORMAçÃO DE QUE SE DEVE EXCLUIR UMA LINHA PARA ASSIM QUE POSSA AICIONAR UM NOVO EQUIPAMENTO

        If dgvEquipamentosCadastrados.RowCount > 9 Then
            MsgBox("O Limite maximo de Equipamentos é 10", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        Me.checkAtivo.Checked = True
        checkAcesso.Enabled = True
        checkRefeitorio.Enabled = True
        checkAcesso.Checked = True
        checkRele1.Enabled = False
        checkRele2.Enabled = True
        checkReleAc1.Enabled = False
        checkReleAc2.Enabled = True

        txtNumeroEquipamento.Focus()
        GroupCatraca.Enabled = False

        '---------------------------- MOSTRA ABA DE CADASTRO ------------------------
        txtcodigo.Text = ""
        txtDescricao.Text = ""
        checkVisitanteEquipamento.Checked = False

        ckBiometrico.Checked = False 'Não é biometrico ao clicar em NOVO
        chkPlacaNova.Checked = False ' Não é a Nova Placa
        ckSomenteEnt.Checked = False

        txtNumeroEquipamento.Text = ""

        '------------------------------ MENSAGENS ------------
        txtmensagempadrao.Text = "   WELBERA   "

        '--------------------- TIPO DO EQUIPAMENTO ------------------------
        checkCatraca.Checked = True
        checkRefeitorio.Checked = False
        checkAcesso.Checked = False

        txtIpEquipamento.Text = ""

        txtmsgentrada.Text = "  ENTRADA OK !  "

        txtmsgsaida.Text = "   SAIDA OK!  "

        txtMensagemOff.Text = "   OFFLINE!  "

        Habilita()
        ' These toggles are the same edit-mode set as in alterar_Click. Both handlers must keep
        ' them identical.
        alterar.Enabled = False
        salvar.Enabled = True
        excluir.Enabled = False
        cancelar.Enabled = True
        novo.Enabled = False

        checkNormal.Checked = True
        checkAcesso.Checked = False
        checkInvertida.Checked = False
        checkRefeitorio.Checked = False
        txtNumeroEquipamento.Focus()
        cmbAcionamento1.SelectedIndex = 0
        cmbAcionamento2.SelectedIndex = 0
        txtHabilitaTeclado.SelectedIndex = 0
        GroupCatraca.Enabled = True
        ABREFORM()
        ' GroupBox2 stays disabled for the whole edit, both on a new device and on a change.
        GroupBox2.Enabled = False
        TabControl1.Enabled = True

        '''' HABILITA ABAS PARA NOVA INSERCAO DO EQUIPAMENTO
        TabControl3.TabPages(1).Enabled = True
        TabControl3.TabPages(2).Enabled = True
        TabControl3.TabPages(3).Enabled = True


        checkUrna.Checked = False

        cmbGrupoEquipamento.Text = ""
        txtCaminhoSaida.Text = ""
        ' A new device starts with the master field at "0", not empty.
        txtMestre.Text = "0"

        txtNumeroEquipamento.Focus()

    End Sub
#End Region

#Region "Modificar Cadastro"

    '-----------------------------------------------------------------------------------
    'PROCEDIMENTO:      Método responsável por permitir a alteração de dados de um determinado
    '                   equipamento cadastrado.
    '                   Ele faz uma verifcação no textbox de código, pois não poderá 
    '------------------------------------------------------------------------------------
    Private Sub alterar_Click(sender As System.Object, e As System.EventArgs) Handles alterar.Click
        'verifica se a informação é verdadeira ou não

        Carregaconfig()

        CarregaConfigCatraca()

        ' txtcodigo is empty when Load found no devices or after novo cleared it. In that case
        ' only the message is shown, even though both config loads above have already run.
        If txtcodigo.Text <> "" Then

            Habilita()
            TabControl1.Enabled = True

            checkAcesso.Enabled = True
            checkRefeitorio.Enabled = True
            alterar.Enabled = False
            salvar.Enabled = True
            excluir.Enabled = False
            cancelar.Enabled = True
            novo.Enabled = False
            GroupBox2.Enabled = False

            ' Turnstile settings apply only to catraca and torniquete. Any other type leaves the
            ' group disabled.
            If checkCatraca.Checked = True Or checkTorniquete.Checked = True Then
                GroupCatraca.Enabled = True
            Else
                GroupCatraca.Enabled = False
            End If
            TabControl1.Enabled = True

            ''''' Habilita ABAS Para modificação
            TabControl3.TabPages(1).Enabled = True
            TabControl3.TabPages(2).Enabled = True
            TabControl3.TabPages(3).Enabled = True


            ' checkUrna is only made visible here, never hidden, so it keeps whatever visibility
            ' it already had for other types.
            If checkCatraca.Checked = True Then
                checkUrna.Visible = True
            End If

        Else
            MsgBox("Selecione algum equipamento Para ser Alterado", MsgBoxStyle.Information, "Atenção")
        End If
        txtNumeroEquipamento.Focus()
        GroupBox2.Enabled = False
    End Sub

#End Region


End Class
