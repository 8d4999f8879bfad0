' Employee registration form. It loads the selected employee's record, access schedule, occasional
' releases and provisional badges from the database, and can show a live webcam preview inside the
' photo box through avicap32 and user32 calls. Load opens either the Firebird or the Access
' connection, depending on BaseFirebird. It then fills the lookup combos, lists capture drivers,
' binds the active-employee grid and loads the details of its current row. The New and Alter
' buttons switch the form into edit mode by toggling the button set and setting the shared Funcao
' string to "Novo" or "Alterar". Preview state lives in hHwnd and iDevice: abreJanelaVisualizacao
' creates and connects the window, and fechaJanelaVisualizacao disconnects and destroys it, so
' they are called in that order.
Imports System.Data.OleDb
Imports WelbeRa.BD
Imports WelbeRa.Funcoes
Imports ComponentFactory.Krypton.Toolkit
Imports WelbeRa.InputBoxVB6
Imports System.Runtime.InteropServices
Partial Public Class Cad_Funcionarios
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Window message numbers sent to the window made by capCreateCaptureWindowA; they drive driver
  ''' connect, disconnect, preview on, preview rate and scaling.
  ''' </summary>
  Private Const WM_CAP_DRIVER_CONNECT As Integer = 1034
  Private Const WM_CAP_DRIVER_DISCONNECT As Integer = 1035
  Private Const WM_CAP_SET_PREVIEW As Integer = 1074
  Private Const WM_CAP_SET_PREVIEWRATE As Integer = 1076
  Private Const WM_CAP_SET_SCALE As Integer = 1077

  ''' <summary>
  ''' iDevice is the index of the chosen driver in lstDispositivos, used both as the capture window
  ''' name and as the driver index on connect; hHwnd holds the capture window handle between opening
  ''' and closing the preview.
  ''' </summary>
  Private iDevice As Integer
  Private hHwnd As Integer
  Dim cam As Capture
  Dim m_ip As IntPtr

  ''' <summary>
  ''' lParam is marshalled AsAny so callers can pass a plain 0, while wParam carries the flag or
  ''' value for each message (True, 66, the driver index).
  ''' </summary>
  Declare Function SendMessage Lib "user32" Alias _
      "SendMessageA" (ByVal hwnd As Integer, _
        ByVal wMsg As Integer, ByVal wParam As Integer, _
        <MarshalAs(UnmanagedType.AsAny)> ByVal lParam As Object) As Integer

  Declare Function SetWindowPos Lib "user32" _
      (ByVal hwnd As Integer, _
        ByVal hWndInsertAfter As Integer, ByVal x As Integer, _
          ByVal y As Integer, ByVal cx As Integer, _
            ByVal cy As Integer, ByVal wFlags As Integer) As Integer

  Declare Function DestroyWindow Lib "user32" (ByVal hndw As Integer) As Boolean

  ''' <summary>
  ''' Window handles are declared as Integer, so the parent handle is narrowed with ToInt32 when it
  ''' is passed in.
  ''' </summary>
  Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (ByVal lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Short, ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
  Declare Function capGetDriverDescriptionA Lib "avicap32.dll" Alias "capGetDriverDescriptionA" (ByVal wDriver As Short, ByVal lpszName As String, ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean

  ''' <summary>
  ''' Runs on every activation, including the first one after Load, so the equipment list is rebuilt
  ''' each time the form gets focus.
  ''' </summary>
  Private Sub Cad_Funcionarios_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    CarregaEquipamentos()

  End Sub

  Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Desabilita()
    KryptonGroupBox1.Enabled = True
    txtfiltro.SelectedIndex = 0

    ' BaseFirebird = 1 selects the Firebird connection and any other value selects Access; both
    ' branches close the current connection before opening one.
    If BaseFirebird = 1 Then
      FecharBanco()
      AbrirBanco()
    Else
      FecharBanco()
      AbrirBancoAcess()
    End If

    ' With Firebird, point checkboxes 1 to 8 and 10 are hidden and all ten access checkboxes are
    ' ticked; point checkbox 9 keeps its designed state.
    If BaseFirebird = 1 Then
      Checkponto1.Visible = False
      checkacesso1.Checked = True

      Checkponto2.Visible = False
      checkacesso2.Checked = True

      Checkponto3.Visible = False
      checkacesso3.Checked = True

      Checkponto4.Visible = False
      checkacesso4.Checked = True

      Checkponto5.Visible = False
      checkacesso5.Checked = True

      Checkponto6.Visible = False
      checkacesso6.Checked = True

      Checkponto7.Visible = False
      checkacesso7.Checked = True

      Checkponto8.Visible = False
      checkacesso8.Checked = True

      checkacesso9.Checked = True

      Checkponto10.Visible = False
      checkacesso10.Checked = True

    End If

    Caminhodafoto()

    FotoFuncionario.Visible = True
    carregaDispositivos()
    If lstDispositivos.Items.Count > 0 Then
      btnIniciar.Enabled = True
      lstDispositivos.SelectedIndex = 0
      btnIniciar.Enabled = True
    Else
      ' With no driver found, a text item stands in the list in place of a device.
      lstDispositivos.Items.Add("Não há dispositivo de captura instalado.")
      btnIniciar.Enabled = False
    End If

    btnIniciar.Enabled = True
    btnCapturar.Enabled = False
    btnCancel.Enabled = False

    FotoFuncionario.SizeMode = PictureBoxSizeMode.StretchImage

    btnNovo.Enabled = True
    btnAlterar.Enabled = True
    btnCancelar.Enabled = False
    ' Delete is enabled only when V_ExFuncVis is exactly "S".
    If V_ExFuncVis = "S" Then
      btnExcluir.Enabled = True
    Else
      btnExcluir.Enabled = False
    End If
    btnSalvar.Enabled = False

    CarregaSetor()
    CarregaCracha()
    CarregaEmpresa()
    CarregaEscala()
    Acesso_visible()

    ' Lists employees of the current company with a non-empty name and RECISAO '0'; quotes in the
    ' company value are doubled so they stay inside the SQL literal.
    sql = "select Codigo,Nome from Cad_Funcionarios where Nome <> '' and CodEmpresa = '" & Replace(Empresa, "'", "''") & "' and RECISAO = '0' order by Codigo"

    dgvFuncionariosCadastrados.DataSource = retTabela(sql)
    dgvFuncionariosCadastrados.Columns(0).Width = 75
    dgvFuncionariosCadastrados.Columns(1).Width = 190
    dgvFuncionariosCadastrados.Columns(0).HeaderText = "Código"
    dgvFuncionariosCadastrados.Columns(1).HeaderText = "Nome"
    GroupHOcasional.Visible = False

    Desabilitatxt()

    ' Stops on an empty grid, since CurrentRow is read just below.
    If dgvFuncionariosCadastrados.RowCount = 0 Then Exit Sub

    Dim dt As New DataTable
    Dim Indice As Integer

    ' The current row's index is applied to the bound DataTable to read the code of the selected
    ' employee into txtCodigo.
    Indice = dgvFuncionariosCadastrados.CurrentRow.Index
    dt = dgvFuncionariosCadastrados.DataSource

    retDado = dt.Rows(Indice)
    txtCodigo.Text = retDado("Codigo").ToString

    ' Cleared before the loaders run; if one of the calls below fills it, ModificaEscalaAcesso is
    ' applied after them.
    EscalaFuncionario = "" ' Variavel da Escala do Funcionario

    CarregaSetor()
    CarregaCracha()
    CarregaEmpresa()
    CarregaEscala()
    CarregaEquipamentos()
    CarregaValores()
    verificatick()
    LimpaEquipamentos()
    CarregaEscalaAcesso()
    CarregaFunc()
    ' CrachaCadastrado keeps the badge shown when the record was loaded.
    CrachaCadastrado = cmbCartao.Text
    If EscalaFuncionario <> "" Then ModificaEscalaAcesso()
    ' Occasional releases and provisional badges are queried by the code just taken from the
    ' current row, with its quotes doubled as above.
    sql = "select DATA,HORARIO_INI,HORARIO_FIM,HORARIO,EQUIPAMENTO_OCA from LIB_OCASIONAL  where CODFUNC = '" & Replace(txtCodigo.Text, "'", "''") & "'"
    dgvOcasional.DataSource = retTabela(sql)
    dgvOcasional.Columns(0).Width = 130
    dgvOcasional.Columns(1).Width = 25
    dgvOcasional.Columns(2).Width = 10
    dgvOcasional.Columns(3).Width = 10
    dgvOcasional.Columns(4).Width = 10
    dgvOcasional.Columns(0).HeaderText = "Data    "
    dgvOcasional.Columns(1).HeaderText = "Ini"
    dgvOcasional.Columns(2).HeaderText = "Fim"
    dgvOcasional.Columns(3).HeaderText = "Tipo"
    dgvOcasional.Columns(4).HeaderText = "Equip"
    sql = "select CRACHA,DATA_INI,DATA_FIM from CAD_FUNCIONARIOS_PROV where CODFUNCIONARIO = '" & Replace(txtCodigo.Text, "'", "''") & "'"
    Me.DataGridView_Provisorios.DataSource = retTabela(sql)
    DataGridView_Provisorios.Columns(0).Width = 150
    DataGridView_Provisorios.Columns(1).Width = 50
    DataGridView_Provisorios.Columns(2).Width = 50
    DataGridView_Provisorios.Columns(0).HeaderText = "Cracha"
    DataGridView_Provisorios.Columns(1).HeaderText = "Data Ini"
    DataGridView_Provisorios.Columns(2).HeaderText = "Data Fim"

    ' All ten access-count combos start disabled after a record is loaded.
    cmbQtdAcessos1.Enabled = False
    cmbQtdAcessos2.Enabled = False
    cmbQtdAcessos3.Enabled = False
    cmbQtdAcessos4.Enabled = False
    cmbQtdAcessos5.Enabled = False
    cmbQtdAcessos6.Enabled = False
    cmbQtdAcessos7.Enabled = False
    cmbQtdAcessos8.Enabled = False
    cmbQtdAcessos9.Enabled = False
    cmbQtdAcessos10.Enabled = False

    chkOcultarDemitidos.Checked = True

  End Sub

  ''' <summary>
  ''' Asks avicap32 for the description at index 0, 1, 2 and so on, and stops at the first index
  ''' that returns False; each name is written into the 100-space buffer and trimmed of padding.
  ''' Example: with two drivers, indices 0 and 1 add two names and index 2 ends the loop.
  ''' </summary>
  Private Sub carregaDispositivos()
    Dim ok As Boolean
    Dim nome, versao As String
    Dim i As Integer
    nome = Space(100)
    versao = Space(100)
    i = 0
    Do
      ok = capGetDriverDescriptionA(i, nome, 100, versao, 100)
      If ok = True Then
        lstDispositivos.Items.Add(nome.Trim())
      End If
      i = i + 1
    Loop While (ok = True)
  End Sub

  Private Sub abreJanelaVisualizacao()
    'Dispositivos de Video
    Dim heightCaptura As Integer = FotoFuncionario.Height
    Dim widthCaptura As Integer = FotoFuncionario.Width
    ' Creates a 640x480 capture window as a child of the photo box, named by the device index;
    ' after connecting, SetWindowPos resizes it to the box.
    hHwnd = capCreateCaptureWindowA(CStr(iDevice), 1342177280, 0, 0, 640, 480, FotoFuncionario.Handle.ToInt32, 0)
    ' Scaling, a preview rate of 66 and preview are turned on only after the driver connects; if
    ' the connect fails, the created window is destroyed.
    If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then
      SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
      SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
      SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)
      SetWindowPos(hHwnd, 1, 0, 0, FotoFuncionario.Width, FotoFuncionario.Height, 6)
      btnIniciar.Enabled = False
    Else
      DestroyWindow(hHwnd)
    End If
  End Sub

  ''' <summary>
  ''' Hides the still photo so the live preview shows in its place; with no device selected, the
  ''' photo is restored and the capture buttons are left as they were.
  ''' </summary>
  Private Sub btnIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    FotoFuncionario.Visible = False

    iDevice = lstDispositivos.SelectedIndex
    If iDevice <> -1 Then
      abreJanelaVisualizacao()
    Else
      MsgBox("Selecione um dispositivo de video...")
      FotoFuncionario.Visible = True
      Exit Sub
    End If
    btnIniciar.Enabled = False
    btnCapturar.Enabled = True
    btnCancel.Enabled = True
  End Sub

  ''' <summary>
  ''' Disconnects the driver before destroying its window; hHwnd keeps the old value afterwards, so
  ''' a new preview needs abreJanelaVisualizacao again.
  ''' </summary>
  Private Sub fechaJanelaVisualizacao()
    SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, iDevice, 0)
    DestroyWindow(hHwnd)
  End Sub

  Private Sub btnParar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    fechaJanelaVisualizacao()
    btnIniciar.Enabled = True
  End Sub

  Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
  End Sub

  ''' <summary>
  ''' Prepares a blank record: it clears the fields, reloads lookups and equipment, sets Funcao to
  ''' "Novo" and shows the photo returned for code "000000".
  ''' </summary>
  Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
    Habilita_Novo()
    KryptonGroupBox3.Enabled = True
    Me.cmbStatusFunc.SelectedIndex = 0
    checkRecisao.Checked = False
    KryptonGroupBox1.Enabled = False
    txtNome.Focus()
    txtCodigo.ReadOnly = False
    txtCodigo.Text = ""
    cmbCartao.Text = ""
    txtempresa.Text = ""
    txtescala.Text = ""
    ' Unchecking and then checking makes at least one CheckedChanged event fire and leaves the box
    ' checked.
    checkRecebeVisita.Checked = False
    checkRecebeVisita.Checked = True
    txtObservacao.Text = ""
    txtNome.Text = ""
    GroupHOcasional.Enabled = False
    cmbSetor.Text = ""
    btnNovo.Enabled = False
    btnAlterar.Enabled = False
    btnCancelar.Enabled = True
    btnExcluir.Enabled = False
    btnSalvar.Enabled = True
    CarregaSetor()
    CarregaCracha()
    CarregaEmpresa()
    CarregaEscala()
    CarregaEquipamentos()
    CarregaValores()
    verificatick()
    Funcao = "Novo"
    LimpaEquipamentos()
    CarregaEscalaAcesso()
    'Funcao para Carregar a Foto
    FotoFuncionario.Image = (MostrarFotoFuncVis("000000"))
    txtNome.Focus()
    txtCodigo.Enabled = True
    txtCodigo.ReadOnly = False
  End Sub

  ''' <summary>
  ''' Acesso_visible, the CrachaCadastrado copy and ModificaEscalaAcesso run before the code check,
  ''' so they run even when no employee is selected.
  ''' </summary>
  Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click

    Acesso_visible()
    CrachaCadastrado = cmbCartao.Text

    txtCodigo.Enabled = False
    If EscalaFuncionario <> "" Then ModificaEscalaAcesso()
    If txtCodigo.Text <> "" Then
      Habilita()
      KryptonGroupBox3.Enabled = True
      KryptonGroupBox1.Enabled = False
      btnNovo.Enabled = False
      btnAlterar.Enabled = False
      btnCancelar.Enabled = True
      btnExcluir.Enabled = False
      btnSalvar.Enabled = True
      ' The code is made read-only in Alter mode, so the key of the record being changed stays
      ' fixed.
      txtCodigo.ReadOnly = True
      Funcao = "Alterar"

    Else
      MsgBox("Selecione algum Funcionario Para Alterar", MsgBoxStyle.Information, "Atenção")
    End If
    txtNome.Focus()
    Acesso_visible()

  End Sub

End Class
