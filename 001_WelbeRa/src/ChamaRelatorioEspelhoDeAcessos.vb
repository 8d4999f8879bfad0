' Builds the data behind a per-employee access report: the form takes code, sector and date
' ranges, checks them, fills temporary tables and then opens a report dialog. Generation first
' loads company details into shared fields. It then walks an employee reader (DR on Conexao) and,
' for each employee, a nested markings reader (DR2 on Conexao2). For each employee it writes one
' employee row, one MARCACOES row for each change of date, and each marking into a numbered MARC
' column. Shared fields such as ContadorFunc, UltimaData and the ...Relatorio values carry state
' between these steps, so SalvaFunc has to run before SalvaBaseTEMP for each marking. Around
' generation, the handlers delete a fixed report database file or, when it is absent or cannot be
' deleted, recreate tables and empty the RELATORIO_ tables.
Imports System.Data.OleDb

Public Class ChamaRelatorioEspelhoDeAcessos
    ''' <summary>
    ''' Holds the date of the last day row that SalvaFunc inserted. Geracamposrelatorio clears it
    ''' for each employee, so that employee's first marking always starts a new day row.
    ''' </summary>
    Public UltimaData As String
    Private Teste24 As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Tables are recreated and the report is prepared before any input is checked, so these
        ' steps run even when validation later fails.
        FecharBanco()
        'Retiro o Arquivo Temporario
        CriaTabela()
        FecharBanco()
        'Gero o arquivo Temporário

        GeraRelatorio() 'Crio o Arquivo para gerar o relatório
        ' Once the date check passes, the nested Ifs show only the first rule that fails. The
        ' order is blanks, then code order, then date order, then sector order.
        If IsDate(CDate(Me.dtpDataIni.Text)) = True And _
           IsDate(CDate(Me.dtpDataFim.Text)) = True Then
            If Not Me.txtCodigoIni.Text = "" And Not _
               Me.txtCodigoFim.Text = "" And Not _
               Me.dtpDataIni.Text = "" And Not _
               Me.dtpDataFim.Text = "" Then
                ' Codes are compared as strings. This matches numeric order only because the
                ' LostFocus handlers pad them to eight digits: "00000005" < "00000012", while
                ' unpadded "5" > "12".
                If Me.txtCodigoIni.Text <= Me.txtCodigoFim.Text Then
                    If CDate(Me.dtpDataIni.Text) <= CDate(Me.dtpDataFim.Text) Then
                        ' The sector range is also a string comparison on six-digit padded text.
                        ' Blank sectors are rejected here rather than in the earlier blank check.
                        If Me.txtSetorIni.Text <= Me.txtSetorFim.Text And Not Me.txtSetorIni.Text = "" And Not Me.txtSetorFim.Text = "" Then
                            ' The tables are filled before the dialog opens, so the report reads
                            ' fresh rows.
                            Geracamposrelatorio()
                            RelatorioMonitoramento.ShowDialog()
                            Dispose()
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
        ' Runs whatever the validation outcome. Dir returns a non-empty name only when the report
        ' file exists; in that case it is deleted, otherwise the tables are rebuilt and all seven
        ' report tables are emptied.
        AbrirBanco()
        Try
            If Not Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb", FileAttribute.Normal) = "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                'Gero o arquivo Temporário
                GeraRelatorio()
                Dim SQL As String 'Crio o Arquivo para gerar o relatório
                SQL = ""
                SQL = "Delete From " & "RELATORIO_MONITORAMENTO"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_PRESENCA"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_FUNCIONARIOS"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_EQUIPAMENTOS"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_VISITANTE"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_CRACHAS_USADO"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(SQL)
            End If

        Catch ex As Exception
            ' If Dir or Kill throws, for example because the file is in use, the same rebuild and
            ' emptying runs as in the not-found branch.
            FecharBanco()
            CriaTabela()
            'Gero o arquivo Temporário
            GeraRelatorio()
            Dim SQL As String 'Crio o Arquivo para gerar o relatório
            SQL = ""
            SQL = "Delete From " & "RELATORIO_MONITORAMENTO"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_PRESENCA"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_FUNCIONARIOS"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_EQUIPAMENTOS"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_VISITANTE"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_CRACHAS_USADO"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(SQL)
        End Try
    End Sub

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dispose()
    End Sub

    Private Sub Geracamposrelatorio()
        ' Company fields must be loaded first, because SalvaEmp writes them once at the end.
        BuscaEmpresa()
        ' The outer reader selects employees of the current company within inclusive code and
        ' sector ranges, ordered by code. Single quotes are doubled so that a value such as
        ' O'Brien becomes O''Brien inside the SQL literal.
        ExecultaPesquisaFireBird(" select * from CAD_FUNCIONARIOS where CODIGO >= '" & Replace(Me.txtCodigoIni.Text, "'", "''") & "' and CODIGO <= '" & Replace(Me.txtCodigoFim.Text, "'", "''") & "' and Setor >= '" & Replace(Me.txtSetorIni.Text, "'", "''") & "' and Setor <= '" & Replace(Me.txtSetorFim.Text, "'", "''") & "' and CodEmpresa = '" & Replace(Empresa, "'", "''") & "' order by CODIGO")
        Do While DR.Read
            CodigoFuncionarioRelatorio = DR("CODIGO").ToString
            EmpresaFuncionarioRelatorio = DR("EMPRESA").ToString
            CrachaCadastradoRelatorio = DR("CRACHA").ToString
            ' Both the registered and the used badge take the same CRACHA column.
            CrachaUsadoRelatorio = DR("CRACHA").ToString
            NomeRelatorio = DR("NOME").ToString
            SetorRelatorio = DR("SETOR").ToString

            ' Reset for each employee. SalvaFunc also sets the counter back to 1 on the first
            ' marking, because Data and UltimaData are cleared just below.
            ContadorFunc = 1

            SalvaFuncCadastro()
            ' Uses the second connection so the employee reader on Conexao stays open. It keeps
            ' only markings whose GIROUCATRACA equals one of two literal statuses and whose date
            ' falls in the picker range, formatted MM/dd/yyyy. Ordering by date then hour keeps
            ' same-day markings consecutive, which SalvaFunc relies on.
            ExecultaPesquisaFireBird2("select * from EQUIPAMENTO where CODIGOFUNC = '" & Replace(DR("CODIGO").ToString, "'", "''") & "' and (GIROUCATRACA = 'Girou a catraca!' or Giroucatraca = 'Registro - OK!')" & " and FORMATODATA >= '" & Format(CDate(dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(dtpDataFim.Text), "MM/dd/yyyy") & "' order by FORMATODATA,HORA")
            Data = ""
            UltimaData = ""
            ' For each marking the steps run in a fixed order: SalvaFunc, SalvaBaseTEMP, then the
            ' counter increment. For example, three markings on day A and two on day B fill MARC1
            ' to MARC3 on A's row. The change to B resets the counter, so B's markings go to MARC1
            ' and MARC2.
            Do While DR2.Read
                EquipamentoRelatorio = DR2("EQUIPAMENTOUSADO").ToString
                GirouaCatracaRelatorio = DR2("GIROUCATRACA").ToString
                DataMarcacaoRelatorio = CDate(DR2("FORMATODATA").ToString)
                HoraRelatorio = DR2("HORA").ToString
                FuncionarioRelatorio = DR2("FUNCIONARIO").ToString
                VisitanteRelatorio = DR2("VISITANTES").ToString
                EntradaSaidaRelatorio = DR2("ENTRADASAIDA").ToString
                ' DataMarcacao supplies the date written and matched by SalvaFunc and
                ' SalvaBaseTEMP. Data is the value SalvaFunc compares against UltimaData.
                DataMarcacao = CDate(DR2("FORMATODATA").ToString)
                Data = CDate(DR2("FORMATODATA").ToString)
                SalvaFunc(Data)
                SalvaBaseTEMP()
                ContadorFunc += 1
            Loop
        Loop
        ' SalvaEmp runs once, after every employee has been processed, so the company row is
        ' written even when no employee matched.
        DR.Close()
        Conexao.Close()
        Conexao2.Close()
        SalvaEmp()
    End Sub

    Private Sub ExecultaPesquisaFireBird(ByVal Pesquisa As String)
        ' Closes the shared connection before reassigning its connection string and reopening it,
        ' so each call can reuse Conexao and Comando. The open reader is left in DR for the caller
        ' to iterate.
        Conexao.Close()
        Conexao.ConnectionString = funcoes.RetornaStrConexao
        Comando.Connection = Conexao
        Comando.CommandText = Pesquisa
        Conexao.Open()
        DR = Comando.ExecuteReader
    End Sub
    Private Sub ExecultaPesquisaFireBird2(ByVal Pesquisa As String)
        ' Same pattern on Conexao2 and Comando2. It is called once per employee, and each call
        ' replaces DR2.
        Conexao2.Close()
        Conexao2.ConnectionString = funcoes.RetornaStrConexao
        Comando2.Connection = Conexao2
        Comando2.CommandText = Pesquisa
        Conexao2.Open()
        DR2 = Comando2.ExecuteReader
    End Sub
    Private Sub BuscaEmpresa()
        Dim StrConexao As String = RetornaStrConexao()
        Dim Conn As New OleDbConnection(StrConexao)
        Conn.Open()
        Dim DSet As New DataSet()
        Dim DAd As New OleDbDataAdapter()
        With DAd
            'Consulta de acordo com o que foi informado no Dialog
            .TableMappings.Add("Table", "CAD_EMPRESAS")
            ' OleDb binds ? placeholders by position, so the name given to AddWithValue is only a
            ' label and the order of added parameters is what matters.
            Dim SQLString As String = "Select * from CAD_EMPRESAS where CODEMPRESA = ?"
            Dim Comando As New OleDbCommand(SQLString, Conn)
            Comando.CommandType = CommandType.Text
            Comando.Parameters.AddWithValue("@CODEMPRESA", Empresa)
            .SelectCommand = Comando
            .Fill(DSet)
            .Dispose()
        End With
        DSet.AcceptChanges()
        Dim DTable As DataTable = DSet.Tables(0)
        'Lê o DataTable e coloca as informações no grid
        DSet.Dispose()
        Conn.Close()
        ' Rows are read after the connection closes because Fill has already copied them. If
        ' several rows match, the last one wins; if none match, the fields keep their earlier
        ' values.
        For Each dtRow As DataRow In DTable.Rows
            NomeEmpresa = dtRow.Item("RAZAO").ToString()
            CNPJ = dtRow.Item("CNPJ").ToString
            ENDERECO = dtRow.Item("ENDERECO").ToString
            UF = dtRow.Item("UF").ToString
        Next
    End Sub
    Private Sub SalvaBaseTEMP()
        Dim Conterdordia As String 'Contador para pular as marcações de presença
        ' Combines the first five characters of the hour with the first letter of the direction.
        ' For example, "08:15:30" and "Entrada" give "08:15 - E"; shorter strings are taken whole.
        Conterdordia = Microsoft.VisualBasic.Left(HoraRelatorio, 5) & " - " & Microsoft.VisualBasic.Left(EntradaSaidaRelatorio, 1)
        ' Only MARC1 to MARC18 are written, so the nineteenth and later markings of the same day
        ' are skipped.
        If ContadorFunc > 18 Then
        Else
            ' The column name is built from the counter. The row is found by employee and by a
            ' date in the same format SalvaFunc inserted, so that insert must already have
            ' happened.
            ExecutarComando("UPDATE MARCACOES SET MARC" & ContadorFunc & " = '" & Replace(Conterdordia, "'", "''") & "' where CodFunc = '" & Replace(CodigoFuncionarioRelatorio, "'", "''") & "' and Data = '" & Format(CDate(DataMarcacao), "MM/dd/yyyy") & "'")
        End If
    End Sub

    Private Sub SalvaFunc(ByVal Data As String)
        ' Inserts only when the date changes. For markings dated A, A, B it inserts rows for A and
        ' B only, and each new day restarts the column counter at 1.
        If Not UltimaData = Data Then
            Dim Comando As String = ""
            Comando = Comando & " INSERT INTO MARCACOES(CODEMPRESA,"
            Comando = Comando & " CODFUNC,"
            Comando = Comando & " DATA)"
            Comando = Comando & " VALUES ('" & Replace(Empresa, "'", "''") & "',"
            Comando = Comando & " '" & Replace(CodigoFuncionarioRelatorio, "'", "''") & "',"
            ' The date is written in the MM/dd/yyyy format that SalvaBaseTEMP later uses in its
            ' WHERE clause.
            Comando = Comando & " '" & Format(CDate(DataMarcacao), "MM/dd/yyyy") & "')   "
            ExecutarComando(Comando)
            UltimaData = Data
            ContadorFunc = 1
        End If
    End Sub
    Private Sub SalvaFuncCadastro()
        Dim Comando As String = ""
        Comando = Comando & " INSERT INTO CAD_FUNCIONARIOS(CODEMPRESA,"
        Comando = Comando & " DataRelatorio,"
        Comando = Comando & " CODFUNC,"
        Comando = Comando & " NOME,"
        Comando = Comando & " SETOR,"
        Comando = Comando & " CRACHA)"
        Comando = Comando & " VALUES ('" & Replace(Empresa, "'", "''") & "',"
        ' DataRelatorio stores the range as the two picker texts joined by " - ".
        Comando = Comando & " '" & Replace(dtpDataIni.Text & " - " & dtpDataFim.Text, "'", "''") & "',"
        Comando = Comando & " '" & Replace(CodigoFuncionarioRelatorio, "'", "''") & "',"
        Comando = Comando & " '" & Replace(NomeRelatorio, "'", "''") & "',"
        Comando = Comando & " '" & Replace(SetorRelatorio, "'", "''") & "',"
        Comando = Comando & " '" & Replace(CrachaUsadoRelatorio, "'", "''") & "')   "
        ExecutarComando(Comando)
    End Sub

    Private Sub SalvaEmp()
        Dim Comando As String = ""
        Comando = Comando & " INSERT INTO CAD_EMPRESAS(CODEMPRESA,"
        Comando = Comando & " RAZAO,"
        Comando = Comando & " Endereco,"
        Comando = Comando & " CNPJ)"
        Comando = Comando & " VALUES ('" & Replace(Empresa, "'", "''") & "',"
        Comando = Comando & " '" & Replace(NomeEmpresa, "'", "''") & "',"
        ' Address and state are stored together in Endereco, separated by a comma.
        Comando = Comando & " '" & Replace(ENDERECO, "'", "''") & "," & Replace(UF, "'", "''") & "',"
        Comando = Comando & " '" & Replace(CNPJ, "'", "''") & "')   "
        ExecutarComando(Comando)
    End Sub

    Private Sub ChamaRelatorioMonitoramento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs the same file cleanup on opening, but the not-found branch empties only three
        ' report tables and the catch path empties none.
        FecharBanco()
        'Retiro o Arquivo Temporario
        Try
            If Not Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb", FileAttribute.Normal) = "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                'Gero o arquivo Temporário
                GeraRelatorio()
                Dim SQL As String 'Crio o Arquivo para gerar o relatório
                SQL = ""
                SQL = "Delete From " & "RELATORIO_MONITORAMENTO"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_PRESENCA"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_FUNCIONARIOS"
                ExecutarComando(SQL)
            End If

        Catch ex As Exception
            FecharBanco()
            CriaTabela()
            'Gero o arquivo Temporário
            GeraRelatorio()
            'Crio o Arquivo para gerar o relatório
        End Try
        AbrirBanco()
        ' The default range runs from ten days before today through today. For example, if today
        ' is day 20 of a month, the start is day 10.
        Me.dtpDataIni.Text = DateAdd("d", -10, Today.ToShortDateString)
        Me.dtpDataFim.Text = Today.ToShortDateString
    End Sub

    Private Sub txtcodigoini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIni.LostFocus
        ' Val reads only the leading numeric part, so "12abc" becomes "00000012" and non-numeric
        ' text becomes "00000000". The field is therefore never blank after losing focus.
        Me.txtCodigoIni.Text = Format(Val(Me.txtCodigoIni.Text), "00000000")
    End Sub

    Private Sub txtcodigofinal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoFim.LostFocus
        Me.txtCodigoFim.Text = Format(Val(Me.txtCodigoFim.Text), "00000000")
    End Sub

    Private Sub txtsetorini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetorIni.LostFocus
        ' Sectors are padded to six digits so the string comparison in the validation follows
        ' numeric order.
        Me.txtSetorIni.Text = Format(Val(Me.txtSetorIni.Text), "000000")
    End Sub

    Private Sub txtsetorFim_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetorFim.LostFocus
        Me.txtSetorFim.Text = Format(Val(Me.txtSetorFim.Text), "000000")
    End Sub

    Private Sub txtcodigoini_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIni.TextChanged

    End Sub

    ''' <summary>
    ''' Same flow as Button1_Click, with the blank check testing the pickers' text.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        FecharBanco()
        'Retiro o Arquivo Temporario
        CriaTabela()
        FecharBanco()
        'Gero o arquivo Temporário

        GeraRelatorio() 'Crio o Arquivo para gerar o relatório
        If IsDate(CDate(Me.dtpDataIni.Text)) = True And _
           IsDate(CDate(Me.dtpDataFim.Text)) = True Then
            If Not Me.txtCodigoIni.Text = "" And Not _
               Me.txtCodigoFim.Text = "" And Not _
               Me.dtpDataIni.Text = "" And Not _
               Me.dtpDataFim.Text = "" Then
                If Me.txtCodigoIni.Text <= Me.txtCodigoFim.Text Then
                    If CDate(Me.dtpDataIni.Text) <= CDate(Me.dtpDataFim.Text) Then
                        If Me.txtSetorIni.Text <= Me.txtSetorFim.Text And Not Me.txtSetorIni.Text = "" And Not Me.txtSetorFim.Text = "" Then
                            Geracamposrelatorio()
                            RelatorioMonitoramento.ShowDialog()
                            Dispose()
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
                MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco", MsgBoxStyle.Information, "Atenção")
            End If
        End If
        AbrirBanco()
        Try
            If Not Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb", FileAttribute.Normal) = "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                'Gero o arquivo Temporário
                GeraRelatorio()
                Dim SQL As String 'Crio o Arquivo para gerar o relatório
                SQL = ""
                SQL = "Delete From " & "RELATORIO_MONITORAMENTO"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_PRESENCA"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_FUNCIONARIOS"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_EQUIPAMENTOS"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_VISITANTE"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_CRACHAS_USADO"
                ExecutarComando(SQL)

                SQL = ""
                SQL = "Delete From " & "RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(SQL)

            End If

        Catch ex As Exception
            FecharBanco()
            CriaTabela()
            'Gero o arquivo Temporário
            GeraRelatorio()
            Dim SQL As String 'Crio o Arquivo para gerar o relatório
            SQL = ""
            SQL = "Delete From " & "RELATORIO_MONITORAMENTO"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_PRESENCA"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_FUNCIONARIOS"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_EQUIPAMENTOS"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_VISITANTE"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_CRACHAS_USADO"
            ExecutarComando(SQL)

            SQL = ""
            SQL = "Delete From " & "RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(SQL)
        End Try

    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub KryptonLinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerar.LinkClicked
        ' Uses a different sequence: GeraBDTemp and GeraRelatorio, then the same validation. It
        ' opens RelatorioEspelhodePresenca directly, without calling Geracamposrelatorio.
        FecharBanco()
        GeraBDTemp()
        GeraRelatorio()
        If IsDate(CDate(Me.dtpDataIni.Text)) = True And _
          IsDate(CDate(Me.dtpDataFim.Text)) = True Then
            If Not Me.txtCodigoIni.Text = "" And Not _
               Me.txtCodigoFim.Text = "" And Not _
               Me.dtpDataIni.Text = "" And Not _
               Me.dtpDataFim.Text = "" Then
                If Me.txtCodigoIni.Text <= Me.txtCodigoFim.Text Then
                    If CDate(Me.dtpDataIni.Text) <= CDate(Me.dtpDataFim.Text) Then
                        If Me.txtSetorIni.Text <= Me.txtSetorFim.Text And Not Me.txtSetorIni.Text = "" And Not Me.txtSetorFim.Text = "" Then
                            RelatorioEspelhodePresenca.ShowDialog()
                            Dispose()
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
        ' Runs after both valid and rejected input, so the temporary data is cleared either way.
        LimpaBDTemp()
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.LinkClicked
        Me.Close()

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        ' Hide, unlike the Close in the cancel handler, keeps this form instance and the values
        ' entered in it.
        Me.Hide()
    End Sub

    Private Sub KryptonGroupBox1_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonGroupBox1.Panel.Paint

    End Sub

    Private Sub hdkRelEspelhoPresenca_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles hdkRelEspelhoPresenca.Paint

    End Sub

    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The handler detaches itself after one call, so each armed press triggers moverForm once,
        ' on the first mouse move.
        moverForm(Me)
        RemoveHandler hdkRelEspelhoPresenca.MouseMove, AddressOf Me.arrastaFormulario
    End Sub

    Private Sub hdkRelEspelhoPresenca_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkRelEspelhoPresenca.MouseDown
        ' Only the left button arms the drag. Each such press adds one MouseMove subscription,
        ' which arrastaFormulario then removes.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            AddHandler hdkRelEspelhoPresenca.MouseMove, AddressOf Me.arrastaFormulario
        End If
    End Sub
End Class
