' Captures a still photo from a webcam and hands it to the cad_visitas form. On load, a Capture
' object opens device 0 at 640x480 and 24 bits, drawing into picCaptura. The btnSalvar handler
' takes a frame from it as an unmanaged buffer, builds a bitmap, passes it to cad_visitas, sets
' Module1.V_FotoVisitante and closes the form. A second path works through the avicap32 capture
' window: a device picked in lstDispositivos is connected and previewed inside picCaptura, and a
' frame is read back through the clipboard. The two paths share the button states, and while that
' preview is open btnParar is enabled.
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports DirectShowLib


Public Class frm_captura

    ''' <summary>
    ''' Opened once in Form1_Load, then disposed by FecharConexaoWebcam, which several exit paths
    ''' reach.
    ''' </summary>
    Private cam As Capture

    Public Declare Function SendMessage Lib "user32" _
    Alias "SendMessageA" _
    (ByVal hwnd As Integer, _
    ByVal wMsg As Integer, _
    ByVal wParam As Integer, _
    <MarshalAs(UnmanagedType.AsAny)> ByVal lParam As Object) _
    As Integer

    Public Declare Function SetWindowPos Lib "user32" _
    (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, _
    ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, _
    ByVal cy As Integer, ByVal wFlags As Integer) As Integer

    Public Declare Function DestroyWindow Lib "user32" _
    (ByVal hndw As Integer) As Boolean

    Public Declare Function capCreateCaptureWindowA Lib "avicap32.dll" _
    (ByVal lpszWindowName As String, ByVal dwStyle As Integer, _
    ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, _
    ByVal nHeight As Short, ByVal hWndParent As Integer, _
    ByVal nID As Integer) As Integer

    Public Declare Function capGetDriverDescriptionA Lib "avicap32.dll" _
    (ByVal wDriver As Short, ByVal lpszName As String, _
    ByVal cbName As Integer, ByVal lpszVer As String, _
    ByVal cbVer As Integer) As Boolean

    ''' <summary>
    ''' WM_CAP is the WM_USER base (0x400), and each capture message below is an offset from it. For
    ''' example, WM_CAP_SET_PREVIEW is 0x400 + 50 = 1074.
    ''' </summary>
    Private Const WM_CAP As Short = &H400S
    ''' <summary>
    ''' Toggled by KryptonButton1: 1 means a FixedSingle border is shown, and 0 means no border.
    ''' </summary>
    Dim Mover As Integer
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY As Integer = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_CAP + 50
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE As Integer = WM_CAP + 53
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOSIZE As Short = 1
    Private Const SWP_NOZORDER As Short = &H4S
    Private Const HWND_BOTTOM As Short = 1

    ''' <summary>
    ''' Driver index used by the avicap32 path, set from the list's SelectedIndex before a preview
    ''' is opened.
    ''' </summary>
    Private iDevice As Integer = 0
    Private hHwnd As Integer
    ''' <summary>
    ''' Frame buffer returned by cam.Click, released with Marshal.FreeCoTaskMem before the next
    ''' frame replaces it and again when the connection is closed.
    ''' </summary>
    Private m_ip As IntPtr = IntPtr.Zero

    ''' <summary>
    ''' If the Capture constructor throws, for example because no camera is present, only a message
    ''' is shown and saving is disabled. The picture box is made visible either way.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            cam = New Capture(0, 640, 480, 24, picCaptura)

            btnSalvar.Enabled = True


        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "Atenção")
            btnSalvar.Enabled = False

        End Try

        picCaptura.Visible = True 'caixa onde mostra a imagem da camera
        btnSalvar.Focus()

    End Sub

    Private Sub carregaDispositivos()

        Dim blnretorno As Boolean
        Dim strNome As String = Space(100)
        Dim strVersao As String = Space(100)
        Dim indice As Integer = 0

        ' Driver indices are probed from 0 upward, and the loop stops at the first index the API
        ' rejects. Both 100-character buffers are reused on every pass, and each name is trimmed
        ' of padding.
        Do

            blnretorno = capGetDriverDescriptionA(indice, strNome, 100, strVersao, 100)

            If blnretorno Then

                lstDispositivos.Items.Add(strNome.Trim)

            End If
            indice = indice + 1

        Loop While blnretorno

    End Sub

    Private Sub abreJanelaVisualizacao()

        Dim iHeight As Integer
        Dim iWidth As Integer

        iHeight = picCaptura.Height
        iWidth = picCaptura.Width

        ' The window is created 320x240 as a child of picCaptura. SetWindowPos below stretches it
        ' to the box's real size.
        hHwnd = capCreateCaptureWindowA(iDevice, _
            WS_VISIBLE Or WS_CHILD, _
            0, 0, 320, 240, picCaptura.Handle.ToInt32, 0)


        ' A nonzero reply from the connect message counts as success. Only then are scaling and
        ' preview turned on, with one frame every 66 ms.
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then

            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)
            ' With SWP_NOZORDER set, the HWND_BOTTOM argument is ignored, and SWP_NOMOVE keeps the
            ' window at 0,0, so only the size changes.
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, picCaptura.Width, picCaptura.Height, SWP_NOMOVE Or SWP_NOZORDER)

            btnSalvar.Enabled = True
            btnParar.Enabled = True
            btnIniciar.Enabled = False


        Else

            ' When the driver refuses the connection, the empty capture window is destroyed so no
            ' child window is left over.
            DestroyWindow(hHwnd)
            btnSalvar.Enabled = False

        End If

    End Sub

    Private Sub btnIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Disconnects the driver before destroying its window. Both calls use the current hHwnd and
    ''' iDevice.
    ''' </summary>
    Private Sub fechaJanelaVisualizacao()

        SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, iDevice, 0)
        DestroyWindow(hHwnd)

    End Sub

    Private Sub btnParar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, _
   ByVal e As System.EventArgs)

        Dim oImage As Image
        Dim oDados As IDataObject

        ' The capture window puts the current frame on the clipboard, so this reads back whatever
        ' bitmap the clipboard then holds.
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)

        oDados = Clipboard.GetDataObject()

        ' If no bitmap is present, the preview stays open and the buttons stay unchanged.
        If oDados.GetDataPresent(GetType(System.Drawing.Bitmap)) Then

            oImage = oDados.GetData(GetType(System.Drawing.Bitmap))
            picCaptura.Image = oImage

            fechaJanelaVisualizacao()

            btnSalvar.Enabled = False
            btnParar.Enabled = False
            btnIniciar.Enabled = True

            ' The preview is already closed at this point, so cancelling the dialog still leaves
            ' the frozen frame in the picture box.
            If sfdImage.ShowDialog = Windows.Forms.DialogResult.OK Then

                oImage.Save(sfdImage.FileName, ImageFormat.Bmp)

            End If

        End If

    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, _
                ByVal e As System.ComponentModel.CancelEventArgs) _
                Handles Me.Closing

        ' btnParar is only enabled while an avicap32 preview is connected, so the disconnect
        ' happens only then.
        If btnParar.Enabled Then

            fechaJanelaVisualizacao()

        End If

    End Sub

    Private Sub lblDevice_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles lblDevice.Click

    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Cursor.Current = Cursors.WaitCursor

        ' Frees the buffer from any earlier shot, because cam.Click returns a new buffer that m_ip
        ' must own.
        If m_ip <> IntPtr.Zero Then
            Marshal.FreeCoTaskMem(m_ip)
            m_ip = IntPtr.Zero
        End If
        m_ip = cam.Click()
        ' This bitmap wraps the unmanaged buffer directly, using the camera's width, height and
        ' stride, and the image is then flipped vertically.
        Dim b As Bitmap = New Bitmap(cam.Width, cam.Height, cam.Stride, PixelFormat.Format24bppRgb, m_ip)
        b.RotateFlip(RotateFlipType.RotateNoneFlipY)
        ' Copied into a bitmap of its own, since the frame buffer is freed below.
        b = New Bitmap(b)

        picCaptura.Image = b

        btnIniciar.Enabled = True

        ' Runs a database read before the photo is handed over. A failure there throws out of this
        ' handler.
        aumentacodigo()

        Cursor.Current = Cursors.Default

        FecharConexaoWebcam()

        ' The copied bitmap is shared with cad_visitas. The "s" flag records that a visitor photo
        ' exists.
        cad_visitas.PictureVisita.Visible = True
        cad_visitas.PictureVisita.Image = b
        cad_visitas.KryptonButton8.Enabled = True
        Module1.V_FotoVisitante = "s"

        ' Closing raises FormClosed, which calls FecharConexaoWebcam again, and the lines after
        ' Close still run.
        Me.Close()

        btnSalvar.Enabled = False
        btnIniciar.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads the Parametros table, keeps the Visitas value of its last row and adds one. For
    ''' example, a last row of 41 leaves 42. With no rows, the previous value is incremented
    ''' instead.
    ''' </summary>
    Private Sub aumentacodigo()

        Dim MySQLConn As OleDb.OleDbConnection
        Dim STR_CONEXAO As String

        STR_CONEXAO = funcoes.RetornaStrConexao

        MySQLConn = New OleDb.OleDbConnection()
        MySQLConn.ConnectionString = STR_CONEXAO

        MySQLConn.Open()

        Dim objdataset As DataSet = New DataSet

        Dim objdataadapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
        With objdataadapter
            .TableMappings.Add("Table", "Parametros")
            Dim sql As String = "Select * from Parametros"

            Dim objcommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(sql, MySQLConn)
            objcommand.CommandType = CommandType.Text
            .SelectCommand = objcommand

            .Fill(objdataset)
            .Dispose()
        End With

        objdataset.AcceptChanges()

        Dim objtable As DataTable = objdataset.Tables(0)
        objdataset.Dispose()

        MySQLConn.Close()

        For Each objrow As DataRow In objtable.Rows
            Module1.AumentaCodigoParametros = objrow("Visitas").ToString()
        Next

        Module1.AumentaCodigoParametros = Module1.AumentaCodigoParametros + 1

    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParar.Click
        fechaJanelaVisualizacao()

        btnSalvar.Enabled = False
        btnIniciar.Enabled = True
        btnParar.Enabled = False
    End Sub


    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciar.Click
        ' SelectedIndex is -1 when nothing is selected, which blocks opening the preview.
        iDevice = lstDispositivos.SelectedIndex
        If iDevice <> -1 Then
            abreJanelaVisualizacao()
        Else
            MsgBox("Selecione um dispositivo de video...")
        End If
    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sair.Click
        FecharConexaoWebcam()
        Me.Close()
    End Sub

    Private Sub KryptonButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click

        ' Clears the photo flag so cad_visitas treats the capture as abandoned.
        Module1.V_FotoVisitante = ""
        FecharConexaoWebcam()
        Me.Close()
    End Sub

    Private Sub KryptonButton1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click

        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = FormBorderStyle.FixedSingle
        End If
    End Sub

    ''' <summary>
    ''' Any exception from Dispose is swallowed, and in that case the m_ip free is skipped. Repeated
    ''' calls after close rely on this Try.
    ''' </summary>
    Private Sub FecharConexaoWebcam()
        Try

            cam.Dispose()
            If m_ip <> IntPtr.Zero Then ' liberando memoria
                Marshal.FreeCoTaskMem(m_ip)
                m_ip = IntPtr.Zero
            End If

        Catch ex As Exception


        End Try
    End Sub

    Private Sub frm_captura_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


        FecharConexaoWebcam()


    End Sub

End Class
