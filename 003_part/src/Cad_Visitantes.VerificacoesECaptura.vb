' Turns the visitor form's ten equipment checkboxes into S/N flags, reads one equipment record,
' finds the next visitor code that no employee or visitor already holds, and runs the webcam photo
' capture. Each checked box names its equipment through the first four characters of its text,
' "0001" to "0010". The code search raises the class-level AumentaCodigoParametros and writes it
' back into txtcodigo until a lookup finds nothing. Webcam state is shared through cam and m_ip.
' btnIniciar opens the device, btn_capturar grabs one frame and then closes it, and
' FecharConexaoWebcam releases both; the buttons' Enabled flags keep those steps in that order.
Imports System.Data.OleDb
Imports DirectX.Capture
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography


Partial Public Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Capture device created in btnIniciar_Click and disposed in FecharConexaoWebcam. It is not
    ''' set back to Nothing after disposal, so btn_capturar relies on its button being enabled only
    ''' while a live capture exists.
    ''' </summary>
    Dim cam As Capture
    ''' <summary>
    ''' Unmanaged frame buffer returned by cam.Click, released with Marshal.FreeCoTaskMem.
    ''' IntPtr.Zero means no buffer is held, and every free resets it to that value.
    ''' </summary>
    Dim m_ip As IntPtr
    ''' <summary>
    ''' Sets SalvaEquipamento1..10 from the checkboxes by content, not by position. The
    ''' four-character prefix of each checked box picks the flag. For example, Equipamento3 checked
    ''' with text "0007 ..." sets SalvaEquipamento7 to "S". A prefix outside 0001–0010, or text
    ''' shorter than four characters, sets nothing. Two boxes with the same prefix set the same flag
    ''' once. Every flag ends as "S" or "N".
    ''' </summary>
    Private Sub VerificaEquipamentochicado()
        ' Cleared first so flags from an earlier call do not carry over; "" marks "not matched
        ' yet" until the final pass below.
        SalvaEquipamento1 = ""
        SalvaEquipamento2 = ""
        SalvaEquipamento3 = ""
        SalvaEquipamento4 = ""
        SalvaEquipamento5 = ""
        SalvaEquipamento6 = ""
        SalvaEquipamento7 = ""
        SalvaEquipamento8 = ""
        SalvaEquipamento9 = ""
        SalvaEquipamento10 = ""
        If Equipamento1.Checked = True Then
            ' CadastroEquipamentoN is written only when its box is checked, so an unchecked box
            ' leaves whatever value it held before.
            CadastroEquipamento1 = Microsoft.VisualBasic.Left(Equipamento1.Text, 4)
            If CadastroEquipamento1 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento1 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento1 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento1 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento1 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento1 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento1 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento1 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento1 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento1 = "0010" Then SalvaEquipamento10 = "S"
        End If
        If Equipamento2.Checked = True Then
            CadastroEquipamento2 = Microsoft.VisualBasic.Left(Equipamento2.Text, 4)
            If CadastroEquipamento2 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento2 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento2 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento2 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento2 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento2 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento2 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento2 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento2 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento2 = "0010" Then SalvaEquipamento10 = "S"
        End If
        If Equipamento3.Checked = True Then
            CadastroEquipamento3 = Microsoft.VisualBasic.Left(Equipamento3.Text, 4)
            If CadastroEquipamento3 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento3 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento3 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento3 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento3 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento3 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento3 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento3 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento3 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento3 = "0010" Then SalvaEquipamento10 = "S"
        End If
        If Equipamento4.Checked = True Then
            CadastroEquipamento4 = Microsoft.VisualBasic.Left(Equipamento4.Text, 4)
            If CadastroEquipamento4 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento4 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento4 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento4 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento4 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento4 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento4 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento4 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento4 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento4 = "0010" Then SalvaEquipamento10 = "S"
        End If
        If Equipamento5.Checked = True Then
            CadastroEquipamento5 = Microsoft.VisualBasic.Left(Equipamento5.Text, 4)
            If CadastroEquipamento5 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento5 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento5 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento5 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento5 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento5 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento5 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento5 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento5 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento5 = "0010" Then SalvaEquipamento10 = "S"
        End If
        If Equipamento6.Checked = True Then
            CadastroEquipamento6 = Microsoft.VisualBasic.Left(Equipamento6.Text, 4)
            If CadastroEquipamento6 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento6 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento6 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento6 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento6 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento6 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento6 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento6 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento6 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento6 = "0010" Then SalvaEquipamento10 = "S"
        End If
        If Equipamento7.Checked = True Then
            CadastroEquipamento7 = Microsoft.VisualBasic.Left(Equipamento7.Text, 4)
            If CadastroEquipamento7 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento7 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento7 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento7 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento7 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento7 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento7 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento7 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento7 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento7 = "0010" Then SalvaEquipamento10 = "S"
        End If
        If Equipamento8.Checked = True Then
            CadastroEquipamento8 = Microsoft.VisualBasic.Left(Equipamento8.Text, 4)
            If CadastroEquipamento8 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento8 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento8 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento8 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento8 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento8 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento8 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento8 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento8 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento8 = "0010" Then SalvaEquipamento10 = "S"
        End If
        If Equipamento9.Checked = True Then
            CadastroEquipamento9 = Microsoft.VisualBasic.Left(Equipamento9.Text, 4)
            If CadastroEquipamento9 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento9 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento9 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento9 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento9 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento9 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento9 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento9 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento9 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento9 = "0010" Then SalvaEquipamento10 = "S"
        End If
        If Equipamento10.Checked = True Then
            CadastroEquipamento10 = Microsoft.VisualBasic.Left(Equipamento10.Text, 4)
            If CadastroEquipamento10 = "0001" Then SalvaEquipamento1 = "S"
            If CadastroEquipamento10 = "0002" Then SalvaEquipamento2 = "S"
            If CadastroEquipamento10 = "0003" Then SalvaEquipamento3 = "S"
            If CadastroEquipamento10 = "0004" Then SalvaEquipamento4 = "S"
            If CadastroEquipamento10 = "0005" Then SalvaEquipamento5 = "S"
            If CadastroEquipamento10 = "0006" Then SalvaEquipamento6 = "S"
            If CadastroEquipamento10 = "0007" Then SalvaEquipamento7 = "S"
            If CadastroEquipamento10 = "0008" Then SalvaEquipamento8 = "S"
            If CadastroEquipamento10 = "0009" Then SalvaEquipamento9 = "S"
            If CadastroEquipamento10 = "0010" Then SalvaEquipamento10 = "S"
        End If
        ' Any flag no checked box matched becomes "N", so callers never see "".
        If SalvaEquipamento1 = "" Then SalvaEquipamento1 = "N"
        If SalvaEquipamento2 = "" Then SalvaEquipamento2 = "N"
        If SalvaEquipamento3 = "" Then SalvaEquipamento3 = "N"
        If SalvaEquipamento4 = "" Then SalvaEquipamento4 = "N"
        If SalvaEquipamento5 = "" Then SalvaEquipamento5 = "N"
        If SalvaEquipamento6 = "" Then SalvaEquipamento6 = "N"
        If SalvaEquipamento7 = "" Then SalvaEquipamento7 = "N"
        If SalvaEquipamento8 = "" Then SalvaEquipamento8 = "N"
        If SalvaEquipamento9 = "" Then SalvaEquipamento9 = "N"
        If SalvaEquipamento10 = "" Then SalvaEquipamento10 = "N"
    End Sub
    ''' <summary>
    ''' Reads the Cad_Equipamento rows whose NUMEROEQUIPAMENTO equals EQUIPAMENTOUSADO. It leaves
    ''' confirma holding EQUIPAMENTOVISITANTE from the last row returned, or "" when there is none,
    ''' and resets ContadorEquipamentos to 0.
    ''' </summary>
    Private Sub ProcuraEquipamentosVisitantes()
        Dim strConexao As String
        Dim Conexao As OleDbConnection
        Dim Da As OleDbDataAdapter
        Dim ds As DataSet
        Dim query As String
        Dim Comando As OleDbCommand
        Dim dt As DataTable

        strConexao = funcoes.RetornaStrConexao

        Conexao = New OleDbConnection(strConexao)
        Conexao.Open()
        ds = New DataSet

        Da = New OleDbDataAdapter
        With Da
            ' Renames the adapter's default "Table" result to Cad_Equipamento; the code below
            ' still reaches it by index 0.
            .TableMappings.Add("Table", "Cad_Equipamento")
            query = "Select * from Cad_Equipamento where NUMEROEQUIPAMENTO = ? order by NUMEROEQUIPAMENTO"
            Comando = New OleDbCommand(query, Conexao)
            Comando.CommandType = CommandType.Text
            ' OleDb binds "?" parameters by position, not name. If() turns a Nothing
            ' EQUIPAMENTOUSADO into "", so the query matches on an empty number instead of
            ' failing.
            Comando.Parameters.AddWithValue("?", If(EQUIPAMENTOUSADO, ""))
            .SelectCommand = Comando
            .Fill(ds)
            .Dispose()
        End With
        ds.AcceptChanges()
        dt = ds.Tables(0)
        ds.Dispose()
        Conexao.Close()
        ContadorEquipamentos = 0
        confirma = ""
        Dim row As DataRow
        ' Each row overwrites confirma, so with several matches the last one wins.
        For Each row In dt.Rows

            confirma = row("EQUIPAMENTOVISITANTE").ToString
        Next
    End Sub
    ''' <summary>
    ''' Finds a free code. The value in txtcodigo is padded to eight digits, e.g. "42" to
    ''' "00000042", and looked up in Cad_Funcionarios and Cad_Visitantes. If it is found,
    ''' AumentaCodigoParametros is raised by one, written to txtcodigo, and the method calls itself
    ''' to test that value. Recursion stops at the first code with no match. The next candidate
    ''' comes from AumentaCodigoParametros, not from txtcodigo, so the caller must keep the two in
    ''' step. Example: if txtcodigo is "42" but AumentaCodigoParametros is 10, the next code tried
    ''' is 11.
    ''' </summary>
    Private Sub VerificaCodigoCadastradoaumentado()
        ' Reset on every call, including each recursive one, so the value left after the search is
        ' the one set by the innermost call.
        MostraFuncionarioCadastrado = 0
        ' With BaseFirebird = 1 both tables are checked in one UNION ALL query on a single
        ' connection. Otherwise each table is read through its own connection string.
        If BaseFirebird = 1 Then

            Dim strConexao As String
            Dim Conexao As OleDbConnection
            Dim Da As OleDbDataAdapter
            Dim ds As DataSet
            Dim query As String
            Dim Comando As OleDbCommand
            Dim dt As DataTable

            strConexao = funcoes.RetornaStrConexao


            Conexao = New OleDbConnection(strConexao)
            Conexao.Open()
            ds = New DataSet

            Da = New OleDbDataAdapter
            With Da
                .TableMappings.Add("Table", "Cad_Funcionarios")
                ' Val gives 0 for non-numeric text, so such input is looked up as "00000000".
                query = "Select Cad_Funcionarios.codigo from Cad_Funcionarios where Cad_Funcionarios.Codigo = '" & Format(Microsoft.VisualBasic.Val(txtcodigo.Text), "00000000") & "' union all Select Cad_Visitantes.codigo from Cad_Visitantes where Cad_Visitantes.Codigo = '" & Format(Microsoft.VisualBasic.Val(txtcodigo.Text), "00000000") & "'"
                Comando = New OleDbCommand(query, Conexao)
                Comando.CommandType = CommandType.Text
                .SelectCommand = Comando
                .Fill(ds)
                .Dispose()
            End With
            ds.AcceptChanges()
            dt = ds.Tables(0)
            ds.Dispose()
            Conexao.Close()
            Dim row As DataRow
            ' A single row means the code is taken. Exit For keeps the increment to one step per
            ' level of recursion.
            For Each row In dt.Rows

                MostraFuncionarioCadastrado = 1
                AumentaCodigoParametros = AumentaCodigoParametros + 1
                txtcodigo.Text = AumentaCodigoParametros
                Call VerificaCodigoCadastradoaumentado()
                Exit For
            Next
        Else
            Dim SQL As String
            Dim Achou, Achou2 As Boolean

            ' This branch uses the class-level Conexao and Comando. The employee lookup goes
            ' through RetornaStrConexaoSAPEwin and the visitor lookup through RetornaStrConexao.
            SQL = "Select Codigo from Cad_Funcionarios where Cad_Funcionarios.Codigo = '" & Format(Microsoft.VisualBasic.Val(txtcodigo.Text), "00000000") & "'"
            ' The connection is closed before ConnectionString is changed, because OleDbConnection
            ' does not allow that while open.
            Conexao.Close()
            Conexao.ConnectionString = funcoes.RetornaStrConexaoSAPEwin()
            Comando.Connection = Conexao
            Comando.CommandText = SQL
            Conexao.Open()
            DR = Comando.ExecuteReader
            ' Only whether a first row exists matters; Read returns False when the code is absent.
            Achou = DR.Read
            SQL = "Select codigo from Cad_Visitantes where Cad_Visitantes.Codigo = '" & Format(Microsoft.VisualBasic.Val(txtcodigo.Text), "00000000") & "'"
            Conexao.Close()
            Conexao.ConnectionString = funcoes.RetornaStrConexao()
            Comando.Connection = Conexao
            Comando.CommandText = SQL
            Conexao.Open()
            DR2 = Comando.ExecuteReader
            Achou2 = DR2.Read
            Conexao.Close()
            ' A match in either table advances the candidate the same way as the Firebird branch.
            If Achou = True Or Achou2 = True Then
                MostraFuncionarioCadastrado = 1
                AumentaCodigoParametros = AumentaCodigoParametros + 1
                txtcodigo.Text = AumentaCodigoParametros

                Call VerificaCodigoCadastradoaumentado()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stops the webcam and releases the frame buffer. Exceptions are swallowed, including a cam
    ''' that is Nothing; one thrown by Dispose also skips freeing m_ip.
    ''' </summary>
    Private Sub FecharConexaoWebcam()
        Try
            cam.Dispose()
            'libera memória reservada da imagem.
            If (Not (m_ip.Equals(IntPtr.Zero))) Then
                Marshal.FreeCoTaskMem(m_ip)
                ' Zeroing the pointer keeps btn_capturar's check from freeing the same memory
                ' twice.
                m_ip = IntPtr.Zero
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens capture device 0 at 640×480, 24 bits per pixel, previewing into FotoFuncionario. On
    ''' success only capture and cancel stay enabled. On failure the buttons return to the idle
    ''' state and the error message is shown.
    ''' </summary>
    Private Sub btnIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciar.Click
        Try
            cam = New Capture(0, 640, 480, 24, FotoFuncionario)
            btnIniciar.Enabled = False
            btn_capturar.Enabled = True
            btncaminho.Enabled = False
            btn_CancelarVisualizacao.Enabled = True
        Catch ex As Exception
            btnIniciar.Enabled = True
            btn_capturar.Enabled = False
            btncaminho.Enabled = True
            btn_CancelarVisualizacao.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Information, "Atenção")
        End Try
    End Sub

    ''' <summary>
    ''' Grabs one frame, shows a copy in FotoFuncionario, and closes the webcam, so each further
    ''' photo needs btnIniciar again. Any buffer left from an earlier grab is freed before cam.Click
    ''' replaces m_ip.
    ''' </summary>
    Private Sub btn_capturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_capturar.Click
        Cursor.Current = Cursors.WaitCursor
        If m_ip <> IntPtr.Zero Then
            Marshal.FreeCoTaskMem(m_ip)
            m_ip = IntPtr.Zero
        End If
        m_ip = cam.Click()
        ' The Bitmap reads pixels directly from m_ip using the capture's Stride as the row length
        ' in bytes; for 640 pixels at 3 bytes each that is at least 1920.
        Dim b As New Bitmap(cam.Width, cam.Height, cam.Stride, Imaging.PixelFormat.Format24bppRgb, m_ip)
        ' RotateNoneFlipY reverses the row order of the frame as read from the buffer before it is
        ' copied.
        b.RotateFlip(RotateFlipType.RotateNoneFlipY)
        ' Copied into a bitmap of its own, since the frame buffer is freed below.
        FotoFuncionario.Image = New Bitmap(b)
        FotoFuncionario.Visible = True
        FotoFuncionario.Refresh()
        ' A photo taken with no code entered gets a code assigned here.
        If txtcodigo.Text = "" Then
            AumentaCodigo()
        End If
        Cursor.Current = Cursors.Default
        ' Called after the copy above, since it frees the m_ip memory that b points into.
        FecharConexaoWebcam()
        btnIniciar.Enabled = True
        btncaminho.Enabled = True
        btn_capturar.Enabled = False
        btn_CancelarVisualizacao.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes the webcam without taking a photo, restores the idle button states, and puts the
    ''' stored photo back.
    ''' </summary>
    Private Sub btn_CancelarVisualizacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CancelarVisualizacao.Click
        FecharConexaoWebcam()
        btnIniciar.Enabled = True
        btn_capturar.Enabled = False
        btncaminho.Enabled = True
        btn_CancelarVisualizacao.Enabled = False
        ' The photo is looked up by the eight-digit code, so an empty txtcodigo is looked up as
        ' "00000000".
        FotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtcodigo.Text), "00000000"))
    End Sub
End Class
