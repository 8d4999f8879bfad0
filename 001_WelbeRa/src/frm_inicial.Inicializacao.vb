Imports System.Data.OleDb

Partial Public Class frm_inicial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole startup in a fixed order: it reads the database path from the ini file, opens
    ''' the connection and sends the schema statements. It then checks the stored version, settles
    ''' the license and company, shows the login when required and sets menu visibility. Only after
    ''' all of that does the form become visible. Several steps read values set by earlier ones,
    ''' such as caminho before the connection string, Verifica after Versao and Empresa before
    ''' login, so moving a call can change what a later step sees.
    ''' </summary>
    Private Sub frm_principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main form stays hidden while configBd, Cad_licencas, msgdemonstracao and frm_login
        ' may be shown modally further down.
        Me.Visible = False

        ' Timer1 starts before any modal dialog. ShowDialog keeps the message loop running, so its
        ' Tick can fire while those dialogs are open.
        Timer1.Start()
        ' confirma is cleared here and again just before Cad_licencas is shown.
        confirma = 0

        ' Dir returns "" when no file matches, so this flag is True when WelbeRa.ini is missing.
        ' configBd is then shown to create it before the file is opened.
        Dim existe_bd_ini As Boolean = Dir(Application.StartupPath & "\WelbeRa.ini") = ""
        ' If configBd does not create the ini file, the FileOpen below throws
        ' FileNotFoundException, because OpenMode.Input requires an existing file.
        If existe_bd_ini = True Then
            configBd.ShowDialog()
        End If

        ' File number 1 may still be open from an earlier use, and FileOpen on an open number
        ' fails.
        FileClose(1)
        FileOpen(1, Application.StartupPath + "\WelbeRa.ini", OpenMode.Input)

        Dim r As Integer = 1
        ' The guard matters because LineInput throws EndOfStreamException when called at end of
        ' file.
        While Not EOF(1)
            ' Only the first line is read; Mid is 1-based, so caminho is the text from character
            ' 31 onward, at most 200 characters. An empty file leaves caminho unchanged.
            caminho = Mid(LineInput(1), 31, 200)
            ' For a first line of 45 characters, caminho gets characters 31 to 45, fifteen in all.
            ' A line of 30 characters or fewer gives an empty string.
            Exit While
        End While


        ' Relatorios.fdb is the file RelatorioTabela reads its report tables from, so data left
        ' there by an earlier run does not carry over into this one.
        Try
            ' Any error, such as the file not existing or being locked, is ignored so startup
            ' continues.
            Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
        Catch ex As Exception
        End Try

        ' The ini file stays open across the delete above; closing it here frees file number 1 for
        ' other FileOpen calls.
        FileClose(1)

        ' caminho, taken from the ini file just above, is already set when the connection string
        ' is built.
        strConn = RetornaStrConexao()

        ' dbConn is rebuilt from the new string on every load, replacing any connection object it
        ' held before.
        dbConn = New OleDbConnection(strConn)

        ' AbrirBanco is called before dbConn.Open. The schema statements below go through
        ' ExecutarComando rather than through dbConn directly.
        AbrirBanco()

        ' OleDbConnection.Open throws InvalidOperationException on a connection that is already
        ' open, so dbConn must still be closed when AbrirBanco returns.
        dbConn.Open()

        UsaSapewin()
        ' CarregaEmpresa fills txtempresa before any schema statement is sent. The license
        ' branches further down select entries from that list.
        CarregaEmpresa()

        ' Contadorvezes holds "1" from here until every schema statement has been sent, and is
        ' then set back to "0".
        Contadorvezes = "1"
        Dim vsql As String = ""

        ' Every statement in this upgrade runs again on each start, against databases that may
        ' already have the object. Nothing checks for existence first, so a statement that depends
        ' on an earlier one must stay after it.
        If BaseFirebird = 1 Then
            ' Both columns are added in one statement, so once either exists the whole ALTER is
            ' rejected and it adds neither.
            ExecutarComando("ALTER TABLE CAD_CONFIG_CATRACA ADD SAIDAOFFLINE VARCHAR(10), ADD TEMPOSAIDAOFFLINE VARCHAR(10)")


        Else

            ' On the other base the same ALTER is still sent, through a freshly opened AbrirBanco
            ' connection. The Access connection is opened only after it.
            FecharBanco()
            AbrirBanco()

            ExecutarComando("ALTER TABLE CAD_CONFIG_CATRACA ADD SAIDAOFFLINE VARCHAR(10), ADD TEMPOSAIDAOFFLINE VARCHAR(10)")

            FecharBanco()
            AbrirBancoAcess()

        End If

        ' Whichever branch ran, its connection is closed and AbrirBanco's is reopened, so the
        ' statements from here to the end of the upgrade run with AbrirBanco's connection open on
        ' both bases.
        FecharBanco()
        AbrirBanco()
        vsql = ""

        ' FACILITYCODE and NaoUsaCatraca are added in separate statements, so an existing
        ' FACILITYCODE does not stop NaoUsaCatraca from being added.
        vsql = "ALTER TABLE Cad_Config_Catraca ADD FACILITYCODE VARCHAR(100)"
        ExecutarComando(vsql)
        vsql = ""
        ' NaoUsaCatraca must be added before the null check below, which selects on it.
        vsql = "ALTER TABLE Cad_Config_Catraca ADD NaoUsaCatraca VARCHAR(1)"
        ExecutarComando(vsql)


        ' Rows that predate the NaoUsaCatraca column hold null there and are set to 'N'. The
        ' SELECT only decides whether the UPDATE is sent, because the UPDATE's own WHERE already
        ' limits it to null rows. sql is not declared in this method, so each assignment here
        ' replaces that shared value.
        sql = "Select * from Cad_Config_Catraca where NaoUsaCatraca is null"
        If retTabela(sql).Rows.Count > 0 Then

            vsql = ""
            vsql = vsql & " UPDATE Cad_Config_Catraca"
            vsql = vsql & " SET NaoUsaCatraca = 'N'"
            vsql = vsql & " WHERE NaoUsaCatraca is null"
            ExecutarComando(vsql)

        End If

        sql = ""

        vsql = ""
        ' Observacao is added to Cad_Visitas on its own. The visit table gains more columns
        ' further down, each in a separate ALTER, so a rejected one does not block the rest.
        vsql = "ALTER TABLE Cad_Visitas ADD Observacao VARCHAR(100)"
        ExecutarComando(vsql)

        vsql = ""
        ' EmpCondominio, like the other Cad_Config_Catraca columns added in this method, gets no
        ' default, so existing rows hold null until something writes them.
        vsql = "ALTER TABLE Cad_Config_Catraca ADD EmpCondominio VARCHAR(100)"
        ExecutarComando(vsql)

        vsql = ""
        vsql = "ALTER TABLE CAD_FUNCIONARIOS ADD BloqAfast VARCHAR(100)"
        ExecutarComando(vsql)

        vsql = ""
        ' Sala, Andar, Obs, RECEBEVISITAS and Ramal are columns that the Cad_empresas screen
        ' inserts and updates. Its Mostra reads each one by name from select *, which throws
        ' ArgumentException if any is absent.
        vsql = "ALTER TABLE Cad_empresas ADD Sala VARCHAR(100)"
        ExecutarComando(vsql)

        vsql = ""
        vsql = "ALTER TABLE Cad_empresas ADD Andar VARCHAR(100)"
        ExecutarComando(vsql)

        vsql = ""
        vsql = "ALTER TABLE Cad_empresas ADD Obs VARCHAR(100)"
        ExecutarComando(vsql)

        vsql = ""
        vsql = "ALTER TABLE Cad_empresas ADD RECEBEVISITAS VARCHAR(100)"
        ExecutarComando(vsql)

        vsql = ""
        vsql = "ALTER TABLE Cad_empresas ADD Ramal VARCHAR(100)"
        ' A CAD_EMPRESAS table that lacks any of these columns also makes the Cad_empresas
        ' screen's INSERT and UPDATE fail, since both name every one of them.
        ExecutarComando(vsql)

        ' Tables are created with a single column and everything else is added with ALTER. Older
        ' databases where the table already exists then receive the same columns as new ones. On
        ' later starts the CREATE finds the table in place and only missing columns matter.
        ExecutarComando("CREATE TABLE Cad_Rota (CodEmpresa VARCHAR(4))")
        ExecutarComando("CREATE TABLE Cad_Rota_Ordem (CodEmpresa VARCHAR(4))")
        ' Each of the three rota tables starts with CodEmpresa as its only column; everything else
        ' arrives through the ALTERs that follow.
        ExecutarComando("CREATE TABLE Cad_Rota_Equip (CodEmpresa VARCHAR(4))")

        ExecutarComando("ALTER TABLE Cad_Rota ADD CodRota VARCHAR(100)")
        ' Descricao goes to Cad_Rota and Cad_Rota_Ordem, while Cad_Rota_Equip gets Equip in its
        ' place.
        ExecutarComando("ALTER TABLE Cad_Rota ADD Descricao VARCHAR(100)")

        ExecutarComando("ALTER TABLE Cad_Rota_Ordem ADD CodRota VARCHAR(100)")
        ExecutarComando("ALTER TABLE Cad_Rota_Ordem ADD Ordem VARCHAR(100)")
        ExecutarComando("ALTER TABLE Cad_Rota_Ordem ADD Descricao VARCHAR(100)")

        ExecutarComando("ALTER TABLE Cad_Rota_Equip ADD CodRota VARCHAR(100)")
        ExecutarComando("ALTER TABLE Cad_Rota_Equip ADD Ordem VARCHAR(100)")
        ExecutarComando("ALTER TABLE Cad_Rota_Equip ADD Equip VARCHAR(100)")

        ' These PARAMETROS columns start null in existing rows; only ROTA is given a value below.
        ExecutarComando("ALTER TABLE PARAMETROS ADD ROTA VARCHAR(100)")
        ExecutarComando("ALTER TABLE PARAMETROS ADD SOLICITALOGIN VARCHAR(100)")
        ExecutarComando("ALTER TABLE PARAMETROS ADD ONLINEAUTO VARCHAR(1)")

        ' The UPDATE has no WHERE and runs on every start, so ROTA is '0' in every PARAMETROS row
        ' after each load, whatever was stored before.
        ExecutarComando("Update PARAMETROS Set ROTA = '0'")

        ' Controle gains ID_ACOMPANHANTE and ID_COLABORADOR later, in the base-specific branch,
        ' and loses its COD_ columns there.
        ExecutarComando("CREATE TABLE Controle (CodFuncionario VARCHAR(16))")
        ExecutarComando("ALTER TABLE Controle ADD Data VARCHAR(10)")
        ' Controle keeps dates and counts as text: Data and Qtd_Acesso are varchar(10), so
        ' comparisons on them go character by character. For example, '9' sorts after '10'.
        ExecutarComando("ALTER TABLE Controle ADD Qtd_Acesso VARCHAR(10)")
        ExecutarComando("ALTER TABLE Controle ADD Equipamento VARCHAR(4)")
        ExecutarComando("ALTER TABLE Controle ADD Sentido VARCHAR(10)")
        ExecutarComando("ALTER TABLE Controle ADD GrupoSentido VARCHAR(10)")
        ExecutarComando("ALTER TABLE Controle ADD UtimoEquipamento VARCHAR(10)")
        ExecutarComando("ALTER TABLE Controle ADD UtimaOrdem VARCHAR(10)")
        ExecutarComando("ALTER TABLE Controle ADD UtimaOrdem VARCHAR(10)")

        ' CAD_VISITANTES and CAD_VISITAS each get the same pair of fifteen-character telephone
        ' columns.
        ExecutarComando("ALTER TABLE CAD_VISITANTES ADD Telefone VARCHAR(15)")
        ExecutarComando("ALTER TABLE CAD_VISITANTES ADD Telefone2 VARCHAR(15)")

        ExecutarComando("ALTER TABLE CAD_VISITAS ADD Telefone VARCHAR(15)")
        ExecutarComando("ALTER TABLE CAD_VISITAS ADD Telefone2 VARCHAR(15)")

        ExecutarComando("ALTER TABLE CAD_EQUIPAMENTO ADD Biometrico VARCHAR(1)")
        ExecutarComando("ALTER TABLE CAD_EQUIPAMENTO ADD CartaoMestre VARCHAR(16)")
        ' The three CAD_EQUIPAMENTO columns are added one per statement, so a database that
        ' already has Biometrico still gets the other two.
        ExecutarComando("ALTER TABLE CAD_EQUIPAMENTO ADD ControlaSomenteEnt VARCHAR(1)")

        vsql = ""

        ' ROTA is a table separate from both Cad_Rota and the PARAMETROS column ROTA. It is
        ' created whole, with no ALTER after it.
        vsql = "CREATE TABLE ROTA (CODFUNCIONARIO VARCHAR(20), ULTIMAORDEM VARCHAR(10))"
        ExecutarComando(vsql)

        ExecutarComando("ALTER TABLE CAD_EQUIPAMENTO ADD CaminhoArq VARCHAR(254)")

        ' The old lib_ permission columns are dropped before the per-screen columns below are
        ' added to Cad_Senhas.
        ExecutarComando("Alter Table Cad_Senhas DROP lib_configuracoes")
        ' Each lib_ column is dropped in its own statement, so on later starts each DROP is
        ' rejected separately once its column is gone.
        ExecutarComando("Alter Table Cad_Senhas DROP lib_equipamentos")
        ExecutarComando("Alter Table Cad_Senhas DROP lib_empresas")
        ExecutarComando("Alter Table Cad_Senhas DROP lib_feriados")
        ExecutarComando("Alter Table Cad_Senhas DROP lib_escalas")
        ExecutarComando("Alter Table Cad_Senhas DROP lib_setores")
        ExecutarComando("Alter Table Cad_Senhas DROP lib_cartoes")
        ExecutarComando("Alter Table Cad_Senhas DROP lib_funcionarios")
        ExecutarComando("Alter Table Cad_Senhas DROP lib_visitantes")
        ExecutarComando("Alter Table Cad_Senhas DROP lib_senhas")

        ' Existing Cad_Senhas rows get null in each of these columns, and no UPDATE here gives
        ' them a value. Code reading a permission therefore has to handle null as well as any
        ' stored value.
        ExecutarComando("Alter table Cad_Senhas add TodosCadastros Varchar(1)")
        ' Cad_Empresas here is a column of Cad_Senhas, not the CAD_EMPRESAS table.
        ExecutarComando("Alter table Cad_Senhas add Cad_Empresas Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_Feriados Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_Escalas Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_Setores Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_Cartoes Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_Funcionarios Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_EmpresasVisitantes Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_Visitantes Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_Senhas Varchar(1)")
        ' Cad_Refeitorio here is a permission column; the table of the same name is created at the
        ' end of the load.
        ExecutarComando("Alter table Cad_Senhas add Cad_Refeitorio Varchar(1)")

        ExecutarComando("Alter table Cad_Senhas add TodosEquipamentos Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_GrupoEquipamentos Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_IncAltEquipamentos Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Cad_Rota Varchar(1)")

        ExecutarComando("Alter table Cad_Senhas add TodosRelatorios Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Rel_Monitoramento Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Rel_Cadastrais Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Rel_Visitantes Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Rel_Crachas Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Rel_Refeitorio Varchar(1)")

        ExecutarComando("Alter table Cad_Senhas add TodosUtil Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Util_Opcoes Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Util_Log Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add Util_ImpCartoesTopAcesso Varchar(1)")

        ExecutarComando("Alter table Cad_Senhas add Configuracoes Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add ExportarBilhetes Varchar(1)")

        ExecutarComando("Alter table Cad_Senhas add TodasOpcoes Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add ManutencaoBio Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add BaixaBalanca Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add ExBioEquip Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add ExBioBD Varchar(1)")
        ExecutarComando("Alter table Cad_Senhas add ExFuncVis Varchar(1)")

        ExecutarComando("Create Table BaixaBalanca (cracha varchar(20), codigo varchar(8), nome varchar(100), placa varchar(8), modelo varchar(50), dataentrada date, horaentrada varchar(5), datasaida date, horasaida varchar(5))")
        ' Marca sits outside the CREATE, so a BaixaBalanca table made before this column existed
        ' still receives it.
        ExecutarComando("Alter table BaixaBalanca add Marca varchar(50)")

        ExecutarComando("Alter table Cad_Visitas add Assunto varchar(500)")
        ExecutarComando("Alter table Cad_visitas add MarcaVeiculo varchar(100)")

        ' cpf is fourteen characters, enough for a formatted value such as 000.000.000-00.
        ExecutarComando("Alter table Cad_Visitantes add cpf varchar(14)")

        ' Referencia_Cracha is the column PesquisaCrachaMestre lists beside CodigoCracha, so it
        ' must exist before that screen opens.
        ExecutarComando("Alter table Cad_Crachas add Referencia_Cracha varchar(100)")

        ' Validacao_Portaria must be added before the Parametros read below, which indexes it by
        ' name.
        ExecutarComando("Alter table Parametros add Validacao_Portaria varchar(1)")
        ExecutarComando("Alter table Cad_Equipamento add MensagemOff varchar(100)")

        ' Rows(0) throws IndexOutOfRangeException when Parametros is empty, so startup needs at
        ' least one row there. Only the first row's Validacao_Portaria is read, while the UPDATE
        ' below writes every row.
        sql = "Select * from Parametros"
        Dim tb16 As DataTable = retTabela(sql)
        ' DBNull.ToString gives an empty string, so a column that was just added and is still null
        ' takes this branch.
        If tb16.Rows(0)("Validacao_Portaria").ToString() = "" Then
            ' This Checked value is replaced further down, where Validacao_Portaria is read again.
            ' An empty value becomes '1' here and so leaves the item unchecked there too.
            PortariaToolStripMenuItem.Checked = False
            ExecutarComando("Update Parametros set Validacao_Portaria = '1'")
        End If


        ' DataVisitas must exist before the SELECT below filters on it.
        ExecutarComando("Alter table Parametros add DataVisitas varchar(1)")

        ' DataVisitas = 'S' marks the date conversion as done. Reorder first, then change the
        ' type, then set the flag, in that order. A second run of the reorder would swap day and
        ' month back, and this flag is the only guard against that.
        Dim tb17 As DataTable = retTabela("Select * from Parametros where DataVisitas = 'S'")
        If tb17.Rows.Count = 0 Then
            ' Text dates are reordered by position before the column type changes. For
            ' '25/12/2000', right(data,7) is '12/2000' and its first two characters are '12', so
            ' the result is '12/25/2000'. Only 10-character dd/MM/yyyy values come out correctly.
            ExecutarComando("Update cad_visitas set data = left(right(data,7),2) + '/' + left(data,2) + '/' + right(data,4)")
            ExecutarComando("ALTER TABLE CAD_VISITAS ALTER COLUMN DATA DATETIME")
            ' Because the flag is set last, a run that stops between the reorder and this UPDATE
            ' repeats the reorder on the next start.
            ExecutarComando("Update Parametros set DataVisitas = 'S'")
        End If

        ' This branch is picked by the TipoBD entry of ArqIni rather than by BaseFirebird: "SQL"
        ' gets the IDENTITY form, and any other value gets the generator-and-trigger form.
        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then


            ' SQL Server fills an IDENTITY column for existing rows when it is added. Dropping and
            ' re-adding AUTONUME therefore numbers every row of aux_monitoramento that had a null
            ' value.
            sql = "Select * from aux_monitoramento where autonume is null"
            ' When every AUTONUME is already filled, the SELECT finds no rows and the column is
            ' left alone.
            If retTabela(sql).Rows.Count > 0 Then
                ' Dropping the column first throws away any AUTONUME values already assigned, so
                ' the re-add numbers every row afresh, not only those that were null.
                ExecutarComando("Alter table aux_monitoramento drop column autonume")
                ' The re-added column goes to the end of the table's column list.
                ExecutarComando("Alter table aux_monitoramento add autonume int identity")
            End If

            ' On later starts these CREATEs are rejected because the tables exist, so a column
            ' changed here does not reach an existing database.
            ExecutarComando("CREATE TABLE Marcas (Id_Marca int identity, Marca varchar(255), Tipo int)")
            ExecutarComando("CREATE TABLE Modelos (Id_Modelo int identity, Modelo varchar(255), Id_Marca varchar(15))")


        Else
            ' Firebird has no IDENTITY here, so each id column is a plain INTEGER filled by a
            ' generator and a before-insert trigger. The same pattern repeats for every table in
            ' this branch.
            ExecutarComando("CREATE TABLE Marcas (Id_Marca INTEGER, Marca varchar(255), Tipo INTEGER)")
            ExecutarComando("CREATE TABLE Modelos (Id_Modelo INTEGER, Modelo varchar(255), Id_Marca varchar(15))")

            ' The generator must exist before the trigger that calls GEN_ID on it is created.
            ExecutarComando("CREATE GENERATOR GEN_Marcas_ID")
            Dim vsql1 As String
            ' The trigger fills Id_Marca only when the insert leaves it null, so explicit ids are
            ' kept. GEN_ID(...,1) hands out the next value from the generator. The statement is
            ' sent as one command with the semicolon inside the body; SET TERM is only needed in
            ' the isql tool.
            vsql1 = "CREATE TRIGGER Marcas_BI FOR Marcas" & vbCrLf
            ' POSITION 0 sets this trigger's place among the table's before-insert triggers, which
            ' fire lowest position first.
            vsql1 = vsql1 & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsql1 = vsql1 & "IF (NEW.Id_Marca IS NULL) THEN" & vbCrLf
            vsql1 = vsql1 & "NEW.Id_Marca = GEN_ID(GEN_Marcas_ID,1);" & vbCrLf
            vsql1 = vsql1 & "END"


            ' On later starts Firebird rejects this CREATE TRIGGER because the name is taken, so
            ' the first trigger stays as it was.
            ExecutarComando(vsql1)

            ' Modelos has its own generator, so Id_Modelo values count independently of Id_Marca
            ' values.
            ExecutarComando("CREATE GENERATOR GEN_Modelos_ID")
            vsql1 = "CREATE TRIGGER Modelos_BI FOR Modelos" & vbCrLf
            vsql1 = vsql1 & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsql1 = vsql1 & "IF (NEW.Id_Modelo IS NULL) THEN" & vbCrLf
            vsql1 = vsql1 & "NEW.Id_Modelo = GEN_ID(GEN_Modelos_ID,1);" & vbCrLf
            vsql1 = vsql1 & "END"


            ExecutarComando(vsql1)
        End If


        sql = "Select * from Marcas"
        ' Seeding happens only into an empty table, so brands are inserted once and user edits are
        ' not overwritten on the next start.
        If retTabela(sql).Rows.Count = 0 Then
            InserirMarcas()
        End If


        sql = "Select * from Modelos"
        ' Models are seeded only while Modelos is empty, after Marcas has been filled above.
        If retTabela(sql).Rows.Count = 0 Then
            ' This check does not depend on Marcas, so a Modelos table emptied later is seeded
            ' again on the next start, whatever Marcas holds.
            InserirModelosCarros()
            InserirModelosMotos()
            InserirMarcasCaminhoes()
        End If

        sql = "Select * from Parametros"
        tb16 = retTabela(sql)
        ' Only the exact text "0" checks the Portaria item. A '1', which an empty value was
        ' changed to above, or any other text leaves it unchecked.
        If tb16.Rows(0)("Validacao_Portaria").ToString() = "0" Then
            PortariaToolStripMenuItem.Checked = True
        Else
            PortariaToolStripMenuItem.Checked = False
        End If

        vsql = ""
        vsql = "ALTER TABLE Parametros ADD TipoCartaoLido VARCHAR(100)"
        ' TipoCartaoLido and UsaLeitorCartao are added to Parametros with no values set here,
        ' unlike Validacao_Portaria and CODREFBIO.
        ExecutarComando(vsql)

        vsql = ""
        vsql = "ALTER TABLE Parametros ADD UsaLeitorCartao VARCHAR(1)"
        ExecutarComando(vsql)

        vsql = ""
        vsql = "ALTER TABLE Cad_Equipamento ADD PlacaNova VARCHAR(1)"
        ExecutarComando(vsql)

        vsql = ""
        ' QtdVariavel is a single character, and QtdVariavel1 to QtdVariavel4 are ten characters
        ' each. Each is its own ALTER, so columns that already exist do not stop the others.
        vsql = "ALTER TABLE Cad_Config_Catraca ADD QtdVariavel varchar(1)"
        ExecutarComando(vsql)
        vsql = ""
        vsql = "ALTER TABLE Cad_Config_Catraca ADD QtdVariavel1 varchar(10)"
        ExecutarComando(vsql)
        vsql = ""
        vsql = "ALTER TABLE Cad_Config_Catraca ADD QtdVariavel2 varchar(10)"
        ExecutarComando(vsql)
        vsql = ""
        vsql = "ALTER TABLE Cad_Config_Catraca ADD QtdVariavel3 varchar(10)"
        ExecutarComando(vsql)
        vsql = ""
        vsql = "ALTER TABLE Cad_Config_Catraca ADD QtdVariavel4 varchar(10)"
        ExecutarComando(vsql)

        vsql = ""
        ' horainicio reaches Cad_Rota through an ALTER here, after the rota block above, the same
        ' way any column added to a create-then-alter table does.
        vsql = "ALTER TABLE Cad_Rota ADD horainicio varchar(5)"
        ExecutarComando(vsql)


        ' These three tables are created with all their columns in one statement. A column added
        ' to one of these CREATEs later would not reach a database that already has the table; an
        ' ALTER would be needed for that.
        ExecutarComando("CREATE TABLE CAD_CRACHAMESTRE (CODCRACHAMESTRE VARCHAR(4), DESCRICAO VARCHAR(100), CRACHA VARCHAR(20), TIPO INTEGER)")

        ExecutarComando("CREATE TABLE CAD_CRACHAMESTRE_EQUIP (CODCRACHAMESTRE VARCHAR(4), CODEQUIPAMENTO VARCHAR(4))")

        ExecutarComando("CREATE TABLE CAD_CRACHAMESTRE_CONTROLE (CODCRACHAMESTRE VARCHAR(4), CRACHA VARCHAR(20), TIPO INTEGER, CODEQUIPAMENTO VARCHAR(4), BAIXA VARCHAR(1), CRACHA_LIB_LIDO VARCHAR(20))")

        vsql = ""
        vsql = "ALTER TABLE Cad_Visitas ADD CRACHA_REFEICAO varchar(100)"
        ExecutarComando(vsql)

        vsql = ""
        ' CRACHA_REFEICAO goes to both Cad_Visitas and Cad_Visitantes, in matching 100-character
        ' columns.
        vsql = "ALTER TABLE Cad_Visitantes ADD CRACHA_REFEICAO varchar(100)"
        ExecutarComando(vsql)

        vsql = ""
        ' CODREFBIO must be added before the read below, which indexes it by name and throws
        ' ArgumentException if it is absent.
        vsql = "ALTER TABLE PARAMETROS ADD CODREFBIO varchar(100)"
        ExecutarComando(vsql)

        sql = "Select * from Parametros"
        Dim tb20 As DataTable = retTabela(sql)
        ' DBNull.ToString() yields an empty string, so the String.Empty test is what catches a
        ' null CODREFBIO. IsDBNull on a String result is never True.
        If IsDBNull(tb20.Rows(0)("CODREFBIO").ToString()) = True Or tb20.Rows(0)("CODREFBIO").ToString() = String.Empty Then
            ' The first row decides, and this UPDATE without WHERE then writes '1' to CODREFBIO in
            ' every Parametros row.
            ExecutarComando("Update Parametros set CODREFBIO = '1'")
        End If

        sql = String.Empty
        vsql = String.Empty

        ' This drops CAD_HORARIOS (plural), which is not the CAD_HORARIO table created in both
        ' branches below. It runs on every start.
        ExecutarComando("DROP TABLE CAD_HORARIOS")

        ' Both branches build tables with the same names and columns. The SQL Server side uses INT
        ' IDENTITY, DATETIME and VARCHAR(MAX) where Firebird uses INTEGER with a generator and
        ' trigger, DATE and BLOB.
        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then
            ExecutarComando("CREATE TABLE CAD_PACIENTE (ID_PACIENTE INT IDENTITY, ID_EMPRESA INT, COD_PACIENTE VARCHAR(20), NOME_PACIENTE VARCHAR(70), NUMERO_CONVENIO VARCHAR(20), ID_CONVENIO INT, ID_TIPO_CONVENIO INT, ID_MODALIDADE_CONVENIO INT, ID_ATENDIMENTO_CONVENIO INT, DOCUMENTO VARCHAR(20), DATA_EXPEDICAO_DOC DATETIME, FONE1 VARCHAR(15), FONE2 VARCHAR(15), CELULAR VARCHAR(15), INTERNACAO_INICIO DATETIME, INTERNACAO_ALTA DATETIME, ID_ALA_MEDICA INT, ID_QUARTO INT, ID_LEITO INT, ID_MEDICO1 INT, OBS1 VARCHAR(300), ID_MEDICO2 INT, OBS2 VARCHAR(300), RECEBE_VISITA VARCHAR(1), QTD_VISITA INT, ID_HORARIO1 INT, ID_HORARIO2 INT, ID_HORARIO3 INT, ID_HORARIO4 INT)")

            ExecutarComando("CREATE TABLE CAD_ACOMPANHANTE (ID_ACOMPANHANTE INT IDENTITY, ID_PACIENTE INT, ID_EMPRESA INT, NOME_ACOMPANHANTE VARCHAR(70), ID_PARENTESCO INT, CARTAO_ACOMPANHANTE VARCHAR(20), ATIVAANTIPASSBACK VARCHAR(1))")

            ExecutarComando("CREATE TABLE CAD_ACESSOS_ACOMPANHANTE (ID_ACESSOS INT IDENTITY, ID_EMPRESA INT, ID_ACOMPANHANTE INT, ID_EQUIPAMENTO INT, ID_HORARIO INT, QTD_ACESSOS INT)")

            ExecutarComando("CREATE TABLE CAD_TIPO_REFEICAO (ID_TIPO_REFEICAO INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ExecutarComando("CREATE TABLE CAD_REFEICAO_PACIENTE (ID_REFEICAO_PACIENTE INT IDENTITY, ID_EMPRESA INT, ID_PACIENTE INT, ID_REFEICAO INT, QTD_REFEICAO INT, ID_HORARIO INT, ID_EQUIPAMENTO INT)")

            ExecutarComando("CREATE TABLE CAD_REFEICAO_ACOMP (ID_REFEICAO_ACOMPANHANTE INT IDENTITY, ID_EMPRESA INT, ID_PACIENTE INT, ID_REFEICAO INT, CARTAO VARCHAR(20), DATA DATETIME, BAIXA VARCHAR(10))")

            ExecutarComando("CREATE TABLE CAD_CONVENIO (ID_CONVENIO INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ExecutarComando("CREATE TABLE CAD_TIPO_CONVENIO (ID_TIPO_CONVENIO INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ExecutarComando("CREATE TABLE CAD_MODALIDADE_CONVENIO (ID_MODALIDADE_CONVENIO INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ExecutarComando("CREATE TABLE CAD_ATENDIMENTO_CONVENIO (ID_ATENDIMENTO_CONVENIO INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ' INICIO and FIM are five-character text, room for a time such as 07:30, and each
            ' weekday has its own one-character column.
            ExecutarComando("CREATE TABLE CAD_HORARIO (ID_HORARIO INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100), INICIO VARCHAR(5), FIM VARCHAR(5), DOMINGO VARCHAR(1), SEGUNDA VARCHAR(1), TERCA VARCHAR(1), QUARTA VARCHAR(1), QUINTA VARCHAR(1), SEXTA VARCHAR(1), SABADO VARCHAR(1))")

            ' CAD_COLABORADOR keeps COD_COLABORADOR as a text code beside the ID_COLABORADOR key,
            ' while CONTROLE loses its own COD_COLABORADOR below.
            ExecutarComando("CREATE TABLE CAD_COLABORADOR (ID_COLABORADOR INT IDENTITY, ID_EMPRESA INT, COD_COLABORADOR VARCHAR(20), NOME_COLABORADOR VARCHAR(70), CARTAO_COLABORADOR VARCHAR(20), ID_PROFISSIONAL INT, MATRICULA_COLABORADOR VARCHAR(30), DOC_PROFISSIONAL VARCHAR(30), DATA_EXPEDICAO_DOC_PROFISSIONAL DATETIME, ID_ESPECIALIDADE INT, DOC_PESSOAL VARCHAR(15), DATA_EXPEDICAO_DOC_PESSOAL DATETIME, DATA_ADMISSAO DATETIME, DATA_RESCISAO DATETIME, ATIVAANTIPASSBACK VARCHAR (1))")

            ExecutarComando("CREATE TABLE CAD_ACESSOS_COLABORADOR (ID_ACESSOS INT IDENTITY,  ID_EMPRESA INT, ID_COLABORADOR INT, ID_EQUIPAMENTO INT, ID_HORARIO INT, QTD_ACESSOS INT)")

            ExecutarComando("CREATE TABLE CAD_REFEICAO_COLABORADOR (ID_REFEICAO_COLABORADOR INT IDENTITY, ID_EMPRESA INT,  ID_REFEICAO INT, ID_EQUIPAMENTO INT, ID_HORARIO INT, QTD INT)")

            ExecutarComando("CREATE TABLE CAD_ALA_MEDICA (ID_ALA_MEDICA INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ExecutarComando("CREATE TABLE CAD_QUARTO (ID_QUARTO INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ExecutarComando("CREATE TABLE CAD_LEITO (ID_LEITO INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ExecutarComando("CREATE TABLE CAD_PROFISSIONAL (ID_PROFISSIONAL INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ExecutarComando("CREATE TABLE CAD_ESPECIALIDADE (ID_ESPECIALIDADE INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ExecutarComando("CREATE TABLE CAD_PARENTESCO (ID_PARENTESCO INT IDENTITY, ID_EMPRESA INT, DESCRICAO VARCHAR(100))")

            ' CONTROLE_VISITA_PACIENTE has no identity column in either branch, so its rows get no
            ' generated key.
            ExecutarComando("CREATE TABLE CONTROLE_VISITA_PACIENTE (ID_PACIENTE INT, DATA DATETIME, QTD INT)")

            ExecutarComando("CREATE TABLE CAD_VISITANTE_PACIENTE (ID_VISITANTE_PACIENTE INT IDENTITY, DATA_CAD_VISITANTE_PACIENTE DATETIME, NOME_VISITANTE_PACIENTE VARCHAR(70), CPF_VISITANTE_PACIENTE VARCHAR(20), TIPO_DOC_VISITANTE_PACIENTE VARCHAR(6), DOC_VISITANTE_PACIENTE VARCHAR(20), ORGAO_EXP_VISITANTE_PACIENTE VARCHAR(6), DATA_EXP_VISITANTE_PACIENTE DATETIME, TEL_VISITANTE_PACIENTE VARCHAR(20), CEL_VISITANTE_PACIENTE VARCHAR(20))")

            ' OBS_VISITANTE_PACIENTE is VARCHAR(MAX) here, limited only by SQL Server's 2 GB
            ' maximum.
            ExecutarComando("CREATE TABLE CAD_VISITA_PACIENTE (ID_VISITA_PACIENTE INT IDENTITY, NOME_PACIENTE VARCHAR(70), DATA_INTERNACAO DATETIME, ID_ALA INT, ID_QUARTO INT, ID_LEITO INT, NOME_VISITANTE_PACIENTE VARCHAR(70), ID_PARENTESCO INT, CRACHA_VISITANTE_PACIENTE VARCHAR(20), OBS_VISITANTE_PACIENTE VARCHAR(MAX))")

            ' Dropping the COD_ columns discards their values; the new ID_ columns start empty and
            ' nothing copies data across.
            ExecutarComando("ALTER TABLE CONTROLE DROP COD_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE CONTROLE DROP COD_COLABORADOR")
            ExecutarComando("ALTER TABLE CONTROLE ADD ID_ACOMPANHANTE INT")
            ExecutarComando("ALTER TABLE CONTROLE ADD ID_COLABORADOR INT")

            ' EQUIPAMENTO and AUX_MONITORAMENTO get the same swap as CONTROLE, plus
            ' COD_REFEICAO_ACOMPANHANTE replaced by ID_REFEICAO_ACOMPANHANTE.
            ExecutarComando("ALTER TABLE EQUIPAMENTO DROP COD_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE EQUIPAMENTO DROP COD_COLABORADOR")
            ExecutarComando("ALTER TABLE EQUIPAMENTO DROP COD_REFEICAO_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE EQUIPAMENTO ADD ID_ACOMPANHANTE INT")
            ExecutarComando("ALTER TABLE EQUIPAMENTO ADD ID_COLABORADOR INT")
            ExecutarComando("ALTER TABLE EQUIPAMENTO ADD ID_REFEICAO_ACOMPANHANTE INT")

            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO DROP COD_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO DROP COD_COLABORADOR")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO DROP COD_REFEICAO_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO ADD ID_ACOMPANHANTE INT")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO ADD ID_COLABORADOR INT")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO ADD ID_REFEICAO_ACOMPANHANTE INT")

        Else
            ExecutarComando("CREATE TABLE CAD_PACIENTE (ID_PACIENTE INTEGER, ID_EMPRESA INTEGER, COD_PACIENTE VARCHAR(20), NOME_PACIENTE VARCHAR(70), NUMERO_CONVENIO VARCHAR(20), ID_CONVENIO INTEGER, ID_TIPO_CONVENIO INTEGER, ID_MODALIDADE_CONVENIO INTEGER, ID_ATENDIMENTO_CONVENIO INTEGER, DOCUMENTO VARCHAR(20), DATA_EXPEDICAO_DOC DATE, FONE1 VARCHAR(15), FONE2 VARCHAR(15), CELULAR VARCHAR(15), INTERNACAO_INICIO DATE, INTERNACAO_ALTA DATE, ID_ALA_MEDICA INTEGER, ID_QUARTO INTEGER, ID_LEITO INTEGER, ID_MEDICO1 INTEGER, OBS1 VARCHAR(300), ID_MEDICO2 INTEGER, OBS2 VARCHAR(300), RECEBE_VISITA VARCHAR(1), QTD_VISITA INTEGER, ID_HORARIO1 INTEGER, ID_HORARIO2 INTEGER, ID_HORARIO3 INTEGER, ID_HORARIO4 INTEGER)")
            ' Every table in this branch is built as table, then generator, then trigger, because
            ' CREATE TRIGGER ... FOR needs the table to exist.
            ExecutarComando("CREATE GENERATOR GEN_CAD_PACIENTE_ID")
            Dim vsqtab As String
            vsqtab = "CREATE TRIGGER CAD_PACIENTE_BI FOR CAD_PACIENTE" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_PACIENTE IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_PACIENTE = GEN_ID(GEN_CAD_PACIENTE_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ' ID_PACIENTE is a plain INTEGER. No foreign key to CAD_PACIENTE is declared, so
            ' nothing in the database checks its value.
            ExecutarComando("CREATE TABLE CAD_ACOMPANHANTE (ID_ACOMPANHANTE INTEGER , ID_PACIENTE INTEGER, ID_EMPRESA INTEGER, NOME_ACOMPANHANTE VARCHAR(70), ID_PARENTESCO INTEGER, CARTAO_ACOMPANHANTE VARCHAR(20), ATIVAANTIPASSBACK VARCHAR (1))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_ACOMPANHANTE_ID")
            vsqtab = "CREATE TRIGGER CAD_ACOMPANHANTE_BI FOR CAD_ACOMPANHANTE" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_ACOMPANHANTE IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_ACOMPANHANTE = GEN_ID(GEN_CAD_ACOMPANHANTE_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_ACESSOS_ACOMPANHANTE (ID_ACESSOS INTEGER , ID_EMPRESA INTEGER, ID_ACOMPANHANTE INTEGER, ID_EQUIPAMENTO INTEGER, ID_HORARIO INTEGER, QTD_ACESSOS INTEGER)")
            ' CAD_ACESSOS_ACOMPANHANTE and CAD_ACESSOS_COLABORADOR both use ID_ACESSOS as their
            ' key, but each has its own generator, so the two tables number independently.
            ExecutarComando("CREATE GENERATOR GEN_CAD_ACESSOS_ACOMPANHANTE_ID")
            vsqtab = "CREATE TRIGGER CAD_ACESSOS_ACOMPANHANTE_BI FOR CAD_ACESSOS_ACOMPANHANTE" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_ACESSOS IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_ACESSOS = GEN_ID(GEN_CAD_ACESSOS_ACOMPANHANTE_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty


            ExecutarComando("CREATE TABLE CAD_TIPO_REFEICAO (ID_TIPO_REFEICAO INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_TIPO_REFEICAO_ID")
            vsqtab = "CREATE TRIGGER CAD_TIPO_REFEICAO_BI FOR CAD_TIPO_REFEICAO" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_TIPO_REFEICAO IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_TIPO_REFEICAO = GEN_ID(GEN_CAD_TIPO_REFEICAO_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_REFEICAO_PACIENTE (ID_REFEICAO_PACIENTE INTEGER , ID_EMPRESA INTEGER, ID_PACIENTE INTEGER, ID_REFEICAO INTEGER, QTD_REFEICAO INTEGER, ID_HORARIO INTEGER, ID_EQUIPAMENTO INTEGER)")
            ExecutarComando("CREATE GENERATOR GEN_CAD_REFEICAO_PACIENTE_ID")
            vsqtab = "CREATE TRIGGER CAD_REFEICAO_PACIENTE_BI FOR CAD_REFEICAO_PACIENTE" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_REFEICAO_PACIENTE IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_REFEICAO_PACIENTE = GEN_ID(GEN_CAD_REFEICAO_PACIENTE_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_REFEICAO_ACOMP (ID_REFEICAO_ACOMPANHANTE INTEGER, ID_EMPRESA INTEGER, ID_PACIENTE INTEGER, ID_REFEICAO INTEGER, CARTAO VARCHAR(20), DATA DATE, BAIXA VARCHAR(10))")
            ' The generator and trigger names follow the shortened table name CAD_REFEICAO_ACOMP,
            ' while the key column keeps the full ID_REFEICAO_ACOMPANHANTE name.
            ExecutarComando("CREATE GENERATOR GEN_CAD_REFEICAO_ACOMP_ID")
            vsqtab = "CREATE TRIGGER CAD_REFEICAO_ACOMP_BI FOR CAD_REFEICAO_ACOMP" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_REFEICAO_ACOMPANHANTE IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_REFEICAO_ACOMPANHANTE = GEN_ID(GEN_CAD_REFEICAO_ACOMP_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_CONVENIO (ID_CONVENIO INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_CONVENIO_ID")
            vsqtab = "CREATE TRIGGER CAD_CONVENIO_BI FOR CAD_CONVENIO" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_CONVENIO IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_CONVENIO = GEN_ID(GEN_CAD_CONVENIO_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_TIPO_CONVENIO (ID_TIPO_CONVENIO INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_TIPO_CONVENIO_ID")
            vsqtab = "CREATE TRIGGER CAD_TIPO_CONVENIO_BI FOR CAD_TIPO_CONVENIO" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_TIPO_CONVENIO IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_TIPO_CONVENIO = GEN_ID(GEN_CAD_TIPO_CONVENIO_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_MODALIDADE_CONVENIO (ID_MODALIDADE_CONVENIO INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_MODALIDADE_CONVENIO_ID")
            vsqtab = "CREATE TRIGGER CAD_MODALIDADE_CONVENIO_BI FOR CAD_MODALIDADE_CONVENIO" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_MODALIDADE_CONVENIO IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_MODALIDADE_CONVENIO = GEN_ID(GEN_CAD_MODALIDADE_CONVENIO_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_ATENDIMENTO_CONVENIO (ID_ATENDIMENTO_CONVENIO INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_ATENDIMENTO_CONVENIO_ID")
            vsqtab = "CREATE TRIGGER CAD_ATENDIMENTO_CONVENIO_BI FOR CAD_ATENDIMENTO_CONVENIO" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_ATENDIMENTO_CONVENIO IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_ATENDIMENTO_CONVENIO = GEN_ID(GEN_CAD_ATENDIMENTO_CONVENIO_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_HORARIO (ID_HORARIO INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100), INICIO VARCHAR(5), FIM VARCHAR(5), DOMINGO VARCHAR(1), SEGUNDA VARCHAR(1), TERCA VARCHAR(1), QUARTA VARCHAR(1), QUINTA VARCHAR(1), SEXTA VARCHAR(1), SABADO VARCHAR(1))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_HORARIO_ID")
            vsqtab = "CREATE TRIGGER CAD_HORARIO_BI FOR CAD_HORARIO" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_HORARIO IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_HORARIO = GEN_ID(GEN_CAD_HORARIO_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ' CAD_COLABORADOR's date columns are DATE here, where the SQL Server branch uses
            ' DATETIME.
            ExecutarComando("CREATE TABLE CAD_COLABORADOR (ID_COLABORADOR INTEGER , ID_EMPRESA INTEGER, COD_COLABORADOR VARCHAR(20), NOME_COLABORADOR VARCHAR(70), CARTAO_COLABORADOR VARCHAR(20), ID_PROFISSIONAL INTEGER, MATRICULA_COLABORADOR VARCHAR(30), DOC_PROFISSIONAL VARCHAR(30), DATA_EXPEDICAO_DOC_PROFISSIONAL DATE, ID_ESPECIALIDADE INTEGER, DOC_PESSOAL VARCHAR(15), DATA_EXPEDICAO_DOC_PESSOAL DATE, DATA_ADMISSAO DATE, DATA_RESCISAO DATE, ATIVAANTIPASSBACK VARCHAR(1))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_COLABORADOR_ID")
            vsqtab = "CREATE TRIGGER CAD_COLABORADOR_BI FOR CAD_COLABORADOR" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_COLABORADOR IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_COLABORADOR = GEN_ID(GEN_CAD_COLABORADOR_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_ACESSOS_COLABORADOR (ID_ACESSOS INTEGER ,  ID_EMPRESA INTEGER, ID_COLABORADOR INTEGER, ID_EQUIPAMENTO INTEGER, ID_HORARIO INTEGER, QTD_ACESSOS INTEGER)")
            ExecutarComando("CREATE GENERATOR GEN_CAD_ACESSOS_COLABORADOR_ID")
            vsqtab = "CREATE TRIGGER CAD_ACESSOS_COLABORADOR_BI FOR CAD_ACESSOS_COLABORADOR" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_ACESSOS IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_ACESSOS = GEN_ID(GEN_CAD_ACESSOS_COLABORADOR_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_REFEICAO_COLABORADOR (ID_REFEICAO_COLABORADOR INTEGER , ID_EMPRESA INTEGER,  ID_REFEICAO INTEGER, ID_EQUIPAMENTO INTEGER, ID_HORARIO INTEGER, QTD INTEGER)")
            ExecutarComando("CREATE GENERATOR GEN_CAD_REFEICAO_COLABORADOR_ID")
            vsqtab = "CREATE TRIGGER CAD_REFEICAO_COLABORADOR_BI FOR CAD_REFEICAO_COLABORADOR" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_REFEICAO_COLABORADOR IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_REFEICAO_COLABORADOR = GEN_ID(GEN_CAD_REFEICAO_COLABORADOR_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ' CAD_ALA_MEDICA, CAD_QUARTO, CAD_LEITO, CAD_PROFISSIONAL, CAD_ESPECIALIDADE and
            ' CAD_PARENTESCO share one shape: an ID key, ID_EMPRESA and a 100-character DESCRICAO.
            ExecutarComando("CREATE TABLE CAD_ALA_MEDICA (ID_ALA_MEDICA INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_ALA_MEDICA_ID")
            vsqtab = "CREATE TRIGGER CAD_ALA_MEDICA_BI FOR CAD_ALA_MEDICA" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_ALA_MEDICA IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_ALA_MEDICA = GEN_ID(GEN_CAD_ALA_MEDICA_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_QUARTO (ID_QUARTO INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_QUARTO_ID")
            vsqtab = "CREATE TRIGGER CAD_QUARTO_BI FOR CAD_QUARTO" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_QUARTO IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_QUARTO = GEN_ID(GEN_CAD_QUARTO_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_LEITO (ID_LEITO INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_LEITO_ID")
            vsqtab = "CREATE TRIGGER CAD_LEITO_BI FOR CAD_LEITO" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_LEITO IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_LEITO = GEN_ID(GEN_CAD_LEITO_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_PROFISSIONAL (ID_PROFISSIONAL INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_PROFISSIONAL_ID")
            vsqtab = "CREATE TRIGGER CAD_PROFISSIONAL_BI FOR CAD_PROFISSIONAL" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_PROFISSIONAL IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_PROFISSIONAL = GEN_ID(GEN_CAD_PROFISSIONAL_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_ESPECIALIDADE (ID_ESPECIALIDADE INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_ESPECIALIDADE_ID")
            vsqtab = "CREATE TRIGGER CAD_ESPECIALIDADE_BI FOR CAD_ESPECIALIDADE" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_ESPECIALIDADE IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_ESPECIALIDADE = GEN_ID(GEN_CAD_ESPECIALIDADE_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ExecutarComando("CREATE TABLE CAD_PARENTESCO (ID_PARENTESCO INTEGER , ID_EMPRESA INTEGER, DESCRICAO VARCHAR(100))")
            ExecutarComando("CREATE GENERATOR GEN_CAD_PARENTESCO_ID")
            vsqtab = "CREATE TRIGGER CAD_PARENTESCO_BI FOR CAD_PARENTESCO" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_PARENTESCO IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_PARENTESCO = GEN_ID(GEN_CAD_PARENTESCO_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ' As on SQL Server, CONTROLE_VISITA_PACIENTE gets no generator or trigger.
            ExecutarComando("CREATE TABLE CONTROLE_VISITA_PACIENTE (ID_PACIENTE INTEGER, DATA DATE, QTD INTEGER)")

            ExecutarComando("CREATE TABLE CAD_VISITANTE_PACIENTE (ID_VISITANTE_PACIENTE INTEGER, DATA_CAD_VISITANTE_PACIENTE DATE, NOME_VISITANTE_PACIENTE VARCHAR(70), CPF_VISITANTE_PACIENTE VARCHAR(20), TIPO_DOC_VISITANTE_PACIENTE VARCHAR(6), DOC_VISITANTE_PACIENTE VARCHAR(20), ORGAO_EXP_VISITANTE_PACIENTE VARCHAR(6), DATA_EXP_VISITANTE_PACIENTE DATE, TEL_VISITANTE_PACIENTE VARCHAR(20), CEL_VISITANTE_PACIENTE VARCHAR(20))")

            ExecutarComando("CREATE GENERATOR GEN_CAD_VISITANTE_PACIENTE_ID")

            vsqtab = "CREATE TRIGGER CAD_VISITANTE_PACIENTE_BI FOR CAD_VISITANTE_PACIENTE" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_VISITANTE_PACIENTE IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_VISITANTE_PACIENTE = GEN_ID(GEN_CAD_VISITANTE_PACIENTE_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ' OBS_VISITANTE_PACIENTE is declared as BLOB with no SUB_TYPE, which Firebird treats
            ' as sub-type 0, binary, where the SQL Server branch uses VARCHAR(MAX).
            ExecutarComando("CREATE TABLE CAD_VISITA_PACIENTE (ID_VISITA_PACIENTE INTEGER, NOME_PACIENTE VARCHAR(70), DATA_INTERNACAO DATE, ID_ALA INTEGER, ID_QUARTO INTEGER, ID_LEITO INTEGER, NOME_VISITANTE_PACIENTE VARCHAR(70), ID_PARENTESCO INTEGER, CRACHA_VISITANTE_PACIENTE VARCHAR(20), OBS_VISITANTE_PACIENTE BLOB)")

            ExecutarComando("CREATE GENERATOR GEN_CAD_VISITA_PACIENTE_ID")

            vsqtab = "CREATE TRIGGER CAD_VISITA_PACIENTE_BI FOR CAD_VISITA_PACIENTE" & vbCrLf
            vsqtab = vsqtab & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqtab = vsqtab & "IF (NEW.ID_VISITA_PACIENTE IS NULL) THEN" & vbCrLf
            vsqtab = vsqtab & "NEW.ID_VISITA_PACIENTE = GEN_ID(GEN_CAD_VISITA_PACIENTE_ID,1);" & vbCrLf
            vsqtab = vsqtab & "END"

            ExecutarComando(vsqtab)
            vsqtab = String.Empty

            ' This is the same COD_ to ID_ swap as on SQL Server, with INTEGER columns. On later
            ' starts the DROPs are rejected once the COD_ columns are gone, and the ADDs once the
            ' ID_ columns exist.
            ExecutarComando("ALTER TABLE CONTROLE DROP COD_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE CONTROLE DROP COD_COLABORADOR")
            ExecutarComando("ALTER TABLE CONTROLE ADD ID_ACOMPANHANTE INTEGER")
            ExecutarComando("ALTER TABLE CONTROLE ADD ID_COLABORADOR INTEGER")

            ExecutarComando("ALTER TABLE EQUIPAMENTO DROP COD_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE EQUIPAMENTO DROP COD_COLABORADOR")
            ExecutarComando("ALTER TABLE EQUIPAMENTO DROP COD_REFEICAO_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE EQUIPAMENTO ADD ID_ACOMPANHANTE INTEGER")
            ExecutarComando("ALTER TABLE EQUIPAMENTO ADD ID_COLABORADOR INTEGER")
            ExecutarComando("ALTER TABLE EQUIPAMENTO ADD ID_REFEICAO_ACOMPANHANTE INTEGER")

            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO DROP COD_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO DROP COD_COLABORADOR")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO DROP COD_REFEICAO_ACOMPANHANTE")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO ADD ID_ACOMPANHANTE INTEGER")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO ADD ID_COLABORADOR INTEGER")
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO ADD ID_REFEICAO_ACOMPANHANTE INTEGER")

        End If

        ' AUX_MONITORAMENTO follows the same create-then-alter pattern, so older copies receive
        ' the added columns too.
        ExecutarComando("CREATE TABLE AUX_MONITORAMENTO (EQUIPAMENTO VARCHAR(4))")

        ' Each column is a separate ALTER, so one that already exists does not stop the others.
        ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD CODFUNCIONARIO VARCHAR(100)")
        ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD CRACHA VARCHAR(100)")
        ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD NOME VARCHAR(100)")
        ' Data is a DATE column, while HORA holds the time as text.
        ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD Data DATE")
        ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD ENTRADASAIDA VARCHAR(100)")
        ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD HORA VARCHAR(100)")
        ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD EQUIPAMENTO VARCHAR(100)")
        ExecutarComando("ALTER TABLE AUX_MONITORAMENTO    ADD DESCRICAO VARCHAR(100)")

        Dim vsqlaut As String = String.Empty

        ' AUTONUME is an IDENTITY on SQL Server. On Firebird it is an INTEGER fed by
        ' GEN_AUX_MONITORAMENTO_ID through the trigger built below.
        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then
            ' On later starts this ALTER is rejected because AUTONUME already exists; the earlier
            ' drop-and-re-add is what renumbers rows with a null AUTONUME.
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO ADD AUTONUME INT IDENTITY")

        Else
            ' On Firebird, AUTONUME stays null for rows that existed before it was added, because
            ' the trigger fills it only on new inserts.
            ExecutarComando("ALTER TABLE AUX_MONITORAMENTO ADD AUTONUME INTEGER")

            ' GEN_AUX_MONITORAMENTO_ID is created inside the If, but the trigger that uses it is
            ' sent after End If.
            ExecutarComando("CREATE GENERATOR GEN_AUX_MONITORAMENTO_ID")

            vsqlaut = "CREATE TRIGGER AUX_MONITORAMENTO_BI FOR AUX_MONITORAMENTO" & vbCrLf
            vsqlaut = vsqlaut & "ACTIVE BEFORE INSERT POSITION 0 AS BEGIN" & vbCrLf
            vsqlaut = vsqlaut & "IF (NEW.AUTONUME IS NULL) THEN" & vbCrLf
            vsqlaut = vsqlaut & "NEW.AUTONUME = GEN_ID(GEN_AUX_MONITORAMENTO_ID,1);" & vbCrLf
            vsqlaut = vsqlaut & "END"

        End If

        ' This runs on both bases; on the SQL branch vsqlaut is still the String.Empty it was
        ' declared with.
        ExecutarComando(vsqlaut)

        Contadorvezes = "0"

        ' Only BaseFirebird = 0 switches to the Access connection; on Firebird the AbrirBanco
        ' connection opened for the upgrade stays open.
        If BaseFirebird = 0 Then
            FecharBanco()
            AbrirBancoAcess()
        End If

        ' The title is built from the assembly version, reading Build as days after 01/01/2000 and
        ' Revision as units of two seconds since midnight. For example, Build 366 with Revision
        ' 27000 gives "-20010101.1500", because 2000 is a leap year and 27000 * 2 = 54000 s, which
        ' is 15:00. MajorRevision is the upper 16 bits of Revision, so it is 0 whenever Revision
        ' is below 65536. The literal 01/01/2000 parses the same under day-first and month-first
        ' cultures.
        Me.Text = Me.Text & My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "-" & Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." & Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm")

        Versao()

        If BaseFirebird = 1 Then
            ' The stored version (empty on a new database) is compared as a version number with this
            ' build's. Verifica is read after Versao() has run.
            If Verifica = "" OrElse New Version(Verifica) <= My.Application.Info.Version Then
                vsql = ""
                ' The stored VERSAO is written only on Firebird and only when this build is not
                ' older than the database value.
                vsql = "Update PARAMETROS Set VERSAO = '" & My.Application.Info.Version.ToString & "'"
                ' Every PARAMETROS row receives the full four-part version, such as
                ' "1.0.366.27000".
                ExecutarComando(vsql)
            Else
                ' End stops the process at once, so nothing after this point runs when the
                ' database reports a newer version.
                MsgBox("Favor utilizar a versão acima da " & My.Application.Info.Version.ToString, vbCritical, "Atenção")
                Me.Close()
                End
            End If
        End If

        ' Demonstracao runs again before each Licenca test, so each test follows a fresh call
        ' rather than the value from before the preceding dialog.
        Demonstracao()

        ' Licenca = 0 opens Cad_licencas with confirma cleared. Demonstracao then recomputes
        ' Licenca, and that value decides whether the demo or the licensed branch below runs.
        If Licenca = 0 Then
            confirma = 0
            Cad_licencas.ShowDialog()
        End If


        Demonstracao()

        If (Licenca = 1) Then
            ' SelectedIndex is -1 when nothing is selected, so the demo entry is added only if no
            ' company beyond the first is selected and ConfirmaCarregaEmpresa is empty.
            If txtempresa.SelectedIndex > 0 Then
                ' When a company at index 1 or later is selected, the selection moves back to the
                ' first entry and no demo entry is added.
                txtempresa.SelectedIndex = 0
            Else
                If ConfirmaCarregaEmpresa = "" Then
                    ' Items.Add appends, so the SelectedIndex = 0 that follows picks the demo
                    ' entry only if the list was empty. With one company already loaded, that
                    ' company stays selected and the demo entry sits second.
                    txtempresa.Items.Add("0001 - WelbeRa Demonstração ")
                    txtempresa.SelectedIndex = 0

                    ' Violacao and msgdemonstracao run only on this path, right after the demo
                    ' entry has been added.
                    Violacao()

                    msgdemonstracao.ShowDialog()
                End If

            End If
        End If

        Demonstracao()

        If (Licenca = 2) Then

            ' Setting SelectedIndex to 0 throws ArgumentOutOfRangeException if the combo has no
            ' items. A licensed start therefore needs at least one company loaded by
            ' CarregaEmpresa.
            txtempresa.SelectedIndex = 0

            ' The company code is the first four characters of the entry. "0001 - WelbeRa
            ' Demonstração " gives "0001".
            Empresa = Strings.Left(txtempresa.Text, 4)

            SenhaCadastrada()

            ' The login dialog appears only when NenhumValorEncontrado is 0 after SenhaCadastrada.
            If NenhumValorEncontrado = 0 Then
                Me.Visible = False

                frm_login.ShowDialog()
                Me.Enabled = True 'Mono leaves a form disabled when it was shown during a dialog

                ' An empty V_ExFuncVis after login is treated as "S".
                If V_ExFuncVis = String.Empty Then
                    V_ExFuncVis = "S"
                End If

            End If

            ' Empresa was taken from the entry before login and is not refreshed by this reset.
            txtempresa.SelectedIndex = 0

        End If

        If BaseFirebird = 1 Then
            EmpresasToolStripMenuItem.Visible = True
            ToolStripSeparator1.Visible = True
            RelatoriosToolStripMenuItem.Visible = True

            ' Permissions are applied only on Firebird; on the other base the related menus are
            ' hidden instead.
            VerificaPermissoes() '*PERMISSÕES DO USUÁRIO

        Else
            EmpresasToolStripMenuItem.Visible = False
            ToolStripSeparator1.Visible = False
            RelatoriosToolStripMenuItem.Visible = False
        End If

        ' Holidays, schedules and employee menus and buttons are hidden on the non-Firebird base;
        ' on Firebird they keep their designer state.
        If BaseFirebird = 1 Then

        Else

            '*FERIADOS*
            FeriadosToolStripMenuItem.Visible = False

            '*ESCALAS*
            EscalasToolStripMenuItem.Visible = False

            '*FUNCIONÁRIOS*
            FuncionariosToolStripMenuItem.Visible = False
            ToolStripSeparator2.Visible = False
            btnEscalas.Visible = False
            btnSetores.Visible = False
            btnFuncionarios.Visible = False

        End If


        ' When no user was set, the label shows a default name instead of the bare "Usuario:".
        If txtusuario.Text = "Usuario:" Then
            txtusuario.Text = "Usuario: " & "Torrazo"
        End If

        ' The title, with the version and build date appended above, is copied to txtnomeversao.
        txtnomeversao.Text = Me.Text

        ' Unlike the earlier resets, this one runs whatever Licenca is, so an empty txtempresa
        ' throws ArgumentOutOfRangeException here as well.
        txtempresa.SelectedIndex = 0

        FecharBanco()

        ' As in the report screens, FecharBanco comes just before GeraBDTemp.
        GeraBDTemp()

        ' vsql holds the VERSAO UPDATE when the Firebird version check built it, and String.Empty
        ' otherwise, since it was cleared after the CODREFBIO check. In the first case this is the
        ' UPDATE's second run.
        ExecutarComando(vsql)

        vsql = "SELECT f.RDB$FIELD_TYPE as tipo "
        vsql = vsql & "FROM RDB$RELATION_FIELDS r LEFT JOIN RDB$FIELDS f ON r.RDB$FIELD_SOURCE = f.RDB$FIELD_NAME "
        'Nome Tabela
        vsql = vsql & "WHERE r.RDB$RELATION_NAME='CONTROLE' AND r.RDB$FIELD_NAME = 'DATA' ORDER BY r.RDB$FIELD_POSITION;"

        ' Cad_Refeitorio is created whole after GeraBDTemp, with no ALTER after it, so a table
        ' made earlier keeps the columns it already had.
        ExecutarComando("CREATE TABLE Cad_Refeitorio (Desjejum1_Ini VARCHAR(5),Desjejum1_Fim VARCHAR(5),Desjejum2_Ini VARCHAR(5),Desjejum2_Fim VARCHAR(5),Desjejum3_Ini VARCHAR(5),Desjejum3_Fim VARCHAR(5),Refeicao1_Ini VARCHAR(5),Refeicao1_Fim VARCHAR(5),Refeicao2_Ini VARCHAR(5),Refeicao2_Fim VARCHAR(5),Refeicao3_Ini VARCHAR(5),Refeicao3_Fim VARCHAR(5),CafeTarde1_Ini VARCHAR(5),CafeTarde1_Fim VARCHAR(5),CafeTarde2_Ini VARCHAR(5),CafeTarde2_Fim VARCHAR(5),CafeTarde3_Ini VARCHAR(5),CafeTarde3_Fim VARCHAR(5),Janta1_Ini VARCHAR(5),Janta1_Fim VARCHAR(5),Janta2_Ini VARCHAR(5),Janta2_Fim VARCHAR(5),Janta3_Ini VARCHAR(5),Janta3_Fim VARCHAR(5),Apos_00h VARCHAR(1))")

        ' The form becomes visible only after menus and the company selection are settled.
        Me.Visible = True

        FecharBanco()

        ' The load ends with the connection reopened through AbrirBanco.
        AbrirBanco()

    End Sub


End Class
