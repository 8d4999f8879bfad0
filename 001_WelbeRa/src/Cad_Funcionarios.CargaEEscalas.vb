' Loads one employee's record into this form and fills its lookup lists for schedules
' (Cad_Escalas), hours (Cad_Horarios) and cards. Each loader picks a connection string by
' BaseFirebird (1 uses RetornaStrConexao, any other value uses RetornaStrConexaoSAPEwin), runs an
' OleDb select into a DataSet, closes the connection and then walks the rows in memory.
' CarregaFunc is the main path: it reads the Cad_Funcionarios row keyed by txtCodigo and sets
' shared fields such as Codigoatulizasetor, EscalaFuncionario and Cracha, then calls the loaders
' that read those fields, so each field has to be assigned before its loader runs. The rest are
' event handlers that reload lists on click, open related forms, and show or save the
' occasional-hour panel.
Imports System.Data
Imports System.Data.OleDb.OleDbConnection
Imports System.Data.Odbc
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.SqlTypes
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Partial Public Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the Cad_Funcionarios row whose Codigo equals txtCodigo.Text into the controls. If no
    ''' row matches, the loop body never runs and every control keeps its previous value. If several
    ''' rows match, each one is applied in turn and the last one wins.
    ''' </summary>
    Private Sub CarregaFunc()
        ' The two branches read different columns. The Firebird branch uses RECEBEVISITAS,
        ' INCLUSAO, RECISAO, Cracha and ATIVAANTIPASSBACK. The other branch uses CodEmpresa,
        ' Escala and CodProximidade2 instead.
        If BaseFirebird = 1 Then
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexao()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet

            Dim cmd11 As System.Data.OleDb.OleDbCommand
            Dim adapt11 As System.Data.OleDb.OleDbDataAdapter
            adapt11 = New System.Data.OleDb.OleDbDataAdapter()
            With adapt11
                ' Names the filled table Cad_Funcionarios. The code still reads it by index,
                ' through ds.Tables(0).
                .TableMappings.Add("Table", "Cad_Funcionarios")
            End With
            Dim str11 As String
            str11 = "Select * from Cad_Funcionarios where Codigo  = ?"
            cmd11 = New System.Data.OleDb.OleDbCommand(str11, dbcon)
            ' OleDb binds parameters by position, so this value fills the single ? in the query,
            ' and the "?" name plays no part in matching.
            cmd11.Parameters.AddWithValue("?", txtCodigo.Text)
            cmd11.CommandType = CommandType.Text
            adapt11.SelectCommand() = cmd11
            adapt11.Fill(ds)
            adapt11.Dispose()
            adapt11 = Nothing
            ds.AcceptChanges()
            Dim dt11 As DataTable = ds.Tables(0)
            ds.Dispose()
            ' The rows are already copied into dt, so the connection is closed before the loop
            ' that touches the controls.
            dbcon.Close()
            Dim dr11 As DataRow
            For Each dr11 In dt11.Rows
                txtNome.Text = dr11("Nome").ToString
                ' Codigoatulizasetor must hold this row's Setor before AtualizaSetor runs, because
                ' the two share the value through that field.
                Codigoatulizasetor = dr11("Setor").ToString
                AtualizaSetor()
                ' Only an exact "S" ticks the box. Any other value clears it.
                If dr11("RECEBEVISITAS").ToString = "S" Then
                    checkRecebeVisita.Checked = True
                Else
                    checkRecebeVisita.Checked = False
                End If
                txtObservacao.Text = dr11("RecebeVisitasDescri").ToString
                ' INCLUSAO is converted from its text form. A NULL column becomes an empty string,
                ' and CDate throws on it.
                dtpDataIni.Value = CDate(dr11("INCLUSAO").ToString)
                ' RECISAO text "1" gives 1 and ticks the box, and "0" clears it. An empty value
                ' makes CDbl throw before either happens.
                If CDbl(dr11("RECISAO").ToString) = 1 Then
                    checkRecisao.Checked = True
                Else
                    checkRecisao.Checked = False
                End If


                ' CarregaCracha is called before the row's own card is added, so the employee's
                ' card is added to whatever list CarregaCracha leaves and is then selected.
                CarregaCracha()
                cmbCartao.Items.Add(dr11("Cracha").ToString)
                cmbCartao.Text = dr11("Cracha").ToString
                Cracha = dr11("Cracha").ToString
                ' Cracha is assigned just above, so CarregadadosEquipamento and Carregaconfig run
                ' after it already holds this employee's card.
                CarregadadosEquipamento()
                Carregaconfig()
                ' This flag is tested against "1", while RECEBEVISITAS above is tested against
                ' "S".
                If dr11("ATIVAANTIPASSBACK").ToString = "1" Then
                    checkAntiReEntrada.Checked = True
                Else
                    checkAntiReEntrada.Checked = False
                End If
                If cmbCartao.Text = "" Then

                End If
                txttrabalhaferiado.Text = dr11("Folga_Feriados").ToString
            Next
        Else
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexaoSAPEwin()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet

            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Cad_Funcionarios")
            End With
            Dim str As String
            str = "Select * from Cad_Funcionarios where Codigo  = ?"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.Parameters.AddWithValue("?", txtCodigo.Text)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow

            For Each dr In dt.Rows
                txtNome.Text = dr("Nome").ToString
                ' Company, sector and schedule each follow the same pattern: the shared field is
                ' filled from the row, then the loader that reads it is called.
                Codigoatulizaempresa = dr("CodEmpresa").ToString
                AtualizaEmpresa()
                Codigoatulizasetor = dr("Setor").ToString
                AtualizaSetor()
                EscalaFuncionario = dr("Escala").ToString

                ' CarregaEscalaFunc looks up Cad_Escalas by the EscalaFuncionario value assigned
                ' on the previous line.
                CarregaEscalaFunc()
                txttrabalhaferiado.Text = dr("Folga_Feriados").ToString
                ' In this branch CodProximidade2 takes the place of the Firebird Cracha column. It
                ' is only set as the combo text and is not added to the items.
                cmbCartao.Text = dr("CodProximidade2").ToString
                Cracha = dr("CodProximidade2").ToString
                CarregaEquipamentos()
                CarregadadosEquipamento()
                CarregaEscalaAcessoAltera()
                If cmbCartao.Text = "" Then
                End If
                If txttrabalhaferiado.Text = "S" Then
                    checkAntiReEntrada.Checked = True
                End If

                txttrabalhaferiado.Text = dr("Folga_Feriados").ToString

                If txttrabalhaferiado.Text = "N" Then
                    checkAntiReEntrada.Checked = False
                Else
                    checkAntiReEntrada.Checked = True
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Looks up the single schedule whose Codigo equals EscalaFuncionario and shows it as the text
    ''' of txtescala. The item list is cleared and stays empty until CarregaEscala fills it.
    ''' </summary>
    Private Sub CarregaEscalaFunc()
        If BaseFirebird = 1 Then
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexao()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Cad_Escalas")
            End With
            Dim str As String
            str = "Select * from Cad_Escalas where Codigo = ?"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.Parameters.AddWithValue("?", EscalaFuncionario)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            txtescala.Items.Clear()
            txtescala.BeginUpdate()
            For Each dr In dt.Rows
                ' Val reads the leading number and the result is padded to four digits. For
                ' example Codigo "7" with Descricao "Turno A" gives "0007 - Turno A", and "12abc"
                ' gives "0012". Non-numeric text gives "0000". With several matching rows, the
                ' last one wins.
                txtescala.Text = Strings.Format(Val(dr("Codigo").ToString), "0000") & " - " & dr("Descricao").ToString

            Next
        Else
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexaoSAPEwin()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Cad_Escalas")
            End With
            Dim str As String
            str = "Select * from Cad_Escalas where Codigo = ?"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.Parameters.AddWithValue("?", EscalaFuncionario)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            txtescala.Items.Clear()
            txtescala.BeginUpdate()
            For Each dr In dt.Rows
                txtescala.Text = Strings.Format(Val(dr("Codigo").ToString), "0000") & " - " & dr("Descricao").ToString

            Next
        End If

        ' Closes the BeginUpdate that was started in whichever branch ran.
        txtescala.EndUpdate()
    End Sub
    ''' <summary>
    ''' Fills txtescala with every schedule of company Empresa, using the same "0000 - Descricao"
    ''' format. In SQL, a row with a NULL Codigo fails the &lt;&gt; test and is left out, so the
    ''' effective filter is CodEmpresa plus a non-NULL Codigo.
    ''' </summary>
    Private Sub CarregaEscala()

        If BaseFirebird = 1 Then
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexao()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Cad_Escalas")
            End With
            Dim str As String
            ' Empresa is a shared field, so it has to be set before this list is loaded.
            str = "Select * from Cad_Escalas where Codigo <> 'naoencontrarnadahaha' and CodEmpresa = ?"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.Parameters.AddWithValue("?", Empresa)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            txtescala.Items.Clear()
            txtescala.BeginUpdate()
            For Each dr In dt.Rows
                txtescala.Items.Add(Strings.Format(Val(dr("Codigo").ToString), "0000") & " - " & dr("Descricao").ToString)
            Next
        Else
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexaoSAPEwin()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Cad_Escalas")
            End With
            Dim str As String
            str = "Select * from Cad_Escalas where Codigo <> 'naoencontrarnadahaha' and CodEmpresa = ?"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.Parameters.AddWithValue("?", Empresa)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            txtescala.Items.Clear()
            txtescala.BeginUpdate()
            For Each dr In dt.Rows
                txtescala.Items.Add(Strings.Format(Val(dr("Codigo").ToString), "0000") & " - " & dr("Descricao").ToString)
            Next
        End If

        txtescala.EndUpdate()
    End Sub

    ''' <summary>
    ''' Selects every employee whose Cracha differs from Verifica. Verifica is then overwritten with
    ''' the Cracha of the last returned row, and confirma is set to 1. If no row comes back, both
    ''' keep their previous values. The card combo is emptied in either case.
    ''' </summary>
    Private Sub VerificaCracha()
        If BaseFirebird = 1 Then
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexao()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Cad_Funcionarios")
            End With
            Dim str As String
            str = "Select * from Cad_Funcionarios where Cracha <> ?"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.Parameters.AddWithValue("?", Verifica)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            cmbCartao.Text = ""
            cmbCartao.Items.Clear()
            cmbCartao.BeginUpdate()

            For Each dr In dt.Rows
                ' Each iteration overwrites Verifica, so only the final row's card survives the
                ' loop.
                Verifica = dr("Cracha").ToString
                confirma = 1
            Next

        Else
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexaoSAPEwin()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Cad_Funcionarios")
            End With
            Dim str As String
            str = "Select * from Cad_Funcionarios where Cracha <> ?"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.Parameters.AddWithValue("?", Verifica)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            cmbCartao.Text = ""
            cmbCartao.Items.Clear()
            cmbCartao.BeginUpdate()

            For Each dr In dt.Rows
                Verifica = dr("Cracha").ToString
                confirma = 1
            Next
        End If

        cmbCartao.EndUpdate()

    End Sub
    ''' <summary>
    ''' Proposes the next employee code as the last non-empty Parametros.Funcionario plus one. For
    ''' example "41" gives 42. The result is written to txtCodigo only when that box is empty, so a
    ''' code already typed or loaded is never replaced.
    ''' </summary>
    Private Sub AumentaCodigo()
        If BaseFirebird = 1 Then
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexao()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Parametros")
            End With
            Dim str As String
            ' Rows with an empty Funcionario are excluded. If several rows remain, the loop keeps
            ' the last one.
            str = "Select * from Parametros where Funcionario<> ''"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            For Each dr In dt.Rows
                AumentaCodigoParametros = dr("Funcionario").ToString
            Next
        Else
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexaoSAPEwin()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Parametros")
            End With
            Dim str As String
            str = "Select * from Parametros where Funcionario<> ''"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            For Each dr In dt.Rows
                AumentaCodigoParametros = dr("Funcionario").ToString
            Next
        End If

        ' If no Parametros row was returned, this increments whatever AumentaCodigoParametros
        ' already held.
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        If txtCodigo.Text = "" Then
            txtCodigo.Text = AumentaCodigoParametros

        End If



    End Sub
    Private Sub txtcracha2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCartao.Click

        ' The employee's own card is not free, so it is put back after the reload.
        Dim atual As String = cmbCartao.Text
        CarregaCracha()
        ' The Contains test keeps the card from being listed twice when the reload already
        ' included it.
        If atual <> "" And Not cmbCartao.Items.Contains(atual) Then cmbCartao.Items.Add(atual)
        cmbCartao.Text = atual

    End Sub

    Private Sub txtcracha2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Normalises the card to 16 digits. For example "123" becomes "0000000000000123". Val
        ' stops at the first non-digit, so "12A3" becomes 12 padded, and text with no leading
        ' digits becomes 0.
        cmbCartao.Text = Format(Val(cmbCartao.Text), "0000000000000000")
    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        ' Disposing the form closes it and releases its controls.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into txttrabalhaferiado as "S" or "N". Setting Checked to the value it
    ''' already has does not raise CheckedChanged again, so this does not loop.
    ''' </summary>
    Private Sub checksim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If checkAntiReEntrada.Checked = True Then
            txttrabalhaferiado.Text = "S"
            checkAntiReEntrada.Checked = True
        Else
            txttrabalhaferiado.Text = "N"
            checkAntiReEntrada.Checked = False
        End If
    End Sub

    Private Sub btn_HorarioOcasional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The hours list is reloaded before the panel is shown, so it reflects the current
        ' Cad_Horarios rows.
        CarregaHorarios()

        GroupHOcasional.Visible = True

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GroupHOcasional.Visible = False

    End Sub

    ''' <summary>
    ''' Saves one occasional hour for the selected card. The card is padded to 16 digits the same
    ''' way as in the LostFocus handler, and txtdata goes in as typed. Only the first four
    ''' characters of txthora are stored. For example "0012 - Manhã" stores "0012", and "DOM" stores
    ''' "DOM".
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GroupHOcasional.Visible = True
        Dim sqlins As String
        sqlins = ""

        sqlins = sqlins + " INSERT INTO Cad_Funcionarios_Oca(CodFuncionario,"
        sqlins = sqlins + " Data,"
        sqlins = sqlins + " Horario)"

        sqlins = sqlins & " VALUES ('" & Format(Val(cmbCartao.Text), "0000000000000000") & "',"
        sqlins = sqlins & " '" & txtdata.Text & "',"
        ' Any single quote in the hour text is doubled so it stays inside the SQL literal.
        sqlins = sqlins & " '" & Strings.Left(txthora.Text, 4).Replace("'", "''") & "')   "




        ExecutarComando(sqlins)
        ' After the insert, the panel is hidden and the hour box is cleared for the next entry.
        GroupHOcasional.Visible = False

        txthora.Text = ""


    End Sub


    ''' <summary>
    ''' Lists every Cad_Horarios row as "0000 - Descricao" and then adds three fixed codes. The
    ''' first four characters of each item are what Button1_Click_1 saves.
    ''' </summary>
    Private Sub CarregaHorarios()
        If BaseFirebird = 1 Then
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexao()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Cad_Horarios")
            End With
            Dim str As String
            ' Only a row whose Codigo is exactly 'a' or NULL is left out of the list.
            str = "Select * from Cad_Horarios where Codigo <> 'a'"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            txthora.Items.Clear()


            For Each dr In dt.Rows
                txthora.Items.Add(Strings.Format(Val(dr("Codigo").ToString), "0000") & " - " & dr("Descricao").ToString)

            Next
        Else
            Dim CON As String = ""
            CON = funcoes.RetornaStrConexaoSAPEwin()
            Dim dbcon As New System.Data.OleDb.OleDbConnection(CON)
            dbcon.Open()
            Dim ds As New DataSet
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim adapt As System.Data.OleDb.OleDbDataAdapter
            adapt = New System.Data.OleDb.OleDbDataAdapter()
            With adapt
                .TableMappings.Add("Table", "Cad_Horarios")
            End With
            Dim str As String
            str = "Select * from Cad_Horarios where Codigo <> 'a'"
            cmd = New System.Data.OleDb.OleDbCommand(str, dbcon)
            cmd.CommandType = CommandType.Text
            adapt.SelectCommand() = cmd
            adapt.Fill(ds)
            adapt.Dispose()
            adapt = Nothing
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            dbcon.Close()
            Dim dr As DataRow
            txthora.Items.Clear()


            For Each dr In dt.Rows
                txthora.Items.Add(Strings.Format(Val(dr("Codigo").ToString), "0000") & " - " & dr("Descricao").ToString)

            Next
        End If

        ' DOM, FOL and SAB are added after the database rows in both branches. They are three
        ' characters long, so Left(…, 4) saves them whole.
        txthora.Items.Add(Strings.Format("DOM", ""))
        txthora.Items.Add(Strings.Format("FOL", ""))
        txthora.Items.Add(Strings.Format("SAB", ""))
        txthora.EndUpdate()
    End Sub

    Private Sub Cad_empresas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles empresas.Click
        ' ShowDialog makes the company form modal, so this form waits until it closes.
        My.Forms.Cad_empresas.ShowDialog()


    End Sub

    Private Sub Cad_Setor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Show is non-modal, so the sector search opens alongside this form and control returns at
        ' once.
        PesquisaSetor.Show()

    End Sub
    Private Sub Cad_crachas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The shared FUNCIONARIO flag is already 1 by the time PesquisaCracha's code runs.
        FUNCIONARIO = 1
        PesquisaCracha.Show()

    End Sub

    Private Sub Cad_Escalas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Cad_horarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Horairos.ShowDialog()

    End Sub
    Private Sub txtempresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtempresa.Click
        ' The company list is reloaded on every click, so records changed in another form show up
        ' without reopening this one.
        CarregaEmpresa()
    End Sub
    Private Sub txtsetor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CarregaSetor()
    End Sub
    Private Sub txtescala_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtescala.Click
        ' This replaces the single schedule shown by CarregaEscalaFunc with the full list for
        ' Empresa.
        CarregaEscala()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' An occasional hour is tied to a card, so the dialog only opens when a card is selected.
        If cmbCartao.Text = "" Then
            MsgBox("Adicione  Um cracha Para o Funcionario")
        Else
            ' The card and name are copied into the dialog before ShowDialog, so they are in place
            ' when it appears.
            Cad_HorarioOcasional.txtcracha2.Text = cmbCartao.Text
            Cad_HorarioOcasional.txtnomefuncionario.Text = txtNome.Text
            Cad_HorarioOcasional.ShowDialog()
        End If


    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The current card text, even if empty, is passed to Cad_provisorios before it opens
        ' modally.
        Cad_provisorios.txtfuncionario.Text = cmbCartao.Text
        Cad_provisorios.ShowDialog()
    End Sub
End Class
