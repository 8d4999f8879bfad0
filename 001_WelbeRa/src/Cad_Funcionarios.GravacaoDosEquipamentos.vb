' Saves an employee's equipment assignments by inserting one row into CAD_FUNCIONARIOS_EQUIP for
' each of the ten equipment checkboxes that is checked. Every row combines controls with the same
' number suffix (checkbox caption, access combo, quantity combo, scale combo) with two values that
' all rows share: the employee code from txtCodigo and the company from Module1.Empresa. Each
' INSERT is built as a string, with embedded single quotes doubled, and handed to
' Module1.ExecutarComando. The checks run in order from 1 to 10, and Salvar only issues INSERT
' statements.
Imports System.Data.OleDb
Imports System.Drawing.Bitmap
Imports DirectShowLib.DsDevice
Imports System.Runtime.Serialization.Formatters.Binary
Imports VB = Microsoft.VisualBasic


Partial Public Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ten blocks repeat the same template, and only the control suffix 1–10 changes. A change to
    ''' the column list or to any value rule has to be made in all ten blocks, or rows saved from
    ''' different slots will disagree.
    ''' </summary>
    Private Sub Salvar()

        ' An unchecked slot is skipped entirely, so if nothing is checked, no command runs.
        If checkEquipamento1.Checked = True Then
            ' The sql string is declared inside each If block, so every statement starts empty and
            ' no text from an earlier slot carries over.
            Dim sql As String = ""

            ' The six columns named here must stay in the same order as the six quoted values
            ' added below, because the values are matched to columns by position.
            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            ' The equipment code is the first four characters of the checkbox caption. A caption
            ' such as "0012 Catraca" gives '0012', and a caption shorter than four characters is
            ' used whole. Quotes are doubled after the truncation, so the cut can never split an
            ' escaped pair and leave a lone quote in the SQL.
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento1.Text, 4), "'", "''") & "',"
            ' Only the exact combo text "Controlada" is stored as 'Con'. Any other text, including
            ' an empty selection, becomes 'Liv'.
            sql = sql & " '" & IIf(Me.cmbAcesso1.Text = "Controlada", "Con", "Liv") & "',"
            ' The quantity is stored exactly as typed or selected in the combo, with no numeric
            ' check. Only its quotes are escaped.
            sql = sql & " '" & Replace(Me.cmbQtdAcessos1.Text, "'", "''") & "',"
            ' Val reads the leading number and stops at the first character it cannot parse, and
            ' Format pads the result to eight digits. For example, "123" becomes '00000123',
            ' "45abc" becomes '00000045', and empty or non-numeric text becomes '00000000'.
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            ' An empty scale selection is stored as 'Pont'. Otherwise the first four characters of
            ' the scale combo are stored, with quotes doubled after truncation as in the equipment
            ' code.
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso1.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso1.Text, 4), "'", "''")) & "',"
            ' The company code comes from module-level state in Module1, not from this form, so
            ' Module1.Empresa must already be set before Salvar runs.
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            ' Each checked slot sends its own separate command, in slot order.
            Call Module1.ExecutarComando(sql)
        End If

        ' Slot 2 follows exactly the same rules as slot 1, using checkEquipamento2, cmbAcesso2,
        ' cmbQtdAcessos2 and cmbEscalaAcesso2.
        If checkEquipamento2.Checked = True Then
            Dim sql As String = ""

            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento2.Text, 4), "'", "''") & "',"
            sql = sql & " '" & IIf(Me.cmbAcesso2.Text = "Controlada", "Con", "Liv") & "',"
            sql = sql & " '" & Replace(Me.cmbQtdAcessos2.Text, "'", "''") & "',"
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            ' The empty-scale default of 'Pont' and the four-character cut apply to each slot's
            ' own scale combo, never to slot 1's.
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso2.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso2.Text, 4), "'", "''")) & "',"
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            Call Module1.ExecutarComando(sql)
        End If

        ' Slot 3 uses the same template with the controls numbered 3.
        If checkEquipamento3.Checked = True Then
            Dim sql As String = ""

            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento3.Text, 4), "'", "''") & "',"
            sql = sql & " '" & IIf(Me.cmbAcesso3.Text = "Controlada", "Con", "Liv") & "',"
            sql = sql & " '" & Replace(Me.cmbQtdAcessos3.Text, "'", "''") & "',"
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso3.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso3.Text, 4), "'", "''")) & "',"
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            Call Module1.ExecutarComando(sql)
        End If

        ' Slot 4 uses the same template with the controls numbered 4.
        If checkEquipamento4.Checked = True Then
            Dim sql As String = ""

            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento4.Text, 4), "'", "''") & "',"
            sql = sql & " '" & IIf(Me.cmbAcesso4.Text = "Controlada", "Con", "Liv") & "',"
            sql = sql & " '" & Replace(Me.cmbQtdAcessos4.Text, "'", "''") & "',"
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso4.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso4.Text, 4), "'", "''")) & "',"
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            Call Module1.ExecutarComando(sql)
        End If

        ' Slot 5 uses the same template with the controls numbered 5.
        If checkEquipamento5.Checked = True Then
            Dim sql As String = ""

            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento5.Text, 4), "'", "''") & "',"
            sql = sql & " '" & IIf(Me.cmbAcesso5.Text = "Controlada", "Con", "Liv") & "',"
            sql = sql & " '" & Replace(Me.cmbQtdAcessos5.Text, "'", "''") & "',"
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso5.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso5.Text, 4), "'", "''")) & "',"
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            Call Module1.ExecutarComando(sql)
        End If

        ' Slot 6 uses the same template with the controls numbered 6.
        If checkEquipamento6.Checked = True Then
            Dim sql As String = ""

            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento6.Text, 4), "'", "''") & "',"
            sql = sql & " '" & IIf(Me.cmbAcesso6.Text = "Controlada", "Con", "Liv") & "',"
            sql = sql & " '" & Replace(Me.cmbQtdAcessos6.Text, "'", "''") & "',"
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso6.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso6.Text, 4), "'", "''")) & "',"
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            Call Module1.ExecutarComando(sql)
        End If

        ' Slot 7 uses the same template with the controls numbered 7.
        If checkEquipamento7.Checked = True Then
            Dim sql As String = ""

            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento7.Text, 4), "'", "''") & "',"
            sql = sql & " '" & IIf(Me.cmbAcesso7.Text = "Controlada", "Con", "Liv") & "',"
            sql = sql & " '" & Replace(Me.cmbQtdAcessos7.Text, "'", "''") & "',"
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso7.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso7.Text, 4), "'", "''")) & "',"
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            Call Module1.ExecutarComando(sql)
        End If

        ' Slot 8 uses the same template with the controls numbered 8.
        If checkEquipamento8.Checked = True Then
            Dim sql As String = ""

            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento8.Text, 4), "'", "''") & "',"
            sql = sql & " '" & IIf(Me.cmbAcesso8.Text = "Controlada", "Con", "Liv") & "',"
            sql = sql & " '" & Replace(Me.cmbQtdAcessos8.Text, "'", "''") & "',"
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso8.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso8.Text, 4), "'", "''")) & "',"
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            Call Module1.ExecutarComando(sql)
        End If

        ' Slot 9 uses the same template with the controls numbered 9.
        If checkEquipamento9.Checked = True Then
            Dim sql As String = ""

            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento9.Text, 4), "'", "''") & "',"
            sql = sql & " '" & IIf(Me.cmbAcesso9.Text = "Controlada", "Con", "Liv") & "',"
            sql = sql & " '" & Replace(Me.cmbQtdAcessos9.Text, "'", "''") & "',"
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso9.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso9.Text, 4), "'", "''")) & "',"
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            Call Module1.ExecutarComando(sql)
        End If

        ' Slot 10 is the last one. A form with more equipment slots would need another block here,
        ' because nothing loops over the controls.
        If checkEquipamento10.Checked = True Then
            Dim sql As String = ""

            sql = sql & " INSERT INTO CAD_FUNCIONARIOS_EQUIP(CODEQUIPAMENTO,"
            sql = sql & " HORARIO,"
            sql = sql & " QTDACESSOS,"
            sql = sql & " COD_FUNCIONARIO,"
            sql = sql & " ESCALAACESSOOUPONTO,"
            sql = sql & " CODEMPRESA)"
            ' The Left call with a length of 4 applies to checkEquipamento10 as well, so a
            ' two-digit suffix in the control name does not change the code that gets stored.
            sql = sql & " VALUES ('" & Replace(VB.Left(Me.checkEquipamento10.Text, 4), "'", "''") & "',"
            sql = sql & " '" & IIf(Me.cmbAcesso10.Text = "Controlada", "Con", "Liv") & "',"
            sql = sql & " '" & Replace(Me.cmbQtdAcessos10.Text, "'", "''") & "',"
            sql = sql & " '" & Format(Val(Me.txtCodigo.Text), "00000000") & "',"
            sql = sql & " '" & IIf(VB.Left(cmbEscalaAcesso10.Text, 4) = "", "Pont", Replace(VB.Left(cmbEscalaAcesso10.Text, 4), "'", "''")) & "',"
            sql = sql & " '" & Replace(Module1.Empresa, "'", "''") & "')   "

            ' After this command, Salvar returns with no result and no count of the rows it
            ' inserted.
            Call Module1.ExecutarComando(sql)
        End If

    End Sub

End Class
