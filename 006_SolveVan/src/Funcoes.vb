Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.OleDb
Module Funcoes
    ''' <summary>
    ''' ReleaseCapture frees the mouse so that the WM_SYSCOMMAND with &amp;HF012 sent by moverForm
    ''' can hand the drag to the window manager, which then moves the window with the cursor.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const MOUSE_MOVE As Integer = &HF012

    ''' <summary>
    ''' DBReceita is the connection that ValidaBancoReceita closes, re-points and reopens on each
    ''' call.
    ''' </summary>
    Public DBReceita As OleDbConnection = New OleDbConnection
    Public CmdReceita As OleDbCommand = New OleDbCommand
    Public cn As New System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' cmd starts bound to cn, but ValidaBancoReceita replaces it with commands on DBReceita, so
    ''' after that call it no longer belongs to cn.
    ''' </summary>
    Public cmd As OleDbCommand = cn.CreateCommand()

    Public Enum LinhaIni
        TipoBD
        CaminhoBD
        CaminhoFoto
        CaminhoSAPEwin
        Usuario
        Senha
    End Enum

    ''' <summary>
    ''' These are the card formats that converterCartao takes as both its source and its target.
    ''' </summary>
    Public Enum TipoCartao
        CartaoAba = 0
        CartaoSerial = 1
        CartaoSerialKeypass = 2
        CartaoWiegandFC = 3
        CartaoWiegand = 4
        semProximidade = 5
    End Enum

    ''' <summary>
    ''' Call this from a mouse-down handler to let the user drag the form by any area that raises
    ''' it.
    ''' </summary>
    Public Sub moverForm(ByRef form As Windows.Forms.Form)
        ReleaseCapture()
        SendMessage(form.Handle, WM_SYSCOMMAND, MOUSE_MOVE, 0)
    End Sub

    Public Sub CarregarVariaveis()
        ' The code reads only row 0, so the configuration table must hold at least one row before
        ' this runs.
        Dim dt As DataTable = (New clsBD).RetornaTabela("SELECT FORMACOMUNICACAO, PORTACOMUNICACAO FROM CAD_CONFIG_CATRACA")
        Global_PortaComunicacao = CInt(dt.Rows(0)("PORTACOMUNICACAO"))
        Global_TipoConexao = CByte(dt.Rows(0)("FORMACOMUNICACAO"))

    End Sub

    Public Function RetornaStrConexao() As String
        ' This sets the shared caminho as a side effect, and ValidaBancoReceita builds its server
        ' name from that value, so this function must run first. Each ArqIni() call below reads
        ' the file again.
        caminho = ArqIni()(LinhaIni.CaminhoBD)
        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then
            Return "Provider=SQLOLEDB;Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";Database=WelbeRa;Uid=" & ArqIni()(LinhaIni.Usuario) & ";Pwd=" & ArqIni()(LinhaIni.Senha) & ";"
        Else
            Return "Provider=ZStyle IBOLE Provider;Data Source=" & ArqIni()(LinhaIni.CaminhoBD) & "\Welbera.fdb;UID=" & ArqIni()(LinhaIni.Usuario) & ";password=" & ArqIni()(LinhaIni.Senha)
        End If
    End Function

    ''' <summary>
    ''' The function tries to open the Receita database. If that open throws, it connects to the
    ''' server without a database and creates the database and its Acessos table. It returns True
    ''' once either path succeeds, and an exception from the fallback path propagates to the caller.
    ''' </summary>
    Public Function ValidaBancoReceita() As Boolean
        ' The connection is closed first because ConnectionString cannot be changed while the
        ' connection is open.
        If DBReceita.State = ConnectionState.Open Then
            DBReceita.Close()
        End If
        Try
            DBReceita.ConnectionString = "Provider=SQLOLEDB;Server=" & caminho & ";Database=Receita;Uid=sa;Pwd=YOUR_PASSWORD;"
            DBReceita.Open()
        Catch ex As Exception

            DBReceita.ConnectionString = "Provider=SQLOLEDB;Server=" & caminho & ";Uid=sa;Pwd=YOUR_PASSWORD;"
            DBReceita.Open()
            cmd = New OleDbCommand("CREATE DATABASE Receita", DBReceita)
            cmd.ExecuteNonQuery()
            ' The CREATE TABLE command below must run inside the new database, so the USE command
            ' switches the session to it first.
            cmd = New OleDbCommand("USE Receita", DBReceita)
            cmd.ExecuteNonQuery()
            cmd = New OleDbCommand("Create table Acessos (Nome varchar(100), Tipo_Doc varchar(15), Numero_Doc varchar(20), CPF varchar(14), Empresa_Origem varchar(100), Visitado varchar(100), Departamento varchar(100), Assunto varchar(500), Data_Entrada DateTime, Hora_Entrada varchar(5), Data_Saida DateTime, Hora_Saida varchar(5), Placa varchar(8), Marca varchar(50), Modelo varchar(50))", DBReceita)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        End Try
        Return True
    End Function

    Public Function ArqIni() As String()
        ' The array has 7 slots (indexes 0 to 6), and only indexes 0 to 5 are filled. When the
        ' file is missing, every used slot is returned as an empty string.
        Dim Retorno(6) As String
        If Dir(Application.StartupPath & "\WelbeRa.ini") <> "" Then
            Dim objReader As New System.IO.StreamReader(Application.StartupPath & "\WelbeRa.ini")
            Dim contador As Integer
            contador = 1
            Do While Not objReader.EndOfStream
                If contador = 1 Then
                    Dim temp As String = Mid(objReader.ReadLine(), 31, 200)
                    Dim arrDados As String() = Split(temp, "|")
                    If arrDados.Length > 1 Then
                        Retorno(LinhaIni.CaminhoBD) = arrDados(0)
                        Retorno(LinhaIni.TipoBD) = arrDados(1)
                    Else
                        Retorno(LinhaIni.CaminhoBD) = arrDados(0)
                        Retorno(LinhaIni.TipoBD) = "FDB"
                    End If
                ElseIf contador = 2 Then
                    Retorno(LinhaIni.CaminhoFoto) = Mid(objReader.ReadLine(), 31, 200)
                ElseIf contador = 3 Then
                    Retorno(LinhaIni.CaminhoSAPEwin) = Mid(objReader.ReadLine(), 31, 200)
                ElseIf contador = 4 Then
                    ' The user name is taken as the whole line. The password line is decoded with
                    ' Encrypt(..., True), which shifts each character down by 23.
                    Retorno(LinhaIni.Usuario) = objReader.ReadLine()
                ElseIf contador = 5 Then
                    Retorno(LinhaIni.Senha) = Encrypt(objReader.ReadLine(), True)
                Else
                    objReader.ReadLine()
                End If
                contador = contador + 1
            Loop

            objReader.Close()

            If Retorno(LinhaIni.Usuario) = "" Then
                If Retorno(LinhaIni.TipoBD) = "SQL" Then
                    Retorno(LinhaIni.Usuario) = "sa"
                    Retorno(LinhaIni.Senha) = "YOUR_PASSWORD"
                Else
                    Retorno(LinhaIni.Usuario) = "SYSDBA"
                    Retorno(LinhaIni.Senha) = "masterkey"
                End If
            End If

            Return Retorno
        Else
            Retorno(LinhaIni.CaminhoBD) = ""
            Retorno(LinhaIni.TipoBD) = ""
            Retorno(LinhaIni.CaminhoFoto) = ""
            Retorno(LinhaIni.CaminhoSAPEwin) = ""
            Retorno(LinhaIni.Senha) = ""
            Retorno(LinhaIni.Usuario) = ""
            Return Retorno
        End If
    End Function

    ''' <summary>
    ''' Each character is shifted by 23 after both ends are trimmed. Encoding "A" (65) gives "X"
    ''' (88), and decoding "X" gives "A" again.
    ''' </summary>
    Public Function Encrypt(ByVal EncryptString As String, ByVal Decrypt As Boolean) As String
        Dim UserKey As Integer
        Dim Ctr As Integer
        Dim tmp As String = String.Empty
        Dim NewString As String = String.Empty

        UserKey = 23
        tmp = RTrim(LTrim(EncryptString))

        For Ctr = 1 To Len(tmp)
            If Decrypt = False Then
                NewString = NewString & Chr(Asc(Mid(tmp, Ctr, 1)) + UserKey)
            Else
                If Decrypt = True Then
                    NewString = NewString & Chr(Asc(Mid(tmp, Ctr, 1)) - UserKey)
                End If
            End If
        Next Ctr

        Return NewString
    End Function

    ''' <summary>
    ''' Aba is the decimal form of the card and Serial is its hexadecimal form. Every other target
    ''' is reached by converting Aba to Serial first and then converting from Serial. Pairs that are
    ''' not handled return "" or the input unchanged.
    ''' </summary>
    Public Function converterCartao(ByVal cartao As String, ByVal tipoCartao As TipoCartao, ByVal TipoRetorno As TipoCartao) As String
        Select Case tipoCartao
            Case TipoCartao.CartaoAba
                If Not IsNumeric(cartao) Then
                    Return ""
                End If
                Select Case TipoRetorno
                    Case TipoCartao.CartaoSerial
                        If cartao.Length < 1 Then
                            Return ""
                        Else
                            ' Hex converts the numeric string to its hexadecimal form, so "255"
                            ' becomes "FF".
                            Return Hex(cartao).ToUpper
                        End If
                    Case TipoCartao.CartaoSerialKeypass
                        Dim tmp As String = converterCartao(cartao, TipoCartao.CartaoAba, TipoCartao.CartaoSerial)
                        Return converterCartao(tmp, TipoCartao.CartaoSerial, TipoCartao.CartaoSerialKeypass)
                    Case TipoCartao.CartaoWiegand
                        Dim tmp As String = converterCartao(cartao, TipoCartao.CartaoAba, TipoCartao.CartaoSerial)
                        Return converterCartao(tmp, TipoCartao.CartaoSerial, TipoCartao.CartaoWiegand)
                    Case TipoCartao.CartaoWiegandFC
                        Dim tmp As String = converterCartao(cartao, TipoCartao.CartaoAba, TipoCartao.CartaoSerial)
                        Return converterCartao(tmp, TipoCartao.CartaoSerial, TipoCartao.CartaoWiegandFC)
                    Case Else
                        Return cartao
                End Select
            Case TipoCartao.CartaoSerial
                Try
                    If cartao = "" Then Return ""
                    Select Case TipoRetorno
                        Case TipoCartao.CartaoAba
                            ' The input is parsed as base 16, so "FF" becomes "255". Any parse
                            ' error falls into the Catch and returns "".
                            Return System.Convert.ToInt64(cartao, 16).ToString()
                        Case TipoCartao.CartaoSerialKeypass
                            ' The value is padded to 10 digits and its last 6 hex digits are read
                            ' as a number. For example, "12345678" becomes "0012345678", then
                            ' "345678", which gives 3430008.
                            If cartao.Length < 6 Then Return ""
                            cartao = cartao.PadLeft(10, "0"c)
                            Return CStr(Convert.ToInt32(cartao.Substring(4), 16))
                        Case TipoCartao.CartaoWiegand
                            If cartao.Length < 4 Then Return ""
                            ' The last 4 hex digits are read as a number and padded to 5 digits.
                            ' For example, "1234" becomes 4660, which gives "04660".
                            Return System.Convert.ToInt32(cartao.PadLeft(10, "0"c).Substring(6, 4), 16).ToString.PadLeft(5, "0"c)
                        Case TipoCartao.CartaoWiegandFC
                            ' Hex digits 4 and 5 give the facility code and digits 6 to 9 give the
                            ' card number. For example, "0000011234" gives "1" and "04660", which
                            ' is padded to "00104660".
                            If cartao.Length < 10 Then Return ""
                            Return (System.Convert.ToInt32(cartao.Substring(4, 2), 16).ToString + _
                                System.Convert.ToInt32(cartao.Substring(6, 4), 16).ToString.PadLeft(5, "0"c)).PadLeft(8, "0"c)
                        Case Else
                            Return cartao
                    End Select
                Catch ex As Exception
                    Return ""
                End Try
            Case TipoCartao.CartaoWiegandFC
                Select Case TipoRetorno
                    Case TipoCartao.CartaoWiegand
                        ' The first 3 characters of the 8-digit Wiegand FC form are dropped, so
                        ' "00104660" becomes "04660", which matches the Serial-to-Wiegand output.
                        Return cartao.Substring(3)
                    Case Else
                        Return cartao
                End Select
            Case TipoCartao.CartaoSerialKeypass
                Select Case TipoRetorno
                    Case TipoCartao.CartaoSerial
                        ' Hex converts the Keypass decimal back to hexadecimal. Only the 6 hex
                        ' digits kept by the Serial-to-Keypass step are recovered.
                        Return Hex(cartao)
                    Case Else
                        Return ""
                End Select
            Case Else
                Return ""
        End Select
    End Function

End Module
