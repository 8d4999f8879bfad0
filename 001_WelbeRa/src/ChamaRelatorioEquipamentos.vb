' Builds an equipment report for a range of equipment codes typed by the user. The generate link
' validates the range and queries CAD_EQUIPAMENTO through OleDb, sorted by description or by
' number. It loads the company record once, then turns each device row's coded fields into
' readable text and inserts it into RELATORIO_EQUIPAMENTOS. Each row's values pass through the
' class fields, which BuscaEquipamentos sets and SalvaBaseTEMP reads. The form then shows
' RelatorioEquipamento modally and disposes itself. The header panel also lets the user drag the
' borderless window.
Imports ComponentFactory.Krypton.Toolkit

Public Class ChamaRelatorioEquipamentos
    ''' <summary>
    ''' Values for the device row being processed. BuscaEquipamentos overwrites them on each loop
    ''' pass just before calling SalvaBaseTEMP, so every insert reads the row that was just
    ''' translated.
    ''' </summary>
    Dim CodEquipamento As String
    Dim NomeEquipamento As String
    ''' <summary>
    ''' Holds the raw sensor logic value at first, then the word "Normal" or "Invertida" that
    ''' replaces it.
    ''' </summary>
    Dim LogicaSensores As String
    Dim TipoLeitor As String
    Dim Catraca As String

    ''' <summary>
    ''' Runs the same report sequence as the link handler. After the dialog it deletes
    ''' Relatorios.fdb if the file exists; otherwise, or on any error, it recreates the tables and
    ''' empties all seven report tables.
    ''' </summary>
    Private Sub btn_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txtCodigoIni.Text <> "" And txtCodigoFinal.Text <> "" Then
            If txtCodigoIni.Text >= txtCodigoFinal.Text Then
                MsgBox("O Código Inicial não pode ser maior que o Código Final", MsgBoxStyle.Information, "Atenção")
            End If
        End If

        FecharBanco()
        GeraRelatorio()
        CriaTabela()
        BuscaEquipamentos()
        My.Forms.RelatorioEquipamento.ShowDialog()
        Me.Dispose()
        Try
            ' Dir returns an empty string when the file is absent, so the Else branch runs only
            ' when there is no file to delete.
            If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb") <> "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                GeraRelatorio()
                Dim strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_MONITORAMENTO"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_PRESENCA"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_FUNCIONARIOS"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_EQUIPAMENTOS"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_VISITANTE"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_CRACHAS_USADO"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(strComandoSQL)
            End If
        Catch ex As Exception
            FecharBanco()
            CriaTabela()
            GeraRelatorio()
            Dim strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(strComandoSQL)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the selected devices into a DataTable, closes the connection, loads the company data,
    ''' and writes one translated row per device to the report table.
    ''' </summary>
    Private Sub BuscaEquipamentos()
        Dim strConexao As String
        Dim objComando As OleDb.OleDbCommand
        Dim objDataAdapter As OleDb.OleDbDataAdapter
        Dim objConexao As OleDb.OleDbConnection
        Dim objDataSet As DataSet
        Dim objTable As DataTable
        Dim objRow As DataRow
        Dim strSql As String

        strConexao = RetornaStrConexao()
        objConexao = New OleDb.OleDbConnection(strConexao)

        objConexao.Open()

        objDataSet = New DataSet
        objDataAdapter = New OleDb.OleDbDataAdapter

        With objDataAdapter
            ' The two checkboxes build the same range filter and differ only in the ORDER BY
            ' column: DESCRICAO for alphabetical order, NUMEROEQUIPAMENTO for numeric order.
            If checkAlfabetica.Checked Then
                .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
                ' The bounds are padded to four digits so the text column compares like numbers.
                ' For example, "5" and "12" become '0005' and '0012', and an empty box becomes
                ' '0000'.
                strSql = "Select * from CAD_EQUIPAMENTO where NUMEROEQUIPAMENTO >= '" & Format(Val(txtCodigoIni.Text), "0000") & "' and NUMEROEQUIPAMENTO <= '" & Format(Val(txtCodigoFinal.Text), "0000") & "'  order by DESCRICAO"
                objComando = New OleDb.OleDbCommand(strSql, objConexao)
                objComando.CommandType = CommandType.Text
                .SelectCommand = objComando
                .Fill(objDataSet)
                .Dispose()
            End If

            If checkNumerica.Checked Then
                .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
                strSql = "Select * from CAD_EQUIPAMENTO  where NUMEROEQUIPAMENTO >= '" & Format(Val(txtCodigoIni.Text), "0000") & "' and NUMEROEQUIPAMENTO <= '" & Format(Val(txtCodigoFinal.Text), "0000") & "'   order by NUMEROEQUIPAMENTO"
                objComando = New OleDb.OleDbCommand(strSql, objConexao)
                objComando.CommandType = CommandType.Text
                .SelectCommand = objComando
                .Fill(objDataSet)
                .Dispose()
            End If
        End With

        objDataAdapter = Nothing

        objDataSet.AcceptChanges()

        ' Once Fill has run, the DataTable holds its rows in memory, so closing the connection and
        ' disposing the DataSet does not affect the loop below.
        objTable = objDataSet.Tables(0)
        objDataSet.Dispose()
        objConexao.Close()
        ' Called once before the loop, so every insert carries the same company name, address and
        ' CNPJ.
        BuscaEmpresa()
        For Each objRow In objTable.Rows
            CodEquipamento = objRow("NUMEROEQUIPAMENTO").ToString
            NomeEquipamento = objRow("DESCRICAO").ToString
            LogicaSensores = objRow("LOGICASENSORES").ToString
            ' Val("1") gives 1, which maps to "Normal". Any other value, including empty or
            ' non-numeric text, maps to "Invertida".
            If Val(LogicaSensores) = 1 Then
                LogicaSensores = "Normal"
            Else
                LogicaSensores = "Invertida"
            End If
            TipoLeitor = objRow("TipoLeitor").ToString
            ' Codes 0 to 4 are replaced with reader descriptions. Any other value is stored
            ' exactly as read.
            If TipoLeitor = "0" Then TipoLeitor = "Leitor de código de barras(Default)"
            If TipoLeitor = "1" Then TipoLeitor = "Leitor Magnético"
            If TipoLeitor = "2" Then TipoLeitor = "Leitor proximidade AbaTrack2"
            If TipoLeitor = "3" Then TipoLeitor = "Leitor proximidade Wiegand e Wiegand Facility Code"
            If TipoLeitor = "4" Then TipoLeitor = "Leitor proximidade Smart Card"

            Catraca = objRow("Catraca").ToString
            ' Only the exact text "Sim" maps to "Catraca". Any other value, including "sim" or
            ' empty, maps to "Relogio".
            If Catraca = "Sim" Then
                Catraca = "Catraca"
            Else
                Catraca = "Relogio"
            End If

            SalvaBaseTEMP()
        Next
    End Sub

    ''' <summary>
    ''' Loads the company selected by Empresa into NomeEmpresa, CNPJ, ENDERECO and UF. If several
    ''' rows match, the last one wins. If none match, the fields keep their earlier values.
    ''' </summary>
    Private Sub BuscaEmpresa()
        Dim strConexao As String
        Dim objComando As OleDb.OleDbCommand
        Dim objDataAdapter As OleDb.OleDbDataAdapter
        Dim objConexao As OleDb.OleDbConnection
        Dim objDataSet As DataSet
        Dim objTable As DataTable
        Dim objRow As DataRow
        Dim strSql As String

        strConexao = RetornaStrConexao()
        objConexao = New OleDb.OleDbConnection(strConexao)

        objConexao.Open()

        objDataSet = New DataSet
        objDataAdapter = New OleDb.OleDbDataAdapter

        With objDataAdapter
            .TableMappings.Add("Table", "CAD_EMPRESAS")
            strSql = "Select * from CAD_EMPRESAS where CODEMPRESA = ?"
            objComando = New OleDb.OleDbCommand(strSql, objConexao)
            objComando.CommandType = CommandType.Text
            ' OleDb binds parameters by position, so the "?" name does nothing here. Appending ""
            ' turns a Nothing Empresa into an empty string.
            objComando.Parameters.AddWithValue("?", Empresa & "")
            .SelectCommand = objComando
            .Fill(objDataSet)
            .Dispose()
        End With

        objDataAdapter = Nothing

        objDataSet.AcceptChanges()

        objTable = objDataSet.Tables(0)
        objDataSet.Dispose()
        objConexao.Close()
        For Each objRow In objTable.Rows
            NomeEmpresa = objRow("RAZAO").ToString
            CNPJ = objRow("CNPJ").ToString
            ENDERECO = objRow("ENDERECO").ToString
            UF = objRow("UF").ToString
        Next
    End Sub

    ''' <summary>
    ''' Inserts one report row from the current field values. It calls FecharBanco and GeraRelatorio
    ''' before every insert, and doubles single quotes in free-text values so they stay inside the
    ''' SQL literals.
    ''' </summary>
    Private Sub SalvaBaseTEMP()
        FecharBanco()
        GeraRelatorio()

        Dim strComandoSQL As String = ""

        strComandoSQL = strComandoSQL & " INSERT INTO RELATORIO_EQUIPAMENTOS(NUMEROEQUIPAMENTO,"
        strComandoSQL = strComandoSQL & " DESCRICAO,"
        strComandoSQL = strComandoSQL & " LOGICASENSORES,"
        strComandoSQL = strComandoSQL & " TIPOLEITOR,"
        strComandoSQL = strComandoSQL & " CATRACA,"
        strComandoSQL = strComandoSQL & " EMPRESA,"
        strComandoSQL = strComandoSQL & " ENDERECO,"
        strComandoSQL = strComandoSQL & " CNPJ,"
        strComandoSQL = strComandoSQL & " CODEMPRESA,"
        strComandoSQL = strComandoSQL & " VERSAO)"

        ' The code is padded to four digits again, so "7" is stored as '0007'.
        strComandoSQL = strComandoSQL & " VALUES ('" & Format(Val(CodEquipamento), "0000") & "',"
        strComandoSQL = strComandoSQL & " '" & Replace(NomeEquipamento, "'", "''") & "',"
        ' LogicaSensores and Catraca only ever hold the fixed words set in BuscaEquipamentos, so
        ' they are inserted without quote doubling.
        strComandoSQL = strComandoSQL & " '" & LogicaSensores & "',"
        strComandoSQL = strComandoSQL & " '" & Replace(TipoLeitor, "'", "''") & "',"
        strComandoSQL = strComandoSQL & " '" & Catraca & "',"
        strComandoSQL = strComandoSQL & " '" & Replace(NomeEmpresa, "'", "''") & "',"
        ' Address and state share the ENDERECO column with a comma between them. For example, "Rua
        ' A" and "SP" are stored as 'Rua A,SP'.
        strComandoSQL = strComandoSQL & " '" & Replace(ENDERECO, "'", "''") & "," & Replace(UF, "'", "''") & "',"
        strComandoSQL = strComandoSQL & " '" & Replace(CNPJ, "'", "''") & "',"
        ' Empresa, the key used by BuscaEmpresa, goes into CODEMPRESA.
        strComandoSQL = strComandoSQL & " '" & Replace(Empresa, "'", "''") & "',"
        ' The version literal is built from three parts, e.g. 2, 1 and 7 give 'WelbeRa V.2.1.7'.
        strComandoSQL = strComandoSQL & " 'WelbeRa V." & strMajorVersion & "." & strMinorVersion & "." & strRevisionVersion & "')   "

        ExecutarComando(strComandoSQL)
    End Sub

    ''' <summary>
    ''' Disposes the form without building anything.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Private Sub txtcodigoini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIni.LostFocus
        ' Pads to two digits, e.g. "5" becomes
        ' "05". Non-numeric text becomes "00".
        txtCodigoIni.Text = Format(Val(txtCodigoIni.Text), "00")
    End Sub
    Private Sub txtcodigofinal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoFinal.LostFocus
        ' Applies the same two-digit padding as the start code field. Four-digit padding for the
        ' query happens later in BuscaEquipamentos.
        txtCodigoFinal.Text = Format(Val(txtCodigoFinal.Text), "00")
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Follows the same steps as btn_gerar_Click: build, show, dispose, then remove the report file
    ''' or clear the report tables.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txtCodigoIni.Text <> "" And txtCodigoFinal.Text <> "" Then
            If txtCodigoIni.Text >= txtCodigoFinal.Text Then
                MsgBox("O Código Inicial não pode ser maior que o Código Final", MsgBoxStyle.Information, "Atenção")
            End If
        End If

        FecharBanco()
        GeraRelatorio()
        CriaTabela()
        BuscaEquipamentos()
        My.Forms.RelatorioEquipamento.ShowDialog()
        Me.Dispose()

        Try
            If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb") <> "" Then
                Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            Else
                FecharBanco()
                CriaTabela()
                GeraRelatorio()
                Dim strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_MONITORAMENTO"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_PRESENCA"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_FUNCIONARIOS"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_EQUIPAMENTOS"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_VISITANTE"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_CRACHAS_USADO"
                ExecutarComando(strComandoSQL)

                strComandoSQL = ""
                strComandoSQL = "Delete From RELATORIO_CRACHAS_NAO_USADO"
                ExecutarComando(strComandoSQL)
            End If
        Catch ex As Exception
            FecharBanco()
            CriaTabela()
            GeraRelatorio()
            Dim strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(strComandoSQL)

            strComandoSQL = ""
            strComandoSQL = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(strComandoSQL)
        End Try
    End Sub

    ''' <summary>
    ''' Generates the report when the link is clicked. If either box is empty the range check is
    ''' skipped, and Val turns the empty box into 0 in the query.
    ''' </summary>
    Private Sub KryptonLinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerar.LinkClicked
        If txtCodigoIni.Text <> "" And txtCodigoFinal.Text <> "" Then
            ' This compares the numeric values, so "9" and "10" or "50" and "100" are ordered
            ' correctly. Equal codes pass, giving a one-device
            ' report.
            If Val(txtCodigoIni.Text) > Val(txtCodigoFinal.Text) Then
                MsgBox("O Código Inicial não pode ser maior que o Código Final", MsgBoxStyle.Information, "Atenção")
                Exit Sub
            End If
        End If

        ' The connection is closed and the temporary store is prepared before BuscaEquipamentos,
        ' because that method inserts through ExecutarComando.
        FecharBanco()
        GeraBDTemp()
        GeraRelatorio()
        BuscaEquipamentos()
        ' ShowDialog blocks until the report window closes. So Dispose and LimpaBDTemp run only
        ' after the report no longer needs the inserted rows.
        My.Forms.RelatorioEquipamento.ShowDialog()
        Me.Dispose()
        LimpaBDTemp()
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.LinkClicked
        ' Unlike Dispose, Close raises the form's closing events.
        Me.Close()
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On a MouseMove with the left button held, it calls moverForm and then detaches itself. It
    ''' therefore runs at most once for each MouseDown.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkRelEquipamentos.MouseMove, AddressOf arrastaFormulario
    End Sub
    ''' <summary>
    ''' Removing the handler before adding it again keeps exactly one MouseMove subscription, even
    ''' after repeated presses.
    ''' </summary>
    Private Sub hdkRelEquipamentos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkRelEquipamentos.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' RemoveHandler does nothing if the handler is not attached, so this line is harmless
            ' on the first press.
            RemoveHandler hdkRelEquipamentos.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkRelEquipamentos.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
