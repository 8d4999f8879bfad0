''' <summary>
''' Windows form that gathers a date range, an eight-digit employee-code range, a six-digit sector
''' range and a sort option, then opens the RelatorioMonitoramento dialog. On load it clears or
''' rebuilds the report database and lists every equipment in cbEquipamento. In the Button1 and
''' KryptonButton1 paths, Geracamposrelatorio reads the filtered EQUIPAMENTO rows and writes them
''' into RELATORIO_MONITORAMENTO with a single multi-row INSERT before the dialog opens.
''' BuscaEmpresa runs once per report to fill the company fields that are copied into every inserted
''' row. Most row and company values pass through variables that live outside this class, so they
''' keep their last assigned values between calls.
''' </summary>
Public Class ChamaRelatorioMonitoramento
    Dim sSQL As String
    Dim Teste24 As Integer
    ''' <summary>
    ''' Order matters: FecharBanco, CriaTabela, FecharBanco and GeraRelatorio run before validation,
    ''' and the report rows are written only if every check passes. After the dialog or an error
    ''' message, the report database is reset for the next run.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FecharBanco()
        CriaTabela()
        FecharBanco()
        GeraRelatorio()
        ' CDate converts each picker's text first, and IsDate then tests the converted value.
        If IsDate(CDate(dtpDataIni.Text)) = True And IsDate(CDate(dtpDataFim.Text)) = True Then
            If txtCodigoIni.Text <> "" And txtCodigoFim.Text <> "" And CDate(dtpDataIni.Text) <> CDate("") And CDate(dtpDataFim.Text) <> CDate("") Then
                ' This is a string comparison, not a numeric one. It matches numeric order only
                ' because the LostFocus handlers pad both codes to eight digits: "00000090" <
                ' "00000100", whereas unpadded "90" > "100".
                If txtCodigoIni.Text > txtCodigoFim.Text Then
                    MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
                Else
                    If CDate(dtpDataIni.Text) > CDate(dtpDataFim.Text) Then
                        MsgBox("A data inicial não pode ser maior que a final, e não pode estar em branco.")
                    Else
                        ' The sector bounds are also compared as text, so they rely on the
                        ' six-digit padding from txtSetorIni and txtSetorFim LostFocus.
                        If txtSetorIni.Text <= txtSetorFim.Text And txtSetorIni.Text <> "" And txtSetorFim.Text <> "" Then
                            ' Fills RELATORIO_MONITORAMENTO before the dialog opens.
                            Geracamposrelatorio()
                            RelatorioMonitoramento.ShowDialog()
                            Me.Dispose()
                        Else
                            MsgBox("O campo setor foi digitado incorretamente.")
                        End If
                    End If
                End If
            Else
                MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
            End If
        Else
            MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
        End If
        ' Reset step: if the report database file exists it is deleted and nothing else runs. If
        ' it is absent, or anything in the Try throws, the tables are recreated and all seven
        ' report tables are emptied.
        AbrirBanco()
        Dim sSQL As String
        Try

            If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb") <> "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                GeraRelatorio()
                sSQL = ""
                sSQL = "Delete From RELATORIO_MONITORAMENTO"
                ExecutarComando(sSQL)
                sSQL = ""
                sSQL = "Delete From RELATORIO_PRESENCA"
                ExecutarComando(sSQL)

                sSQL = ""
                sSQL = "Delete From RELATORIO_FUNCIONARIOS"
                ExecutarComando(sSQL)

                sSQL = ""
                sSQL = "Delete From RELATORIO_EQUIPAMENTOS"
                ExecutarComando(sSQL)

                sSQL = ""
                sSQL = "Delete From RELATORIO_VISITANTE"
                ExecutarComando(sSQL)

                sSQL = ""
                sSQL = "Delete From RELATORIO_CRACHAS_USADO"
                ExecutarComando(sSQL)

                sSQL = ""
                sSQL = "Delete From RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(sSQL)

            End If

        Catch ex As Exception

            FecharBanco()
            CriaTabela()
            GeraRelatorio()

            sSQL = ""
            sSQL = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(sSQL)

        End Try
    End Sub

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the EQUIPAMENTO rows that fall inside the form's date and code ranges into
    ''' RELATORIO_MONITORAMENTO, adding company data and a version tag to each row. It expects at
    ''' least one sort option to be checked, because Tables(0) is read afterwards and only a Fill
    ''' creates that table.
    ''' </summary>
    Private Sub Geracamposrelatorio()

        Dim objstrconexbd As String = RetornaStrConexao()
        Dim objBd As New System.Data.OleDb.OleDbConnection(objstrconexbd)
        objBd.Open()
        Dim Dataset_Equipamento As New DataSet
        Dim Adaptadordados_Equipamento As New System.Data.OleDb.OleDbDataAdapter
        Dim cmm As System.Data.OleDb.OleDbCommand
        Dim str As String
        Dim sSQL As String
        With Adaptadordados_Equipamento
            .TableMappings.Add("Table", "EQUIPAMENTO")
            ' Each checked option runs its own Fill into the same DataSet and mapped table. With
            ' more than one option checked, the rows of the later queries are appended after those
            ' of the earlier ones.
            If checkAlfabetica.Checked = True Then
                ' Date bounds are quoted as MM/dd/yyyy text. Code bounds go through Val and an
                ' eight-digit pad, so "12" becomes "00000012" before it is compared with
                ' CODIGOFUNC.
                str = "Select * from EQUIPAMENTO where FORMATODATA >= '" & Format(CDate(dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(dtpDataFim.Text), "MM/dd/yyyy") & "' and CODIGOFUNC >= '" & Format(Val(txtCodigoIni.Text), "00000000") & "' and CODIGOFUNC <= '" & Format(Val(txtCodigoFim.Text), "00000000") & "' order by Nome, Data,Hora"
                sSQL = str

                cmm = New System.Data.OleDb.OleDbCommand(sSQL, objBd)

                cmm.CommandType = CommandType.Text
                .SelectCommand = cmm
                .Fill(Dataset_Equipamento)
                .Dispose()
            End If
            ' Same filter as above, ordered by date and time only.
            If checkData.Checked = True Then
                str = "Select * from EQUIPAMENTO  where FORMATODATA >= '" & Format(CDate(dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(dtpDataFim.Text), "MM/dd/yyyy") & "' and CODIGOFUNC >= '" & Format(Val(txtCodigoIni.Text), "00000000") & "' and CODIGOFUNC <= '" & Format(Val(txtCodigoFim.Text), "00000000") & "' order by Data,Hora"
                sSQL = str
                cmm = New System.Data.OleDb.OleDbCommand(sSQL, objBd)

                cmm.CommandType = CommandType.Text
                .SelectCommand = cmm
                .Fill(Dataset_Equipamento)
                .Dispose()
            End If
            ' Same filter, grouped by equipment and then ordered by name, date and time.
            If CheckEquipamento.Checked = True Then
                str = "Select * from EQUIPAMENTO where FORMATODATA >= '" & Format(CDate(dtpDataIni.Text), "MM/dd/yyyy") & "' and FORMATODATA <= '" & Format(CDate(dtpDataFim.Text), "MM/dd/yyyy") & "' and CODIGOFUNC >= '" & Format(Val(txtCodigoIni.Text), "00000000") & "' and CODIGOFUNC <= '" & Format(Val(txtCodigoFim.Text), "00000000") & "' order by EQUIPAMENTOUSADO, Nome, Data,Hora"
                sSQL = str
                cmm = New System.Data.OleDb.OleDbCommand(sSQL, objBd)

                cmm.CommandType = CommandType.Text
                .SelectCommand = cmm
                .Fill(Dataset_Equipamento)
                .Dispose()
            End If

        End With

        Dataset_Equipamento.AcceptChanges()
        ' The table is kept after the DataSet is disposed and the connection closed, so the loop
        ' below works only on the rows already in memory.
        Dim tabela_Equipamento As DataTable = Dataset_Equipamento.Tables(0)
        Dataset_Equipamento.Dispose()
        objBd.Close()
        Dim linhacontador As Integer

        linhacontador = 0
        ' ContadorGiros starts at 1 and rises by one per row, so it ends at the row count plus
        ' one.
        ContadorGiros = 1
        sSQL = ""

        ' Only the column list is built here. Each row appends one parenthesised tuple with a
        ' trailing comma, so the statement runs once for all rows.
        sSQL = sSQL + " INSERT INTO RELATORIO_MONITORAMENTO("
        sSQL = sSQL + "EQUIPAMENTOUSADO,"
        sSQL = sSQL + " NOME,"
        sSQL = sSQL + " CRACHA,"
        sSQL = sSQL + " GIROUCATRACA,"
        sSQL = sSQL + " DATA,"
        sSQL = sSQL + " HORA,"
        sSQL = sSQL + " FUNCIONARIO,"
        sSQL = sSQL + " VISITANTES,"
        sSQL = sSQL + " ENTRADASAIDA,"
        sSQL = sSQL + " CODEMPRESA,"
        sSQL = sSQL + " RAZAO,"
        sSQL = sSQL + " ENDERECO,"
        sSQL = sSQL + " UF,"
        sSQL = sSQL + " CNPJ,"
        sSQL = sSQL + " VERSAO)"
        sSQL = sSQL + " VALUES "


        ' Each iteration stores the row's fields in variables outside this method and then appends
        ' that row's VALUES tuple.
        For Each linha_Equipamento As DataRow In tabela_Equipamento.Rows

            ' Lets the form process pending window messages while many rows are being read.
            Application.DoEvents()

            CrachaCadastrado = linha_Equipamento("CRACHA").ToString
            CodigoFuncionario = linha_Equipamento("CODIGOFUNC").ToString
            EQUIPAMENTOUSADO = linha_Equipamento("EQUIPAMENTOUSADO").ToString
            NOME = UCase(linha_Equipamento("NOME").ToString)
            CrachaUsado = linha_Equipamento("CRACHA").ToString

            GIROUCATRACA = linha_Equipamento("GIROUCATRACA").ToString
            ' The stored date text is parsed with CDate and later re-emitted as MM/dd/yyyy.
            DataMarcacao = CDate(linha_Equipamento("FORMATODATA").ToString)
            HORA = linha_Equipamento("HORA").ToString
            FUNCIONARIO = linha_Equipamento("FUNCIONARIO").ToString

            VISITANTES = linha_Equipamento("VISITANTES").ToString
            ENTRADASAIDA = linha_Equipamento("ENTRADASAIDA").ToString


            ' The company is looked up only once, before the first tuple. Every row therefore gets
            ' the same Empresa, NomeEmpresa, ENDERECO, UF and CNPJ values.
            If linhacontador = 0 Then
                BuscaEmpresa()
            End If
            linhacontador = 1
            ' Equipment numbers are padded to four digits, so "3" is written as "0003".
            sSQL = sSQL + ("('" & Format(Val(EQUIPAMENTOUSADO), "0000") & "',")
            sSQL = sSQL + (" '" & EscapaTexto(NOME) & "',")
            sSQL = sSQL + (" '" & EscapaTexto(CrachaUsado) & "',")
            sSQL = sSQL + (" '" & EscapaTexto(GIROUCATRACA) & "',")
            sSQL = sSQL + (" '" & Format(CDate(DataMarcacao), "MM/dd/yyyy") & "',")
            sSQL = sSQL + (" '" & EscapaTexto(HORA) & "',")

            ' The flag value "1" becomes a label and any other value becomes an empty string;
            ' VISITANTES below works the same way.
            sSQL = sSQL + (" '" & IIf(FUNCIONARIO = "1", "Funcionario", "") & "',")
            sSQL = sSQL + (" '" & IIf(VISITANTES = "1", "Visitante", "") & "',")

            sSQL = sSQL + (" '" & EscapaTexto(ENTRADASAIDA) & "',")
            sSQL = sSQL + (" '" & EscapaTexto(Empresa) & "',")
            sSQL = sSQL + (" '" & EscapaTexto(NomeEmpresa) & "',")
            ' Address and state are joined into the ENDERECO column, for example "Rua X" and "SP"
            ' give "Rua X , SP".
            sSQL = sSQL + (" '" & EscapaTexto(ENDERECO) & " , " & EscapaTexto(UF) & "',")
            ' Null goes into the UF column, because the state value is already part of ENDERECO.
            sSQL = sSQL + (" " & "Null" & ",")
            sSQL = sSQL + (" '" & EscapaTexto(CNPJ) & "',")
            ' The closing ") ," ends this tuple and leaves a comma that is either followed by the
            ' next tuple or trimmed after the loop.
            sSQL = sSQL + (" '" & "WelbeRa V.1.1.1" & "') ,")
            ContadorGiros = ContadorGiros + 1

        Next

        ' linhacontador is still 0 when no row matched, and then the header-only INSERT is never
        ' executed. Otherwise TrimEnd removes the final comma; the statement still ends with "') "
        ' and that trailing space is kept.
        If linhacontador = 1 Then
            ExecutarComando(sSQL.TrimEnd(","c))
        End If
    End Sub

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal: Nothing becomes "", and each apostrophe is
    ''' doubled, so a'b becomes a''b.
    ''' </summary>
    Private Shared Function EscapaTexto(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return valor.Replace("'", "''")
    End Function


    ''' <summary>
    ''' Closes Conexao, points it at RetornaStrConexao and opens it again. The resulting reader is
    ''' left open in DR for the caller to read and close.
    ''' </summary>
    Private Sub ExecultaPesquisaFireBird(Pesquisa As String)
        Conexao.Close()
        Conexao.ConnectionString = RetornaStrConexao()
        Comando.Connection = Conexao
        Comando.CommandText = Pesquisa

        Conexao.Open()
        DR = Comando.ExecuteReader
    End Sub
    ''' <summary>
    ''' Looks up the employee whose badge, proximity code or code contains CrachaCadastrado. When
    ''' several rows match, the loop leaves the values from the last row. When none match,
    ''' CodigoFuncionario and Setor keep their previous values.
    ''' </summary>
    Private Sub BuscaFuncionario()
        Dim objstrconexbd As String = RetornaStrConexao()
        Dim objBd As New System.Data.OleDb.OleDbConnection(objstrconexbd)
        objBd.Open()
        Dim Dataset_Equipamento As New DataSet
        Dim Adaptadordados_Equipamento As New System.Data.OleDb.OleDbDataAdapter
        Dim cmm As System.Data.OleDb.OleDbCommand
        Dim str As String
        Dim sSQL As String
        With Adaptadordados_Equipamento
            .TableMappings.Add("Table", "CAD_FUNCIONARIOS")
            ' OleDb binds "?" placeholders by position, not by name, so the three AddWithValue
            ' calls must stay in this order.
            str = "Select * from CAD_FUNCIONARIOS where CRACHA like ? or CODPROXIMIDADE like ? or Codigo like ?"
            sSQL = str
            cmm = New System.Data.OleDb.OleDbCommand(sSQL, objBd)
            cmm.CommandType = CommandType.Text
            cmm.Parameters.AddWithValue("@CRACHA", "%" & CrachaCadastrado & "%")
            cmm.Parameters.AddWithValue("@CODPROXIMIDADE", "%" & CrachaCadastrado & " %")
            cmm.Parameters.AddWithValue("@Codigo", "%" & CrachaCadastrado & " %")
            .SelectCommand = cmm
            .Fill(Dataset_Equipamento)
            .Dispose()
        End With
        Dataset_Equipamento.AcceptChanges()
        Dim tabela_Equipamento As DataTable = Dataset_Equipamento.Tables(0)
        Dataset_Equipamento.Dispose()
        objBd.Close()

        For Each linha_Equipamento As DataRow In tabela_Equipamento.Rows
            CodigoFuncionario = linha_Equipamento("CODIGO").ToString
            ' EmpresaFuncionario is copied from the current Empresa value, not read from the
            ' employee row.
            EmpresaFuncionario = Empresa
            Setor = linha_Equipamento("SETOR").ToString
        Next
    End Sub

    ''' <summary>
    ''' Loads the company row for Empresa into NomeEmpresa, CNPJ, ENDERECO and UF. If no row
    ''' matches, those variables keep whatever they held before.
    ''' </summary>
    Private Sub BuscaEmpresa()

        Dim objstrconexbd As String = RetornaStrConexao()
        Dim objBd As New System.Data.OleDb.OleDbConnection(objstrconexbd)
        objBd.Open()
        Dim Dataset_Equipamento As New DataSet
        Dim Adaptadordados_Equipamento As New System.Data.OleDb.OleDbDataAdapter
        Dim cmm As System.Data.OleDb.OleDbCommand
        Dim str As String
        Dim sSQL As String
        With Adaptadordados_Equipamento
            .TableMappings.Add("Table", "CAD_EMPRESAS")
            str = "Select * from CAD_EMPRESAS where CODEMPRESA = ?"
            sSQL = str
            cmm = New System.Data.OleDb.OleDbCommand(sSQL, objBd)
            cmm.CommandType = CommandType.Text
            ' Concatenating with "" turns a Nothing Empresa into an empty string, so the parameter
            ' always receives a string.
            cmm.Parameters.AddWithValue("@CODEMPRESA", "" & Empresa)
            .SelectCommand = cmm
            .Fill(Dataset_Equipamento)
            .Dispose()
        End With
        Dataset_Equipamento.AcceptChanges()
        Dim tabela_Equipamento As DataTable = Dataset_Equipamento.Tables(0)
        Dataset_Equipamento.Dispose()
        objBd.Close()

        ' If more than one row matches, the last one read sets the values.
        For Each linha_Equipamento As DataRow In tabela_Equipamento.Rows
            NomeEmpresa = linha_Equipamento("RAZAO").ToString
            CNPJ = linha_Equipamento("CNPJ").ToString
            ENDERECO = linha_Equipamento("ENDERECO").ToString
            UF = linha_Equipamento("UF").ToString

        Next

    End Sub

    ''' <summary>
    ''' Resets the report database in the same way as the button handlers, but empties only three
    ''' report tables. It then sets the default date range and fills the equipment combo box.
    ''' </summary>
    Private Sub ChamaRelatorioMonitoramento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FecharBanco()
        Dim sSQL As String
        Try
            ' An existing report database file is deleted and nothing more is done in this block.
            ' The Else branch and the Catch both recreate the tables and empty them.
            If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb") <> "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                GeraRelatorio()
                sSQL = ""
                sSQL = "Delete From RELATORIO_MONITORAMENTO"
                ExecutarComando(sSQL)
                sSQL = ""
                sSQL = "Delete From RELATORIO_PRESENCA"
                ExecutarComando(sSQL)
                sSQL = ""
                sSQL = "Delete From RELATORIO_FUNCIONARIOS"
                ExecutarComando(sSQL)

            End If

        Catch ex As Exception

            FecharBanco()
            CriaTabela()
            GeraRelatorio()

            sSQL = ""
            sSQL = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(sSQL)


        End Try
        ' Reopens the database after the reset, before the lookups below run.
        AbrirBanco()

        ' The start date defaults to ten days before today and the end date to today.
        dtpDataIni.Text = DateAdd("d", -10, System.DateTime.Today.ToShortDateString)
        dtpDataFim.Text = System.DateTime.Today.ToShortDateString

        Dim objstrconexbd As String = RetornaStrConexao()
        Dim objBd As New System.Data.OleDb.OleDbConnection(objstrconexbd)
        objBd.Open()

        Dim Dataset_Equipamento As New DataSet
        Dim Adaptadordados_Equipamento As New System.Data.OleDb.OleDbDataAdapter
        Dim cmm As System.Data.OleDb.OleDbCommand
        Dim str As String

        With Adaptadordados_Equipamento
            .TableMappings.Add("Table", " Cad_Equipamento")
            str = "Select * from  Cad_Equipamento"
            cmm = New System.Data.OleDb.OleDbCommand(str, objBd)

            cmm.CommandType = CommandType.Text
            .SelectCommand = cmm
            .Fill(Dataset_Equipamento)
            .Dispose()
        End With

        Dataset_Equipamento.AcceptChanges()
        Dim tabela_Equipamento As DataTable = Dataset_Equipamento.Tables(0)
        Dataset_Equipamento.Dispose()
        objBd.Close()

        ' BeginUpdate and EndUpdate hold back repainting while the items are added.
        cbEquipamento.Items.Clear()
        cbEquipamento.BeginUpdate()

        cbEquipamento.Items.Add("Todos")
        For Each linha_Equipamento As DataRow In tabela_Equipamento.Rows
            ' Each item reads as "NN - Descricao", with the equipment number padded to two digits,
            ' so 7 becomes "07 - ...".
            cbEquipamento.Items.Add(Format(Val(linha_Equipamento("NumeroEquipamento").ToString), "00") & " - " & linha_Equipamento("Descricao").ToString)
        Next
        cbEquipamento.EndUpdate()
        cbEquipamento.Text = "Todos"

    End Sub

    ''' <summary>
    ''' Pads the start code to eight digits when the field loses focus. Val reads only the leading
    ''' number, so "abc" gives "00000000" and "12a" gives "00000012". The other three LostFocus
    ''' handlers work the same way.
    ''' </summary>
    Private Sub txtcodigoini_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoIni.LostFocus
        txtCodigoIni.Text = Format(Val(txtCodigoIni.Text), "00000000")
    End Sub

    Private Sub txtcodigofinal_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoFim.LostFocus
        txtCodigoFim.Text = Format(Val(txtCodigoFim.Text), "00000000")
    End Sub

    ''' <summary>
    ''' Sectors are padded to six digits, not eight.
    ''' </summary>
    Private Sub txtsetorini_LostFocus(sender As Object, e As EventArgs) Handles txtSetorIni.LostFocus
        txtSetorIni.Text = Format(Val(txtSetorIni.Text), "000000")
    End Sub

    Private Sub txtsetorFim_LostFocus(sender As Object, e As EventArgs) Handles txtSetorFim.LostFocus
        txtSetorFim.Text = Format(Val(txtSetorFim.Text), "000000")
    End Sub

    Private Sub txtcodigoini_TextChanged(sender As Object, e As EventArgs) Handles txtCodigoIni.TextChanged

    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FecharBanco()
        CriaTabela()
        FecharBanco()
        GeraRelatorio()
        If IsDate(CDate(dtpDataIni.Text)) = True And IsDate(CDate(dtpDataFim.Text)) = True Then
            If txtCodigoIni.Text <> "" And txtCodigoFim.Text <> "" And dtpDataIni.Text <> "" And dtpDataFim.Text <> "" Then
                If txtCodigoIni.Text > txtCodigoFim.Text Then
                    MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
                Else
                    If CDate(dtpDataIni.Text) > CDate(dtpDataFim.Text) Then
                        MsgBox("A data inicial não pode ser maior que a final, e não pode estar em branco.")
                    Else
                        If txtSetorIni.Text <= txtSetorFim.Text And txtSetorIni.Text <> "" And txtSetorFim.Text <> "" Then
                            Geracamposrelatorio()
                            RelatorioMonitoramento.ShowDialog()
                            Me.Dispose()
                        Else
                            MsgBox("O campo setor foi digitado incorretamente.")
                        End If
                    End If
                End If
            Else
                MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
            End If
        Else
            MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
        End If
        AbrirBanco()
        Dim sSQL As String
        Try
            ' Same reset as in Button1_Click: delete the report database file, or recreate the
            ' tables and empty all seven report tables.
            If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb") <> "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                GeraRelatorio()
                sSQL = ""
                sSQL = "Delete From RELATORIO_MONITORAMENTO"
                ExecutarComando(sSQL)
                sSQL = ""
                sSQL = "Delete From RELATORIO_PRESENCA"
                ExecutarComando(sSQL)
                sSQL = ""
                sSQL = "Delete From RELATORIO_FUNCIONARIOS"
                ExecutarComando(sSQL)
                sSQL = ""
                sSQL = "Delete From RELATORIO_EQUIPAMENTOS"
                ExecutarComando(sSQL)
                sSQL = ""
                sSQL = "Delete From RELATORIO_VISITANTE"
                ExecutarComando(sSQL)
                sSQL = ""
                sSQL = "Delete From RELATORIO_CRACHAS_USADO"
                ExecutarComando(sSQL)
                sSQL = ""
                sSQL = "Delete From RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(sSQL)
            End If

        Catch ex As Exception

            FecharBanco()
            CriaTabela()
            GeraRelatorio()

            sSQL = ""
            sSQL = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(sSQL)

            sSQL = ""
            sSQL = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(sSQL)

        End Try
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Handler for btnGerar. It runs GeraBDTemp and GeraRelatorio, validates the ranges the same
    ''' way the other handlers do, and opens RelatorioMonitoramento directly, without calling
    ''' Geracamposrelatorio.
    ''' </summary>
    Private Sub KryptonLinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerar.LinkClicked

        FecharBanco()
        GeraBDTemp()
        GeraRelatorio()

        If IsDate(CDate(dtpDataIni.Text)) = True And IsDate(CDate(dtpDataFim.Text)) = True Then
            If txtCodigoIni.Text <> "" And txtCodigoFim.Text <> "" And dtpDataIni.Text <> "" And dtpDataFim.Text <> "" Then
                If txtCodigoIni.Text > txtCodigoFim.Text Then
                    MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
                Else
                    If CDate(dtpDataIni.Text) > CDate(dtpDataFim.Text) Then
                        MsgBox("A data inicial não pode ser maior que a final, e não pode estar em branco.")
                    Else
                        If txtSetorIni.Text <= txtSetorFim.Text And txtSetorIni.Text <> "" And txtSetorFim.Text <> "" Then
                            ' ShowDialog blocks until the report window closes; the form is then
                            ' disposed and LimpaBDTemp still runs.
                            RelatorioMonitoramento.ShowDialog()
                            Me.Dispose()
                        Else
                            MsgBox("O campo setor foi digitado incorretamente.")
                        End If
                    End If
                End If
            Else
                MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
            End If
        Else
            MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.")
        End If

        ' Runs whether validation passed or failed, right after the dialog or the error message.
        LimpaBDTemp()
    End Sub

    ''' <summary>
    ''' btnCancelar closes the form, while btnFechar below only hides it and keeps the instance
    ''' alive.
    ''' </summary>
    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.LinkClicked
        Me.Close()
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Hide()
    End Sub

    Private Sub KryptonGroupBox1_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonGroupBox1.Panel.Paint

    End Sub

    ''' <summary>
    ''' Runs on mouse movement while the left button is down. It calls moverForm once and then
    ''' detaches itself, so each press gives at most one moverForm call.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler Me.hdkRelMonitoramento.MouseMove, AddressOf arrastaFormulario
    End Sub

    ''' <summary>
    ''' Arms the form-drag behaviour on a left-button press on hdkRelMonitoramento.
    ''' </summary>
    Private Sub hdkRelMonitoramento_MouseDown(sender As Object, e As MouseEventArgs) Handles hdkRelMonitoramento.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The handler is removed before it is added so that repeated presses never attach it
            ' twice; removing a handler that is not attached does nothing.
            RemoveHandler Me.hdkRelMonitoramento.MouseMove, AddressOf arrastaFormulario
            AddHandler Me.hdkRelMonitoramento.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
