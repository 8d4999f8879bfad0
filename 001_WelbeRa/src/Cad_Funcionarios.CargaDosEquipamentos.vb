' Fills the equipment section of the employee form from the CAD_FUNCIONARIOS_EQUIP rows stored for
' the code in txtCodigo. CarregadadosEquipamento first calls CarregaEscalaAcesso, then picks a
' connection string by BaseFirebird, runs one parameterized query through an OleDb adapter, closes
' the connection and walks the returned rows. Each row is compared with the ten equipment
' checkboxes by the first four characters of their captions. A match checks the box, copies the
' access count and maps HORARIO and ESCALAACESSOOUPONTO onto that slot's combo boxes and
' checkboxes. For rows whose value is not "Pont", it writes the shared fields EscalaFuncionario
' and x and then calls CarregaEscalaAcessoAltera, so that call runs with the current row's scale
' and slot number.
Partial Public Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only sets controls to checked or overwrites their text; it never clears a checkbox, so a
    ''' slot with no matching row keeps whatever state it had before the call, and an empty result
    ''' set leaves every control as it was.
    ''' </summary>
    Private Sub CarregadadosEquipamento()


        ' Runs before either database branch, so whatever it loads is in place before
        ' CarregaEscalaAcessoAltera is called for any matched row.
        CarregaEscalaAcesso()

        ' BaseFirebird = 1 takes the connection string from RetornaStrConexao; any other value
        ' uses RetornaStrConexaoSAPEwin. Both branches issue the same query and apply the same
        ' row-to-control mapping, so a change to the mapping in one branch has to be made in the
        ' other as well.
        If BaseFirebird = 1 Then

            Dim con_2 As String = RetornaStrConexao()
            Dim ConexaoSQL_2 As OleDb.OleDbConnection = New OleDb.OleDbConnection(con_2)
            Dim DataSet_2 As DataSet
            Dim DataAdapter_2 As OleDb.OleDbDataAdapter
            Dim InstrucaoSQL_2 As String
            Dim Comando_2 As OleDb.OleDbCommand
            Dim TABELA_2 As DataTable
            Dim Trs_2 As DataRow

            ' Opened here, outside the Try, and needed only for the Fill below; the Finally closes
            ' it.
            ConexaoSQL_2.Open()
            DataSet_2 = New DataSet()

            DataAdapter_2 = New OleDb.OleDbDataAdapter
            With DataAdapter_2
                ' Maps the adapter's default source name "Table" to CAD_FUNCIONARIOS_EQUIP so the
                ' filled DataTable carries that name, although the code reads it back by index 0.
                .TableMappings.Add("Table", "CAD_FUNCIONARIOS_EQUIP")
            End With
            Try
            ' The ? is a positional OLE DB placeholder; the provider binds parameters by order, so
            ' the "?" name given to AddWithValue is not what links the value to the query.
            InstrucaoSQL_2 = "Select * from CAD_FUNCIONARIOS_EQUIP where COD_FUNCIONARIO = ?"

            Comando_2 = New OleDb.OleDbCommand(InstrucaoSQL_2, ConexaoSQL_2)
            ' The employee code goes in as the text of txtCodigo, typed as a string by
            ' AddWithValue, and any conversion to the column's type happens on the database side.
            Comando_2.Parameters.AddWithValue("?", txtCodigo.Text)
            Comando_2.CommandType = CommandType.Text
            DataAdapter_2.SelectCommand = Comando_2

            ' Loads every row for the employee; with no match the table still exists but has zero
            ' rows, and the loop below does nothing.
            DataAdapter_2.Fill(DataSet_2)
            DataAdapter_2.Dispose()
            DataAdapter_2 = Nothing
            ' Marks the loaded rows as unchanged; from here on the rows are only read.
            DataSet_2.AcceptChanges()
            TABELA_2 = DataSet_2.Tables(0)
            ' TABELA_2 has already been taken from the DataSet, and the loop below reads the rows
            ' through that reference.
            DataSet_2.Dispose()
            Finally
                ' Runs whether Fill succeeds or throws; on an exception the connection is closed
                ' and the method exits before any control is touched.
                ConexaoSQL_2.Close()
            End Try

            ' i counts the rows visited in this branch.
            Dim i As Int32
            ' Each row is tested against all ten slots in turn and does not stop at the first
            ' match. If two rows match the same slot, the later row's QTDACESSOS and access mode
            ' overwrite the earlier ones, while any checkbox set by either row stays checked.
            For Each Trs_2 In TABELA_2.Rows
                ' A slot matches when the first four characters of its checkbox caption equal
                ' CODEQUIPAMENTO as text. For example, a caption "0012 ABC" gives "0012" and
                ' matches a code that prints as "0012", but a code stored as the number 12 prints
                ' as "12" and does not match. Left returns the whole caption when it is shorter
                ' than four characters.
                If Microsoft.VisualBasic.Left(checkEquipamento1.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento1.Checked = True
                    ' The access count is copied in the column's text form; a null column yields
                    ' empty text.
                    cmbQtdAcessos1.Text = Trs_2("QTDACESSOS").ToString
                    ' Only the exact text "Con" selects "Controlada"; any other value, including
                    ' null, falls through to "Livre".
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso1.Text = "Controlada"
                    Else
                        cmbAcesso1.Text = "Livre"
                    End If

                    ' The exact value "Pont" checks this slot's ponto box. Any other value,
                    ' including null, is treated as an access scale: the acesso box is checked and
                    ' the column's own text becomes EscalaFuncionario.
                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto1.Checked = True
                    Else
                        checkacesso1.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        ' x carries the slot number, 1 here. It is set just before the
                        ' parameterless CarregaEscalaAcessoAltera call, so that call runs with
                        ' this slot's number and scale in the shared fields. These fields are
                        ' overwritten on every such match, so after the loop they hold the last
                        ' matched slot's values.
                        x = 1
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 2 repeats the slot 1 mapping with checkEquipamento2, cmbQtdAcessos2,
                ' cmbAcesso2, Checkponto2 and checkacesso2, and passes x = 2.
                If Microsoft.VisualBasic.Left(checkEquipamento2.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento2.Checked = True
                    cmbQtdAcessos2.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso2.Text = "Controlada"
                    Else
                        cmbAcesso2.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto2.Checked = True
                    Else
                        checkacesso2.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 2
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 3 follows the same steps; a row matched here is still tested against slots
                ' 4 to 10.
                If Microsoft.VisualBasic.Left(checkEquipamento3.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento3.Checked = True
                    cmbQtdAcessos3.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso3.Text = "Controlada"
                    Else
                        cmbAcesso3.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto3.Checked = True
                    Else
                        checkacesso3.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 3
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 4 applies the same caption prefix test and the same "Con" and "Pont" rules,
                ' with x = 4 for the scale call.
                If Microsoft.VisualBasic.Left(checkEquipamento4.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento4.Checked = True
                    cmbQtdAcessos4.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso4.Text = "Controlada"
                    Else
                        cmbAcesso4.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto4.Checked = True
                    Else
                        checkacesso4.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 4
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 5 behaves the same way with its own numbered controls and x = 5.
                If Microsoft.VisualBasic.Left(checkEquipamento5.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento5.Checked = True
                    cmbQtdAcessos5.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso5.Text = "Controlada"
                    Else
                        cmbAcesso5.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto5.Checked = True
                    Else
                        checkacesso5.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 5
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 6 behaves the same way with its own numbered controls and x = 6.
                If Microsoft.VisualBasic.Left(checkEquipamento6.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento6.Checked = True
                    cmbQtdAcessos6.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso6.Text = "Controlada"
                    Else
                        cmbAcesso6.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto6.Checked = True
                    Else
                        checkacesso6.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 6
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 7 behaves the same way with its own numbered controls and x = 7.
                If Microsoft.VisualBasic.Left(checkEquipamento7.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento7.Checked = True
                    cmbQtdAcessos7.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso7.Text = "Controlada"
                    Else
                        cmbAcesso7.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto7.Checked = True
                    Else
                        checkacesso7.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 7
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 8 behaves the same way with its own numbered controls and x = 8.
                If Microsoft.VisualBasic.Left(checkEquipamento8.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento8.Checked = True
                    cmbQtdAcessos8.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso8.Text = "Controlada"
                    Else
                        cmbAcesso8.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto8.Checked = True
                    Else
                        checkacesso8.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 8
                        CarregaEscalaAcessoAltera()
                    End If
                End If

                ' Slot 9 uses checkponto9, spelled with a lowercase c, for its ponto box; the
                ' other controls follow the same numbered pattern, with x = 9.
                If Microsoft.VisualBasic.Left(checkEquipamento9.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento9.Checked = True
                    cmbQtdAcessos9.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso9.Text = "Controlada"
                    Else
                        cmbAcesso9.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        checkponto9.Checked = True
                    Else
                        checkacesso9.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 9
                        CarregaEscalaAcessoAltera()
                    End If
                End If

                ' Slot 10 is the last one tested. Left still takes four characters, so a two-digit
                ' slot number makes no difference to the comparison.
                If Microsoft.VisualBasic.Left(checkEquipamento10.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento10.Checked = True
                    cmbQtdAcessos10.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso10.Text = "Controlada"
                    Else
                        cmbAcesso10.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto10.Checked = True
                    Else
                        checkacesso10.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 10
                        CarregaEscalaAcessoAltera()
                    End If
                End If

                ' Incremented once per row, after all ten slot tests.
                i = i + 1
            Next

        Else
            ' This branch differs from the one above only in taking its connection string from
            ' RetornaStrConexaoSAPEwin; the query, the parameter and the control mapping are the
            ' same.
            Dim con_2 As String = RetornaStrConexaoSAPEwin()
            Dim ConexaoSQL_2 As OleDb.OleDbConnection = New OleDb.OleDbConnection(con_2)
            Dim DataSet_2 As DataSet
            Dim DataAdapter_2 As OleDb.OleDbDataAdapter
            Dim InstrucaoSQL_2 As String
            Dim Comando_2 As OleDb.OleDbCommand
            Dim TABELA_2 As DataTable
            Dim Trs_2 As DataRow

            ' As in the other branch, the connection is opened before the Try and closed by the
            ' Finally below.
            ConexaoSQL_2.Open()
            DataSet_2 = New DataSet()

            DataAdapter_2 = New OleDb.OleDbDataAdapter
            With DataAdapter_2
                .TableMappings.Add("Table", "CAD_FUNCIONARIOS_EQUIP")
            End With
            Try
            InstrucaoSQL_2 = "Select * from CAD_FUNCIONARIOS_EQUIP where COD_FUNCIONARIO = ?"

            Comando_2 = New OleDb.OleDbCommand(InstrucaoSQL_2, ConexaoSQL_2)
            ' The single ? again receives the employee code from txtCodigo.
            Comando_2.Parameters.AddWithValue("?", txtCodigo.Text)
            Comando_2.CommandType = CommandType.Text
            DataAdapter_2.SelectCommand = Comando_2

            ' Loads the employee's equipment rows; zero rows means no slot changes.
            DataAdapter_2.Fill(DataSet_2)
            DataAdapter_2.Dispose()
            DataAdapter_2 = Nothing
            DataSet_2.AcceptChanges()
            TABELA_2 = DataSet_2.Tables(0)
            DataSet_2.Dispose()
            Finally
                ' Closes the connection after Fill, whether Fill succeeded or failed.
                ConexaoSQL_2.Close()
            End Try

            ' No row counter is kept in this branch; each row again goes through all ten slot
            ' tests.
            For Each Trs_2 In TABELA_2.Rows
                ' Slot 1 uses the same four-character caption match and the same HORARIO and
                ' ESCALAACESSOOUPONTO rules as in the Firebird branch.
                If Microsoft.VisualBasic.Left(checkEquipamento1.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento1.Checked = True
                    cmbQtdAcessos1.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso1.Text = "Controlada"
                    Else
                        cmbAcesso1.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto1.Checked = True
                    Else
                        checkacesso1.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 1
                        ' EscalaFuncionario and x = 1 are set before CarregaEscalaAcessoAltera,
                        ' just as in the first branch.
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 2 maps the row onto its numbered controls and passes x = 2 for a scale
                ' value.
                If Microsoft.VisualBasic.Left(checkEquipamento2.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento2.Checked = True
                    cmbQtdAcessos2.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso2.Text = "Controlada"
                    Else
                        cmbAcesso2.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto2.Checked = True
                    Else
                        checkacesso2.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 2
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 3 maps the row onto its numbered controls and passes x = 3 for a scale
                ' value.
                If Microsoft.VisualBasic.Left(checkEquipamento3.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento3.Checked = True
                    cmbQtdAcessos3.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso3.Text = "Controlada"
                    Else
                        cmbAcesso3.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto3.Checked = True
                    Else
                        checkacesso3.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 3
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 4 maps the row onto its numbered controls and passes x = 4 for a scale
                ' value.
                If Microsoft.VisualBasic.Left(checkEquipamento4.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento4.Checked = True
                    cmbQtdAcessos4.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso4.Text = "Controlada"
                    Else
                        cmbAcesso4.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto4.Checked = True
                    Else
                        checkacesso4.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 4
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 5 maps the row onto its numbered controls and passes x = 5 for a scale
                ' value.
                If Microsoft.VisualBasic.Left(checkEquipamento5.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento5.Checked = True
                    cmbQtdAcessos5.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso5.Text = "Controlada"
                    Else
                        cmbAcesso5.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto5.Checked = True
                    Else
                        checkacesso5.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 5
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 6 maps the row onto its numbered controls and passes x = 6 for a scale
                ' value.
                If Microsoft.VisualBasic.Left(checkEquipamento6.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento6.Checked = True
                    cmbQtdAcessos6.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso6.Text = "Controlada"
                    Else
                        cmbAcesso6.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto6.Checked = True
                    Else
                        checkacesso6.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 6
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 7 maps the row onto its numbered controls and passes x = 7 for a scale
                ' value.
                If Microsoft.VisualBasic.Left(checkEquipamento7.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento7.Checked = True
                    cmbQtdAcessos7.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso7.Text = "Controlada"
                    Else
                        cmbAcesso7.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto7.Checked = True
                    Else
                        checkacesso7.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 7
                        CarregaEscalaAcessoAltera()
                    End If
                End If


                ' Slot 8 maps the row onto its numbered controls and passes x = 8 for a scale
                ' value.
                If Microsoft.VisualBasic.Left(checkEquipamento8.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento8.Checked = True
                    cmbQtdAcessos8.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso8.Text = "Controlada"
                    Else
                        cmbAcesso8.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto8.Checked = True
                    Else
                        checkacesso8.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 8
                        CarregaEscalaAcessoAltera()
                    End If
                End If

                If Microsoft.VisualBasic.Left(checkEquipamento9.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento9.Checked = True
                    cmbQtdAcessos9.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso9.Text = "Controlada"
                    Else
                        cmbAcesso9.Text = "Livre"
                    End If

                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        ' The ponto box for slot 9 is checkponto9, with a lowercase c, in this
                        ' branch as well.
                        checkponto9.Checked = True
                    Else
                        checkacesso9.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 9
                        CarregaEscalaAcessoAltera()
                    End If
                End If

                ' Slot 10 is the last test for each row; a caption shorter than four characters is
                ' compared whole.
                If Microsoft.VisualBasic.Left(checkEquipamento10.Text, 4) = Trs_2("CODEQUIPAMENTO").ToString Then
                    checkEquipamento10.Checked = True
                    cmbQtdAcessos10.Text = Trs_2("QTDACESSOS").ToString
                    If Trs_2("HORARIO").ToString = "Con" Then
                        cmbAcesso10.Text = "Controlada"
                    Else
                        cmbAcesso10.Text = "Livre"
                    End If

                    ' For slot 10, "Pont" checks Checkponto10; any other value checks
                    ' checkacesso10 and passes the scale and x = 10 through the shared fields
                    ' before CarregaEscalaAcessoAltera runs.
                    If Trs_2("ESCALAACESSOOUPONTO").ToString = "Pont" Then
                        Checkponto10.Checked = True
                    Else
                        checkacesso10.Checked = True
                        EscalaFuncionario = Trs_2("ESCALAACESSOOUPONTO").ToString
                        x = 10
                        CarregaEscalaAcessoAltera()
                    End If
                End If
            Next
        End If


    End Sub

End Class
