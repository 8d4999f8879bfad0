''' <summary>
''' Reads the WelbeRa.ini file in the startup folder into a fixed string array and builds an OLE DB
''' connection string from it. It also loads the port, connection type and badge-reference settings
''' from the database into the globals of Variaveis, and lets a form be dragged with the mouse. It
''' coordinates with another process through marker files. ArqIni re-reads the file on every call,
''' so RetornaStrConexao opens it several times. CriaArqEsperar must run before FecharArqTerminou,
''' because it sets SemServidor, which decides whether Terminou.txt is written.
''' </summary>
Module Funcoes
    ''' <summary>
    ''' Values are indexes into the array ArqIni returns and run from 0 to 5, so slot 6 of
    ''' StrArray(6) stays unused.
    ''' </summary>
    Enum LinhaIni
        TipoBD
        CaminhoBD
        CaminhoFoto
        CaminhoSAPEwin
        Usuario
        Senha
    End Enum
    <System.Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="ReleaseCapture")> _
    Private Sub ReleaseCapture()
    End Sub
    <System.Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="SendMessage")> _
    Private Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const MOUSE_MOVE As Integer = &HF012

    ''' <summary>
    ''' Releasing mouse capture and then sending the system-command message with MOUSE_MOVE hands
    ''' the drag to Windows, which moves the form with the mouse until the button is released.
    ''' </summary>
    Public Sub moverForm(ByRef form As Windows.Forms.Form)
        ReleaseCapture()
        SendMessage(form.Handle, WM_SYSCOMMAND, MOUSE_MOVE, 0)
    End Sub

    Public Sub CarregarVariaveis()

        Dim banco As New clsBD
        Dim dt As DataTable

        ' Only the first row is read, and it must exist, because with no rows Rows(0) throws; the
        ' object values are converted implicitly to Integer and Byte.
        dt = banco.RetornaTabela("SELECT FORMACOMUNICACAO, PORTACOMUNICACAO FROM CAD_CONFIG_CATRACA", True)
        Global_PortaComunicacao = dt.Rows(0).Item("PORTACOMUNICACAO")
        Global_TipoConexao = dt.Rows(0).Item("FORMACOMUNICACAO")

        dt = banco.RetornaTabela("SELECT * FROM PARAMETROS", True)
        If dt.Rows.Count > 0 Then
            ' CODREFBIO "0" gives "Codigo", and any other value gives "Cracha", including DBNull,
            ' whose ToString is ""; with no rows the global keeps its previous value.
            If dt.Rows(0).Item("CODREFBIO").ToString() = "0" Then
                Global_Cod_Referencia_Bio = "Codigo"
            Else
                Global_Cod_Referencia_Bio = "Cracha"
            End If
        End If

    End Sub

    Public Function RetornaStrConexao() As String
        ' Each ArqIni call re-reads the file, and caminho keeps the database path as a side
        ' effect.
        caminho = ArqIni()(LinhaIni.CaminhoBD)
        ' TipoBD "SQL" selects the SQL Server OLE DB provider on database WelbeRa; any other
        ' value, including "FDB" or the empty string from a missing ini, uses the path plus
        ' \Welbera.fdb as Data Source.
        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then
            Return "Provider=SQLOLEDB;Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";Database=WelbeRa;" & _
                   "Uid=" & ArqIni()(LinhaIni.Usuario) & ";Pwd=" & ArqIni()(LinhaIni.Senha) & ";"
        Else
            Return "Provider=ZStyle IBOLE Provider;Data Source=" & ArqIni()(LinhaIni.CaminhoBD) & _
                   "\Welbera.fdb;UID=" & ArqIni()(LinhaIni.Usuario) & ";password=" & ArqIni()(LinhaIni.Senha)
        End If
    End Function
    Public Function ArqIni() As String()
        Dim ar As IO.StreamReader
        Dim Linha As String()
        Dim StrArray(6) As String
        Dim i As Integer

        If Dir(Application.StartupPath & "\WelbeRa.ini", FileAttribute.Normal) <> "" Then
            ar = New IO.StreamReader(Application.StartupPath & "\WelbeRa.ini")
            i = 0
            i += 1
            While Not ar.EndOfStream
                If i = LinhaIni.TipoBD + 1 Then
                    ' Characters from position 31 onward, at most 200 of them, hold "path|type"; a
                    ' line without "|" is taken as a bare path of type FDB.
                    Linha = Split(Mid(ar.ReadLine, 31, 200), "|")
                    If Linha.Length > 1 Then
                        StrArray(LinhaIni.CaminhoBD) = Linha(0)
                        StrArray(LinhaIni.TipoBD) = Linha(1)
                    Else
                        StrArray(LinhaIni.CaminhoBD) = Linha(0)
                        StrArray(LinhaIni.TipoBD) = "FDB"
                    End If
                ElseIf i = LinhaIni.CaminhoFoto + 1 Then
                    StrArray(LinhaIni.CaminhoFoto) = Mid(ar.ReadLine, 31, 200)
                ElseIf i = LinhaIni.CaminhoSAPEwin + 1 Then
                    StrArray(LinhaIni.CaminhoSAPEwin) = Mid(ar.ReadLine, 31, 200)
                ElseIf i = LinhaIni.Usuario + 1 Then
                    ' The user line is read whole, without skipping the first 30 characters.
                    StrArray(LinhaIni.Usuario) = ar.ReadLine()
                ElseIf i = LinhaIni.Senha + 1 Then
                    ' The stored password is decoded by shifting each character code back by 23.
                    StrArray(LinhaIni.Senha) = Encrypt(ar.ReadLine(), True)
                ElseIf i > LinhaIni.Senha + 1 Then
                    ar.ReadLine()
                End If
                i = i + 1
            End While
            ar.Close()

            ' An empty user gets default credentials chosen by database type; this also covers an
            ' ini shorter than four lines, since Nothing = "" is True.
            If StrArray(LinhaIni.Usuario) = "" Then
                If StrArray(LinhaIni.TipoBD) = "SQL" Then
                    StrArray(LinhaIni.Usuario) = "sa"
                    StrArray(LinhaIni.Senha) = "SENHA_PADRAO_SA"
                Else
                    StrArray(LinhaIni.Usuario) = "SYSDBA"
                    StrArray(LinhaIni.Senha) = "masterkey"
                End If
            End If
            Return StrArray
        Else
            ' With no ini every field is empty, so RetornaStrConexao takes the non-SQL branch with
            ' an empty path.
            StrArray(LinhaIni.CaminhoBD) = ""
            StrArray(LinhaIni.TipoBD) = ""
            StrArray(LinhaIni.CaminhoFoto) = ""
            StrArray(LinhaIni.CaminhoSAPEwin) = ""
            StrArray(LinhaIni.Senha) = ""
            StrArray(LinhaIni.Usuario) = ""
            Return StrArray
        End If
    End Function

    ''' <summary>
    ''' Trims both ends, then adds 23 to each character code when Decrypt is False and subtracts 23
    ''' when it is True; for example "A" (65) becomes "X" (88) and back.
    ''' </summary>
    Function Encrypt(ByVal EncryptString As String, ByVal Decrypt As Boolean) As String
        Const KEY As Integer = 23
        Dim A As Integer
        Dim Temp As String
        Dim StrResult As String
        StrResult = String.Empty
        Temp = String.Empty
        Temp = RTrim(LTrim(EncryptString))
        For A = 1 To Len(Temp)
            If Decrypt = False Then
                StrResult = StrResult & Chr(Asc(Mid(Temp, A, 1)) + KEY)
            ElseIf Decrypt = True Then
                StrResult = StrResult & Chr(Asc(Mid(Temp, A, 1)) - KEY)
            End If
        Next A
        Encrypt = StrResult
    End Function

    ''' <summary>
    ''' Set by CriaArqEsperar when Esperar.txt was still present after the wait, and read by
    ''' FecharArqTerminou.
    ''' </summary>
    Private SemServidor As Boolean

    ''' <summary>
    ''' Returns True once the wait is over and False if any file operation throws; with no As clause
    ''' the result is an Object.
    ''' </summary>
    Public Function CriaArqEsperar()
        Try
            If Dir(Application.StartupPath + "\Esperar.txt", FileAttribute.Normal) = "" Then
                FileOpen(25, Application.StartupPath + "\Esperar.txt", OpenMode.Output)
            End If
            FileClose(25)

            ' Waits, window alive, until 004 deletes Esperar.txt; with 004 not on-line nobody does within 5 s.
            Dim Fim As Date = Now.AddSeconds(5)
            Do
                Application.DoEvents()
                System.Threading.Thread.Sleep(50)
            Loop While Dir(Application.StartupPath + "\Esperar.txt", FileAttribute.Normal) <> "" And Now < Fim
            ' If the marker is still there, nobody answered, so it is deleted here; otherwise the
            ' 2.5 s pause runs before returning.
            SemServidor = Dir(Application.StartupPath + "\Esperar.txt", FileAttribute.Normal) <> ""
            If SemServidor Then Kill(Application.StartupPath + "\Esperar.txt") Else System.Threading.Thread.Sleep(2500)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the Terminou.txt marker only when CriaArqEsperar saw its Esperar.txt removed; any
    ''' failure is ignored.
    ''' </summary>
    Public Sub FecharArqTerminou()
        If SemServidor Then Exit Sub
        Try
            If Dir(Application.StartupPath + "\Terminou.txt", FileAttribute.Normal) = "" Then
                FileOpen(26, Application.StartupPath + "\Terminou.txt", OpenMode.Output)
            End If
            FileClose(26)
        Catch
        End Try
    End Sub
End Module
