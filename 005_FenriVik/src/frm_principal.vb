''' <summary>
''' Monitors up to ten access devices on screen and refreshes from the AUX_MONITORAMENTO table each
''' time the Atualiza timer fires. At load it prepares that table with a generator and insert
''' trigger, reads catraca settings and the photo path, and fills ten combo boxes with the
''' registered devices. Start locks the combos and shows a panel and photo for each chosen slot;
''' Stop unlocks the combos and hides them. Each tick purges rows older than today, then
''' CarregaGridInvertido replays the remaining rows from oldest to newest. Each row goes to the slot
''' whose combo starts with the row's four-digit device number, which receives a name, a photo and a
''' green or red panel, and then GridMonitora is rebound as the event list. The methods share the
''' Motivo field and the Funcoes.DR reader, so the order of calls matters.
''' </summary>
Public Class frm_principal
    Dim EquipamentoUsado(10000000) As String ' Indice: numero da catraca     Conteudo: numero do cracha lido 
    Dim CodigoFunc(10000000) As String       ' Indice: numero da catraca     Conteudo: codigo do funcionario
    ''' <summary>
    ''' Holds the DESCRICAO text of the row currently being replayed in CarregaGridInvertido, and
    ''' Pinta takes its colour decision from this field instead of a parameter.
    ''' </summary>
    Dim Motivo As String
    Dim CaminhoFoto As String               ' No arquivo dpaaceso.ini;2 esta o caminho aonde ficam as fotos dos funcionarios
    ''' <summary>
    ''' Loop index for the reverse walk in CarregaGridInvertido; Caminhodafoto declares a local of
    ''' the same name, which hides this field inside that method.
    ''' </summary>
    Dim contador As Integer

    Private Sub Atualiza_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Atualiza.Tick
        ' Every tick rebuilds the display from the database rather than applying only rows added
        ' since the last tick.
        Call Carrega()
    End Sub
    Private Sub Carrega()
        Dim strselect As String

        ' Deletes every row dated before today, so the grids and slots only show events from the
        ' current day onward; the date goes into the SQL as a literal with the month first, then
        ' the day, then the four-digit year.
        Funcoes.ExecutarComando("Delete from AUX_MONITORAMENTO where data < '" & Format(CDate(DateAndTime.Today.ToShortDateString), "MM/dd/yyyy") & "'")

        ' Runs before GridMonitora is bound, so the per-device slots are updated from the same
        ' table after the delete above.
        Call CarregaGridInvertido()

        strselect = _
                  "select EQUIPAMENTO,CRACHA,CODFUNCIONARIO,NOME,DATA,HORA,ENTRADASAIDA,DESCRICAO from AUX_MONITORAMENTO order by autonume desc"


        ' Columns arrive in the order of the select, newest insert first, so indexes 0 to 7 below
        ' map to EQUIPAMENTO through DESCRICAO; changing the column list means changing these
        ' widths, the headers and the Cells indexes in CarregaGridInvertido as well.
        GridMonitora.DataSource = BD.retTabela(strselect)

        ' tanho em pixel das colunas
        GridMonitora.Columns(0).Width = 45
        GridMonitora.Columns(1).Width = 90
        GridMonitora.Columns(2).Width = 87
        GridMonitora.Columns(3).Width = 190
        GridMonitora.Columns(4).Width = 80
        GridMonitora.Columns(5).Width = 70
        GridMonitora.Columns(6).Width = 60
        GridMonitora.Columns(7).Width = 130

        ' nome das colunas
        GridMonitora.Columns(0).HeaderText = "Equip."
        GridMonitora.Columns(1).HeaderText = "Cracha"
        GridMonitora.Columns(2).HeaderText = "Código."
        GridMonitora.Columns(3).HeaderText = "Nome"
        GridMonitora.Columns(4).HeaderText = "Data"
        GridMonitora.Columns(5).HeaderText = "Hora."
        GridMonitora.Columns(6).HeaderText = "Sentido"
        GridMonitora.Columns(7).HeaderText = "Motivo"

        'informa ou não que não existem marcações no dia de hoje
        If GridMonitora.RowCount = 0 Then
            ' After the purge the grid holds no rows dated before today, so an empty grid means
            ' nothing has been recorded today.
            txtMarcacoes.Text = "Não existem marcações no dia de hoje."
        Else
            txtMarcacoes.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Colours the panel of the first slot, tried from 1 to 10, whose combo text begins with the
    ''' device number padded to four digits; only that slot is painted. For example, Equipamento
    ''' "12" becomes "0012" and matches an item that starts with "0012". A slot left on the blank
    ''' entry has empty text and never matches a four-digit value.
    ''' </summary>
    Private Sub Pinta(ByVal Equipamento As String)

        'PINTA O FUNDO do funcionario da cor passada 
        If Motivo = "Girou a catraca!" Or Motivo = "Registro - OK!" Then
            If Microsoft.VisualBasic.Left(Me.txtEquipamento1.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel1.BackColor = Color.Green
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento2.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel2.BackColor = Color.Green
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento3.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel3.BackColor = Color.Green
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento4.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel4.BackColor = Color.Green
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento5.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel5.BackColor = Color.Green
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento6.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel6.BackColor = Color.Green
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento7.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel7.BackColor = Color.Green
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento8.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel8.BackColor = Color.Green
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento9.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel9.BackColor = Color.Green
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento10.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel10.BackColor = Color.Green
            End If
        Else
            ' Any Motivo other than the two exact texts above, an empty one included, paints the
            ' panel red.
            If Microsoft.VisualBasic.Left(Me.txtEquipamento1.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel1.BackColor = Color.Red
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento2.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel2.BackColor = Color.Red
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento3.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel3.BackColor = Color.Red
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento4.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel4.BackColor = Color.Red
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento5.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel5.BackColor = Color.Red
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento6.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel6.BackColor = Color.Red
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento7.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel7.BackColor = Color.Red
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento8.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel8.BackColor = Color.Red
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento9.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel9.BackColor = Color.Red
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento10.Text, 4) = Format(Val(Equipamento), "0000") Then
                Panel10.BackColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes Nome into the name box of the first slot, tried from 1 to 10, whose combo text starts
    ''' with the four-digit padded device number; when no slot matches, nothing on the form changes.
    ''' </summary>
    Private Sub CarregaFuncionario(ByVal Cracha As String, ByVal Equipamento As String, ByVal Nome As String)

        'CARREGA O NOME DO FUNCIONARIO  
            If Microsoft.VisualBasic.Left(Me.txtEquipamento1.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome1.Text = Nome
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento2.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome2.Text = Nome
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento3.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome3.Text = Nome
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento4.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome4.Text = Nome
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento5.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome5.Text = Nome
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento6.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome6.Text = Nome
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento7.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome7.Text = Nome
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento8.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome8.Text = Nome
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento9.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome9.Text = Nome
            ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento10.Text, 4) = Format(Val(Equipamento), "0000") Then
                txtnome10.Text = Nome
            End If
    End Sub
    ''' <summary>
    ''' Gives every combo a blank first entry so a slot can be left without a device, then adds one
    ''' entry per CAD_EQUIPAMENTO row in the form number, space, hyphen, space, description. The
    ''' slot-matching methods compare the first four characters of this text, so the device number
    ''' has to fill them. Entries are appended without clearing the lists, and Load is the only
    ''' caller.
    ''' </summary>
    Private Sub CarregaEquipamentos()
        'CARREGA AS CAIXAS EQUIPAMENTO 
        txtEquipamento1.Items.Add("")
        txtEquipamento2.Items.Add("")
        txtEquipamento3.Items.Add("")
        txtEquipamento4.Items.Add("")
        txtEquipamento5.Items.Add("")
        txtEquipamento6.Items.Add("")
        txtEquipamento7.Items.Add("")
        txtEquipamento8.Items.Add("")
        txtEquipamento9.Items.Add("")
        txtEquipamento10.Items.Add("")
        ' Fills the shared Funcoes.DR reader, and the loop below walks it until Read returns
        ' False.
        Funcoes.ExecultaPesquisaFireBird("Select * from CAD_EQUIPAMENTO")
        While Funcoes.DR.Read
            Me.txtEquipamento1.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))
            Me.txtEquipamento2.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))
            Me.txtEquipamento3.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))
            Me.txtEquipamento4.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))
            Me.txtEquipamento5.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))
            Me.txtEquipamento6.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))
            Me.txtEquipamento7.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))
            Me.txtEquipamento8.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))
            Me.txtEquipamento9.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))
            Me.txtEquipamento10.Items.Add(Funcoes.DR.Item("NUMEROEQUIPAMENTO") & " - " & Funcoes.DR.Item("DESCRICAO"))

        End While

    End Sub

    Private Sub frm_principal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim StrSQL As String

        ' Builds the title suffix from the assembly version: Major, then MajorRevision, then Build
        ' as a day count added to the base day in the code, then Revision times two as seconds
        ' after midnight. For example, Build 10 gives the base day plus ten days as yyyyMMdd, and
        ' Revision 1800 gives 3600 seconds, shown as 0100.
        Me.Text = Me.Text & " v." & My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "-" & Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." & Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm")

        ' verifica se existe o arquivo WELBERA.INI se não existir é pq é a primeira vez que esta
        ' rodando o programa entao exibe o FORM de definiçao do banco de dados
        If Dir(Application.StartupPath & "\WelbeRa.ini") = "" Then

            ' Shown modally when WelbeRa.ini is not in the startup folder, before the
            ' database is opened below.
            configBd.ShowDialog()


        End If

        ' The database has to be open before the schema statements and queries below; when
        ' WelbeRa.ini was missing, the configuration dialog above has already run by this point.
        Funcoes.AbrirBancoFDB()

        ' These statements run on every load: the table starts with only EQUIPAMENTO, and each
        ' following statement adds a column, then the generator and the insert trigger.
        Funcoes.ExecutarComando("CREATE TABLE AUX_MONITORAMENTO (EQUIPAMENTO VARCHAR(4))")


        Funcoes.ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD CODFUNCIONARIO VARCHAR(100)")
        Funcoes.ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD CRACHA VARCHAR(100)")
        Funcoes.ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD NOME VARCHAR(100)")
        Funcoes.ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD Data DATE")
        Funcoes.ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD ENTRADASAIDA VARCHAR(100)")
        Funcoes.ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD HORA VARCHAR(100)")
        Funcoes.ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD EQUIPAMENTO VARCHAR(100)")
        Funcoes.ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD DESCRICAO VARCHAR(100)")
        ' AUTONUME is the insertion counter that both grids sort on in descending order.
        Funcoes.ExecutarComando("ALTER TABLE AUX_MONITORAMENTO ADD AUTONUME INTEGER")
        Funcoes.ExecutarComando("CREATE GENERATOR GEN_AUX_MONITORAMENTO_ID")

        ' Firebird trigger text: before each insert whose AUTONUME is null, the next generator
        ' value, stepped by one, is stored, so later inserts get higher numbers.
        ' CarregaGridInvertido relies on this order to apply the newest row of each device last.
        StrSQL = "CREATE TRIGGER AUX_MONITORAMENTO_BI FOR AUX_MONITORAMENTO" & vbCrLf
        StrSQL = StrSQL & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
        StrSQL = StrSQL & "IF (NEW.AUTONUME IS NULL) THEN" & vbCrLf
        StrSQL = StrSQL & "NEW.AUTONUME = GEN_ID(GEN_AUX_MONITORAMENTO_ID,1);" & vbCrLf
        StrSQL = StrSQL & "END"

        Funcoes.ExecutarComando(StrSQL)

        ' Copies catraca settings into Funcoes; only the first row is read, and when the table is
        ' empty UsaSapewin and CaminhodaBaseSapewin keep their previous values.
        Funcoes.ExecultaPesquisaFireBird("Select * from Cad_Config_Catraca")

        If Funcoes.DR.Read Then
            Funcoes.UsaSapewin = Funcoes.DR.Item("UsaSapewin")
            Funcoes.CaminhodaBaseSapewin = Funcoes.DR.Item("CaminhoBase")
        End If

        ' INICIANDO O STATUS DAS CAIXAS (LIBERA PARA INSERIR EQUIPAMENTO)
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Foto1.Visible = False
        Foto2.Visible = False
        Foto3.Visible = False
        Foto4.Visible = False
        Foto5.Visible = False
        Foto6.Visible = False
        Foto7.Visible = False
        Foto8.Visible = False
        Foto9.Visible = False
        Foto10.Visible = False
        ' Only Start is enabled at first, so Stop cannot be pressed before the timer has been
        ' started.
        btn_parar.Enabled = False
        btn_iniciar.Enabled = True

        ' Both calls come after the settings read because CarregaEquipamentos reuses Funcoes.DR;
        ' Caminhodafoto reads WelbeRa.ini from the startup folder.
        Call CarregaEquipamentos()
        Call Caminhodafoto()

    End Sub

    Private Sub btn_iniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_iniciar.Click
        ' The first refresh happens at the first tick and not right away, since Carrega is not
        ' called here.
        Atualiza.Start()

        btn_parar.Enabled = True
        btn_iniciar.Enabled = False

        ' Locks the device combos and shows each chosen slot, so the mapping from slot to device
        ' stays fixed while the timer polls.
        Bloqueia()
    End Sub

    Private Sub btn_parar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_parar.Click

        ' No further Carrega runs after this; the names, photos and colours stay in their controls
        ' while those controls are hidden.
        Atualiza.Stop()

        btn_parar.Enabled = False
        btn_iniciar.Enabled = True

        Libera()
    End Sub

    ''' <summary>
    ''' Called from Start: disables the ten combos, blanks every name box, and shows the panel and
    ''' photo of each slot whose combo text is not empty, while slots left on the blank entry stay
    ''' hidden.
    ''' </summary>
    Private Sub Bloqueia()
        'COMBO EQUIPAMENTO NAO PODE SER MEXIDO ENQUANTO LIGADO
        txtEquipamento1.Enabled = False
        txtEquipamento2.Enabled = False
        txtEquipamento3.Enabled = False
        txtEquipamento4.Enabled = False
        txtEquipamento5.Enabled = False
        txtEquipamento6.Enabled = False
        txtEquipamento7.Enabled = False
        txtEquipamento8.Enabled = False
        txtEquipamento9.Enabled = False
        txtEquipamento10.Enabled = False

        ' Limpa os nomes das caixas 
        txtnome1.Text = ""
        txtnome2.Text = ""
        txtnome3.Text = ""
        txtnome4.Text = ""
        txtnome5.Text = ""
        txtnome6.Text = ""
        txtnome7.Text = ""
        txtnome8.Text = ""
        txtnome9.Text = ""
        txtnome10.Text = ""

        'VERIFICA SE TEM ALGUM EQUIPAMENTO BUSCANDO DEIXANDO O VISIVEL 
        If (txtEquipamento1.Text <> "") Then
            Panel1.Visible = True
            Foto1.Visible = True
        End If
        If (txtEquipamento2.Text <> "") Then
            Panel2.Visible = True
            Foto2.Visible = True
        End If
        If (txtEquipamento3.Text <> "") Then
            Panel3.Visible = True
            Foto3.Visible = True
        End If
        If (txtEquipamento4.Text <> "") Then
            Panel4.Visible = True
            Foto4.Visible = True
        End If
        If (txtEquipamento5.Text <> "") Then
            Panel5.Visible = True
            Foto5.Visible = True
        End If
        If (txtEquipamento6.Text <> "") Then
            Panel6.Visible = True
            Foto6.Visible = True
        End If
        If (txtEquipamento7.Text <> "") Then
            Panel7.Visible = True
            Foto7.Visible = True
        End If
        If (txtEquipamento8.Text <> "") Then
            Panel8.Visible = True
            Foto8.Visible = True
        End If
        If (txtEquipamento9.Text <> "") Then
            Panel9.Visible = True
            Foto9.Visible = True
        End If
        If (txtEquipamento10.Text <> "") Then
            Panel10.Visible = True
            Foto10.Visible = True
        End If
       
    End Sub
    ''' <summary>
    ''' Reverses Bloqueia when Stop is pressed: re-enables all ten combos and hides every panel and
    ''' photo, whatever was selected.
    ''' </summary>
    Private Sub Libera()
        ' LIBERA AS CAIXAS  
        txtEquipamento1.Enabled = True
        txtEquipamento2.Enabled = True
        txtEquipamento3.Enabled = True
        txtEquipamento4.Enabled = True
        txtEquipamento5.Enabled = True
        txtEquipamento6.Enabled = True
        txtEquipamento7.Enabled = True
        txtEquipamento8.Enabled = True
        txtEquipamento9.Enabled = True
        txtEquipamento10.Enabled = True
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Foto1.Visible = False
        Foto2.Visible = False
        Foto3.Visible = False
        Foto4.Visible = False
        Foto5.Visible = False
        Foto6.Visible = False
        Foto7.Visible = False
        Foto8.Visible = False
        Foto9.Visible = False
        Foto10.Visible = False

    End Sub

    ''' <summary>
    ''' Passes the padded code to MostrarFotoFuncVis for the first slot, tried from 1 to 10, whose
    ''' combo starts with the four-digit device number; if no slot matches, no photo changes.
    ''' </summary>
    Private Sub CarregaFoto(ByVal CodigoFuncionario As String, ByVal Equipamento As String)

        ' Pads to eight digits, for example "123" becomes "00000123"; an empty code goes through
        ' Val as 0 and becomes "00000000".
        CodigoFuncionario = Format(Val(CodigoFuncionario), "00000000") 'Nome da foto

        'Bloco abaixo carrega as fotos 
        If Microsoft.VisualBasic.Left(Me.txtEquipamento1.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto1.Image = MostrarFotoFuncVis(CodigoFuncionario)
        ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento2.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto2.Image = MostrarFotoFuncVis(CodigoFuncionario)
        ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento3.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto3.Image = MostrarFotoFuncVis(CodigoFuncionario)
        ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento4.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto4.Image = MostrarFotoFuncVis(CodigoFuncionario)
        ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento5.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto5.Image = MostrarFotoFuncVis(CodigoFuncionario)
        ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento6.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto6.Image = MostrarFotoFuncVis(CodigoFuncionario)
        ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento7.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto7.Image = MostrarFotoFuncVis(CodigoFuncionario)
        ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento8.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto8.Image = MostrarFotoFuncVis(CodigoFuncionario)
        ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento9.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto9.Image = MostrarFotoFuncVis(CodigoFuncionario)
        ElseIf Microsoft.VisualBasic.Left(Me.txtEquipamento10.Text, 4) = Format(Val(Equipamento), "0000") Then
            Foto10.Image = MostrarFotoFuncVis(CodigoFuncionario)
        End If
    End Sub

    ''' <summary>
    ''' Reads WelbeRa.ini from the program folder and keeps the second line, from character 31
    ''' onward (up to 500 characters), as CaminhoFoto. If the file has fewer than two lines,
    ''' CaminhoFoto is left unchanged.
    ''' </summary>
    Sub Caminhodafoto()
        ' le o arquivo WelbeRa.ini que fica na pasta do programa

        Dim contador As String
        ' contador here is a local String that hides the Integer field, so reading the file leaves
        ' the loop index of CarregaGridInvertido untouched; the comparison with 2 below converts
        ' the value implicitly.
        Dim linha As String

        Dim ctr(0) As Integer
        ctr(0) = 1
        ' Closes file number 1 first, so FileOpen below can reuse that number even if an earlier
        ' call left the file open.
        FileClose(ctr)   'fecha o arquivo 1 caso esteja aberto


        FileOpen(1, Application.StartupPath & "\WelbeRa.ini", OpenMode.Input)

        contador = 1
        ' contador counts lines from 1 and only the second line is kept; for example, a second
        ' line of 40 characters yields its last 10.
        Do While Not EOF(1)   ' Faz enqto nao chegar o final do arquivo

            linha = LineInput(1)  ' leia a proxima linha
            If contador = 2 Then
                CaminhoFoto = Mid(linha, 31, 500)
            End If
            contador += 1
        Loop

        ' fechar o arquivo 

        ReDim ctr(0)
        ctr(0) = 1
        ' Closes file number 1 again so that the handle is not held between calls.
        FileClose(ctr)
        
    End Sub

    ''' <summary>
    ''' Binds GridInverso to the table with the newest row first, then walks it from the last row up
    ''' to row 0, that is from oldest to newest. Each device's newest row is therefore applied last,
    ''' and its name, photo and colour are what remain. For example, rows with autonume 9 and 5 on
    ''' device 0003 sit at indexes 0 and 1: index 1 is applied first and index 0 overwrites it.
    ''' </summary>
    Private Sub CarregaGridInvertido()
        Dim strselect As String

        strselect = "select EQUIPAMENTO,CRACHA,CODFUNCIONARIO,NOME,DATA,HORA,ENTRADASAIDA,DESCRICAO from AUX_MONITORAMENTO order by autonume desc"
        GridInverso.DataSource = BD.retTabela(strselect)

        ' Definir o tamanho em pixel das colunas
        GridInverso.Columns(0).Width = 45
        GridInverso.Columns(1).Width = 90
        GridInverso.Columns(2).Width = 87
        GridInverso.Columns(3).Width = 190
        GridInverso.Columns(4).Width = 80
        GridInverso.Columns(5).Width = 70
        GridInverso.Columns(6).Width = 60
        GridInverso.Columns(7).Width = 130

        ' Nome das colunas
        GridInverso.Columns(0).HeaderText = "Equip."
        GridInverso.Columns(1).HeaderText = "Cracha"
        GridInverso.Columns(2).HeaderText = "Código."
        GridInverso.Columns(3).HeaderText = "Nome"
        GridInverso.Columns(4).HeaderText = "Data"
        GridInverso.Columns(5).HeaderText = "Hora."
        GridInverso.Columns(6).HeaderText = "Sentido"
        GridInverso.Columns(7).HeaderText = "Motivo"

        ' Reset before the early exit, so the field holds 0 whenever the grid is empty.
        contador = 0

        ' With no rows the slots keep whatever they already showed, including the panel visibility
        ' set by Bloqueia.
        If GridInverso.RowCount = 0 Then
            Exit Sub
        End If

        'INICIANDO AS CAIXAS 
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False

        

        'faz um loop inverso 
        contador = GridInverso.RowCount - 1
        ' Starts from the last index, which holds the oldest row under the descending sort, and
        ' ends at index 0.
        While (contador >= 0)

            ' Arguments follow the order of the select: cell 1 is CRACHA, cell 0 is EQUIPAMENTO
            ' and cell 3 is NOME; appending an empty string turns a null NOME into empty text.
            Call CarregaFuncionario(GridInverso.Rows(contador).Cells.Item(1).Value, _
                                    GridInverso.Rows(contador).Cells.Item(0).Value, _
                                    GridInverso.Rows(contador).Cells.Item(3).Value & "")


            'CARREGA FOTOS 
            Call CarregaFoto(GridInverso.Rows(contador).Cells.Item("CODFUNCIONARIO").Value & "", _
                             GridInverso.Rows(contador).Cells.Item(0).Value)


            'CARREGA MOTIVO 
            Motivo = GridInverso.Rows(contador).Cells.Item(7).Value & ""

            ' Motivo has to be assigned before this call, because Pinta reads the field and not an
            ' argument.
            Call Pinta(Equipamento:=GridInverso.Rows(contador).Cells.Item(0).Value)
            contador = contador - 1
        End While

        ' HABILITA O STATUS DAS CAIXAS DEPOIS DE INSERIDO NOMES E FOTOS 
        Panel1.Visible = (txtEquipamento1.Text <> "")
        ' Only the bars of slots with a device are made visible here, as in Bloqueia.
        Panel2.Visible = (txtEquipamento2.Text <> "")
        Panel3.Visible = (txtEquipamento3.Text <> "")
        Panel4.Visible = (txtEquipamento4.Text <> "")
        Panel5.Visible = (txtEquipamento5.Text <> "")
        Panel6.Visible = (txtEquipamento6.Text <> "")
        Panel7.Visible = (txtEquipamento7.Text <> "")
        Panel8.Visible = (txtEquipamento8.Text <> "")
        Panel9.Visible = (txtEquipamento9.Text <> "")
        Panel10.Visible = (txtEquipamento10.Text <> "")
    End Sub

    Private Sub KryptonPanel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonPanel1.Paint

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub
End Class
