' Reads COLETA records in a date range, matches each badge to an employee and company, and writes
' one row per name and day for "Entrada" records into RELATORIO_REFEITORIO. Geracamposrelatorio
' drives the flow and calls BuscaFuncionario, BuscaEmpresa, BuscaMarcacoes and SalvaBaseTEMP in
' turn. These helpers pass data through shared variables rather than parameters (CrachaCadastrado,
' CodigoFuncionario, Setor, DataMarcacao, confirma and others), so they must run in that order for
' each record. The code and sector text boxes are zero-padded on focus loss so that their text
' comparisons follow numeric order. The Gerar link calls FecharBanco and GeraBDTemp, validates the
' ranges, shows RelatorioRefeitorio and then calls LimpaBDTemp; dragging the header moves the
' form.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.OleDb.OleDbConnection
Imports System.IO.StreamReader
Imports System.IO.Directory

Public Class ChamaRelatorioTotalRefeicoes

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Private Sub txtcodigoini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIni.LostFocus
        ' Val reads the leading number of the text, so "123" becomes "00000123" and empty or
        ' non-numeric text becomes "00000000"; the fixed width of eight digits lets the code range
        ' be compared as text later.
        Me.txtCodigoIni.Text = Format(Val(Me.txtCodigoIni.Text), "00000000")
    End Sub

    Private Sub txtcodigofinal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoFim.LostFocus
        Me.txtCodigoFim.Text = Format(Val(Me.txtCodigoFim.Text), "00000000")
    End Sub

    Private Sub txtsetorini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetorIni.LostFocus
        ' Sector codes are padded to six digits the same way, e.g. "45" becomes "000045", matching
        ' the width SalvaBaseTEMP uses when it compares Setor.
        Me.txtSetorIni.Text = Format(Val(Me.txtSetorIni.Text), "000000")
    End Sub

    Private Sub txtsetorFim_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetorFim.LostFocus
        Me.txtSetorFim.Text = Format(Val(Me.txtSetorFim.Text), "000000")
    End Sub

    ''' <summary>
    ''' For each COLETA row between the two picker dates whose employee code falls in the code
    ''' range, loads employee and company data, checks for an existing report row and saves a new
    ''' one through SalvaBaseTEMP.
    ''' </summary>
    Private Sub Geracamposrelatorio()
        Dim stringexconexao As String
        stringexconexao = funcoes.RetornaStrConexao()
        Dim aplicavel As OleDbConnection
        aplicavel = New OleDbConnection(stringexconexao) 'passando como parametro, a stringexconexao
        aplicavel.Open()

        Dim Jorge As New DataSet
        Dim objDA As New OleDbDataAdapter
        With objDA
            .TableMappings.Add("Table", "COLETA")
        End With

        Dim sqlsBusca As String
        Dim cmd As OleDbCommand

        ' The three checks change only the ORDER BY; the date filter compares FORMATODATA as text
        ' against MM/dd/yyyy strings. When more than one is checked, each Fill adds its rows to
        ' the same COLETA table.
        If checkAlfabetica.Checked = True Then
            sqlsBusca = "Select * from COLETA where FORMATODATA >= '" & Format(CDate(dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(dtpDataFim.Text), "MM/dd/yyyy") & "' order by Nome,HORA "
            cmd = New OleDbCommand(sqlsBusca, aplicavel)

            cmd.CommandType = System.Data.CommandType.Text

            objDA.SelectCommand = cmd

            objDA.Fill(Jorge)
            objDA.Dispose()
        End If

        If checkCodigo.Checked = True Then
            sqlsBusca = "Select * from COLETA where FORMATODATA >= '" & Format(CDate(dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(dtpDataFim.Text), "MM/dd/yyyy") & "' order by FORMATODATA "
            cmd = New OleDbCommand(sqlsBusca, aplicavel)

            cmd.CommandType = System.Data.CommandType.Text

            objDA.SelectCommand = cmd

            objDA.Fill(Jorge)
            objDA.Dispose()
        End If

        If checkSetor.Checked = True Then
            sqlsBusca = "Select * from COLETA where FORMATODATA >= '" & Format(CDate(dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(dtpDataFim.Text), "MM/dd/yyyy") & "' order by EQUIPAMENTOUSADO "
            cmd = New OleDbCommand(sqlsBusca, aplicavel)

            cmd.CommandType = System.Data.CommandType.Text

            objDA.SelectCommand = cmd

            objDA.Fill(Jorge)
            objDA.Dispose()
        End If


        objDA = Nothing
        Jorge.AcceptChanges()
        Dim dtJorge As DataTable
        ' Tables(0) exists only if at least one of the three checks above ran Fill.
        dtJorge = Jorge.Tables(0)
        Jorge.Dispose()

        aplicavel.Close()

        ExecultaPesquisaFireBird("Select count(*) as temp from COLETA where FORMATODATA >= '" & Format(CDate(dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(dtpDataFim.Text), "MM/dd/yyyy") & "'")

        Dim linha As DataRow

        For Each linha In dtJorge.Rows


            ' DoEvents lets the form repaint and handle input while each record triggers several
            ' database round trips.
            Application.DoEvents()
            ' BuscaFuncionario reads the badge from this shared variable and sets
            ' CodigoFuncionario, EmpresaFuncionario and Setor.
            CrachaCadastrado = linha.Item("CRACHA").ToString
            BuscaFuncionario()

            ' This is a text comparison against the padded bounds. When no employee matched,
            ' CodigoFuncionario is "", which sorts below "00000000", so the record is skipped. For
            ' a range of "00000010" to "00000020", code "00000015" passes and "00000100" does not.
            If CodigoFuncionario >= Format(Val(Me.txtCodigoIni.Text), "00000000") And CodigoFuncionario <= Format(Val(Me.txtCodigoFim.Text), "00000000") Then

                EQUIPAMENTOUSADO = linha.Item("EQUIPAMENTOUSADO").ToString
                NOMEMARCACAOFUNCIONARIO = linha.Item("NOME").ToString
                CrachaUsado = linha.Item("CRACHA").ToString
                GIROUCATRACA = linha.Item("GIROUCATRACA").ToString
                DataMarcacao = linha.Item("FORMATODATA").ToString
                HORA = linha.Item("HORA").ToString
                FUNCIONARIO = linha.Item("FUNCIONARIO").ToString
                VISITANTES = linha.Item("VISITANTES").ToString
                ENTRADASAIDA = linha.Item("ENTRADASAIDA").ToString


                ' Order matters: both calls use the fields just copied. BuscaMarcacoes sets
                ' confirma, which gates the insert, so a name already saved for that date is not
                ' saved again by later records.
                BuscaEmpresa()
                BuscaMarcacoes()
                If confirma = 0 Then SalvaBaseTEMP()

            End If

        Next linha

    End Sub

    ''' <summary>
    ''' Looks up the employee whose CRACHA or CODPROXIMIDADE equals the badge, and stores the code,
    ''' company and sector in shared variables for the caller.
    ''' </summary>
    Private Sub BuscaFuncionario()

        Dim stringexconexao As String
        stringexconexao = funcoes.RetornaStrConexao()
        Dim aplicavel As OleDbConnection
        aplicavel = New OleDbConnection(stringexconexao) 'passando como parametro, a stringexconexao
        aplicavel.Open()

        Dim Jorge As New DataSet
        Dim objDA As New OleDbDataAdapter
        With objDA
            .TableMappings.Add("Table", "CAD_FUNCIONARIOS")
        End With

        Dim sqlsBusca As String
        Dim cmd As OleDbCommand


        ' The badge must equal CRACHA or CODPROXIMIDADE exactly.
        ' Single quotes are doubled so the value stays a literal.
        sqlsBusca = "Select * from CAD_FUNCIONARIOS where CRACHA = '" & Replace(CrachaCadastrado, "'", "''") & "' or CODPROXIMIDADE = '" & Replace(CrachaCadastrado, "'", "''") & "'"
        cmd = New OleDbCommand(sqlsBusca, aplicavel)

        cmd.CommandType = System.Data.CommandType.Text

        objDA.SelectCommand = cmd

        objDA.Fill(Jorge)
        objDA.Dispose()


        objDA = Nothing
        Jorge.AcceptChanges()
        Dim dtJorge As DataTable
        dtJorge = Jorge.Tables(0)
        Jorge.Dispose()

        aplicavel.Close()

        Dim linha As DataRow

        ' These are cleared first so that a badge with no matching employee leaves empty values
        ' instead of those from the previous record.
        CodigoFuncionario = ""
        EmpresaFuncionario = ""
        Setor = ""

        ' If several employees match the badge, the values from the last row returned are kept.
        For Each linha In dtJorge.Rows

            CodigoFuncionario = linha.Item("CODIGO").ToString
            EmpresaFuncionario = linha.Item("EMPRESA").ToString
            Setor = linha.Item("SETOR").ToString

        Next linha

    End Sub

    ''' <summary>
    ''' Loads the company name, CNPJ, address and state for the code held in Empresa.
    ''' </summary>
    Private Sub BuscaEmpresa()

        Dim stringexconexao As String
        stringexconexao = funcoes.RetornaStrConexao()
        Dim aplicavel As OleDbConnection
        aplicavel = New OleDbConnection(stringexconexao) 'passando como parametro, a stringexconexao
        aplicavel.Open()

        Dim Jorge As New DataSet
        Dim objDA As New OleDbDataAdapter
        With objDA
            .TableMappings.Add("Table", "CAD_EMPRESAS")
        End With

        Dim sqlsBusca As String
        Dim cmd As OleDbCommand


        sqlsBusca = "Select * from CAD_EMPRESAS where CODEMPRESA = '" & Replace(Empresa, "'", "''") & "'"
        cmd = New OleDbCommand(sqlsBusca, aplicavel)

        cmd.CommandType = System.Data.CommandType.Text

        objDA.SelectCommand = cmd

        objDA.Fill(Jorge)
        objDA.Dispose()


        objDA = Nothing
        Jorge.AcceptChanges()
        Dim dtJorge As DataTable
        dtJorge = Jorge.Tables(0)
        Jorge.Dispose()

        aplicavel.Close()

        Dim linha As DataRow

        ' Nothing is reset before this loop, so when no company matches, NomeEmpresa, CNPJ,
        ' ENDERECO and UF keep the values left by an earlier call.
        For Each linha In dtJorge.Rows

            NomeEmpresa = linha.Item("RAZAO").ToString
            CNPJ = linha.Item("CNPJ").ToString
            ENDERECO = linha.Item("ENDERECO").ToString
            UF = linha.Item("UF").ToString

        Next linha

    End Sub


    ''' <summary>
    ''' Inserts one report row for the current record only when its date is inside the picker range,
    ''' its sector is inside the sector range and it is an "Entrada".
    ''' </summary>
    Private Sub SalvaBaseTEMP()

        If CDate(dtpDataIni.Text) <= CDate(DataMarcacao) And _
            CDate(dtpDataFim.Text) >= CDate(DataMarcacao) Then


            ' The lower bound is padded here, while the upper bound uses the text box as it
            ' stands, which its LostFocus handler pads to six digits. For example, Setor "000050"
            ' passes for the range "000010" to "000100".
            If Setor >= Format(Val(Me.txtSetorIni.Text), "000000") And _
                Setor <= txtSetorFim.Text Then

                If ENTRADASAIDA = "Entrada" Then

                    Dim cmd As String

                    cmd = ""
                    cmd = cmd & " INSERT INTO RELATORIO_REFEITORIO (NOME,"
                    cmd = cmd & " MARCACAO,"
                    cmd = cmd & " DATA ,"
                    cmd = cmd & " HORA,"
                    cmd = cmd & " EMPRESA,"
                    cmd = cmd & " CNPJ,"
                    cmd = cmd & " ENDERECO,"
                    cmd = cmd & " VERSAO)"
                    cmd = cmd & " VALUES ('" & Replace(NOMEMARCACAOFUNCIONARIO, "'", "''") & "',"
                    ' ENTRADASAIDA is written without doubling quotes; the check above guarantees
                    ' that it is "Entrada".
                    cmd = cmd & " '" & ENTRADASAIDA & "',"
                    ' This uses the same dd/MM/yyyy format as the lookup in BuscaMarcacoes, so
                    ' later duplicate checks match this row by DATA.
                    cmd = cmd & " '" & Format(CDate(DataMarcacao), "dd/MM/yyyy") & "',"
                    cmd = cmd & " '" & Replace(HORA, "'", "''") & "',"
                    ' The company column joins the code and the name, e.g. code "12" and name "X"
                    ' give "12 - X".
                    cmd = cmd & " '" & Replace(Empresa, "'", "''") & " - " & Replace(NomeEmpresa, "'", "''") & "',"
                    cmd = cmd & " '" & Replace(CNPJ, "'", "''") & "',"
                    cmd = cmd & " '" & Replace(ENDERECO, "'", "''") & ", " & Replace(UF, "'", "''") & "',"
                    ' VERSAO records the program version built from its three parts.
                    cmd = cmd & " 'WelbeRa V." & strMajorVersion & "." & strMinorVersion & "." & strRevisionVersion & "') "

                    ExecutarComando(cmd)
                End If

            End If


        End If

    End Sub

    Private Sub txtdataini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Copies the start date into the end date.
        dtpDataFim.Text = CDate(dtpDataIni.Text)

    End Sub



    ''' <summary>
    ''' Checks whether the reports database already has a row with the current record's date and
    ''' name. confirma ends as 1 if at least one row exists and 0 otherwise.
    ''' </summary>
    Private Sub BuscaMarcacoes()



        Dim stringexconexao As String
        ' This connects to a separate reports database with a user and password read from ArqIni,
        ' not through funcoes.RetornaStrConexao.
        stringexconexao = "Provider=ZStyle IBOLE Provider;Data Source=C:\Torrazo\WELBERA\BD\Relatorios.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)
        Dim aplicavel As OleDbConnection
        aplicavel = New OleDbConnection(stringexconexao) 'passando como parametro, a stringexconexao
        aplicavel.Open()

        Dim Jorge As New DataSet
        Dim objDA As New OleDbDataAdapter
        With objDA
            .TableMappings.Add("Table", "RELATORIO_REFEITORIO")
        End With

        Dim sqlsBusca As String
        Dim cmd As OleDbCommand


        sqlsBusca = "Select * from RELATORIO_REFEITORIO where DATA = '" & Format(CDate(DataMarcacao), "dd/MM/yyyy") & "' and NOME = '" & Replace(NOMEMARCACAOFUNCIONARIO, "'", "''") & "'"
        cmd = New OleDbCommand(sqlsBusca, aplicavel)

        cmd.CommandType = System.Data.CommandType.Text

        objDA.SelectCommand = cmd

        objDA.Fill(Jorge)
        objDA.Dispose()


        objDA = Nothing
        Jorge.AcceptChanges()
        Dim dtJorge As DataTable
        dtJorge = Jorge.Tables(0)
        Jorge.Dispose()

        aplicavel.Close()

        confirma = 0

        Dim linha As DataRow

        For Each linha In dtJorge.Rows

            confirma = 1

        Next linha

    End Sub


    Private Sub ChamaRelatoriodepresenca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On load, only the end date is set, to today's date.
        dtpDataFim.Text = Today.ToShortDateString
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Private Sub btn_close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub btn_gerar_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles btnGerar.LinkClicked
        ' FecharBanco and GeraBDTemp run before any validation. LimpaBDTemp at the end runs on
        ' every path, including when a message box rejects the input.
        FecharBanco()
        GeraBDTemp()

        If IsDate(CDate(dtpDataIni.Text)) And IsDate(CDate(dtpDataFim.Text)) Then
            If txtCodigoIni.Text <> "" And txtCodigoFim.Text <> "" And dtpDataIni.Text <> "" And dtpDataFim.Text <> "" Then

                ' These are text comparisons and follow numeric order only when both sides have
                ' the same width, which the LostFocus padding provides; unpadded, "9" would sort
                ' after "10".
                If txtCodigoIni.Text <= txtCodigoFim.Text Then
                    If CDate(dtpDataIni.Text) <= CDate(dtpDataFim.Text) Then
                        If txtSetorIni.Text <= txtSetorFim.Text And txtSetorIni.Text <> "" And txtSetorFim.Text <> "" Then

                            ' The report is shown modally, so this form is disposed only after the
                            ' report closes.
                            RelatorioRefeitorio.ShowDialog()
                            Me.Dispose()
                        Else
                            MsgBox("O setor inicial não pode ser maior que o final, e não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                        End If


                    Else
                        MsgBox("A data inicial não pode ser maior que a final, e não pode estar em branco.", MsgBoxStyle.Information, "Atenção")
                    End If


                Else
                    MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                End If

            Else
                MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
            End If


        End If

        LimpaBDTemp()
    End Sub

    Private Sub btn_cancelar_LinkClicked(ByVal sender As Object, ByVal e As EventArgs) Handles btCancelar.LinkClicked
        Me.Close()
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    '----------------------------------------MOVIMENTA FORMULARIO-----------------------------------
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        ' Detaching after the call means each mouse-down produces at most one moverForm call,
        ' until the next mouse-down attaches the handler again.
        RemoveHandler hdKRelRefeitorio.MouseMove, AddressOf arrastaFormulario
    End Sub
    Private Sub hdKRelRefeitorio_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdKRelRefeitorio.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removing before adding keeps at most one handler attached, even after repeated
            ' presses.
            RemoveHandler hdKRelRefeitorio.MouseMove, AddressOf arrastaFormulario
            AddHandler hdKRelRefeitorio.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub

    '---------------------------------------------------------------------------------------------------
End Class
