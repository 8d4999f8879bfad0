' Shows the opening screen: it checks the Windows short date format, reads a database path from
' WelbeRa.ini, decides which database to use, and shows the company's name and CNPJ. The load
' handler runs the date checks first and ends the program if they fail. It then reads the ini and
' calls UsaSapewin before BuscaEmpresa, because BuscaEmpresa picks its connection string from the
' BaseFirebird value that UsaSapewin sets. Button1 opens frm_inicial and Button2 ends the program.
Imports System.Data.OleDb

Public Class frm_Abertura

    Private Sub frm_Abertura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        'Verifica o Estilo de Data Abreviada
        Dim data As Date = Today
        ' Both checks must pass. Under dd/MM/yyyy, "01/01/2004" plus 8 days prints "09/01/2004". A
        ' MM/dd setting would print "01/09/2004", and a short format such as "9/1/2004" has 8
        ' characters, not 10.
        If Len(data.ToShortDateString) <> 10 Then
            MsgBox("O Estilo de Data Abreviada do seu Computador, Está Incompatível com o Sistema de Ponto SAPEwin" & Chr(13) & "Altere-o Para 'dd/MM/aaaa', Para Mais Informações Entre em Contato com o Suporte Técnico ", MsgBoxStyle.Information, "Estilo Data Abreviada")
            ' Opens the Regional Settings control panel so the user can change the format, and
            ' then ends the program.
            Shell("rundll32.exe shell32.dll,Control_RunDLL intl.cpl,0,4", AppWinStyle.NormalFocus)
            End
        ElseIf CStr(DateAdd("d", 8, "01/01/2004")) <> "09/01/2004" Then
            MsgBox("O Estilo de Data Abreviada do seu Computador, Está Incompatível com o Sistema de Ponto SAPEwin" & Chr(13) & "Altere-o Para 'dd/MM/aaaa', Para Mais Informações Entre em Contato com o Suporte Técnico ", MsgBoxStyle.Information, "Estilo Data Abreviada")
            Shell("rundll32.exe shell32.dll,Control_RunDLL intl.cpl,,4", AppWinStyle.NormalFocus)
            End
        End If
        txtversao.Text = My.Application.Info.Version.ToString

        ' Frees file number 1 before it is opened again below.
        FileClose(1)
        ' If the ini is missing, the configuration dialog is shown modally before the file is
        ' opened.
        If Dir(Application.StartupPath & "\WelbeRa.ini") = "" Then configBd.ShowDialog()
        Dim ContLinha As Integer
        FileOpen(1, Application.StartupPath & "\WelbeRa.ini", OpenMode.Input)
        ContLinha = 1

        While Not EOF(1)

            ' Takes characters 31 to 70 of the line. A line shorter than 31 characters gives an
            ' empty path.
            caminho = Mid(LineInput(1), 31, 40)
            ' Only the first line of the ini is read.
            Exit While

        End While
        FileClose(1)

        ' This order is needed because BuscaEmpresa branches on the BaseFirebird value set here.
        UsaSapewin()

        BuscaEmpresa()


    End Sub

    Private Sub BuscaEmpresa()
        ' These defaults stay on screen when company 0001 is not found.
        txtnomeempresa.Text = "0001 - Demonstração Torrazo"
        txtcnpj.Text = ""

        ' Both branches run the same query and differ only in the connection string.
        If BaseFirebird = 1 Then
            Dim chave As String = funcoes.RetornaStrConexao
            Dim conex As New OleDbConnection(chave)
            conex.Open()
            Dim dataset As New DataSet
            Dim dataadapter As New OleDbDataAdapter
            Dim dt As DataTable
            Dim codigo As String
            With dataadapter
                .TableMappings.Add("Table", "CAD_EMPRESAS")
                codigo = "Select * from CAD_EMPRESAS where CODEMPRESA = '0001'"
                Dim comando As New OleDbCommand(codigo, conex)
                comando.CommandType = CommandType.Text
                .SelectCommand = comando
                .Fill(dataset)
                .Dispose()
            End With
            dataset.AcceptChanges()
            dt = dataset.Tables(0)
            dataset.Dispose()
            conex.Close()
            'VERIFICANDO SE RETORNOU ALGO
            Dim rowbusca As DataRow
            ' If more than one row comes back, the last one fills the fields.
            For Each rowbusca In dt.Rows
                txtnomeempresa.Text = rowbusca.Item("CODEMPRESA").ToString & " - " & rowbusca.Item("RAZAO").ToString
                txtcnpj.Text = rowbusca.Item("CNPJ").ToString
            Next
        Else
            Dim chave As String = funcoes.RetornaStrConexaoSAPEwin()
            Dim conex As New OleDbConnection(chave)
            conex.Open()
            Dim dataset As New DataSet
            Dim dataadapter As New OleDbDataAdapter
            Dim dt As DataTable
            Dim codigo As String
            With dataadapter
                .TableMappings.Add("Table", "CAD_EMPRESAS")
                codigo = "Select * from CAD_EMPRESAS where CODEMPRESA = '0001'"
                Dim comando As New OleDbCommand(codigo, conex)
                comando.CommandType = CommandType.Text
                .SelectCommand = comando
                .Fill(dataset)
                .Dispose()
            End With
            dataset.AcceptChanges()
            dt = dataset.Tables(0)
            dataset.Dispose()
            conex.Close()
            'VERIFICANDO SE RETORNOU ALGO
            Dim rowbusca As DataRow
            For Each rowbusca In dt.Rows
                txtnomeempresa.Text = rowbusca.Item("CODEMPRESA").ToString & " - " & rowbusca.Item("RAZAO").ToString
                txtcnpj.Text = rowbusca.Item("CNPJ").ToString
            Next
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frm_inicial.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Reads the settings of equipment 1. If its USASAPEWIN column is "S", BaseFirebird is set to
    ''' "0", CaminhoBase gets the row's path, and the database is closed and reopened through
    ''' FecharBanco and AbrirBancoAcess. Any other value sets it to "1". If there is no row,
    ''' BaseFirebird keeps its previous value.
    ''' </summary>
    Private Sub UsaSapewin()
        Dim chave As String = funcoes.RetornaStrConexao
        Dim conex As New OleDbConnection(chave)
        conex.Open()
        Dim dataset As New DataSet
        Dim dataadapter As New OleDbDataAdapter
        Dim dt As DataTable
        Dim codigo As String
        With dataadapter
            .TableMappings.Add("Table", "CAD_CONFIG_CATRACA")
            codigo = "Select * from CAD_CONFIG_CATRACA where EQUIPAMENTO = '" & 1 & "'"
            Dim comando As New OleDbCommand(codigo, conex)
            comando.CommandType = CommandType.Text
            .SelectCommand = comando
            .Fill(dataset)
            .Dispose()
        End With
        dataset.AcceptChanges()
        dt = dataset.Tables(0)
        dataset.Dispose()
        conex.Close()
        'VERIFICANDO SE RETORNOU ALGO
        Dim rowbusca As DataRow
        For Each rowbusca In dt.Rows

            If rowbusca.Item("USASAPEWIN").ToString = "S" Then
                BaseFirebird = "0"
                CaminhoBase = rowbusca.Item("CAMINHOBASE").ToString
                ' Closes the current database before opening the one at CaminhoBase.
                FecharBanco()
                AbrirBancoAcess()
            Else
                BaseFirebird = "1"
            End If

        Next
    End Sub

End Class
