' Builds the daily presence report from turnstile marks in the EQUIPAMENTO table, filtered by the
' date, employee-code and sector ranges entered on the form, and shows it in the RelatorioPresanca
' dialog. Each generate handler resets the report tables, checks the inputs in a fixed order and
' then calls Geracamposrelatorio. For each mark, that method calls BuscaFuncionario, BuscaEmpresa,
' BuscaMarcacoes and SalvaBaseTEMP in that order. These helpers pass data through variables held
' outside the methods, such as CodigoFuncionario, Setor, DataMarcacao and confirma, so each must
' run after the one that fills what it reads.
Imports System.Data.OleDb

Public Class ChamaRelatoriodepresenca

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()

    End Sub

    Private Sub txtcodigoini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIni.LostFocus
        ' Val keeps only the leading number, so "123" becomes "00000123" and "abc" becomes
        ' "00000000". Padding to a fixed width makes text comparison follow numeric order: "9"
        ' sorts after "10", but "00000009" sorts before "00000010". The range checks in the
        ' generate handlers and Geracamposrelatorio compare these values as strings.
        txtCodigoIni.Text = Format(Val(txtCodigoIni.Text), "00000000")

    End Sub

    Private Sub txtcodigofinal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoFim.LostFocus
        txtCodigoFim.Text = Format(Val(txtCodigoFim.Text), "00000000")

    End Sub

    Private Sub txtsetorini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetorIni.LostFocus
        ' Sectors are padded to six digits, the width SalvaBaseTEMP uses when it compares the
        ' employee's Setor against the lower bound.
        txtSetorIni.Text = Format(Val(txtSetorIni.Text), "000000")


    End Sub

    Private Sub txtsetorFim_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetorFim.LostFocus
        txtSetorFim.Text = Format(Val(txtSetorFim.Text), "000000")

    End Sub


    ''' <summary>
    ''' Resets the report tables, then checks the inputs in nested order: dates, non-empty codes,
    ''' code range, date range, sector range. The first failing check picks the message shown. On
    ''' success it fills the report, shows it and disposes the form. The cleanup block after the If
    ''' runs in every case.
    ''' </summary>
    Private Sub btn_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        FecharBanco()
        CriaTabela()
        FecharBanco()
        GeraRelatorio()


        If IsDate(CType(dtpDataIni.Text, DateTime)) And IsDate(CType(txtDataFim.Text, DateTime)) Then

            If txtCodigoIni.Text <> "" And txtCodigoFim.Text <> "" And CType(dtpDataIni.Text, DateTime) <> CType("", DateTime) And CType(txtDataFim.Text, DateTime) <> CType("", DateTime) Then

                ' This is a string comparison, correct as a numeric range only because the
                ' LostFocus handlers have padded both boxes to the same width.
                If txtCodigoIni.Text <= txtCodigoFim.Text Then

                    If (CType(dtpDataIni.Text, DateTime) <= CType(txtDataFim.Text, DateTime)) Then

                        If (txtSetorIni.Text <= txtSetorFim.Text) And txtSetorIni.Text <> "" And txtSetorFim.Text <> "" Then

                            'Chama o procedimento que vai gerar os dados na tabela do firBird
                            Geracamposrelatorio()

                            ' ShowDialog blocks until the report window is closed. Dispose does
                            ' not leave the method, so the cleanup below still runs afterwards.
                            RelatorioPresanca.ShowDialog()


                            Me.Dispose()

                        Else
                            MsgBox("O campo setor foi digitado incorretamente.")
                        End If
                    Else
                        MsgBox("A data inicial não pode ser maior que a final, e não pode estar em branco.")
                    End If
                Else
                    MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
                End If
            Else
                MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
            End If
        Else
            MsgBox("Data inválida. Por favor, adicione uma data válida.")
        End If

        AbrirBanco()
        Dim strComand As String = ""
        Try
            'Apaga o banco de dados temporario
            'apaga da base de dados
            If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb") <> "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                GeraRelatorio()

                'Apaga todas as tabelas para deixar limpo para a nova consulta
                strComand = ""
                ' Empties each report table in turn so the next run starts with no rows left over
                ' from an earlier query.
                strComand = "Delete From RELATORIO_MONITORAMENTO"
                ExecutarComando(strComand)

                strComand = ""
                strComand = "Delete From RELATORIO_PRESENCA"
                ExecutarComando(strComand)

                strComand = ""
                strComand = "Delete From RELATORIO_FUNCIONARIOS"
                ExecutarComando(strComand)

                strComand = ""
                strComand = "Delete From RELATORIO_EQUIPAMENTOS"
                ExecutarComando(strComand)


                strComand = ""
                strComand = "Delete From RELATORIO_VISITANTE"
                ExecutarComando(strComand)


                strComand = ""
                strComand = "Delete From RELATORIO_CRACHAS_USADO"
                ExecutarComando(strComand)

                strComand = ""
                strComand = "Delete From RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(strComand)

                strComand = ""
                strComand = "Delete From RELATORIO_REFEITORIO"
                ExecutarComando(strComand)
            End If


        Catch ex As Exception
            ' If Dir, Kill or any step above raises an exception, the same recreate-and-empty
            ' sequence runs here instead, so the tables are still left empty.
            FecharBanco()
            CriaTabela()
            GeraRelatorio()

            'Apaga todas as tabelas para deixar limpo para a nova consulta
            strComand = ""
            strComand = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(strComand)


            strComand = ""
            strComand = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(strComand)


            strComand = ""
            strComand = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_REFEITORIO"
            ExecutarComando(strComand)
        End Try






    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal; for example, abc'd
    ''' becomes abc''d. Every text value spliced into the queries below passes through here, except
    ''' the formatted dates.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Reads the marks in the chosen date range and runs the per-row lookup, duplicate check and
    ''' insert chain. Rows whose employee code falls outside the code range are skipped before any
    ''' lookup other than BuscaFuncionario.
    ''' </summary>
    Private Sub Geracamposrelatorio()
        Dim Mycn As OleDb.OleDbConnection
        Dim myCMD As OleDb.OleDbCommand
        Dim mydacc As OleDb.OleDbDataAdapter
        Dim myst As String
        Dim mySqlstring As String
        Dim DS As DataSet
        Dim DT As DataTable
        Dim DR As DataRow


        myst = RetornaStrConexao()


        'Create new connection
        Mycn = New OleDb.OleDbConnection(myst)
        Mycn.Open()

        'Create new dataset
        DS = New DataSet

        'Create new data adapter
        mydacc = New OleDb.OleDbDataAdapter

        'Fill dataset
        With mydacc
            ' Maps the adapter's default "Table" result to the name EQUIPAMENTO.
            .TableMappings.Add("Table", "EQUIPAMENTO")
            ' The two check boxes choose the sort order: name then time, or time only. Both
            ' queries fill the same dataset table, so if both are checked, the second Fill adds
            ' its rows to the first's. DS.Tables(0) below needs at least one box checked;
            ' otherwise no Fill runs and the dataset has no table.
            If checkAlfabetica.Checked = True Then
                'Create new Command
                mySqlstring = "Select * from EQUIPAMENTO where FORMATODATA >= '" & Format(CType(dtpDataIni.Text, Date), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CType(txtDataFim.Text, Date), "MM/dd/yyyy") & "' order by Nome,HORA "
                myCMD = New OleDb.OleDbCommand(mySqlstring, Mycn)
                myCMD.CommandType = CommandType.Text

                'Assign the command to the Data Adapter
                .SelectCommand = myCMD

                'make the data adapter populate the dataset
                .Fill(DS)

            End If

            If CheckHorario.Checked = True Then
                'Create new Command
                mySqlstring = "Select * from EQUIPAMENTO where FORMATODATA >= '" & Format(CType(dtpDataIni.Text, Date), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CType(txtDataFim.Text, Date), "MM/dd/yyyy") & "' order by HORA "
                myCMD = New OleDb.OleDbCommand(mySqlstring, Mycn)
                myCMD.CommandType = CommandType.Text

                'Assign the command to the Data Adapter
                .SelectCommand = myCMD

                'make the data adapter populate the dataset
                .Fill(DS)

            End If

            .Dispose()
            myCMD = Nothing


        End With


        DS.AcceptChanges()
        DT = DS.Tables(0)
        DS.Dispose()
        Mycn.Close()

        'Inseri uma progress bar para verificar o andamento
        ExecultaPesquisaFireBird("Select count(*) as temp from EQUIPAMENTO where FORMATODATA >= '" & Format(CType(dtpDataIni.Text, Date), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CType(txtDataFim.Text, Date), "MM/dd/yyyy") & "'")
        If Module1.DR.Read = True Then
            ProgressBar1.Maximum = Module1.DR("temp")
        End If
        ' DoEvents lets the form repaint the progress bar and respond to input during a long loop.
        For Each DR In DT.Rows

            Application.DoEvents()
            CrachaCadastrado = DR("CRACHA").ToString
            ' Cleared before each lookup so a badge with no employee match cannot inherit the code
            ' from the previous row.
            CodigoFuncionario = ""

            BuscaFuncionario()

            ' Both bounds are padded to eight digits, the width the LostFocus handlers give the
            ' code boxes. CodigoFuncionario is empty (so the row is skipped) if
            ' BuscaFuncionario matched nothing for this badge.
            If (CodigoFuncionario >= Format(Val(txtCodigoIni.Text), "00000000")) And (CodigoFuncionario <= Format(Val(txtCodigoFim.Text), "00000000")) Then


                ' Copies the mark into the shared variables that BuscaMarcacoes and SalvaBaseTEMP
                ' read.
                EQUIPAMENTOUSADO = DR("EQUIPAMENTOUSADO").ToString
                NOMEMARCACAOFUNCIONARIO = DR("NOME").ToString
                CrachaUsado = DR("CRACHA").ToString
                GIROUCATRACA = DR("GIROUCATRACA").ToString
                DataMarcacao = DR("FORMATODATA").ToString
                HORA = DR("HORA").ToString
                FUNCIONARIO = DR("FUNCIONARIO").ToString
                VISITANTES = DR("VISITANTES").ToString
                ENTRADASAIDA = DR("ENTRADASAIDA").ToString

                BuscaEmpresa()

                BuscaMarcacoes()
                ' BuscaMarcacoes sets confirma to 0 only when no RELATORIO_PRESENCA row exists for
                ' this date and name. Only then is the mark passed on to SalvaBaseTEMP, so the
                ' first qualifying mark in the query's sort order is the one kept.
                If confirma = 0 Then

                    SalvaBaseTEMP()
                End If


                ProgressBar1.Value = ProgressBar1.Value + 1

            End If


        Next

    End Sub
    ''' <summary>
    ''' The shared connection is closed first because ADO.NET refuses a ConnectionString change on
    ''' an open connection. The reader is stored in DR and left open for the caller, which reads it
    ''' through Module1.DR.
    ''' </summary>
    Private Sub ExecultaPesquisaFireBird(ByVal Pesquisa As String)


        Conexao.Close()
        Conexao.ConnectionString = RetornaStrConexao()

        Comando.Connection = Conexao
        Comando.CommandText = Pesquisa
        Conexao.Open()
        DR = Comando.ExecuteReader()

    End Sub
    ''' <summary>
    ''' Finds the employee whose CRACHA or CODPROXIMIDADE contains the badge text anywhere; for
    ''' example, badge 12 also matches 123 and 4512. If several rows match, the loop leaves the
    ''' values of the last one. If none match, CodigoFuncionario keeps the empty value set by the
    ''' caller, and EmpresaFuncionario and Setor keep their previous values.
    ''' </summary>
    Private Sub BuscaFuncionario()

        Dim mycn As OleDb.OleDbConnection
        Dim mycmd As OleDb.OleDbCommand
        Dim mydac As OleDb.OleDbDataAdapter
        Dim myst As String
        Dim mySqlstring As String
        Dim ds As DataSet
        Dim dt As DataTable
        Dim dr As DataRow


        myst = RetornaStrConexao()
        mycn = New OleDb.OleDbConnection(myst)
        mycn.Open()
        ds = New DataSet
        mydac = New OleDb.OleDbDataAdapter
        With mydac
            .TableMappings.Add("Table", "CAD_FUNCIONARIOS")
            mySqlstring = "Select * from CAD_FUNCIONARIOS where CRACHA like '%" & EscapaSql(CrachaCadastrado) & "%' or CODPROXIMIDADE like '%" & EscapaSql(CrachaCadastrado) & "%'"
            mycmd = New OleDb.OleDbCommand(mySqlstring, mycn)
            mycmd.CommandType = CommandType.Text
            .SelectCommand = mycmd
            .Fill(ds)
            .Dispose()
            mycmd = Nothing
        End With
        ds.AcceptChanges()
        dt = ds.Tables(0)
        ds.Dispose()
        mycn.Close()

        For Each dr In dt.Rows

            CodigoFuncionario = dr("CODIGO").ToString
            EmpresaFuncionario = dr("EMPRESA").ToString
            Setor = dr("SETOR").ToString

        Next

    End Sub
    ''' <summary>
    ''' Looks up the company whose CODEMPRESA equals Empresa and sets NomeEmpresa, CNPJ, ENDERECO
    ''' and UF. With several matches the last row wins. With none, the previous values stay.
    ''' </summary>
    Private Sub BuscaEmpresa()

        Dim mycn As OleDb.OleDbConnection
        Dim mycmd As OleDb.OleDbCommand
        Dim mydac As OleDb.OleDbDataAdapter
        Dim myst As String
        Dim mySqlstring As String
        Dim ds As DataSet
        Dim dt As DataTable
        Dim dr As DataRow


        myst = RetornaStrConexao()
        mycn = New OleDb.OleDbConnection(myst)
        mycn.Open()
        ds = New DataSet
        mydac = New OleDb.OleDbDataAdapter
        With mydac
            .TableMappings.Add("Table", "CAD_EMPRESAS")
            'Create new Command
            mySqlstring = "Select * from CAD_EMPRESAS where CODEMPRESA = '" & EscapaSql(Empresa) & "'"
            mycmd = New OleDb.OleDbCommand(mySqlstring, mycn)
            mycmd.CommandType = CommandType.Text

            'Assign the command to the Data Adapter
            .SelectCommand = mycmd

            'make the data adapter populate the dataset
            .Fill(ds)

            .Dispose()
            mycmd = Nothing
        End With
        ds.AcceptChanges()
        dt = ds.Tables(0)
        ds.Dispose()
        mycn.Close()

        For Each dr In dt.Rows

            NomeEmpresa = dr("RAZAO").ToString

            CNPJ = dr("CNPJ").ToString

            ENDERECO = dr("ENDERECO").ToString

            UF = dr("UF").ToString

        Next

    End Sub
    ''' <summary>
    ''' Inserts one RELATORIO_PRESENCA row for the current mark, but only when its date is inside
    ''' the range, its sector is inside the sector range, and it is an entry rather than an exit.
    ''' </summary>
    Private Sub SalvaBaseTEMP()
        'Verifica se a Data atende ao critério de pesquisa
        If CType(dtpDataIni.Text, DateTime) <= CType(DataMarcacao, DateTime) And CType(txtDataFim.Text, DateTime) >= CType(DataMarcacao, DateTime) Then

            'Verifica se o Setor atende ao critério de pesquisa
            If Not Setor < Format(Val(txtSetorIni.Text), "000000") Then

                ' The upper bound is the box text as it stands, already padded by
                ' txtsetorFim_LostFocus when the box lost focus.
                If Not Setor > txtSetorFim.Text Then

                    'Verifica se a Marcação é uma entrada
                    If ENTRADASAIDA = "Entrada" Then

                        Dim strComand As String

                        strComand = ""
                        strComand = strComand & " INSERT INTO RELATORIO_PRESENCA("
                        strComand = strComand & "NOME,"
                        strComand = strComand & " MARCACAO,"
                        strComand = strComand & " DATA ,"
                        strComand = strComand & " HORA,"
                        strComand = strComand & " EMPRESA,"
                        strComand = strComand & " CNPJ,"
                        strComand = strComand & " ENDERECO,"
                        strComand = strComand & " VERSAO)"
                        strComand = strComand & " VALUES ('" & EscapaSql(NOMEMARCACAOFUNCIONARIO) & "',"
                        strComand = strComand & " '" & EscapaSql(ENTRADASAIDA) & "',"
                        ' The date is stored as dd/MM/yyyy, the same format BuscaMarcacoes queries
                        ' with. The duplicate check only finds earlier rows if both formats agree.
                        strComand = strComand & " '" & Format(CType(DataMarcacao, DateTime), "dd/MM/yyyy") & "',"
                        strComand = strComand & " '" & EscapaSql(HORA) & "',"
                        ' EMPRESA combines code and name as "code - name", and ENDERECO combines
                        ' address and state as "address, UF".
                        strComand = strComand & " '" & EscapaSql(Empresa) & " - " & EscapaSql(NomeEmpresa) & "',"
                        strComand = strComand & " '" & EscapaSql(CNPJ) & "',"
                        strComand = strComand & " '" & EscapaSql(ENDERECO) & ", " & EscapaSql(UF) & "',"
                        ' VERSAO records the program version as "WelbeRa V.major.minor.revision"
                        ' from the three version variables.
                        strComand = strComand & " 'WelbeRa V." & strMajorVersion & "." & strMinorVersion & "." & strRevisionVersion & "') "


                        ExecutarComando(strComand)

                    End If

                End If

            End If

        End If

    End Sub

    Private Sub txtdataini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)


        ' Copies the start date into the end date, so the default is a single-day range.
        txtDataFim.Text = CType(dtpDataIni.Text, DateTime)

    End Sub

    ''' <summary>
    ''' Sets confirma to "1" if RELATORIO_PRESENCA already holds a row for the current mark's date
    ''' and name, and to "0" otherwise. Geracamposrelatorio compares it with 0 and relies on VB
    ''' converting the string.
    ''' </summary>
    Private Sub BuscaMarcacoes()

        Dim mycn As OleDb.OleDbConnection
        Dim mycmd As OleDb.OleDbCommand
        Dim mydac As OleDb.OleDbDataAdapter
        Dim myst As String
        Dim mySqlstring As String
        Dim ds As DataSet
        Dim dt As DataTable
        Dim dr As DataRow

        myst = RetornaStrConexao()

        ' Connects directly to the Relatorios.fdb file, the same file the cleanup blocks delete.
        ' The user name and password come from the ArqIni entries at LinhaIni.Usuario and
        ' LinhaIni.Senha.
        myst = "Provider=ZStyle IBOLE Provider;Data Source=C:\Torrazo\WELBERA\BD\Relatorios.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)

        mycn = New OleDb.OleDbConnection(myst)
        mycn.Open()

        ds = New DataSet
        mydac = New OleDb.OleDbDataAdapter
        With mydac
            .TableMappings.Add("Table", "RELATORIO_PRESENCA")
            'Create new Command
            mySqlstring = "Select * from RELATORIO_PRESENCA where DATA = '" & Format(CDate(DataMarcacao), "dd/MM/yyyy") & "' and NOME = '" & EscapaSql(NOMEMARCACAOFUNCIONARIO) & " '"
            mycmd = New OleDb.OleDbCommand(mySqlstring, mycn)
            mycmd.CommandType = CommandType.Text

            'Assign the command to the Data Adapter
            .SelectCommand = mycmd

            'make the data adapter populate the dataset
            .Fill(ds)

            .Dispose()
            mycmd = Nothing
        End With
        ds.AcceptChanges()
        dt = ds.Tables(0)
        ds.Dispose()
        mycn.Close()

        ' Reset before the loop so that an empty result leaves "0". The loop only records whether
        ' at least one row came back.
        confirma = CStr(0)

        For Each dr In dt.Rows

            confirma = CStr(1)

        Next
    End Sub


    Private Sub ChamaRelatoriodepresenca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Defaults the end date to today's date, in the short format of the current culture.
        txtDataFim.Text = Today.ToShortDateString
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Follows the same steps as btn_gerar_Click, but checks the raw date text with IsDate in the
    ''' second condition. Its no-file branch empties seven tables, while its Catch block also
    ''' empties RELATORIO_REFEITORIO.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FecharBanco()
        CriaTabela()
        FecharBanco()
        GeraRelatorio()


        If IsDate(CType(dtpDataIni.Text, DateTime)) And IsDate(CType(txtDataFim.Text, DateTime)) Then

            If txtCodigoIni.Text <> "" And txtCodigoFim.Text <> "" And IsDate(dtpDataIni.Text) And IsDate(txtDataFim.Text) Then

                If txtCodigoIni.Text <= txtCodigoFim.Text Then

                    If (CType(dtpDataIni.Text, DateTime) <= CType(txtDataFim.Text, DateTime)) Then

                        If (txtSetorIni.Text <= txtSetorFim.Text) And txtSetorIni.Text <> "" And txtSetorFim.Text <> "" Then

                            'Chama o procedimento que vai gerar os dados na tabela do firBird
                            Geracamposrelatorio()

                            RelatorioPresanca.ShowDialog()


                            Me.Dispose()

                        Else
                            MsgBox("O campo setor foi digitado incorretamente.")
                        End If
                    Else
                        MsgBox("A data inicial não pode ser maior que a final, e não pode estar em branco.")
                    End If
                Else
                    MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
                End If
            Else
                MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
            End If
        Else
            MsgBox("Data inválida. Por favor, adicione uma data válida.")
        End If

        AbrirBanco()
        Dim strComand As String = ""
        Try
            'Apaga o banco de dados temporario
            'apaga da base de dados
            If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb") <> "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                GeraRelatorio()

                'Apaga todas as tabelas para deixar limpo para a nova consulta
                strComand = ""
                strComand = "Delete From RELATORIO_MONITORAMENTO"
                ExecutarComando(strComand)

                strComand = ""
                strComand = "Delete From RELATORIO_PRESENCA"
                ExecutarComando(strComand)

                strComand = ""
                strComand = "Delete From RELATORIO_FUNCIONARIOS"
                ExecutarComando(strComand)

                strComand = ""
                strComand = "Delete From RELATORIO_EQUIPAMENTOS"
                ExecutarComando(strComand)


                strComand = ""
                strComand = "Delete From RELATORIO_VISITANTE"
                ExecutarComando(strComand)


                strComand = ""
                strComand = "Delete From RELATORIO_CRACHAS_USADO"
                ExecutarComando(strComand)

                strComand = ""
                strComand = "Delete From RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(strComand)
            End If


        Catch ex As Exception
            FecharBanco()
            CriaTabela()
            GeraRelatorio()

            'Apaga todas as tabelas para deixar limpo para a nova consulta
            strComand = ""
            strComand = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(strComand)


            strComand = ""
            strComand = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(strComand)


            strComand = ""
            strComand = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(strComand)

            strComand = ""
            strComand = "Delete From RELATORIO_REFEITORIO"
            ExecutarComando(strComand)
        End Try
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Generate handler attached to btnGerar. It forces a single-day report, prepares the tables
    ''' with GeraBDTemp, runs the same validation chain and always finishes with LimpaBDTemp.
    ''' </summary>
    Private Sub KryptonLinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerar.LinkClicked

        ' With the end date set equal to the start date, the date-range check below passes
        ' whenever the date parses.
        txtDataFim.Text = dtpDataIni.Text

        FecharBanco()
        GeraBDTemp()
        FecharBanco()
        GeraRelatorio()


        If IsDate(CType(dtpDataIni.Text, DateTime)) And IsDate(CType(txtDataFim.Text, DateTime)) Then

            If txtCodigoIni.Text <> "" And txtCodigoFim.Text <> "" And IsDate(dtpDataIni.Text) And IsDate(txtDataFim.Text) Then

                If txtCodigoIni.Text <= txtCodigoFim.Text Then

                    If (CType(dtpDataIni.Text, DateTime) <= CType(txtDataFim.Text, DateTime)) Then

                        If (txtSetorIni.Text <= txtSetorFim.Text) And txtSetorIni.Text <> "" And txtSetorFim.Text <> "" Then

                            'Chama o procedimento que vai gerar os dados na tabela do firBird
                            Geracamposrelatorio()

                            RelatorioPresanca.ShowDialog()


                            Me.Dispose()

                        Else
                            MsgBox("O campo setor foi digitado incorretamente.")
                        End If
                    Else
                        MsgBox("A data inicial não pode ser maior que a final, e não pode estar em branco.")
                    End If
                Else
                    MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
                End If
            Else
                MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
            End If
        Else
            MsgBox("Data inválida. Por favor, adicione uma data válida")
        End If

        ' Runs whether validation passed or failed, and also after the form has been disposed on
        ' the success path.
        LimpaBDTemp()
    End Sub

    Private Sub btn_cancelar_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.LinkClicked
        Me.Close()
    End Sub


    ''' <summary>
    ''' Runs on MouseMove with the left button down and moves the form with moverForm. It then
    ''' detaches itself, so it handles only one move per button press.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkRelPresencaDiaria.MouseMove, AddressOf arrastaFormulario
    End Sub
    Private Sub hdkRelPresencaDiaria_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkRelPresencaDiaria.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Removing before adding keeps at most one copy of the handler attached. RemoveHandler
            ' does nothing if the handler is not attached.
            RemoveHandler hdkRelPresencaDiaria.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkRelPresencaDiaria.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
