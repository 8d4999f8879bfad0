Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared



Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Form that previews the companies listed in a license file, writes them into Cad_Empresas, and
''' switches every PARAMETROS row between demonstration mode (DEMONSTRACAO '1') and licensed mode
''' (DEMONSTRACAO '2'). Parsed values are kept in shared variables such as V_Situacao1 and
''' V_CodEmpresa1, so Leempresa must run before the include button can act.
''' </summary>
Public Class Cad_licencas

   

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        
    End Sub

    Private Sub btn_procurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_procurar.Click

  
        ' An empty box or a .mdb path gets a .lic filter. Any other text keeps whatever filter the
        ' dialog already had.
        If txtcaminho.Text = "" Then
            Me.OpenFileDialog1.Filter = "Arquivo de Licença(*.lic)|*.lic"
        ElseIf txtcaminho.Text.EndsWith(".mdb") Then
            Me.OpenFileDialog1.Filter = "Arquivo de Licença*.lic)|*.lic"
        End If
        ' Pre-fills the dialog with the last "/"-separated segment of the current text. For
        ' example, "C:/lic/emp.lic" gives "emp.lic". An empty box splits into a single empty
        ' element, so FileName becomes "".
        Me.OpenFileDialog1.FileName = txtcaminho.Text.Split("/"c)(txtcaminho.Text.Split("/"c).Length - 1)

        ' The dialog result is not inspected, so the next line copies FileName whichever button
        ' closed the dialog.
        OpenFileDialog1.ShowDialog()


        txtcaminho.Text = OpenFileDialog1.FileName
        ' Parsing right after selection fills ListBox1 and leaves V_Situacao1 set. The include
        ' button uses V_Situacao1 both as its gate and to choose between insert and update.
        Leempresa()
  
    End Sub

    Private Sub btn_incluirLIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If txtcaminho.Text = "" Then

            MsgBox("Licença não encontrada", 16, "Anteção")
            Exit Sub
        End If
        If Dir(txtcaminho.Text) = "" Then

            MsgBox("Licença não encontrada", 16, "Anteção")
            Exit Sub

        End If

        Dim V_ObsHist4 As String
        V_ObsHist4 = ""
        If Strings.Left(V_Situacao1, 1) = "I" Then

            FileClose(1)


            FileOpen(1, txtcaminho.Text, OpenMode.Input)
            'Atribui a 1 uma variável int n;    
            Dim n As Integer = 1


            ListBox1.Items.Clear()
            frm_inicial.txtempresa.Items.Clear()
            Do Until EOF(1) = True

                linha = LineInput(1)

                V_Situacao1 = IIf(Strings.Left(linha, 1) = "I" Or Strings.Left(linha, 1) = "A", Strings.Left(linha, 1), "")
                V_CodEmpresa1 = Encrypt2(Mid(linha, 2, 4), True)

                V_Len = Len(linha) - 50
                V_Razao1 = Strings.Left(Encrypt(Strings.Left(InverteStr(linha), V_Len), True), V_Len)
                V_Out1 = Strings.Right(Encrypt(InverteStr(Mid(linha, 47, 4)), True), 4)
                V_DV1 = Mid(linha, 44, 500)
                V_CNPJ1 = Encrypt2(Mid(linha, 11, 18), True)
                V_IE1 = Encrypt2(Mid(linha, 29, 15), True)
                Me.ListBox1.Items.Add(V_CodEmpresa1 + " - " + V_Razao1)
                frm_inicial.txtempresa.Items.Add(V_CodEmpresa1 + " - " + V_Razao1)

                V_ObsHist4 = ""
                V_ObsHist4 = V_ObsHist4 & " INSERT INTO Cad_Empresas(Razao,"
                V_ObsHist4 = V_ObsHist4 & " CodEmpresa,"
                V_ObsHist4 = V_ObsHist4 & " cnpj,"
                V_ObsHist4 = V_ObsHist4 & " DV)"

                V_ObsHist4 = V_ObsHist4 & " VALUES ('" & Replace(V_Razao1, "'", "''") & "',"
                V_ObsHist4 = V_ObsHist4 & " '" & Replace(V_CodEmpresa1, "'", "''") & "',"
                V_ObsHist4 = V_ObsHist4 & " '" & Replace(V_CNPJ1, "'", "''") & "',"
                V_ObsHist4 = V_ObsHist4 & " '" & Replace(V_DV1, "'", "''") & "')   "

                ExecutarComando(V_ObsHist4)

                n = n + 1


            Loop

        Else

            FileClose(1)


            FileOpen(1, txtcaminho.Text, OpenMode.Input)
            'Atribui a 1 uma variável int n;    
            Dim n As Integer = 1


            ListBox1.Items.Clear()

            Do Until EOF(1) = True

                linha = LineInput(1)

                V_Situacao1 = IIf(Strings.Left(linha, 1) = "I" Or Strings.Left(linha, 1) = "A", Strings.Left(linha, 1), "")
                V_CodEmpresa1 = Encrypt2(Mid(linha, 2, 4), True)

                V_Len = Len(linha) - 50
                V_Razao1 = Strings.Left(Encrypt(Strings.Left(InverteStr(linha), V_Len), True), V_Len)
                V_Out1 = Strings.Right(Encrypt(InverteStr(Mid(linha, 47, 4)), True), 4)
                V_DV1 = Mid(linha, 44, 500)
                V_CNPJ1 = Encrypt2(Mid(linha, 11, 18), True)
                V_IE1 = Encrypt2(Mid(linha, 29, 15), True)
                frm_inicial.txtempresa.Items.Add(V_CodEmpresa1 + " - " + V_Razao1)
                Me.ListBox1.Items.Add(V_CodEmpresa1 + " - " + V_Razao1)

                V_ObsHist4 = ""
                V_ObsHist4 = V_ObsHist4 & " UPDATE Cad_Empresas"
                V_ObsHist4 = V_ObsHist4 & " SET Razao = '" & Replace(V_Razao1, "'", "''") & "', "
                V_ObsHist4 = V_ObsHist4 & "     CodEmpresa = '" & Replace(V_CodEmpresa1, "'", "''") & "', "
                V_ObsHist4 = V_ObsHist4 & "     cnpj = '" & Replace(V_CNPJ1, "'", "''") & "', "
                V_ObsHist4 = V_ObsHist4 & "     DV = '" & Replace(V_DV1, "'", "''") & "' "
                V_ObsHist4 = V_ObsHist4 & " WHERE CodEmpresa    = '" & Replace(V_CodEmpresa1, "'", "''") & "'  "
                ExecutarComando(V_ObsHist4)


                n = n + 1

            Loop
            FileClose(1)


        End If

        FileClose(1)
        frm_inicial.txtempresa.SelectedIndex = 0

        V_ObsHist4 = ""
        V_ObsHist4 = V_ObsHist4 & " UPDATE PARAMETROS"
        V_ObsHist4 = V_ObsHist4 & " SET DEMONSTRACAO = '" & 2 & "'"
        ExecutarComando(V_ObsHist4)
        Me.Visible = False

    End Sub
    ''' <summary>
    ''' Reads the license file line by line into the shared V_ variables and adds one "code - name"
    ''' entry per line to ListBox1. Nothing is written to the database here. After the loop, the
    ''' variables hold the values of the last line read.
    ''' </summary>
    Sub Leempresa()
        ' File number 1 is shared with the include handler. Closing it first lets FileOpen succeed
        ' even if an earlier read left it open.
        FileClose(1)


        ' With an empty path or no matching file (Dir returns ""), the method exits and
        ' V_Situacao1 keeps its previous value.
        If txtcaminho.Text = "" Then Exit Sub
        If Dir(txtcaminho.Text) = "" Then Exit Sub

        FileOpen(1, txtcaminho.Text, OpenMode.Input)
        Dim n As Integer = 1
   
        Do Until EOF(1) = True
            Dim linha1 As String

            linha1 = LineInput(1)

            ' Only a leading "I" or "A" is kept as the status; any other first character gives "".
            ' Because the variable is overwritten on each pass, the last line decides the insert
            ' or update branch later.
            V_Situacao1 = IIf(Strings.Left(linha1, 1) = "I" Or Strings.Left(linha1, 1) = "A", Strings.Left(linha1, 1), "")
            ' A line of 50 characters or fewer would give V_Len zero or less. Such a line clears
            ' the status and stops reading, which makes the include button reject the file.
            If Len(linha1) <= 50 Then V_Situacao1 = "" : Exit Do
            ' Mid is 1-based, so this takes characters 2 to 5, the four characters after the
            ' status letter.
            V_CodEmpresa1 = Encrypt2(Mid(linha1, 2, 4), True)

            ' The name length is everything beyond 50 characters. For a 70-character line, V_Len
            ' is 20: the line is reversed, its first 20 characters (the original last 20) go
            ' through Encrypt with True, and the result is cut to 20 characters.
            V_Len = Len(linha1) - 50
            V_Razao1 = Strings.Left(Encrypt(Strings.Left(InverteStr(linha1), V_Len), True), V_Len)
            ' Characters 47 to 50 are reversed and passed through Encrypt, and the rightmost four
            ' characters of the result are kept.
            V_Out1 = Strings.Right(Encrypt(InverteStr(Mid(linha1, 47, 4)), True), 4)
            ' From character 44 to the end of the line, up to 500 characters, kept as read without
            ' Encrypt. This overlaps the 47–50 slice and the name tail.
            V_DV1 = Mid(linha1, 44, 500)
            ' Characters 11 to 28 (18) go to V_CNPJ1, and the next line takes characters 29 to 43
            ' (15) for V_IE1. Both pass through Encrypt2 with True.
            V_CNPJ1 = Encrypt2(Mid(linha1, 11, 18), True)
            V_IE1 = Encrypt2(Mid(linha1, 29, 15), True)
            Me.ListBox1.Items.Add(V_CodEmpresa1 + " - " + V_Razao1)

            n = n + 1

        Loop
        FileClose(1)


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim V_ObsHist4 As String

        V_ObsHist4 = ""
        ExecutarComando("Update PARAMETROS Set DEMONSTRACAO = '1'")

        V_ObsHist4 = ""
        V_ObsHist4 = V_ObsHist4 & " UPDATE PARAMETROS"
        V_ObsHist4 = V_ObsHist4 & " SET DATAINICIALDEMONSTRACAO = '" & Format(DateAdd("d", 29, CDate(Today.ToShortDateString)), "dd/MM/yyyy") & "'"
        ExecutarComando(V_ObsHist4)
        Me.Dispose()

        msgdemonstracao.ShowDialog()
        msgdemonstracao.Focus()
  
    End Sub
    Private Sub CarregaEmpresa()

        If BaseFirebird = 1 Then


            Dim V_SQL As String

            Dim V_StrConexao As String

            V_StrConexao = RetornaStrConexao()
            Dim MinhaConn As New System.Data.OleDb.OleDbConnection(V_StrConexao)
            MinhaConn.Open()

            Dim ds As New DataSet

            Dim da As New System.Data.OleDb.OleDbDataAdapter()
            With da
                .TableMappings.Add("Table", "Cad_Empresas")

                V_SQL = "Select * from Cad_Empresas"

                Dim sqlComm As New System.Data.OleDb.OleDbCommand(V_SQL, MinhaConn)
                sqlComm.CommandType = CommandType.Text
                .SelectCommand = sqlComm
                .Fill(ds)
                .Dispose()
            End With
            ds.AcceptChanges()

            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            MinhaConn.Close()
            Dim V_Len As String
            Dim V_Razao As String
            frm_inicial.txtempresa.Items.Clear()
            frm_inicial.txtempresa.BeginUpdate()
            For Each linha As DataRow In dt.Rows

                V_DV1 = linha("DV").ToString
                V_Len = Len(V_DV1) - 7
                V_Razao = Strings.Left(Encrypt(Strings.Left(InverteStr(V_DV1), V_Len), True), V_Len)

                frm_inicial.txtempresa.Items.Add(linha("CodEmpresa").ToString & " - " & V_Razao)
                ConfirmaCarregaEmpresa = linha("CodEmpresa").ToString & " - " & V_Razao
                Dim V_SQl2 As String

                V_SQl2 = ""
                V_SQl2 = V_SQl2 & " UPDATE Cad_Empresas"
                V_SQl2 = V_SQl2 & " SET Razao = '" & Replace(V_Razao, "'", "''") & "'"
                V_SQl2 = V_SQl2 & " WHERE CodEmpresa  = " & linha("CodEmpresa").ToString & " "
                ExecutarComando(V_SQl2)
            Next
            frm_inicial.txtempresa.EndUpdate()

        Else

            Dim V_SQL As String

            Dim V_StrConexao As String

            V_StrConexao = RetornaStrConexaoSAPEwin()
            Dim MinhaConn As New System.Data.OleDb.OleDbConnection(V_StrConexao)
            MinhaConn.Open()

            Dim ds As New DataSet

            Dim da As New System.Data.OleDb.OleDbDataAdapter()
            With da
                .TableMappings.Add("Table", "Cad_Empresas")

                V_SQL = "Select * from Cad_Empresas "

                Dim sqlComm As New System.Data.OleDb.OleDbCommand(V_SQL, MinhaConn)
                sqlComm.CommandType = CommandType.Text
                .SelectCommand = sqlComm
                .Fill(ds)
                .Dispose()
            End With
            ds.AcceptChanges()

            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            MinhaConn.Close()

            Dim V_Razao As String

            frm_inicial.txtempresa.Items.Clear()
            frm_inicial.txtempresa.BeginUpdate()
            For Each linha As DataRow In dt.Rows

                V_DV1 = linha("DV").ToString
                V_Len = Len(V_DV1) - 7
                V_Razao = Strings.Left(Encrypt(Strings.Left(InverteStr(V_DV1), V_Len), True), V_Len)

                frm_inicial.txtempresa.Items.Add(linha("CodEmpresa").ToString & " - " & V_Razao)
                Dim V_SQl2 As String

                V_SQl2 = ""
                V_SQl2 = V_SQl2 & " UPDATE Cad_Empresas"
                V_SQl2 = V_SQl2 & " SET Razao = '" & Replace(V_Razao, "'", "''") & "'"
                V_SQl2 = V_SQl2 & " WHERE CodEmpresa  = '" & Replace(linha("CodEmpresa").ToString, "'", "''") & "' "
                ExecutarComando(V_SQl2)
                ConfirmaCarregaEmpresa = linha("CodEmpresa").ToString & " - " & V_Razao
            Next
            frm_inicial.txtempresa.EndUpdate()

        End If



    End Sub
    Private Sub Demonstracao()

        Dim V_SQL As String

        Dim V_StrConexao As String

        V_StrConexao = RetornaStrConexao()
        Dim MinhaConn As New System.Data.OleDb.OleDbConnection(V_StrConexao)
        MinhaConn.Open()

        Dim ds As New DataSet

        Dim da As New System.Data.OleDb.OleDbDataAdapter()
        With da
            .TableMappings.Add("Table", "PARAMETROS")

            V_SQL = "Select * from PARAMETROS"

            Dim sqlComm As New System.Data.OleDb.OleDbCommand(V_SQL, MinhaConn)
            sqlComm.CommandType = CommandType.Text
            .SelectCommand = sqlComm
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()

        Dim dt As DataTable = ds.Tables(0)
        ds.Dispose()
        MinhaConn.Close()


        For Each linhaX As DataRow In dt.Rows
            If linhaX("DEMONSTRACAO").ToString = 1 Then
                Licenca = 1
                V_SQl = ""
                V_SQl = V_SQl & " UPDATE PARAMETROS"
                V_SQl = V_SQl & " SET DATAINICIALDEMONSTRACAO = '" & Format(CDate(Today.ToShortDateString), "dd/MM/yyyy") & "'"

                ExecutarComando(V_SQl)
            Else
                Licenca = 2
            End If

        Next

    End Sub

 
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    
    End Sub

    Private Sub Cad_licencas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared confirma value picks the buttons. 1 shows only Button2 (close this form). 0
        ' shows Button1 (start demonstration) and Button3 (end the application). 2 shows only
        ' Button3. Any other value leaves the designer visibility unchanged.
        If confirma = 1 Then
            Button1.Visible = False
            Button3.Visible = False
            Button2.Visible = True

        ElseIf confirma = 0 Then


            Button1.Visible = True
            Button3.Visible = True
            Button2.Visible = False

        ElseIf confirma = 2 Then
            Button1.Visible = False
            Button3.Visible = True
            Button2.Visible = False
        End If
    End Sub

    Private Sub Cad_licencas_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The rectangle uses the form's outer Width and Height, so the gradient runs from
        ' WhiteSmoke on the left to SteelBlue across the full form size.
        Dim myRect As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
 
        Dim myLinearGradientBrush As Brush _
            = New System.Drawing.Drawing2D.LinearGradientBrush(myRect, _
                Color.WhiteSmoke, Color.SteelBlue, _
                System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
  
        e.Graphics.FillRectangle(myLinearGradientBrush, myRect)
        ' A new brush is created on every paint, so it is disposed here right after filling.
        myLinearGradientBrush.Dispose()
    End Sub

    ''' <summary>
    ''' End stops the whole application, not only this form. This is unlike Button2, which just
    ''' closes the form.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        End
    End Sub

    Private Sub KryptonButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes every company from the selected license file into Cad_Empresas, then marks the system
    ''' as licensed. It refuses to run when no path is set, the file is missing, or Leempresa left
    ''' V_Situacao1 empty.
    ''' </summary>
    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_incluirLIC.Click

        If txtcaminho.Text = "" Then
   
            MsgBox("Licença não encontrada", 16, "Anteção")
            Exit Sub
        End If
        If Dir(txtcaminho.Text) = "" Or V_Situacao1 = "" Then

            MsgBox("Licença não encontrada", 16, "Anteção")
            Exit Sub

        End If

        Dim V_ObsHist4 As String
        V_ObsHist4 = ""
        ' A status of "I" from the last line parsed inserts one row per line and first clears
        ' frm_inicial.txtempresa. Otherwise each line updates the row with the same code, and
        ' frm_inicial's list is appended to without being cleared.
        If Strings.Left(V_Situacao1, 1) = "I" Then

            FileClose(1)


            ' The file is reopened from its start so every line is processed again, not just the
            ' last one parsed by Leempresa.
            FileOpen(1, txtcaminho.Text, OpenMode.Input)
            'Atribui a 1 uma variável int n;    
            Dim n As Integer = 1


            ListBox1.Items.Clear()
            frm_inicial.txtempresa.Items.Clear()
            Do Until EOF(1) = True

                linha = LineInput(1)

                ' Each line is parsed with the same column layout as Leempresa. The branch has
                ' already been chosen, so reassigning V_Situacao1 here does not change it.
                V_Situacao1 = IIf(Strings.Left(linha, 1) = "I" Or Strings.Left(linha, 1) = "A", Strings.Left(linha, 1), "")
                V_CodEmpresa1 = Encrypt2(Mid(linha, 2, 4), True)

                V_Len = Len(linha) - 50
                V_Razao1 = Strings.Left(Encrypt(Strings.Left(InverteStr(linha), V_Len), True), V_Len)
                V_Out1 = Strings.Right(Encrypt(InverteStr(Mid(linha, 47, 4)), True), 4)
                V_DV1 = Mid(linha, 44, 500)
                V_CNPJ1 = Encrypt2(Mid(linha, 11, 18), True)
                V_IE1 = Encrypt2(Mid(linha, 29, 15), True)
                Me.ListBox1.Items.Add(V_CodEmpresa1 + " - " + V_Razao1)
                frm_inicial.txtempresa.Items.Add(V_CodEmpresa1 + " - " + V_Razao1)

                V_ObsHist4 = ""
                V_ObsHist4 = V_ObsHist4 & " INSERT INTO Cad_Empresas(Razao,"
                V_ObsHist4 = V_ObsHist4 & " CodEmpresa,"
                V_ObsHist4 = V_ObsHist4 & " cnpj,"
                V_ObsHist4 = V_ObsHist4 & " DV)"

                ' Doubling single quotes keeps a value such as D'Avila from ending the SQL
                ' literal. It becomes 'D''Avila'.
                V_ObsHist4 = V_ObsHist4 & " VALUES ('" & Replace(V_Razao1, "'", "''") & "',"
                V_ObsHist4 = V_ObsHist4 & " '" & Replace(V_CodEmpresa1, "'", "''") & "',"
                V_ObsHist4 = V_ObsHist4 & " '" & Replace(V_CNPJ1, "'", "''") & "',"
                ' DV stores the raw characters from position 44 onward, not a value passed through
                ' Encrypt.
                V_ObsHist4 = V_ObsHist4 & " '" & Replace(V_DV1, "'", "''") & "')   "

                ExecutarComando(V_ObsHist4)

                n = n + 1


            Loop

        Else

            FileClose(1)


            FileOpen(1, txtcaminho.Text, OpenMode.Input)
            'Atribui a 1 uma variável int n;    
            Dim n As Integer = 1


            ListBox1.Items.Clear()

            Do Until EOF(1) = True

                linha = LineInput(1)

                V_Situacao1 = IIf(Strings.Left(linha, 1) = "I" Or Strings.Left(linha, 1) = "A", Strings.Left(linha, 1), "")
                V_CodEmpresa1 = Encrypt2(Mid(linha, 2, 4), True)

                V_Len = Len(linha) - 50
                V_Razao1 = Strings.Left(Encrypt(Strings.Left(InverteStr(linha), V_Len), True), V_Len)
                V_Out1 = Strings.Right(Encrypt(InverteStr(Mid(linha, 47, 4)), True), 4)
                V_DV1 = Mid(linha, 44, 500)
                V_CNPJ1 = Encrypt2(Mid(linha, 11, 18), True)
                V_IE1 = Encrypt2(Mid(linha, 29, 15), True)
                frm_inicial.txtempresa.Items.Add(V_CodEmpresa1 + " - " + V_Razao1)
                Me.ListBox1.Items.Add(V_CodEmpresa1 + " - " + V_Razao1)

                V_ObsHist4 = ""
                ' The WHERE clause matches on the same code that SET writes, so the row keeps its
                ' key. A code with no existing row is updated nowhere and is not inserted.
                V_ObsHist4 = V_ObsHist4 & " UPDATE Cad_Empresas"
                V_ObsHist4 = V_ObsHist4 & " SET Razao = '" & Replace(V_Razao1, "'", "''") & "', "
                V_ObsHist4 = V_ObsHist4 & "     CodEmpresa = '" & Replace(V_CodEmpresa1, "'", "''") & "', "
                V_ObsHist4 = V_ObsHist4 & "     cnpj = '" & Replace(V_CNPJ1, "'", "''") & "', "
                V_ObsHist4 = V_ObsHist4 & "     DV = '" & Replace(V_DV1, "'", "''") & "' "
                V_ObsHist4 = V_ObsHist4 & " WHERE CodEmpresa    = '" & Replace(V_CodEmpresa1, "'", "''") & "'  "
                ExecutarComando(V_ObsHist4)


                n = n + 1

            Loop
            ' Only the update branch closes the file inside; the close after the If covers the
            ' insert branch.
            FileClose(1)


        End If

        FileClose(1)
        ' Selecting index 0 requires frm_inicial.txtempresa to hold at least one item. Setting it
        ' on an empty list throws.
        frm_inicial.txtempresa.SelectedIndex = 0

        V_ObsHist4 = ""
        ' The UPDATE has no WHERE clause, so every PARAMETROS row gets DEMONSTRACAO '2'. This is
        ' the licensed value, as opposed to the '1' written by the demonstration button.
        V_ObsHist4 = V_ObsHist4 & " UPDATE PARAMETROS"
        V_ObsHist4 = V_ObsHist4 & " SET DEMONSTRACAO = '" & 2 & "'"
        ExecutarComando(V_ObsHist4)
        ' The form is hidden rather than closed, so it and its controls stay alive.
        Me.Visible = False

    End Sub

    ''' <summary>
    ''' Starts demonstration mode. It sets DEMONSTRACAO to '1' and stores in DATAINICIALDEMONSTRACAO
    ''' the date 29 days after today, then shows msgdemonstracao modally.
    ''' </summary>
    Private Sub KryptonButton1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim V_ObsHist4 As String

        V_ObsHist4 = ""
        ' Neither UPDATE has a WHERE clause, so both apply to every PARAMETROS row.
        ExecutarComando("Update PARAMETROS Set DEMONSTRACAO = '1'")

        V_ObsHist4 = ""
        V_ObsHist4 = V_ObsHist4 & " UPDATE PARAMETROS"
        ' Today is round-tripped through the current culture's short date to get a midnight date,
        ' then shifted 29 days and written as dd/MM/yyyy text. For example, the 1st of a month
        ' gives the 30th when the month has at least 30 days.
        V_ObsHist4 = V_ObsHist4 & " SET DATAINICIALDEMONSTRACAO = '" & Format(DateAdd("d", 29, CDate(Today.ToShortDateString)), "dd/MM/yyyy") & "'"
        ExecutarComando(V_ObsHist4)
        ' Close does not end this method, so the demonstration message dialog still opens after
        ' this form closes.
        Me.Close()

        msgdemonstracao.ShowDialog()
        msgdemonstracao.Focus()
    End Sub
End Class
