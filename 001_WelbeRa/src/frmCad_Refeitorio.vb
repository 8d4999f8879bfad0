''' <summary>
''' A form that edits one row of dining-hall meal times in the Cad_Refeitorio table. The row holds
''' four meal groups (Desjejum, Refeicao, CafeTarde, Janta), each with three start/end slots, plus
''' an Apos_00h flag of "S" or "N" taken from two radio buttons. On load and after each save, the
''' form refills its fields from the table. Saving first runs ValidarHorario; only if that passes
''' does GravarHorario replace the table contents by deleting every row and inserting a single new
''' one. LimparHorarios deletes every row and resets the fields, and both routines report their
''' outcome through the shared confirma flag, which the save button reads afterwards. A header strip
''' lets the user drag the form, and a toggle button switches the window border on and off.
''' </summary>
Public Class frmCad_Refeitorio

    ''' <summary>
    ''' Toggle state for btnBarra: 0 or 1. As an Integer it starts at 0, so the first click sets it
    ''' to 1 and gives the form a FixedSingle border; the next click removes the border again.
    ''' </summary>
    Private Mover As Integer
    ''' <summary>
    ''' Returns True only when the form's 24 time boxes pass two passes of checks. The first pass
    ''' checks the format of every filled box, in this order: Desjejum, Refeicao, CafeTarde, Janta,
    ''' with start boxes before end boxes in each group. The second pass checks that each slot has
    ''' both times or neither. Boxes are found by building their names, e.g. "txtMKRefeicao" &amp;
    ''' "2" &amp; "F" gives txtMKRefeicao2F, so renaming a control breaks the lookup.
    ''' </summary>
    Public Function ValidarHorario() As Boolean
        'Validar Horário Inicial
        For i = 1 To 3
            ' "  :" is the text of an untouched box, so an empty slot skips the format check here;
            ' whether its pair is also empty is checked in the pairing loops further down.
            If gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "I").Text = "  :" Then
            Else
                ' Spaces are swapped for underscores so that a partly typed time fails IsDate. For
                ' example, "1 :30" becomes "1_:30", which is rejected, while "12:30" has length 5
                ' and parses, so it passes. "25:00" has length 5 but fails IsDate. Text shorter
                ' than five characters is rejected even if IsDate would accept it.
                If Not IsDate(Replace(gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "I").Text, " ", "_")) Or Len(gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "I").Text) < 5 Then
                    MsgBox("O Horário Inicial deve ser válido.", vbInformation, "Atenção")
                    ' Focus moves to the box that failed, so the user lands on the first bad value
                    ' in the scan order.
                    gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "I").Focus()
                    ' Stops at the first bad box; later boxes are not checked until this one is
                    ' fixed.
                    Return False
                End If
            End If
        Next
        'Validar Horário Final
        For i = 1 To 3
            ' End boxes get the same test as the start boxes above, with the same "  :" meaning
            ' empty.
            If gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "F").Text = "  :" Then
            Else
                If Not IsDate(Replace(gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "F").Text, " ", "_")) Or Len(gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "F").Text) < 5 Then
                    MsgBox("O Horário Final deve ser válido.", vbInformation, "Atenção")
                    gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "F").Focus()
                    Return False
                End If
            End If
        Next
        'Validar Horário Inicial
        For i = 1 To 3
            ' The Refeicao group is checked with the same rules, looked up inside gpbRefeicao's
            ' panel.
            If gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "I").Text = "  :" Then
            Else
                If Not IsDate(Replace(gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "I").Text, " ", "_")) Or Len(gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "I").Text) < 5 Then
                    MsgBox("O Horário Inicial deve ser válido.", vbInformation, "Atenção")
                    gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "I").Focus()
                    Return False
                End If
            End If
        Next
        'Validar Horário Final
        For i = 1 To 3
            If gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "F").Text = "  :" Then
            Else
                If Not IsDate(Replace(gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "F").Text, " ", "_")) Or Len(gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "F").Text) < 5 Then
                    MsgBox("O Horário Final deve ser válido.", vbInformation, "Atenção")
                    gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "F").Focus()
                    Return False
                End If
            End If
        Next
        'Validar Horário Inicial
        For i = 1 To 3
            ' The CafeTarde group follows the same pattern, through gpbCafeTarde's panel.
            If gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "I").Text = "  :" Then
            Else
                If Not IsDate(Replace(gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "I").Text, " ", "_")) Or Len(gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "I").Text) < 5 Then
                    MsgBox("O Horário Inicial deve ser válido.", vbInformation, "Atenção")
                    gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "I").Focus()
                    Return False
                End If
            End If
        Next
        'Validar Horário Final
        For i = 1 To 3
            If gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "F").Text = "  :" Then
            Else
                If Not IsDate(Replace(gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "F").Text, " ", "_")) Or Len(gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "F").Text) < 5 Then
                    MsgBox("O Horário Final deve ser válido.", vbInformation, "Atenção")
                    gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "F").Focus()
                    Return False
                End If
            End If
        Next

        'Validar Horário Inicial
        For i = 1 To 3
            ' The Janta group is last in the format pass, through gpbJanta's panel.
            If gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "I").Text = "  :" Then
            Else
                If Not IsDate(Replace(gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "I").Text, " ", "_")) Or Len(gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "I").Text) < 5 Then
                    MsgBox("O Horário Inicial deve ser válido.", vbInformation, "Atenção")
                    gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "I").Focus()
                    Return False
                End If
            End If
        Next
        'Validar Horário Final
        For i = 1 To 3
            If gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "F").Text = "  :" Then
            Else
                If Not IsDate(Replace(gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "F").Text, " ", "_")) Or Len(gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "F").Text) < 5 Then
                    MsgBox("O Horário Final deve ser válido.", vbInformation, "Atenção")
                    gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "F").Focus()
                    Return False
                End If
            End If
        Next

        'Validar Campos
        For i = 1 To 3
            ' A slot whose start and end are both empty is an unused slot and is accepted. If
            ' exactly one of the two is empty, that is an error. So 07:00 with an empty end is
            ' refused, while two empty boxes are fine.
            If (gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "I").Text = "  :") And (gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "F").Text = "  :") Then
            ElseIf (gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "I").Text = "  :") Or (gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "F").Text = "  :") Then
                MsgBox("O Horário Inicial e o Horário Final devem ser preenchidos.", vbInformation, "Atenção")
                ' Focus always goes to the start box of the incomplete slot, even when the start
                ' is the one that is filled.
                gpbDesjejum.Panel.Controls.Item("txtMKDesjejum" & CStr(i) & "I").Focus()
                ' Exit Function here returns the Boolean default False, so btnSalvar_Click treats
                ' this the same as the Return False paths and does not save.
                Exit Function
            End If
        Next
        For i = 1 To 3
            ' The same all-or-nothing rule applies to each Refeicao slot.
            If (gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "I").Text = "  :") And (gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "F").Text = "  :") Then
            ElseIf (gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "I").Text = "  :") Or (gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "F").Text = "  :") Then
                MsgBox("O Horário Inicial e o Horário Final devem ser preenchidos.", vbInformation, "Atenção")
                gpbRefeicao.Panel.Controls.Item("txtMKRefeicao" & CStr(i) & "I").Focus()
                Exit Function
            End If
        Next
        For i = 1 To 3
            ' The same all-or-nothing rule applies to each CafeTarde slot.
            If (gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "I").Text = "  :") And (gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "F").Text = "  :") Then
            ElseIf (gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "I").Text = "  :") Or (gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "F").Text = "  :") Then
                MsgBox("O Horário Inicial e o Horário Final devem ser preenchidos.", vbInformation, "Atenção")
                gpbCafeTarde.Panel.Controls.Item("txtMKCafeTarde" & CStr(i) & "I").Focus()
                Exit Function
            End If
        Next
        For i = 1 To 3
            ' The same all-or-nothing rule applies to each Janta slot.
            If (gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "I").Text = "  :") And (gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "F").Text = "  :") Then
            ElseIf (gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "I").Text = "  :") Or (gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "F").Text = "  :") Then
                MsgBox("O Horário Inicial e o Horário Final devem ser preenchidos.", vbInformation, "Atenção")
                gpbJanta.Panel.Controls.Item("txtMKJanta" & CStr(i) & "I").Focus()
                Exit Function
            End If
        Next

        ' Reached only when no box failed its format check and no slot was half filled.
        Return True
    End Function

    ''' <summary>
    ''' Replaces the whole table with one row built from the form. It deletes all rows, then inserts
    ''' the 24 box texts and the Apos_00h flag. Both commands report through confirma, and a failure
    ''' shows "Erro ao gravar." only when Contadorvezes is 0. It does not validate anything itself,
    ''' so callers run ValidarHorario first, as btnSalvar_Click does.
    ''' </summary>
    Public Sub GravarHorario()
        Dim strSql As String
        Dim objComando As OleDb.OleDbCommand
        Dim objSaveRow As DataRow
        Dim dsDataSet As DataSet
        Dim dtaAdapter As OleDb.OleDbDataAdapter
        Dim cnnConexao As OleDb.OleDbConnection
        'Abre a Conexão
        Dim strConexao As String = funcoes.RetornaStrConexao
        ' This connection serves the read below and the delete and insert after it.
        cnnConexao = New OleDb.OleDbConnection(strConexao)
        cnnConexao.Open()
        'Inicializa Objetos
        dsDataSet = New DataSet
        dtaAdapter = New OleDb.OleDbDataAdapter
        With dtaAdapter
            'Mapeia DataAdapter para a tabela do Banco de Dados 
            .TableMappings.Add("Table", "Cad_Refeitorio")
            'Define SELECT no Banco de Dados 
            strSql = "Select * from Cad_Refeitorio "
            objComando = New OleDb.OleDbCommand(strSql, cnnConexao)
            objComando.CommandType = CommandType.Text
            .SelectCommand = objComando
            'Carrega informações do DataAdapter para o DataSet 
            .Fill(dsDataSet)
            .Dispose()
        End With
        'For cada Linha no DataSet criado verifica se é modificado
        dsDataSet.AcceptChanges()
        Dim Tabela As DataTable
        Tabela = dsDataSet.Tables(0)
        dsDataSet.Dispose()

        'Deleta o cadastro de horarios do refeitório antes de fazer qualquer alteração no cadastro
        Dim objCommand As OleDb.OleDbCommand
        Dim st As String = ""
        Dim sSQL As String
        ' Apos_00h is "S" when the later-day option is checked and "N" otherwise.
        ' CarregaCamposForm and the Load handler turn these two letters back into radio button
        ' states.
        If rdbKDiaPosterior.Checked Then
            st = "S"
        Else
            st = "N"
        End If
        ' Removing every row before the insert keeps the table at a single row, because the
        ' loaders copy every row into the same boxes and the last row read would win.
        sSQL = "Delete from Cad_Refeitorio"
        ' Runs on cnnConexao, still open from the read above; a failure becomes the error message below.
        objCommand = New OleDb.OleDbCommand(sSQL, cnnConexao)
        Try
            With objCommand
                .CommandType = CommandType.Text
                .ExecuteNonQuery()
            End With
            ' confirma is shared state that btnSalvar_Click reads after this method returns; the
            ' insert below overwrites it again.
            confirma = 1
            sSQL = ""
        Catch ex As Exception
            'Se a gravação falhar mostra uma mensagem de erro 
            confirma = 0
            ' The error box appears only while Contadorvezes is 0; otherwise a failed delete is
            ' silent apart from confirma being 0.
            If Contadorvezes = 0 Then
                MsgBox("Erro ao gravar.", MsgBoxStyle.Critical, "Atenção")
            End If
        End Try

        'Insert no Refeitório
        sSQL = "Insert into Cad_Refeitorio (Desjejum1_Ini, Desjejum1_Fim, Desjejum2_Ini, Desjejum2_Fim, Desjejum3_Ini, Desjejum3_Fim, Refeicao1_Ini, Refeicao1_Fim, Refeicao2_Ini, Refeicao2_Fim, Refeicao3_Ini, Refeicao3_Fim, CafeTarde1_Ini, CafeTarde1_Fim, CafeTarde2_Ini, CafeTarde2_Fim, CafeTarde3_Ini, CafeTarde3_Fim, Janta1_Ini, Janta1_Fim, Janta2_Ini, Janta2_Fim, Janta3_Ini, Janta3_Fim, Apos_00h) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' OleDb "?" placeholders are matched by position, not by name. This array therefore has to
        ' follow the column list above exactly: 24 box texts in group, slot, start/end order, then
        ' st as the 25th value for Apos_00h. Box texts go in as typed, so an unused slot is stored
        ' with whatever text the empty box holds.
        Dim valores() As String = {txtMKDesjejum1I.Text, txtMKDesjejum1F.Text, txtMKDesjejum2I.Text, txtMKDesjejum2F.Text, txtMKDesjejum3I.Text, txtMKDesjejum3F.Text, txtMKRefeicao1I.Text, txtMKRefeicao1F.Text, txtMKRefeicao2I.Text, txtMKRefeicao2F.Text, txtMKRefeicao3I.Text, txtMKRefeicao3F.Text, txtMKCafeTarde1I.Text, txtMKCafeTarde1F.Text, txtMKCafeTarde2I.Text, txtMKCafeTarde2F.Text, txtMKCafeTarde3I.Text, txtMKCafeTarde3F.Text, txtMKJanta1I.Text, txtMKJanta1F.Text, txtMKJanta2I.Text, txtMKJanta2F.Text, txtMKJanta3I.Text, txtMKJanta3F.Text, st}
        ' The command object is reused from the delete, so its parameter list is cleared before
        ' the 25 values are added.
        objCommand.Parameters.Clear()
        For Each valor As String In valores
            objCommand.Parameters.AddWithValue("?", valor)
        Next
        ' The insert runs whether or not the delete succeeded, and the confirma value it sets is
        ' what the caller sees. A delete failure followed by a good insert still reads as 1.
        Try
            With objCommand
                .CommandType = CommandType.Text
                .CommandText = sSQL
                .ExecuteNonQuery()
            End With
            confirma = 1
            sSQL = ""
        Catch ex As Exception
            'Se a gravação falhar mostra uma mensagem de erro 
            confirma = 0
            ' The same Contadorvezes gate as for the delete controls whether an insert failure is
            ' announced.
            If Contadorvezes = 0 Then
                MsgBox("Erro ao gravar.", MsgBoxStyle.Critical, "Atenção")
            End If
        End Try

        ' Closes cnnConexao; oDB stays open.
        cnnConexao.Close()

        ' Focus returns to the first Desjejum start box after saving.
        gpbDesjejum.Panel.Controls.Item("txtMKDesjejum1I").Focus()
    End Sub

    ''' <summary>
    ''' Empties the table and resets the form to its blank state. The delete runs on oDB after
    ''' AbrirBanco, not on the cnnConexao used for the read, and a failure shows "Erro ao excluir."
    ''' only when Contadorvezes is 0. The fields are reset whatever the delete's outcome. It is
    ''' called only after the user confirms in btnLimpar_Click.
    ''' </summary>
    Public Sub LimparHorarios()
        Dim strSql As String
        Dim objComando As OleDb.OleDbCommand
        Dim objSaveRow As DataRow
        Dim dsDataSet As DataSet
        Dim dtaAdapter As OleDb.OleDbDataAdapter
        Dim cnnConexao As OleDb.OleDbConnection
        'Abre a Conexão
        Dim strConexao As String = funcoes.RetornaStrConexao
        cnnConexao = New OleDb.OleDbConnection(strConexao)
        cnnConexao.Open()
        'Inicializa Objetos
        dsDataSet = New DataSet
        dtaAdapter = New OleDb.OleDbDataAdapter
        With dtaAdapter
            'Mapeia DataAdapter para a tabela do Banco de Dados 
            .TableMappings.Add("Table", "Cad_Refeitorio")
            'Define SELECT no Banco de Dados 
            strSql = "Select * from Cad_Refeitorio "
            objComando = New OleDb.OleDbCommand(strSql, cnnConexao)
            objComando.CommandType = CommandType.Text
            .SelectCommand = objComando
            'Carrega informações do DataAdapter para o DataSet 
            .Fill(dsDataSet)
            .Dispose()
        End With
        'For cada Linha no DataSet criado verifica se é modificado
        dsDataSet.AcceptChanges()
        Dim Tabela As DataTable
        Tabela = dsDataSet.Tables(0)
        dsDataSet.Dispose()

        ' cnnConexao is closed before the delete; that command goes through oDB instead.
        cnnConexao.Close()
        'Deleta o cadastro de horarios do refeitório antes de fazer qualquer alteração no cadastro
        Dim objCommand As OleDb.OleDbCommand
        Dim sSQL As String

        sSQL = "Delete from Cad_Refeitorio"
        AbrirBanco()
        objCommand = New OleDb.OleDbCommand(sSQL, oDB)
        Try
            With objCommand
                .CommandType = CommandType.Text
                .ExecuteNonQuery()
            End With
            ' As in the save, confirma records whether the delete went through, so code that reads
            ' it next sees 1 or 0.
            confirma = 1
            sSQL = ""
        Catch ex As Exception
            'Se a gravação falhar mostra uma mensagem de erro 
            confirma = 0
            If Contadorvezes = 0 Then
                MsgBox("Erro ao excluir.", MsgBoxStyle.Critical, "Atenção")
            End If
        End Try
        ' "__:__" is the same text the loaders show for an empty column, so a cleared form looks
        ' like one loaded from an empty table.
        txtMKDesjejum1I.Text = "__:__"
        txtMKDesjejum1F.Text = "__:__"
        txtMKDesjejum2I.Text = "__:__"
        txtMKDesjejum2F.Text = "__:__"
        txtMKDesjejum3I.Text = "__:__"
        txtMKDesjejum3F.Text = "__:__"
        txtMKRefeicao1I.Text = "__:__"
        txtMKRefeicao1F.Text = "__:__"
        txtMKRefeicao2I.Text = "__:__"
        txtMKRefeicao2F.Text = "__:__"
        txtMKRefeicao3I.Text = "__:__"
        txtMKRefeicao3F.Text = "__:__"
        txtMKCafeTarde1I.Text = "__:__"
        txtMKCafeTarde1F.Text = "__:__"
        txtMKCafeTarde2I.Text = "__:__"
        txtMKCafeTarde2F.Text = "__:__"
        txtMKCafeTarde3I.Text = "__:__"
        txtMKCafeTarde3F.Text = "__:__"
        txtMKJanta1I.Text = "__:__"
        txtMKJanta1F.Text = "__:__"
        txtMKJanta2I.Text = "__:__"
        txtMKJanta2F.Text = "__:__"
        txtMKJanta3I.Text = "__:__"
        txtMKJanta3F.Text = "__:__"
        ' Resetting to the same-day option means the next save writes Apos_00h as "N" unless the
        ' user changes it.
        rdbKMesmoDia.Checked = True
        ' Focus goes back to the first box so entry can start again at once.
        gpbDesjejum.Panel.Controls.Item("txtMKDesjejum1I").Focus()
    End Sub

    ''' <summary>
    ''' Despite its name, this toggles the window border, not the window state. Mover 1 means
    ''' FixedSingle (a border the user can see) and Mover 0 means no border.
    ''' </summary>
    Private Sub btnKMinimizaRefeitorio_Click(sender As Object, e As EventArgs) Handles btnBarra.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    ''' <summary>
    ''' Closing goes through the normal Close path, so the form's closing events run.
    ''' </summary>
    Private Sub btnKFechaRefeitorio_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves in three steps: validate, write, reload. ValidarHorario shows its own message and sets
    ''' focus when it fails, so this handler just stops.
    ''' </summary>
    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click

        If ValidarHorario() = False Then
            Exit Sub
        Else
            ' GravarHorario shows its own error messages; success is read back from confirma
            ' below.
            GravarHorario()
            ' GravarHorario reports its own errors. This message is shown once it returns,
            ' only when confirma reports the save as done.
            If confirma = 1 Then
                MsgBox("Os horários foram cadastrados com sucesso.", MsgBoxStyle.Information, "Salvar")
            End If
            ' Reloading from the table makes the boxes show what was actually stored, not just
            ' what was typed.
            CarregaCamposForm()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from Cad_Refeitorio when it opens. The body is the same as CarregaCamposForm,
    ''' so a change to either one should be repeated in the other.
    ''' </summary>
    Private Sub frmCad_Refeitorio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Abre a Conexão
        Dim strConexao As String = funcoes.RetornaStrConexao
        Dim cnnConexao As OleDb.OleDbConnection
        cnnConexao = New OleDb.OleDbConnection(strConexao)
        cnnConexao.Open()

        Dim strSql As String
        Dim objComando As OleDb.OleDbCommand
        Dim objSaveRow As DataRow
        Dim dsDataSet As DataSet
        Dim dtaAdapter As OleDb.OleDbDataAdapter

        'Monta DataSet e DataAdapter 
        dsDataSet = New DataSet
        dtaAdapter = New OleDb.OleDbDataAdapter
        With dtaAdapter
            'Mapeia DataAdapter para a tabela do Banco de Dados 
            .TableMappings.Add("Table", "Cad_Refeitorio")
            'Define SELECT no Banco de Dados 
            strSql = "Select * from Cad_Refeitorio "
            objComando = New OleDb.OleDbCommand(strSql, cnnConexao)
            objComando.CommandType = CommandType.Text
            .SelectCommand = objComando
            'Carrega informações do DataAdapter para o DataSet 
            .Fill(dsDataSet)
            .Dispose()
        End With
        'For cada Linha no DataSet criado verifica se é modificado
        dsDataSet.AcceptChanges()
        Dim Tabela As DataTable
        Tabela = dsDataSet.Tables(0)
        dsDataSet.Dispose()

        ' The connection is closed before the loop; the rows are already held in Tabela in memory.
        cnnConexao.Close()
        ' Each row overwrites all 24 boxes and the radio buttons, so with several rows the last
        ' one read wins. With no rows the loop never runs, and the boxes keep the values set in
        ' the designer.
        For Each objSaveRow In Tabela.Rows
            ' A NULL column gives "" from ToString and is shown as "__:__"; any other stored text
            ' is shown unchanged.
            txtMKDesjejum1I.Text = IIf(objSaveRow.Item("Desjejum1_Ini").ToString = "", "__:__", objSaveRow.Item("Desjejum1_Ini").ToString)
            txtMKDesjejum1F.Text = IIf(objSaveRow.Item("Desjejum1_Fim").ToString = "", "__:__", objSaveRow.Item("Desjejum1_Fim").ToString)
            txtMKDesjejum2I.Text = IIf(objSaveRow.Item("Desjejum2_Ini").ToString = "", "__:__", objSaveRow.Item("Desjejum2_Ini").ToString)
            txtMKDesjejum2F.Text = IIf(objSaveRow.Item("Desjejum2_Fim").ToString = "", "__:__", objSaveRow.Item("Desjejum2_Fim").ToString)
            txtMKDesjejum3I.Text = IIf(objSaveRow.Item("Desjejum3_Ini").ToString = "", "__:__", objSaveRow.Item("Desjejum3_Ini").ToString)
            txtMKDesjejum3F.Text = IIf(objSaveRow.Item("Desjejum3_Fim").ToString = "", "__:__", objSaveRow.Item("Desjejum3_Fim").ToString)
            txtMKRefeicao1I.Text = IIf(objSaveRow.Item("Refeicao1_Ini").ToString = "", "__:__", objSaveRow.Item("Refeicao1_Ini").ToString)
            txtMKRefeicao1F.Text = IIf(objSaveRow.Item("Refeicao1_Fim").ToString = "", "__:__", objSaveRow.Item("Refeicao1_Fim").ToString)
            txtMKRefeicao2I.Text = IIf(objSaveRow.Item("Refeicao2_Ini").ToString = "", "__:__", objSaveRow.Item("Refeicao2_Ini").ToString)
            txtMKRefeicao2F.Text = IIf(objSaveRow.Item("Refeicao2_Fim").ToString = "", "__:__", objSaveRow.Item("Refeicao2_Fim").ToString)
            txtMKRefeicao3I.Text = IIf(objSaveRow.Item("Refeicao3_Ini").ToString = "", "__:__", objSaveRow.Item("Refeicao3_Ini").ToString)
            txtMKRefeicao3F.Text = IIf(objSaveRow.Item("Refeicao3_Fim").ToString = "", "__:__", objSaveRow.Item("Refeicao3_Fim").ToString)
            txtMKCafeTarde1I.Text = IIf(objSaveRow.Item("CafeTarde1_Ini").ToString = "", "__:__", objSaveRow.Item("CafeTarde1_Ini").ToString)
            txtMKCafeTarde1F.Text = IIf(objSaveRow.Item("CafeTarde1_Fim").ToString = "", "__:__", objSaveRow.Item("CafeTarde1_Fim").ToString)
            txtMKCafeTarde2I.Text = IIf(objSaveRow.Item("CafeTarde2_Ini").ToString = "", "__:__", objSaveRow.Item("CafeTarde2_Ini").ToString)
            txtMKCafeTarde2F.Text = IIf(objSaveRow.Item("CafeTarde2_Fim").ToString = "", "__:__", objSaveRow.Item("CafeTarde2_Fim").ToString)
            txtMKCafeTarde3I.Text = IIf(objSaveRow.Item("CafeTarde3_Ini").ToString = "", "__:__", objSaveRow.Item("CafeTarde3_Ini").ToString)
            txtMKCafeTarde3F.Text = IIf(objSaveRow.Item("CafeTarde3_Fim").ToString = "", "__:__", objSaveRow.Item("CafeTarde3_Fim").ToString)
            txtMKJanta1I.Text = IIf(objSaveRow.Item("Janta1_Ini").ToString = "", "__:__", objSaveRow.Item("Janta1_Ini").ToString)
            txtMKJanta1F.Text = IIf(objSaveRow.Item("Janta1_Fim").ToString = "", "__:__", objSaveRow.Item("Janta1_Fim").ToString)
            txtMKJanta2I.Text = IIf(objSaveRow.Item("Janta2_Ini").ToString = "", "__:__", objSaveRow.Item("Janta2_Ini").ToString)
            txtMKJanta2F.Text = IIf(objSaveRow.Item("Janta2_Fim").ToString = "", "__:__", objSaveRow.Item("Janta2_Fim").ToString)
            txtMKJanta3I.Text = IIf(objSaveRow.Item("Janta3_Ini").ToString = "", "__:__", objSaveRow.Item("Janta3_Ini").ToString)
            txtMKJanta3F.Text = IIf(objSaveRow.Item("Janta3_Fim").ToString = "", "__:__", objSaveRow.Item("Janta3_Fim").ToString)
            ' "S" checks the later-day option and "N" the same-day one. Any other value, including
            ' NULL, sets both Checked properties to False.
            rdbKDiaPosterior.Checked = IIf(objSaveRow.Item("Apos_00h").ToString = "S", True, False)
            rdbKMesmoDia.Checked = IIf(objSaveRow.Item("Apos_00h").ToString = "N", True, False)
        Next
    End Sub

    Private Sub btnLimpar_Click(sender As Object, e As EventArgs) Handles btnLimpar.Click
        ' The clear only runs on an explicit Yes; No leaves both the table and the form untouched.
        If MsgBox("Tem certeza que deseja limpar todos os horários cadastrados?", vbQuestion + vbYesNo, "Limpar") = vbYes Then
            LimparHorarios()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the first five characters covers the whole HH:MM text, so typing after focus
    ''' replaces the old time instead of inserting into it. The 23 handlers below do the same for
    ''' the other boxes.
    ''' </summary>
    Private Sub txtMKDesjejum1I_GotFocus(sender As Object, e As EventArgs) Handles txtMKDesjejum1I.GotFocus
        txtMKDesjejum1I.SelectionStart = 0
        txtMKDesjejum1I.SelectionLength = 5
    End Sub
    ''' <summary>
    ''' End-time box for the same slot; it selects the same five-character range.
    ''' </summary>
    Private Sub txtMKDesjejum1F_GotFocus(sender As Object, e As EventArgs) Handles txtMKDesjejum1F.GotFocus
        txtMKDesjejum1F.SelectionStart = 0
        txtMKDesjejum1F.SelectionLength = 5
    End Sub

    Private Sub txtMKDesjejum2I_GotFocus(sender As Object, e As EventArgs) Handles txtMKDesjejum2I.GotFocus
        txtMKDesjejum2I.SelectionStart = 0
        txtMKDesjejum2I.SelectionLength = 5
    End Sub
    Private Sub txtMKDesjejum2F_GotFocus(sender As Object, e As EventArgs) Handles txtMKDesjejum2F.GotFocus
        txtMKDesjejum2F.SelectionStart = 0
        txtMKDesjejum2F.SelectionLength = 5
    End Sub

    Private Sub txtMKDesjejum3I_GotFocus(sender As Object, e As EventArgs) Handles txtMKDesjejum3I.GotFocus
        txtMKDesjejum3I.SelectionStart = 0
        txtMKDesjejum3I.SelectionLength = 5
    End Sub
    Private Sub txtMKDesjejum3F_GotFocus(sender As Object, e As EventArgs) Handles txtMKDesjejum3F.GotFocus
        txtMKDesjejum3F.SelectionStart = 0
        txtMKDesjejum3F.SelectionLength = 5
    End Sub


    ''' <summary>
    ''' The Refeicao boxes repeat the select-all-on-focus behavior.
    ''' </summary>
    Private Sub txtMKRefeicao1I_GotFocus(sender As Object, e As EventArgs) Handles txtMKRefeicao1I.GotFocus
        txtMKRefeicao1I.SelectionStart = 0
        txtMKRefeicao1I.SelectionLength = 5
    End Sub
    Private Sub txtMKRefeicao1F_GotFocus(sender As Object, e As EventArgs) Handles txtMKRefeicao1F.GotFocus
        txtMKRefeicao1F.SelectionStart = 0
        txtMKRefeicao1F.SelectionLength = 5
    End Sub

    Private Sub txtMKRefeicao2I_GotFocus(sender As Object, e As EventArgs) Handles txtMKRefeicao2I.GotFocus
        txtMKRefeicao2I.SelectionStart = 0
        txtMKRefeicao2I.SelectionLength = 5
    End Sub
    Private Sub txtMKRefeicao2F_GotFocus(sender As Object, e As EventArgs) Handles txtMKRefeicao2F.GotFocus
        txtMKRefeicao2F.SelectionStart = 0
        txtMKRefeicao2F.SelectionLength = 5
    End Sub

    Private Sub txtMKRefeicao3I_GotFocus(sender As Object, e As EventArgs) Handles txtMKRefeicao3I.GotFocus
        txtMKRefeicao3I.SelectionStart = 0
        txtMKRefeicao3I.SelectionLength = 5
    End Sub
    Private Sub txtMKRefeicao3F_GotFocus(sender As Object, e As EventArgs) Handles txtMKRefeicao3F.GotFocus
        txtMKRefeicao3F.SelectionStart = 0
        txtMKRefeicao3F.SelectionLength = 5
    End Sub

    ''' <summary>
    ''' The CafeTarde boxes repeat the select-all-on-focus behavior.
    ''' </summary>
    Private Sub txtMKCafeTarde1I_GotFocus(sender As Object, e As EventArgs) Handles txtMKCafeTarde1I.GotFocus
        txtMKCafeTarde1I.SelectionStart = 0
        txtMKCafeTarde1I.SelectionLength = 5
    End Sub
    Private Sub txtMKCafeTarde1F_GotFocus(sender As Object, e As EventArgs) Handles txtMKCafeTarde1F.GotFocus
        txtMKCafeTarde1F.SelectionStart = 0
        txtMKCafeTarde1F.SelectionLength = 5
    End Sub

    Private Sub txtMKCafeTarde2I_GotFocus(sender As Object, e As EventArgs) Handles txtMKCafeTarde2I.GotFocus
        txtMKCafeTarde2I.SelectionStart = 0
        txtMKCafeTarde2I.SelectionLength = 5
    End Sub
    Private Sub txtMKCafeTarde2F_GotFocus(sender As Object, e As EventArgs) Handles txtMKCafeTarde2F.GotFocus
        txtMKCafeTarde2F.SelectionStart = 0
        txtMKCafeTarde2F.SelectionLength = 5
    End Sub

    Private Sub txtMKCafeTarde3I_GotFocus(sender As Object, e As EventArgs) Handles txtMKCafeTarde3I.GotFocus
        txtMKCafeTarde3I.SelectionStart = 0
        txtMKCafeTarde3I.SelectionLength = 5
    End Sub
    Private Sub txtMKCafeTarde3F_GotFocus(sender As Object, e As EventArgs) Handles txtMKCafeTarde3F.GotFocus
        txtMKCafeTarde3F.SelectionStart = 0
        txtMKCafeTarde3F.SelectionLength = 5
    End Sub

    ''' <summary>
    ''' The Janta boxes repeat the select-all-on-focus behavior.
    ''' </summary>
    Private Sub txtMKJanta1I_GotFocus(sender As Object, e As EventArgs) Handles txtMKJanta1I.GotFocus
        txtMKJanta1I.SelectionStart = 0
        txtMKJanta1I.SelectionLength = 5
    End Sub
    Private Sub txtMKJanta1F_GotFocus(sender As Object, e As EventArgs) Handles txtMKJanta1F.GotFocus
        txtMKJanta1F.SelectionStart = 0
        txtMKJanta1F.SelectionLength = 5
    End Sub

    Private Sub txtMKJanta2I_GotFocus(sender As Object, e As EventArgs) Handles txtMKJanta2I.GotFocus
        txtMKJanta2I.SelectionStart = 0
        txtMKJanta2I.SelectionLength = 5
    End Sub
    Private Sub txtMKJanta2F_GotFocus(sender As Object, e As EventArgs) Handles txtMKJanta2F.GotFocus
        txtMKJanta2F.SelectionStart = 0
        txtMKJanta2F.SelectionLength = 5
    End Sub

    Private Sub txtMKJanta3I_GotFocus(sender As Object, e As EventArgs) Handles txtMKJanta3I.GotFocus
        txtMKJanta3I.SelectionStart = 0
        txtMKJanta3I.SelectionLength = 5
    End Sub
    ''' <summary>
    ''' This is the last of the 24 focus handlers; a new time box needs its own handler like these
    ''' to get the same behavior.
    ''' </summary>
    Private Sub txtMKJanta3F_GotFocus(sender As Object, e As EventArgs) Handles txtMKJanta3F.GotFocus
        txtMKJanta3F.SelectionStart = 0
        txtMKJanta3F.SelectionLength = 5
    End Sub

    ''' <summary>
    ''' Reloads the boxes and radio buttons from Cad_Refeitorio after a save. It follows the same
    ''' steps as the Load handler: read every row into memory, close the connection, copy the
    ''' columns into the boxes.
    ''' </summary>
    Public Sub CarregaCamposForm()
        'Abre a Conexão
        Dim strConexao As String = funcoes.RetornaStrConexao
        Dim cnnConexao As OleDb.OleDbConnection
        cnnConexao = New OleDb.OleDbConnection(strConexao)
        cnnConexao.Open()

        Dim strSql As String
        Dim objComando As OleDb.OleDbCommand
        Dim objSaveRow As DataRow
        Dim dsDataSet As DataSet
        Dim dtaAdapter As OleDb.OleDbDataAdapter

        'Monta DataSet e DataAdapter 
        dsDataSet = New DataSet
        dtaAdapter = New OleDb.OleDbDataAdapter
        With dtaAdapter
            'Mapeia DataAdapter para a tabela do Banco de Dados 
            .TableMappings.Add("Table", "Cad_Refeitorio")
            'Define SELECT no Banco de Dados 
            strSql = "Select * from Cad_Refeitorio "
            objComando = New OleDb.OleDbCommand(strSql, cnnConexao)
            objComando.CommandType = CommandType.Text
            .SelectCommand = objComando
            'Carrega informações do DataAdapter para o DataSet 
            .Fill(dsDataSet)
            .Dispose()
        End With
        'For cada Linha no DataSet criado verifica se é modificado
        dsDataSet.AcceptChanges()
        Dim Tabela As DataTable
        Tabela = dsDataSet.Tables(0)
        dsDataSet.Dispose()

        ' Closing here is enough because the loop below reads only from the in-memory Tabela.
        cnnConexao.Close()
        ' Every row writes to the same boxes, so only the last row read decides what is shown; an
        ' empty table leaves the current box values unchanged.
        For Each objSaveRow In Tabela.Rows
            ' NULL or empty columns become "__:__", the same placeholder LimparHorarios writes.
            txtMKDesjejum1I.Text = IIf(objSaveRow.Item("Desjejum1_Ini").ToString = "", "__:__", objSaveRow.Item("Desjejum1_Ini").ToString)
            txtMKDesjejum1F.Text = IIf(objSaveRow.Item("Desjejum1_Fim").ToString = "", "__:__", objSaveRow.Item("Desjejum1_Fim").ToString)
            txtMKDesjejum2I.Text = IIf(objSaveRow.Item("Desjejum2_Ini").ToString = "", "__:__", objSaveRow.Item("Desjejum2_Ini").ToString)
            txtMKDesjejum2F.Text = IIf(objSaveRow.Item("Desjejum2_Fim").ToString = "", "__:__", objSaveRow.Item("Desjejum2_Fim").ToString)
            txtMKDesjejum3I.Text = IIf(objSaveRow.Item("Desjejum3_Ini").ToString = "", "__:__", objSaveRow.Item("Desjejum3_Ini").ToString)
            txtMKDesjejum3F.Text = IIf(objSaveRow.Item("Desjejum3_Fim").ToString = "", "__:__", objSaveRow.Item("Desjejum3_Fim").ToString)
            txtMKRefeicao1I.Text = IIf(objSaveRow.Item("Refeicao1_Ini").ToString = "", "__:__", objSaveRow.Item("Refeicao1_Ini").ToString)
            txtMKRefeicao1F.Text = IIf(objSaveRow.Item("Refeicao1_Fim").ToString = "", "__:__", objSaveRow.Item("Refeicao1_Fim").ToString)
            txtMKRefeicao2I.Text = IIf(objSaveRow.Item("Refeicao2_Ini").ToString = "", "__:__", objSaveRow.Item("Refeicao2_Ini").ToString)
            txtMKRefeicao2F.Text = IIf(objSaveRow.Item("Refeicao2_Fim").ToString = "", "__:__", objSaveRow.Item("Refeicao2_Fim").ToString)
            txtMKRefeicao3I.Text = IIf(objSaveRow.Item("Refeicao3_Ini").ToString = "", "__:__", objSaveRow.Item("Refeicao3_Ini").ToString)
            txtMKRefeicao3F.Text = IIf(objSaveRow.Item("Refeicao3_Fim").ToString = "", "__:__", objSaveRow.Item("Refeicao3_Fim").ToString)
            txtMKCafeTarde1I.Text = IIf(objSaveRow.Item("CafeTarde1_Ini").ToString = "", "__:__", objSaveRow.Item("CafeTarde1_Ini").ToString)
            txtMKCafeTarde1F.Text = IIf(objSaveRow.Item("CafeTarde1_Fim").ToString = "", "__:__", objSaveRow.Item("CafeTarde1_Fim").ToString)
            txtMKCafeTarde2I.Text = IIf(objSaveRow.Item("CafeTarde2_Ini").ToString = "", "__:__", objSaveRow.Item("CafeTarde2_Ini").ToString)
            txtMKCafeTarde2F.Text = IIf(objSaveRow.Item("CafeTarde2_Fim").ToString = "", "__:__", objSaveRow.Item("CafeTarde2_Fim").ToString)
            txtMKCafeTarde3I.Text = IIf(objSaveRow.Item("CafeTarde3_Ini").ToString = "", "__:__", objSaveRow.Item("CafeTarde3_Ini").ToString)
            txtMKCafeTarde3F.Text = IIf(objSaveRow.Item("CafeTarde3_Fim").ToString = "", "__:__", objSaveRow.Item("CafeTarde3_Fim").ToString)
            txtMKJanta1I.Text = IIf(objSaveRow.Item("Janta1_Ini").ToString = "", "__:__", objSaveRow.Item("Janta1_Ini").ToString)
            txtMKJanta1F.Text = IIf(objSaveRow.Item("Janta1_Fim").ToString = "", "__:__", objSaveRow.Item("Janta1_Fim").ToString)
            txtMKJanta2I.Text = IIf(objSaveRow.Item("Janta2_Ini").ToString = "", "__:__", objSaveRow.Item("Janta2_Ini").ToString)
            txtMKJanta2F.Text = IIf(objSaveRow.Item("Janta2_Fim").ToString = "", "__:__", objSaveRow.Item("Janta2_Fim").ToString)
            txtMKJanta3I.Text = IIf(objSaveRow.Item("Janta3_Ini").ToString = "", "__:__", objSaveRow.Item("Janta3_Ini").ToString)
            txtMKJanta3F.Text = IIf(objSaveRow.Item("Janta3_Fim").ToString = "", "__:__", objSaveRow.Item("Janta3_Fim").ToString)
            ' As in the Load handler, a value other than "S" or "N" leaves both options unchecked.
            rdbKDiaPosterior.Checked = IIf(objSaveRow.Item("Apos_00h").ToString = "S", True, False)
            rdbKMesmoDia.Checked = IIf(objSaveRow.Item("Apos_00h").ToString = "N", True, False)
        Next
    End Sub

    'Chamada do evento quando clica em qualquer lugar do cabeçalho 
    Private Sub arrastaFormulario(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        'Chamada do método quando o botão esquerdo do mouse está pressionado, e ele está se movendo 
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' moverForm is only called for a left-button move; any other button just removes the
            ' handler.
            moverForm(Me)
        End If
        'Remove o evento 
        RemoveHandler hdKRefeitorio.MouseMove, AddressOf arrastaFormulario
    End Sub

    ''' <summary>
    ''' The drag is set up on MouseDown and carried out on the next MouseMove, in arrastaFormulario.
    ''' Only a left-button press attaches the handler.
    ''' </summary>
    Private Sub hdKRefeitorio_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles hdKRefeitorio.MouseDown

        'Se for o botão esquerdo do mouse, entra no If 
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'Chama o evento 
            RemoveHandler hdKRefeitorio.MouseMove, AddressOf arrastaFormulario
            ' Removing before adding keeps the handler attached at most once, even after several
            ' presses. In VB, RemoveHandler for a delegate that is not attached does nothing, so
            ' this line pair is safe to run on every press.
            AddHandler hdKRefeitorio.MouseMove, AddressOf arrastaFormulario
        End If

    End Sub
End Class
