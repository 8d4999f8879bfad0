''' <summary>
''' A search form that lists the access-schedule time ranges that apply on the weekday of a typed
''' date. Button1_Click checks the date text, stores it in the shared Data variable, clears ListBox1
''' and calls CarregaEscalaAcesso. CarregaEscalaAcesso reads Data and CodigoEscalaAcessoparaTeste
''' and queries CAD_ESCALADEACESSO_HOR for rows of that schedule whose weekday column is flagged
''' 'S'. It adds one list line per row. Data must be set before the load runs, because the load
''' takes the date only from that variable.
''' </summary>
Public Class frm_pesquisa

    Private Sub CarregaEscalaAcesso()
        Dim dataAdapter As OleDb.OleDbDataAdapter
        Dim comando As OleDb.OleDbCommand
        Dim strdiasemana As String = String.Empty
        Dim Conexao As OleDb.OleDbConnection
        Dim dsEscalaAcesso As DataSet
        Dim SQL As String
        Dim dtdepto As DataTable

        ' BaseFirebird equal to 1 selects RetornaStrConexao; any other value selects
        ' RetornaStrConexaoSAPEwin.
        Dim StringdeConexao As String
        'Testa o tipo de Base de Dados
        If BaseFirebird = 1 Then
            'retorna string de conexao de acordo com o parametro
            StringdeConexao = funcoes.RetornaStrConexao()
        Else
            StringdeConexao = funcoes.RetornaStrConexaoSAPEwin()
        End If

        Conexao = New OleDb.OleDbConnection(StringdeConexao)
        Try

        Conexao.Open()

        dsEscalaAcesso = New DataSet
        SQL = String.Empty
        dataAdapter = New OleDb.OleDbDataAdapter

        With dataAdapter
            .TableMappings.Add("Table", "CAD_ESCALADEACESSO_HOR")

            ' With Sunday as the first day, Weekday returns 1 through 7, so exactly one branch
            ' sets SQL and the label. For example, a Wednesday gives 4, which selects column QUA
            ' and the label "Quarta". The code is padded to four digits: Val("12") gives 12, which
            ' becomes '0012'. Non-numeric text gives Val 0, which becomes '0000'.
            If Weekday(CDate(Data), FirstDayOfWeek.Sunday) = 1 Then
                strdiasemana = "Domingo"
                SQL = "Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & Format(Val(CodigoEscalaAcessoparaTeste), "0000") & "' and DOM = 'S' "
            End If
            If Weekday(CDate(Data), FirstDayOfWeek.Sunday) = 2 Then
                strdiasemana = "Segunda"
                SQL = "Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & Format(Val(CodigoEscalaAcessoparaTeste), "0000") & "' and SEG = 'S' "
            End If
            If Weekday(CDate(Data), FirstDayOfWeek.Sunday) = 3 Then
                strdiasemana = "Terça"
                SQL = "Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & Format(Val(CodigoEscalaAcessoparaTeste), "0000") & "' and TER = 'S' "
            End If
            If Weekday(CDate(Data), FirstDayOfWeek.Sunday) = 4 Then
                strdiasemana = "Quarta"
                SQL = "Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & Format(Val(CodigoEscalaAcessoparaTeste), "0000") & "' and QUA = 'S' "
            End If
            If Weekday(CDate(Data), FirstDayOfWeek.Sunday) = 5 Then
                strdiasemana = "Quinta"
                SQL = "Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & Format(Val(CodigoEscalaAcessoparaTeste), "0000") & "' and QUI = 'S' "
            End If
            If Weekday(CDate(Data), FirstDayOfWeek.Sunday) = 6 Then
                strdiasemana = "Sexta"
                SQL = "Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & Format(Val(CodigoEscalaAcessoparaTeste), "0000") & "' and SEX = 'S' "
            End If
            If Weekday(CDate(Data), FirstDayOfWeek.Sunday) = 7 Then
                strdiasemana = "Sábado"
                SQL = "Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & Format(Val(CodigoEscalaAcessoparaTeste), "0000") & "' and SAB = 'S' "
            End If

            comando = New OleDb.OleDbCommand(SQL, Conexao)
            comando.CommandType = CommandType.Text
            .SelectCommand = comando
            .Fill(dsEscalaAcesso)

            .Dispose()
        End With

        dsEscalaAcesso.AcceptChanges()

        ' The table is taken out before the dataset is disposed, and its rows are read after the
        ' connection closes.
        dtdepto = dsEscalaAcesso.Tables(0)

        dsEscalaAcesso.Dispose()
        Finally
        ' Closing in Finally releases the connection even when Open or Fill throws.
        Conexao.Close()
        End Try

        Dim rwdepto As DataRow

        For Each rwdepto In dtdepto.Rows
            ' A null HORA_INI or HORA_FIM converts through ToString to empty text, so the line
            ' still appears with a blank time.
            ListBox1.Items.Add(Data & " - " & strdiasemana & " - " & rwdepto("HORA_INI").ToString & " as " & rwdepto("HORA_FIM").ToString)
        Next

        ' The caller clears the list before this runs, so the count covers only rows from this
        ' query.
        If ListBox1.Items.Count = 0 Then
            MsgBox("Não foi encontrado nenhum horário no dia desejado!", MsgBoxStyle.Information, "ATENÇÃO")
        End If

    End Sub

    Private Sub frm_pesquisa_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This runs on every activation, not only the first, so the date box regains focus
        ' whenever the form returns to the front.
        txtdata.Focus()
    End Sub

    Private Sub frm_pesquisa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Text that IsDate cannot convert stops here, before Data is changed or the list is
        ' cleared.
        If Not IsDate(txtdata.Text) = True Then
            MsgBox("Data Invalida", MsgBoxStyle.Information, "Atenção")
            txtdata.Focus()
            Exit Sub
        End If

        If txtdata.Text = "  /  /" Then
            MsgBox("Adicione Uma Data Para a Pesquisa", , "ATENCÃO")
        Else
            ListBox1.Items.Clear()
            ' CarregaEscalaAcesso reads the date from Data, so it must be assigned first.
            Data = txtdata.Text
            CarregaEscalaAcesso()
            txtdata.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This empties both the results and the date box.
        ListBox1.Items.Clear()
        txtdata.Text = ""
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Dispose()
    End Sub

    Private Sub txtdata_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdata.GotFocus
        ' The whole masked date is selected on focus, so typing replaces the previous date instead
        ' of inserting into it.
        txtdata.SelectionStart = 0
        txtdata.SelectionLength = 15
    End Sub

    Private Sub txtdata_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtdata.MaskInputRejected

    End Sub
End Class
