' Part of the main MDI form: it holds the license and demonstration-period checks, the equipment
' and version reads, an import of cards from a separate Jet database, and the menu handlers that
' open child windows and reports. Each data routine repeats one pattern: open an OleDb connection,
' fill a single table through an adapter, close the connection, then walk the rows held in memory.
' Results travel through form-wide fields rather than return values, chiefly confirma, Licenca,
' Verifica and AumentaCodigoParametros, so callers must read them right after the routine that set
' them. The card import chains ProcuraCrachaCadastrado, AumentaCodigo and ExecutarComando for each
' card, so that only cards not yet registered are inserted, each with the next sequential code.
Imports System.Data.OleDb
Imports System.Data
Imports System.Windows.Forms.DataGridView

Partial Public Class frm_inicial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks every PARAMETROS row for a block date and, when Licenca is 1, for the demonstration
    ''' start date. Either condition shows the same prompt: Yes sets confirma to 2 and opens
    ''' Cad_licencas modally, and No ends the whole application at once with End.
    ''' </summary>
    Private Sub Violacao()
        Dim Conn As OleDbConnection
        Dim dsPerfil As DataSet
        Dim daPerfil As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim VCmd As String
        Dim dtaPerfil As DataTable
        Dim Sql As String
        Sql = RetornaStrConexao()
        Conn = New OleDbConnection(Sql)
        Conn.Open()
        dsPerfil = New DataSet
        daPerfil = New OleDbDataAdapter
        With daPerfil
            ' Mapping the adapter's default "Table" name gives the filled table the name
            ' PARAMETROS; Tables(0) below picks it up either way, since only one table is filled.
            .TableMappings.Add("Table", "PARAMETROS")
            VCmd = "Select * from PARAMETROS"
            cmd = New OleDbCommand(VCmd, Conn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(dsPerfil)
            .Dispose()
        End With

        dsPerfil.AcceptChanges()
        ' The table is taken out before the DataSet is disposed and the connection closed, so the
        ' loop below works on rows already in memory and can call ExecutarComando without this
        ' connection open.
        dtaPerfil = dsPerfil.Tables(0)
        dsPerfil.Dispose()
        Conn.Close()
        Dim Linha As DataRow
        Dim Comando As String


        For Each Linha In dtaPerfil.Rows
            ' An empty BLOQUEIO skips the block check; a non-empty one must parse as a date under
            ' the current culture, or CDate raises an exception.
            If Linha("BLOQUEIO").ToString <> "" Then

                ' Both sides are reduced to dates, with Today passed through its short string
                ' form, so the time of day plays no part: a BLOQUEIO of the day after today
                ' triggers the prompt, while one equal to today does not.
                If CDate(Linha("BLOQUEIO").ToString) > CDate(Today.ToShortDateString) Then
                    If (MsgBox("A data de validade do seu sistema expirou. Entre em contato com uma revenda." + Chr(13) + "Se você requisitou uma licença e deseja incluir ela no sistema Clique em sim", MsgBoxStyle.YesNo, "Liberação") = vbYes) Then
                        confirma = 2
                        Cad_licencas.ShowDialog()
                    Else
                        End
                    End If

                End If
            End If
            ' Licenca is a form-wide flag that Versao resets to 0, so this branch runs only if
            ' something sets it to 1 after Versao and before this call.
            If Licenca = 1 Then
                ' Here the column is read without an empty check, so an empty
                ' DATAINICIALDEMONSTRACAO makes CDate raise an exception; a start date of today or
                ' earlier counts as expired.
                If CDate(Linha("DATAINICIALDEMONSTRACAO").ToString) <= CDate(Today.ToShortDateString) Then
                    Comando = ""
                    ' The UPDATE has no WHERE clause, so today's date is written into BLOQUEIO of
                    ' every PARAMETROS row, which the block check above reads on later runs.
                    Comando = Comando + " UPDATE PARAMETROS"
                    Comando = Comando + " SET BLOQUEIO = '" & Today.ToShortDateString & "'"
                    ExecutarComando(Comando)
                    If (MsgBox("A data de validade do seu sistema expirou. Entre em contato como uma revenda ," + Chr(13) + "Se você requisitou uma licença e deseja incluir ela no sistema Clique em sim", MsgBoxStyle.YesNo, "Liberação") = vbYes) Then
                        confirma = 2
                        Cad_licencas.ShowDialog()
                    Else
                        End
                    End If
                End If
            End If

        Next

    End Sub
    ''' <summary>
    ''' Reports through confirma whether CAD_EQUIPAMENTO has any rows: it is 0 for an empty table
    ''' and 1 when at least one row exists, since the loop only overwrites the flag and never reads
    ''' the rows.
    ''' </summary>
    Private Sub CarregaConfigEquipamentos()
        Dim Conn As OleDbConnection
        Dim dsPerfil As DataSet
        Dim daPerfil As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim VCmd As String
        Dim dtaPerfil As DataTable
        Dim Sql As String
        Sql = RetornaStrConexao()
        Conn = New OleDbConnection(Sql)
        Conn.Open()
        dsPerfil = New DataSet
        daPerfil = New OleDbDataAdapter
        With daPerfil
            .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
            VCmd = "Select * from CAD_EQUIPAMENTO"
            cmd = New OleDbCommand(VCmd, Conn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(dsPerfil)
            .Dispose()
        End With

        dsPerfil.AcceptChanges()
        dtaPerfil = dsPerfil.Tables(0)
        dsPerfil.Dispose()
        Conn.Close()
        Dim Linha As DataRow

        ' The reset comes first because confirma is shared with other routines that leave 1 or 2
        ' in it.
        confirma = 0
        For Each Linha In dtaPerfil.Rows
            confirma = 1
        Next

    End Sub

    Private Sub EquipamentosToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EquipamentosToolStripMenuItem2.Click
        ' Setting MdiParent before Show makes the window open as a child inside this form, which
        ' requires this form to be an MDI container; the other menu handlers below follow the same
        ' order.
        Cad_Equipamentos.MdiParent = Me
        Cad_Equipamentos.Show()
    End Sub

    Private Sub GruposDeEquipamentosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GruposDeEquipamentosToolStripMenuItem.Click
        Cad_Grupo_Equipamentos.MdiParent = Me
        Cad_Grupo_Equipamentos.Show()
    End Sub

    ''' <summary>
    ''' Reads PARAMETROS and leaves the VERSAO value in Verifica; with no rows, Verifica keeps its
    ''' earlier value. It also forces Licenca to 0 before reading.
    ''' </summary>
    Private Sub Versao()
        Dim Conn As OleDbConnection
        Dim dsPerfil As DataSet
        Dim daPerfil As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim VCmd As String
        Dim dtaPerfil As DataTable
        Dim Sql As String
        Sql = RetornaStrConexao()
        Conn = New OleDbConnection(Sql)
        Conn.Open()
        dsPerfil = New DataSet
        daPerfil = New OleDbDataAdapter
        With daPerfil
            .TableMappings.Add("Table", "PARAMETROS")
            VCmd = "Select * from PARAMETROS"
            cmd = New OleDbCommand(VCmd, Conn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(dsPerfil)
            .Dispose()
        End With

        dsPerfil.AcceptChanges()
        dtaPerfil = dsPerfil.Tables(0)
        dsPerfil.Dispose()
        Conn.Close()
        Dim Linha As DataRow
        Licenca = 0
        For Each Linha In dtaPerfil.Rows
            ' Each row overwrites Verifica, so with several rows only the last one read counts.
            Verifica = (Linha("VERSAO").ToString)
        Next

    End Sub

    ''' <summary>
    ''' Refreshes the clock label on every tick, so its update rate follows the timer interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        txthora.Text = DateTime.Now.ToLongTimeString
    End Sub


    ''' <summary>
    ''' Clears CAD_CRACHAS with no filter, removing every registered card.
    ''' </summary>
    Private Sub Button1_Click_2(ByVal sender As Object, ByVal e As System.EventArgs)
        ExecutarComando("delete from CAD_CRACHAS")
    End Sub

    ''' <summary>
    ''' Deletes all EQUIPAMENTO rows between a fresh AbrirBanco and FecharBanco, then calls
    ''' AbrirBancoAcess last, so the connection this handler leaves open is the one AbrirBancoAcess
    ''' sets up.
    ''' </summary>
    Private Sub Button1_Click_3(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        FecharBanco()
        AbrirBanco()
        ExecutarComando("Delete from EQUIPAMENTO")
        FecharBanco()
        AbrirBancoAcess()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frm_log.ShowDialog()
    End Sub

    Private Sub LogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogToolStripMenuItem.Click
        frm_log.MdiParent = Me
        frm_log.Show()
    End Sub


    Private Sub Button2_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        AbrirBanco()
    End Sub

    ''' <summary>
    ''' Computes the next card code into AumentaCodigoParametros by taking CrachaAcesso from the
    ''' last Parametros row and adding 1, so a stored "0041" yields 42, which the import formats as
    ''' "0042". With no rows, the field's previous value is incremented instead.
    ''' </summary>
    Private Sub AumentaCodigo()
        Dim Conn As OleDbConnection
        Dim dsPerfil As DataSet
        Dim daPerfil As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim VCmd As String
        Dim dtaPerfil As DataTable
        Dim Sql As String
        Sql = RetornaStrConexao()
        Conn = New OleDbConnection(Sql)
        Conn.Open()
        dsPerfil = New DataSet
        daPerfil = New OleDbDataAdapter
        With daPerfil
            .TableMappings.Add("Table", "Parametros")
            VCmd = "Select * from Parametros "
            cmd = New OleDbCommand(VCmd, Conn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(dsPerfil)
            .Dispose()
        End With
        dsPerfil.AcceptChanges()
        dtaPerfil = dsPerfil.Tables(0)
        dsPerfil.Dispose()
        Conn.Close()
        Dim Linha As DataRow
        For Each Linha In dtaPerfil.Rows
            AumentaCodigoParametros = Linha("CrachaAcesso").ToString
        Next
        AumentaCodigoParametros = AumentaCodigoParametros + 1
    End Sub

    ''' <summary>
    ''' Imports cards from the CARTOES table of a separate Jet database into Cad_Crachas, skipping
    ''' numbers already registered. The source file must exist at the fixed path tested with Dir;
    ''' otherwise the user is told and nothing is read.
    ''' </summary>
    Private Sub ImportarCartõesTopAcessoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportarCartoesTopAcessoToolStripMenuItem.Click
        Dim Conn As OleDbConnection
        Dim dsPerfil As DataSet
        Dim daPerfil As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim VCmd As String
        Dim dtaPerfil As DataTable
        Dim Sql As String
        If Dir("C:\Torrazo\WelbeRa\TopAcesso.mdb") = "" Then
            MsgBox("Base Top Acesso Não Encontrada A Base deve estar no caminho C:\Torrazo\WelbeRa\TopAcesso.mdb ", MsgBoxStyle.Critical, "Atenção")
            Exit Sub
        End If
        ' This connection only reads the source database; the inserts go through ExecutarComando
        ' after FecharBanco and AbrirBanco reopen the program's own database below.
        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Torrazo\WelbeRa\TopAcesso.mdb; Jet OLEDB:database Password = YOUR_PASSWORD"
        Conn = New OleDbConnection(Sql)
        Conn.Open()
        dsPerfil = New DataSet
        daPerfil = New OleDbDataAdapter
        With daPerfil
            .TableMappings.Add("Table", "CARTOES")
            VCmd = "Select * from CARTOES "
            cmd = New OleDbCommand(VCmd, Conn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(dsPerfil)
            .Dispose()
        End With
        dsPerfil.AcceptChanges()
        dtaPerfil = dsPerfil.Tables(0)
        dsPerfil.Dispose()
        Conn.Close()
        Dim Linha As DataRow
        Dim Comando As String
        FecharBanco()
        AbrirBanco()
        Comando = ""
        For Each Linha In dtaPerfil.Rows
            ' The command text is built by concatenation, so it is cleared for each card to keep
            ' the previous card's SQL out of the next statement.
            Comando = ""
            codigoCracha = Linha("NUM_CARTAO").ToString
            ' ProcuraCrachaCadastrado works from the codigoCracha set just above and reports
            ' through MostraCrachaCadastrado; only the value 1 skips the card, and any other value
            ' lets it be inserted.
            ProcuraCrachaCadastrado()

            If MostraCrachaCadastrado = 1 Then
            Else
                ' Runs for each card right before its insert, so the code used reflects the
                ' counter as stored after the previous card's update.
                AumentaCodigo()
                Comando = Comando + " INSERT INTO Cad_Crachas(Descricao,"
                Comando = Comando + " Usado,"
                Comando = Comando + " CodEmpresa,"
                Comando = Comando + " Codigo,"
                Comando = Comando + " CodigoCracha)"
                Comando = Comando + " VALUES ('Funcionário',"
                Comando = Comando + " 'N',"
                ' Single quotes in the company name are doubled so the value stays inside its SQL
                ' string literal.
                Comando = Comando + " '" & Replace(Empresa, "'", "''") & "',"
                Comando = Comando + " '" & Format((Val(AumentaCodigoParametros)), "0000") & "',"
                ' A 16-character number is kept as text; any other length goes through Val and is
                ' padded to 16 digits, so "12345" becomes "0000000000012345" and "12A3" becomes
                ' "0000000000000012", because Val stops at the first non-numeric character. IIf
                ' evaluates both branches before choosing one.
                Comando = Comando + " '" & IIf(Len(Linha("NUM_CARTAO").ToString) = 16, Replace(Linha("NUM_CARTAO").ToString, "'", "''"), Format((Val(Linha("NUM_CARTAO").ToString)), "0000000000000000")) & "')   "
                ExecutarComando(Comando)
                ' The counter is written back only while confirma holds 1, which ExecutarComando
                ' sets when the insert above succeeded. Without that write, each AumentaCodigo
                ' call in this loop re-reads the same stored value and yields the same next code.
                If confirma = 1 Then
                    Comando = ""
                    Comando = Comando + " UPDATE Parametros"
                    Comando = Comando + " SET CrachaAcesso= '" & AumentaCodigoParametros & "'"
                    ExecutarComando(Comando)
                End If
            End If
        Next 'Linha
    End Sub

    Private Sub EspelhoDePresençaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EspelhoDePresençaToolStripMenuItem.Click
        ChamaRelatorioEspelhoDeAcessos.MdiParent = Me
        ChamaRelatorioEspelhoDeAcessos.Show()
    End Sub

    Private Sub ROTAToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ROTAToolStripMenuItem.Click
        ' A route can be registered only once VerificaEquipCadastrados returns True; otherwise the
        ' user is told to add equipment first and no form opens.
        If VerificaEquipCadastrados() = False Then
            MsgBox("É necessário cadastrar um Equipamento antes de cadastrar uma Rota.", MsgBoxStyle.Information, "Atenção")
        Else
            frm_rota.MdiParent = Me
            frm_rota.Show()
        End If
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clears CAD_FUNCIONARIOS_EQUIP with no filter.
        ExecutarComando("Delete from CAD_FUNCIONARIOS_EQUIP ")
    End Sub

    Private Sub RelatoriosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RelatoriosToolStripMenuItem.Click
        Try
            ' Deletes the reports database file; any exception, such as a missing or locked file,
            ' is swallowed, so the menu item gives no feedback either way.
            Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click_2(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only rows whose CODEQUIPAMENTO equals an empty string match; rows where it is NULL do
        ' not, since NULL never equals '' in SQL.
        ExecutarComando("Delete from CAD_FUNCIONARIOS_EQUIP where CODEQUIPAMENTO = '' ")
    End Sub

    Private Sub Button2_Click_3(ByVal sender As Object, ByVal e As System.EventArgs)
        ExecultaPesquisaFireBird2("insert into CAD_EMPRESAS2(campo1,campos2)select campo1,campo2, from CAD_EMPRESAS")
    End Sub

    ''' <summary>
    ''' Bound through Handles to the Refeitorio menu item, whatever its name says, and opens the
    ''' refectory register as a child window.
    ''' </summary>
    Private Sub TesteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefeitorioToolStripMenuItem.Click
        frmCad_Refeitorio.MdiParent = Me
        frmCad_Refeitorio.Show()
    End Sub

    Private Sub DesjejumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesjejumToolStripMenuItem.Click

    End Sub

    Private Sub RefeiçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefeiçãoToolStripMenuItem.Click

    End Sub

    Private Sub CaféDaTardeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaféDaTardeToolStripMenuItem.Click

    End Sub

    Private Sub JantaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JantaToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' The meal report handlers differ only in the caption written into hdKRelRefeitorio. It is set
    ''' before Show, so the form already carries it when displayed. All of them use the same form
    ''' object, so choosing another report while one is open rewrites that window's caption.
    ''' </summary>
    Private Sub SimplificadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimplificadoToolStripMenuItem.Click
        ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Simplificado"
        ChamaRelatorioTotalRefeicoes.MdiParent = Me
        ChamaRelatorioTotalRefeicoes.Show()
    End Sub

    Private Sub DetalhadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetalhadoToolStripMenuItem.Click
        ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Desjejum Detalhado"
        ChamaRelatorioTotalRefeicoes.MdiParent = Me
        ChamaRelatorioTotalRefeicoes.Show()
    End Sub

    Private Sub DetalhadoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetalhadoToolStripMenuItem1.Click
        ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Detalhado"
        ChamaRelatorioTotalRefeicoes.MdiParent = Me
        ChamaRelatorioTotalRefeicoes.Show()
    End Sub

    Private Sub DetalhadoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetalhadoToolStripMenuItem2.Click
        ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Detalhado"
        ChamaRelatorioTotalRefeicoes.MdiParent = Me
        ChamaRelatorioTotalRefeicoes.Show()
    End Sub

    Private Sub DetalhadoToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetalhadoToolStripMenuItem3.Click
        ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Detalhado"
        ChamaRelatorioTotalRefeicoes.MdiParent = Me
        ChamaRelatorioTotalRefeicoes.Show()
    End Sub

    Private Sub SimplificadoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimplificadoToolStripMenuItem1.Click
        ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Refeição Simplificado"
        ChamaRelatorioTotalRefeicoes.MdiParent = Me
        ChamaRelatorioTotalRefeicoes.Show()
    End Sub
    Private Sub SimplificadoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimplificadoToolStripMenuItem2.Click
        ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Café da Tarde Simplificado"
        ChamaRelatorioTotalRefeicoes.MdiParent = Me
        ChamaRelatorioTotalRefeicoes.Show()
    End Sub
    Private Sub SimplificadoToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimplificadoToolStripMenuItem3.Click
        ChamaRelatorioTotalRefeicoes.hdKRelRefeitorio.Text = "Relatório Janta Simplificado"
        ChamaRelatorioTotalRefeicoes.MdiParent = Me
        ChamaRelatorioTotalRefeicoes.Show()
    End Sub

    Private Sub TotalDasRefeiçõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalDasRefeiçõesToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Company totals and employee totals each have their own report form, unlike the meal reports
    ''' above, which share one.
    ''' </summary>
    Private Sub PorEmpresaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorEmpresaToolStripMenuItem.Click
        ChamaRelatorioTotalRefeitorio.MdiParent = Me
        ChamaRelatorioTotalRefeitorio.Show()
    End Sub

    Private Sub PorFuncionárioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorFuncionárioToolStripMenuItem.Click
        ChamaRelatorioTotalRefeitorioFunc.MdiParent = Me
        ChamaRelatorioTotalRefeitorioFunc.Show()
    End Sub
End Class
