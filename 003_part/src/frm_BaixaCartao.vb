''' <summary>
''' Releases a visitor's card. Opening the form clears the display and reads the card-reader
''' settings into the shared values UsaLeitorUSB, TipoCartaoLido and ConverterCartaoPara. Pressing
''' Enter in txtpesquisa, or closing the search dialog, runs PesquisaCartão, which fills the labels
''' and remembers the padded card code in CodigoParaBaixa. btnDarBaixa then writes exit records to
''' Equipamento, AUX_MONITORAMENTO and Coleta, marks the card free and unlinks it from the visitor.
''' Every exit path re-enables the main form's search button and toolbar.
''' </summary>
Public Class frm_BaixaCartao
    ''' <summary>
    ''' Holds the 16-digit padded code of the last card PesquisaCartão found. It is cleared on Load
    ''' and after each release, and btnDarBaixa uses it as the card to release.
    ''' </summary>
    Public CodigoParaBaixa As String = ""
    ''' <summary>
    ''' Starts at 0, so the first click of KryptonButton4 gives the form a FixedSingle border, and
    ''' the next click removes it again.
    ''' </summary>
    Dim Mover As Integer
    ''' <summary>
    ''' Runs each time the form regains focus, so any card already shown is wiped from the labels.
    ''' CodigoParaBaixa is not reset here.
    ''' </summary>
    Private Sub frm_BaixaCartao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtpesquisa.Focus()
        LimpaCampos()
    End Sub
    Private Sub frm_inicial_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
    End Sub
    ''' <summary>
    ''' FormClosing, btn_close and btn_cancelar repeat these same steps, so the main form is
    ''' unlocked whichever way this form is left.
    ''' </summary>
    Private Sub frm_inicial_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frm_inicial.btn_pesquisaaServico.Enabled = True
        frm_inicial.ToolStrip1.Enabled = True
        Dispose()
    End Sub
    Private Sub frm_inicial_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frm_inicial.btn_pesquisaaServico.Enabled = True
        frm_inicial.ToolStrip1.Enabled = True
        Dispose()
    End Sub
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        frm_inicial.btn_pesquisaaServico.Enabled = True
        frm_inicial.ToolStrip1.Enabled = True
        Dispose()
    End Sub
    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancelar.Click
        frm_inicial.btn_pesquisaaServico.Enabled = True
        frm_inicial.ToolStrip1.Enabled = True
        Dispose()
    End Sub
    ''' <summary>
    ''' btnDarBaixa compares the labels against these exact placeholder texts to tell whether a card
    ''' is loaded, so changing one text means changing that check too. SelectAll lets the next typed
    ''' or scanned code replace the old one.
    ''' </summary>
    Private Sub LimpaCampos()
        lblNome.Text = "Não está em uso."
        lblCartao.Text = "0000000000000000"
        lblDataHoraEntrada.Text = "00/00/0000  -  00:00"
        txtpesquisa.SelectAll()
    End Sub
    ''' <summary>
    ''' UtilizaLeitorUsb sets chkUtilizaLeitor, which also fires CheckedChanged and sets
    ''' UsaLeitorUSB a second time to the same value.
    ''' </summary>
    Private Sub frm_BaixaCartao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CodigoParaBaixa = ""
        LimpaCampos()
        txtpesquisa.Focus()
        UtilizaLeitorUsb()
    End Sub
    Private Sub txtpesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpesquisa.KeyPress
        ' Key 13 is Enter. When the reader is on, the raw text is first converted from
        ' TipoCartaoLido to ConverterCartaoPara, the values loaded in UtilizaLeitorUsb, before the
        ' lookup runs.
        If Asc(e.KeyChar) = 13 Then
            If UsaLeitorUSB = "S" Then
                txtpesquisa.Text = converterCartao(txtpesquisa.Text, TipoCartaoLido, ConverterCartaoPara)
            End If
            PesquisaCartão()
        End If

        ' Anything that is not a digit (48 to 57) or backspace (8) is blocked when the reader is
        ' off. With the reader on, any character passes, so the reader's raw output can be
        ' converted.
        If ((Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Asc(e.KeyChar) <> 8) Then
            If UsaLeitorUSB = "N" Then
                e.KeyChar = ""
            End If
        End If

    End Sub
    ''' <summary>
    ''' After the PesquisaCracha dialog closes, the lookup runs only if the box holds something
    ''' other than empty text or the prompt.
    ''' </summary>
    Private Sub btn_pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pesquisa.Click
        PesquisaCracha.ShowDialog()
        If txtpesquisa.Text <> "" And txtpesquisa.Text <> "Pesquisar Cartão" Then
            PesquisaCartão()
        End If
    End Sub
    Private Sub btnDarBaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDarBaixa.Click
        ' A card counts as loaded only when all three labels differ from the placeholders set by
        ' LimpaCampos.
        If lblNome.Text <> "Não está em uso." And lblDataHoraEntrada.Text <> "00/00/0000  -  00:00" And lblCartao.Text <> "0000000000000000" Then
            ' Apostrophes are doubled because the name goes inside a quoted SQL literal. It is
            ' read before the question below, whose closing activates the form and clears the labels.
            Dim nomeSql As String = Replace(lblNome.Text, "'", "''")
            ' The box is padded the same way as the stored code. For example, "123" becomes
            ' "0000000000000123"; if that differs from the card on display, the user must confirm
            ' before continuing.
            If CodigoParaBaixa <> Format(Val(txtpesquisa.Text), "0000000000000000") Then
                If MsgBox("O código que está no campo de pesquisa, é diferente do código do funcionário que está sendo exibido. Deseja continuar assim mesmo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then Exit Sub
            End If
            Dim dados3 As DataTable
            Dim Comando As String = ""

            ' Finds the visitor's Codigo by name and card. Rows(0) is read below, so this lookup
            ' must return at least one row.
            sql = "select Codigo from Cad_Visitantes " + "where Nome = '" + nomeSql + "' and Cracha = '" + CodigoParaBaixa + "'"
            dados3 = retTabela(sql)
            sql = ""

            Comando = ""
            Comando += " INSERT INTO Equipamento(Nome,"
            Comando += " CODIGOFUNC,"
            Comando += " EntradaSaida,"
            Comando += " EQUIPAMENTOUSADO,"
            Comando += " Cracha,"
            Comando += " GirouCatraca,"
            Comando += " FORMATODATA,"
            Comando += " Hora,"
            Comando += " Visitado,"
            Comando += " Funcionario,"
            Comando += " Visitantes)"
            Comando += " VALUES ('" + nomeSql + "',"
            ' The visitor code is padded to 8 digits, so 42 becomes "00000042".
            Comando += " '" + Format(Val(dados3.Rows(0).Item("Codigo").ToString), "00000000") + "',"
            Comando += " 'Saida',"
            Comando += " '1',"
            Comando += " '" + CodigoParaBaixa + "','Girou a catraca!',"
            ' FORMATODATA is always written month first, while Coleta's DIA column is written day
            ' first.
            Comando += " '" + Format(Today, "MM/dd/yyyy") + "',"
            ' The time is rebuilt from hour and minute, for example "9:5", then parsed by CDate
            ' and formatted as "09:05". Seconds are dropped.
            Comando += " '" + Format(CDate(Now.Hour.ToString + ":" + Now.Minute.ToString), "HH:mm") + "',"
            Comando += " 'Nenhum',"
            Comando += " '0',"
            Comando += " '1')   "
            ExecutarComando(Comando)

            ' Logs the same exit to AUX_MONITORAMENTO, with the same card, padded visitor code,
            ' date and time as the Equipamento row.
            sql = "INSERT INTO AUX_MONITORAMENTO (EQUIPAMENTO,CRACHA,CODFUNCIONARIO,NOME,DATA,HORA,ENTRADASAIDA,DESCRICAO) Values ('" + "1" + "','" + CodigoParaBaixa + "','" + Format(Val(dados3.Rows(0).Item("Codigo").ToString), "00000000") + "','" + nomeSql + "','" + Format(Today, "MM/dd/yyyy") + "','" + Format(CDate(Now.Hour.ToString + ":" + Now.Minute.ToString), "HH:mm") + "','" + "Saida" + "','" + "Girou a catraca!" + "')"
            ExecutarComando(sql)

            Comando = ""
            Comando += " INSERT INTO Coleta(CODIGOCRACHA,"
            Comando += " DIA,"
            Comando += " FORMATODATA,"
            Comando += " HORA,"
            Comando += " EQUIPAMENTOUSADO)"
            Comando += " VALUES ('" + CodigoParaBaixa + "',"
            Comando += " '" + Format(Today, "dd/MM/yyyy") + "',"
            Comando += " '" + Format(Today, "MM/dd/yyyy") + "',"
            Comando += " '" + Format(CDate(Now.Hour.ToString + ":" + Now.Minute.ToString), "HH:mm") + "',"
            Comando += "'1')"
            ExecutarComando(Comando)

            Comando = ""
            Comando = ""
            ' Setting Usado to 'N' means PesquisaCartão, which only accepts Usado = 'S', will no
            ' longer find this card.
            Comando += " UPDATE Cad_Crachas"
            Comando += " SET Usado = 'N' " + " "
            Comando += " WHERE CodigoCracha  = '" + CodigoParaBaixa + "'  "
            ExecutarComando(Comando)


            Comando = ""
            ' Clears the card and visited fields on every visitor row holding this card, so the
            ' visitor lookup in PesquisaCartão also fails afterwards.
            Comando += " UPDATE CAD_VISITANTES"
            Comando += " SET CRACHA = '', " + " "
            Comando += " VISITADO = '' "
            Comando += " WHERE CRACHA  = '" + CodigoParaBaixa + "'  "
            ExecutarComando(Comando)


            ' Cleared so that a later release cannot reuse this card code.
            CodigoParaBaixa = ""

            MsgBox("Baixa do cartão realizada com sucesso.", MsgBoxStyle.Information, "Baixa Realizada")
            LimpaCampos()
            txtpesquisa.Text = String.Empty
            txtpesquisa.Focus()
        Else
            MsgBox("É necessário selecionar um cartão para dar baixa.", MsgBoxStyle.Information, "Informação")
            txtpesquisa.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Checks in three stages: the card is marked in use, a visitor holds it, and an Equipamento
    ''' entry exists for that visitor and card. Each failure shows a message and clears the labels.
    ''' </summary>
    Private Sub PesquisaCartão()
        Dim dadosCartao As DataTable
        Dim dadosVisitante As DataTable
        Dim dadosEntrada As DataTable
        Dim dadosEntrada2 As DataTable
        sql = ""
        ' Val reads only the leading digits, so "12a" searches for card 12 and an empty box
        ' searches for sixteen zeros.
        sql = "Select * from Cad_Crachas where CodigoCracha = '" + Format(Val(txtpesquisa.Text), "0000000000000000") + "' and Usado = 'S'"
        dadosCartao = retTabela(sql)
        sql = ""
        If dadosCartao.Rows.Count > 0 Then
            sql = "Select * from Cad_Visitantes where Cracha = '" + Format(Val(txtpesquisa.Text), "0000000000000000") + "'"
            dadosVisitante = retTabela(sql)
            sql = ""
            If dadosVisitante.Rows.Count > 0 Then
                lblNome.Text = dadosVisitante.Rows(0).Item("Nome").ToString
                CodigoParaBaixa = Format(Val(txtpesquisa.Text), "0000000000000000")
                lblCartao.Text = Format(Val(txtpesquisa.Text), "0000000000000000")
                ' Two queries take the latest date, and then the latest hour ordered by date and
                ' hour, for this visitor and card.
                sql = "Select first 1(FormatoData) from Equipamento " + "where Nome = '" + Replace(lblNome.Text, "'", "''") + "' and Cracha = '" + Format(Val(txtpesquisa.Text), "0000000000000000") + "' order by FormatoData DESC"
                dadosEntrada = retTabela(sql)
                sql = "Select first 1(Hora) from Equipamento " + "where Nome = '" + Replace(lblNome.Text, "'", "''") + "' and Cracha = '" + Format(Val(txtpesquisa.Text), "0000000000000000") + "' order by FormatoData DESC, Hora DESC"
                dadosEntrada2 = retTabela(sql)
                sql = ""
                If dadosEntrada.Rows.Count > 0 And dadosEntrada2.Rows.Count > 0 Then
                    ' Only the first 10 characters of the date are shown, followed by the hour.
                    lblDataHoraEntrada.Text = Mid(dadosEntrada.Rows(0).Item("FormatoData").ToString, 1, 10) + "  -  " + dadosEntrada2.Rows(0).Item("Hora").ToString
                    btnDarBaixa.Focus()
                Else
                    MsgBox("O cartão não está sendo utilizado por um visitante.", MsgBoxStyle.Information, "Informação")
                    LimpaCampos()
                End If
            Else
                MsgBox("O cartão não está sendo utilizado por um visitante.", MsgBoxStyle.Information, "Informação")
                LimpaCampos()
            End If
        Else
            MsgBox("O cartão não está sendo utilizado.", MsgBoxStyle.Information, "Informação")
            LimpaCampos()
        End If
    End Sub
    ''' <summary>
    ''' Lets the user turn the reader conversion and the digit-only filter on or off for this
    ''' session, overriding the stored setting.
    ''' </summary>
    Private Sub chkUtilizaLeitor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUtilizaLeitor.CheckedChanged
        If chkUtilizaLeitor.Checked = True Then
            UsaLeitorUSB = "S"
        Else
            UsaLeitorUSB = "N"
        End If
    End Sub
    ''' <summary>
    ''' Reads only the first row of Parametros and of Cad_Config_Catraca. A TipoCartaoLido text
    ''' matching none of the listed names leaves the current value unchanged.
    ''' </summary>
    Private Sub UtilizaLeitorUsb()
        Dim dados As DataTable
        dados = retTabela("SELECT * FROM Parametros")
        If dados.Rows.Count > 0 Then
            If dados.Rows(0).Item("TipoCartaoLido").ToString = "CartaoAba" Then
                TipoCartaoLido = TipoCartao.CartaoAba
            ElseIf dados.Rows(0).Item("TipoCartaoLido").ToString = "CartaoSerial" Then
                TipoCartaoLido = TipoCartao.CartaoSerial
            ElseIf dados.Rows(0).Item("TipoCartaoLido").ToString = "CartaoSerialKeypass" Then
                TipoCartaoLido = TipoCartao.CartaoSerialKeypass
            ElseIf dados.Rows(0).Item("TipoCartaoLido").ToString = "CartaoWiegand" Then
                TipoCartaoLido = TipoCartao.CartaoWiegand
            ElseIf dados.Rows(0).Item("TipoCartaoLido").ToString = "CartaoWiegandFC" Then
                TipoCartaoLido = TipoCartao.CartaoWiegandFC
            End If
            If dados.Rows(0).Item("UsaLeitorCartao").ToString = "S" Then
                UsaLeitorUSB = "S"
                chkUtilizaLeitor.Checked = True
            Else
                UsaLeitorUSB = "N"
                chkUtilizaLeitor.Checked = False
            End If
        End If
        ' TIPOLEITOR 0, 1 and 4 map to semProximidade, and 2 maps to CartaoAba. For 3,
        ' FACILITYCODE 'S' or 'N' chooses Wiegand with or without the facility code. Any other
        ' value leaves ConverterCartaoPara unchanged.
        dados = retTabela("SELECT TIPOLEITOR, FACILITYCODE FROM Cad_Config_Catraca")
        If dados.Rows.Count > 0 Then
            If dados.Rows(0).Item("TIPOLEITOR").ToString = "0" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            ElseIf dados.Rows(0).Item("TIPOLEITOR").ToString = "1" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            ElseIf dados.Rows(0).Item("TIPOLEITOR").ToString = "2" Then
                ConverterCartaoPara = TipoCartao.CartaoAba
            ElseIf dados.Rows(0).Item("TIPOLEITOR").ToString = "3" Then
                If dados.Rows(0).Item("FACILITYCODE").ToString = "S" Then
                    ConverterCartaoPara = TipoCartao.CartaoWiegandFC
                ElseIf dados.Rows(0).Item("FACILITYCODE").ToString = "N" Then
                    ConverterCartaoPara = TipoCartao.CartaoWiegand
                End If
            ElseIf dados.Rows(0).Item("TIPOLEITOR").ToString = "4" Then
                ConverterCartaoPara = TipoCartao.semProximidade
            End If
        End If
    End Sub
End Class
