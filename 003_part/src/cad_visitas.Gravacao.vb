Imports System.IO

Partial Public Class cad_visitas
    Inherits Form

    Private Sub txtbusca_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbusca.TextChanged
        ' Single quotes are removed because the search text is placed between quotes in the query
        ' below. When a quote is removed, this assignment raises the handler again with the
        ' stripped text, and that second pass has nothing left to replace.
        txtbusca.Text = txtbusca.Text.Replace("'", "")
        ' The placeholder "Busca Visitante" and an empty box both count as no search. The result
        ' panel is hidden and the controls disabled by the other branch are enabled again.
        If txtbusca.Text = "Busca Visitante" Or txtbusca.Text = "" Then

            GroupBusca.Visible = False
            KryptonButton1.Visible = False
            HeaderCadastro.Enabled = True
            KryptonGroupBox1.Enabled = True
            txtpesquisa.Enabled = True
            KryptonGroupBox6.Enabled = True
            DataGridView1.Enabled = True

        Else

            ' Every non-empty keystroke reloads both photo boxes for code "000000" and clears the
            ' vehicle fields before the new result list is bound.
            PictureBox1.Image = funcoes.MostrarFotoFuncVis("000000")
            PictureVisita.Image = funcoes.MostrarFotoVisitas("000000")

            HeaderCadastro.Enabled = False
            KryptonGroupBox1.Enabled = True
            txtpesquisa.Enabled = False
            KryptonGroupBox6.Enabled = False
            GroupBusca.Visible = True
            DataGridView1.Enabled = False

            ' The panel is placed at fixed coordinates and brought to the front so it covers the
            ' controls disabled above.
            GroupBusca.Top = 70
            GroupBusca.Left = 327
            GroupBusca.BringToFront()
            txttipoveiculo.Enabled = True
            txttipoveiculo.Text = ""
            txtplaca.Text = ""
            cmbModelo.SelectedIndex = -1
            cmbMarca.SelectedIndex = -1

            ' CONTAINING matches the text anywhere in Nome regardless of case, while Rg uses LIKE
            ' with "%" on both sides, so typing "12" finds a document "3124". The newest codes
            ' come first.
            sql = "select Codigo,Nome,Rg,Empresa,ASERVICO,Telefone,Telefone2 from Cad_Visitantes where Nome CONTAINING '" & txtbusca.Text & "' or Rg like '%" & txtbusca.Text & "%' order by Codigo DESC"

            DataGridVisitante.DataSource = (BD.retTabela(sql))

            ' Columns are addressed by position, so they follow the SELECT list: 0 Codigo, 1 Nome,
            ' 2 Rg, 3 Empresa, 4 ASERVICO, 5 Telefone, 6 Telefone2. Changing that list shifts
            ' every width, header and visibility set below.
            DataGridVisitante.Columns(0).Width = 0
            DataGridVisitante.Columns(1).Width = 160
            DataGridVisitante.Columns(2).Width = 90
            DataGridVisitante.Columns(3).Width = 120
            DataGridVisitante.Columns(4).Width = 0
            DataGridVisitante.Columns(5).Width = 0
            DataGridVisitante.Columns(6).Width = 0

            DataGridVisitante.Columns(0).HeaderText = ""
            DataGridVisitante.Columns(1).HeaderText = "Nome"
            DataGridVisitante.Columns(2).HeaderText = "Documento"
            DataGridVisitante.Columns(3).HeaderText = "Empresa"
            DataGridVisitante.Columns(4).HeaderText = "Empresa"

            DataGridVisitante.Columns(0).Visible = False
            DataGridVisitante.Columns(4).Visible = False
            DataGridVisitante.Columns(5).Visible = False
            DataGridVisitante.Columns(6).Visible = False

            ' With no matching row, KryptonButton1 is shown and the preview photo is reset. With
            ' any match it stays hidden.
            If DataGridVisitante.RowCount < 1 Then
                KryptonButton1.Visible = True

                PictureBox3.Image = funcoes.MostrarFotoFuncVis("000000")
            Else
                KryptonButton1.Visible = False
            End If
        End If
        ' This runs on both branches, so every change of the search box clears the main photo,
        ' observation and subject. That includes the reset to "Busca Visitante" made by
        ' LimpaCampos.
        FotoFuncionario.Image = funcoes.MostrarFotoFuncVis("000000")
        txtobservacao.Text = ""
        txtAssunto.Text = ""


    End Sub

    ''' <summary>
    ''' Copies the double-clicked visitor into the entry fields and switches the form to new-visit
    ''' mode (Funcao = "Novo"). It enables saving and the pickers for the remaining visit fields,
    ''' while locking the list and search.
    ''' </summary>
    Private Sub DataGridVisitante_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridVisitante.CellDoubleClick
        If DataGridVisitante.RowCount = 0 Then Exit Sub

        ' The cast to DataRowView needs the grid to be bound to a DataTable, as
        ' txtbusca_TextChanged does with BD.retTabela.
        retDado = CType(DataGridVisitante.CurrentRow.DataBoundItem, DataRowView).Row

        txtcodigo.Text = retDado("Codigo").ToString
        txtnome.Text = retDado("Nome").ToString
        txtdocumento.Text = retDado("Rg").ToString
        txtTelefone.Text = retDado("Telefone").ToString
        txtTelefone2.Text = retDado("Telefone2").ToString

        ' Codes are padded to eight digits before the photo lookup, so "42" becomes "00000042".
        FotoFuncionario.Image = funcoes.MostrarFotoFuncVis(Format(Val(txtcodigo.Text), "00000000"))
        PictureBox1.Image = funcoes.MostrarFotoFuncVis(Format(Val(txtcodigo.Text), "00000000"))

        ' Setting the placeholder raises txtbusca_TextChanged, which hides the result panel and
        ' enables txtpesquisa, KryptonGroupBox6 and DataGridView1. That is why the lines after
        ' this one must disable them again.
        txtbusca.Text = "Busca Visitante"
        txtcracha.Text = ""
        txtvisitado.Text = ""

        GroupBusca.Visible = False

        Funcao = "Novo"

        btn_cancelar.Enabled = True
        DataGridView1.Enabled = False
        btn_gravar.Enabled = True
        btn_AtulizarFoto.Enabled = True
        btn_cancelar.Enabled = True
        btn_novo.Enabled = False
        CarregarComboVeiculo()
        ' In VB a string compared to Nothing is also equal to "", so an empty Condominio takes the
        ' CarregaEmpAuto branch like "N". Any other value leaves the company blank.
        If Condominio = Nothing Or Condominio = "N" Then
            funcoes.CarregaEmpAuto()
        Else
            txtempresa.Text = ""
        End If
        txtempresaservico.Text = ""
        txtbusca.Enabled = False
        txtpesquisa.Enabled = False
        KryptonGroupBox6.Enabled = False
        DataGridView1.Enabled = False
        KryptonButton7.Enabled = True
        KryptonButton3.Enabled = True
        KryptonButton5.Enabled = True
        KryptonButton2.Enabled = True
        txtobservacao.Enabled = True
        txtAssunto.Enabled = True
        txtTelefone.Enabled = False
        txtTelefone2.Enabled = False
        KryptonButton2.Focus()
    End Sub


    ''' <summary>
    ''' Previews the highlighted visitor's photo in PictureBox3 as the selection moves. It exits on
    ''' an empty grid, where there is no current row to read.
    ''' </summary>
    Private Sub DataGridVisitante_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DataGridVisitante.SelectionChanged
        If DataGridVisitante.RowCount = 0 Then Exit Sub

        retDado = CType(DataGridVisitante.CurrentRow.DataBoundItem, DataRowView).Row

        PictureBox3.Image = funcoes.MostrarFotoFuncVis(Format(Val(retDado("Codigo").ToString), "00000000"))

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays one SQL string literal, for example O'Brien
    ''' becomes O''Brien. No other character is changed.
    ''' </summary>
    Private Function EscaparSql(valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Validates the fields in a fixed order and stops at the first failure, focusing that field.
    ''' Then it may record a turnstile entry, saves the photo, inserts the visit, marks the badge
    ''' used, links it to the visitor and resets the form.
    ''' </summary>
    Private Sub btn_gravar_Click(sender As Object, e As EventArgs) Handles btn_gravar.Click
        Dim SrsCod As String
        Dim DtsCod As DataTable
        Dim textoModelo As String
        Dim textoMarca As String
        Dim DtsVerifica As DataTable
        txtbusca.Enabled = True

        If txtnome.Text = "" Then
            MsgBox("O Campo Nome não pode ficar em branco,", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        If txtdocumento.Text = "" Then
            MsgBox("O Campo Documento não pode ficar em branco,", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        If txtempresa.Text = "" Then
            MsgBox("O Campo Empresa não pode ficar em branco,", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        If txtcracha.Text = "" Then
            MsgBox("O Campo Cracha não pode ficar em branco,", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        ' An empty vehicle is rejected when V_VerificacaoSimples is "0" or COSMOPONTO.ini exists
        ' beside the executable; otherwise it becomes "Nenhum". Bicicleta and Nenhum need no
        ' plate, brand or model.
        If txttipoveiculo.Text = String.Empty Or txttipoveiculo.Text = "" Then
            If V_VerificacaoSimples = "0" Then
                MsgBox("O campo Veículo não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                txttipoveiculo.Focus()
                Exit Sub
            ElseIf File.Exists(Application.StartupPath & "\COSMOPONTO.ini") Then

                MsgBox("O campo Veículo não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                txttipoveiculo.Focus()
                Exit Sub
            Else
                txttipoveiculo.Text = "Nenhum"
            End If
        ElseIf txttipoveiculo.Text = "Bicicleta" Or txttipoveiculo.Text = "Nenhum" Then
        Else

            ' "   -" is the untouched plate mask. After spaces are removed the plate needs at
            ' least eight characters, so "ABC-1234" passes and "ABC-12" (six) fails.
            If txtplaca.Text = "   -" Or Replace(txtplaca.Text, " ", "").Length < 8 Then
                MsgBox("O campo Placa não está preenchido corretamente.", MsgBoxStyle.Information, "Atenção")
                txtplaca.Focus()
                Exit Sub
            End If
            ' Brand and model are required only when COSMOPONTO.ini is absent.
            If Not File.Exists(Application.StartupPath & "\COSMOPONTO.ini") Then
                If cmbMarca.SelectedIndex = -1 Then
                    MsgBox("O campo Marca não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                    cmbMarca.Focus()
                    Exit Sub
                End If
                If cmbModelo.SelectedIndex = -1 Then
                    MsgBox("O campo Modelo não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                    cmbModelo.Focus()
                    Exit Sub
                End If

            Else

            End If
        End If

        ' V_VerificacaoSimples "0" additionally requires the service company, the visited person
        ' and the subject.
        If V_VerificacaoSimples = "0" Then
            If txtempresaservico.Text = "" Then
                MsgBox("O campo A Serviço não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                KryptonButton3.Focus()
                Exit Sub
            End If
            If txtvisitado.Text = "" Then
                MsgBox("O campo Visitado não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                KryptonButton5.Focus()
                Exit Sub
            End If
            If txtAssunto.Text = "" Then

                MsgBox("O campo Assunto não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                txtAssunto.Focus()

                Exit Sub
            End If
        End If


        ' With COSMOPONTO.ini, any vehicle other than Bicicleta or Nenhum must also pass the
        ' eight-character plate check.
        If File.Exists(Application.StartupPath & "\COSMOPONTO.ini") Then
            If txttipoveiculo.Text = "Bicicleta" Or txttipoveiculo.Text = "Nenhum" Then
            Else

                If txtplaca.Text = "   -" Or Replace(txtplaca.Text, " ", "").Length < 8 Then
                    MsgBox("O campo Placa não está preenchido corretamente.", MsgBoxStyle.Information, "Atenção")
                    txtplaca.Focus()
                    Exit Sub
                End If

            End If

        Else

        End If

        SrsCod = ""

        ' Later steps read DtsCod.Rows(0), so name and document must match a stored visitor
        ' exactly. With several matches, the first row is used.
        sql = "select Codigo from Cad_Visitantes where Nome = '" & EscaparSql(txtnome.Text) & "' and Rg = '" & EscaparSql(txtdocumento.Text) & "'"

        DtsCod = BD.retTabela(sql)
        sql = ""

        ' With turnstile use enabled, an entry is recorded for equipment '1' in three tables, but
        ' only if the visitor holds no badge still marked used.
        If funcoes.PesquisarUsaCatraca Then
            ' Any row here means the visitor's current badge in Cad_Crachas is still marked Usado
            ' = 'S'.
            sql = "Select * from cad_visitantes inner join Cad_Crachas on Cad_Visitantes.cracha = cad_crachas.codigocracha where Cad_crachas.usado = 'S' and cad_visitantes.codigo = '" & DtsCod.Rows(0)("Codigo").ToString & "'"
            DtsVerifica = BD.retTabela(sql)

            If DtsVerifica.Rows.Count < 1 Then
                SrsCod = ""

                SrsCod = SrsCod & " INSERT INTO Equipamento(Nome,"
                SrsCod = SrsCod & " CODIGOFUNC,"
                SrsCod = SrsCod & " EntradaSaida,"
                SrsCod = SrsCod & " EQUIPAMENTOUSADO,"
                SrsCod = SrsCod & " Cracha,"
                SrsCod = SrsCod & " GirouCatraca,"
                SrsCod = SrsCod & " FORMATODATA,"
                SrsCod = SrsCod & " Hora,"
                SrsCod = SrsCod & " Visitado,"
                SrsCod = SrsCod & " Funcionario,"
                SrsCod = SrsCod & " Visitantes)"
                SrsCod = SrsCod & " VALUES ('" & EscaparSql(txtnome.Text) & "',"
                SrsCod = SrsCod & " '" & Format(Val(DtsCod.Rows(0)("Codigo").ToString), "00000000") & "',"
                SrsCod = SrsCod & " 'Entrada',"
                SrsCod = SrsCod & " '1',"
                SrsCod = SrsCod & " '" & EscaparSql(txtcracha.Text) & "','Girou a catraca!',"
                ' CDate parses txtdata with the current culture, and the result is then written
                ' month first.
                SrsCod = SrsCod & " '" & Format(CDate(txtdata.Text), "MM/dd/yyyy") & "',"
                ' The time is rebuilt from the current hour and minute, so "9:5" parses to 09:05
                ' and seconds are dropped.
                SrsCod = SrsCod & " '" & Format(CDate(Now.Hour.ToString & ":" & Now.Minute.ToString), "HH:mm") & "',"
                SrsCod = SrsCod & " 'Nenhum',"
                SrsCod = SrsCod & " '0',"
                SrsCod = SrsCod & " '1')   "

                ExecutarComando(SrsCod)

                ' The monitoring row repeats the badge, padded code, name, date and time of the
                ' Equipamento row just written.
                ExecutarComando("INSERT INTO AUX_MONITORAMENTO (EQUIPAMENTO,CRACHA,CODFUNCIONARIO,NOME,DATA,HORA,ENTRADASAIDA,DESCRICAO) Values ('1','" & EscaparSql(txtcracha.Text) & "','" & Format(Val(DtsCod.Rows(0)("Codigo").ToString), "00000000") & "','" & EscaparSql(txtnome.Text) & "','" & Format(CDate(txtdata.Text), "MM/dd/yyyy") & "','" & Format(CDate(Now.Hour.ToString & ":" & Now.Minute.ToString), "HH:mm") & "','Entrada','Girou a catraca!')")

                SrsCod = ""
                ' Coleta keeps DIA exactly as typed and FORMATODATA month first.
                SrsCod = SrsCod & " INSERT INTO Coleta(CODIGOCRACHA,"
                SrsCod = SrsCod & " DIA,"
                SrsCod = SrsCod & " FORMATODATA,"
                SrsCod = SrsCod & " HORA,"
                SrsCod = SrsCod & " EQUIPAMENTOUSADO)"
                SrsCod = SrsCod & " VALUES ('" & EscaparSql(txtcracha.Text) & "',"
                SrsCod = SrsCod & " '" & EscaparSql(txtdata.Text) & "',"
                SrsCod = SrsCod & " '" & Format(CDate(txtdata.Text), "MM/dd/yyyy") & "',"
                SrsCod = SrsCod & " '" & Format(CDate(Now.Hour.ToString & ":" & Now.Minute.ToString), "HH:mm") & "',"
                SrsCod = SrsCod & "'1')"

                ExecutarComando(SrsCod)

                SrsCod = ""
            Else
                ' A visitor already holding a used badge is told its number, and nothing at all is
                ' saved.
                MsgBox("O visitante já está utilizando o cartão de número: " & DtsVerifica.Rows(0)("Cracha").ToString & ".", vbInformation, "Atenção")
                Exit Sub

            End If

        End If

        ' CODIGO_VIS and the visit photo both use AumentaCodigoParametros as it stands after this
        ' call.
        aumentacodigo()

        If Dinamico = 1 Then
            Dinamico = 0
        End If

        SalvarFotoVisitas(Format(Val(AumentaCodigoParametros), "00000000"), PictureVisita.Image)

        ' Only the lowercase "s" enables this. A FuncVisit photo is stored only when none exists
        ' yet for the visitor code, so later visits leave the first photo in place.
        If V_FotoVisitante = "s" Then
            CmdFotoFdb.Connection.Close()
            CmdFotoFdb.Connection.Open()
            CmdFotoFdb.Connection = DBFotoFdb
            CmdFotoFdb.CommandText = ("Select * from FuncVisit where Codigo = '" & Format(Val(DtsCod.Rows(0)("Codigo").ToString), "00000000") & "'")
            DRFotoFdb = CmdFotoFdb.ExecuteReader
            If DRFotoFdb.Read = False Then
                SalvarFotoFuncVis(Format(Val(DtsCod.Rows(0)("Codigo").ToString), "00000000"), PictureVisita.Image)
            End If
        End If

        textoModelo = String.Empty
        textoMarca = String.Empty
        ' The first seven characters of the model text and the first six of the brand text are
        ' dropped. Non-empty text shorter than that makes Substring throw
        ' ArgumentOutOfRangeException.
        If cmbModelo.Text = "" Then
            textoModelo = String.Empty
        Else
            textoModelo = cmbModelo.Text.Substring(7)
        End If
        If cmbMarca.Text = "" Then
            textoMarca = String.Empty
        Else
            textoMarca = cmbMarca.Text.Substring(6)
        End If

        ' The untouched telephone mask "(  )     -" is stored as an empty string. Both codes are
        ' padded to eight digits, and Data is written month first.
        ExecutarComando("Insert Into Cad_Visitas (CODIGO_VIS,Codigo,Nome,Doc,Empresa,Aservico,Cracha,Visitado,TIPOVEICULO,MODELOVEICULO,MARCAVEICULO,PLACAVEICULO,Data,Hora,Observacao,Telefone,Telefone2,Assunto) " & _
                        "Values('" & Format(Val(AumentaCodigoParametros), "00000000") & "','" & Format(Val(txtcodigo.Text), "00000000") & "','" & EscaparSql(txtnome.Text) & "','" & EscaparSql(txtdocumento.Text) & "','" & EscaparSql(txtempresa.Text) & "','" & EscaparSql(txtempresaservico.Text) & "','" & EscaparSql(txtcracha.Text) & "','" & EscaparSql(txtvisitado.Text) & "','" & EscaparSql(txttipoveiculo.Text) & "','" & EscaparSql(textoModelo) & "', '" & EscaparSql(textoMarca) & "', '" & EscaparSql(txtplaca.Text) & "','" & Format(CDate(txtdata.Text), "MM/dd/yyyy") & "','" & EscaparSql(txthora.Text) & "','" & EscaparSql(txtobservacao.Text) & "','" & IIf(txtTelefone.Text = "(  )     -", "", EscaparSql(txtTelefone.Text)) & "', '" & IIf(txtTelefone2.Text = "(  )     -", "", EscaparSql(txtTelefone2.Text)) & "', '" & EscaparSql(txtAssunto.Text) & "')")
        textoModelo = String.Empty
        textoMarca = String.Empty

        SrsCod = ""

        ' The badge number is padded to sixteen digits, so "123" becomes "0000000000000123",
        ' matching how CodigoCracha is compared.
        SrsCod = SrsCod & " UPDATE Cad_Crachas"
        SrsCod = SrsCod & " SET Usado = 'S'  "
        SrsCod = SrsCod & " WHERE CodigoCracha  = '" & Format(Val(txtcracha.Text), "0000000000000000") & "'  "

        ExecutarComando(SrsCod)
        SrsCod = ""

        ' The WHERE clause casts Codigo to int, so a stored "00000042" matches txtcodigo "42" with
        ' or without padding.
        SrsCod = SrsCod & " UPDATE Cad_Visitantes"
        SrsCod = SrsCod & " SET CRACHA    = '" & Format(Val(txtcracha.Text), "0000000000000000") & "',  "
        SrsCod = SrsCod & "     VISITADO = '" & EscaparSql(txtvisitado.Text) & "' "
        SrsCod = SrsCod & " WHERE Cast(Codigo as int) = '" & Val(txtcodigo.Text) & "'  "

        ExecutarComando(SrsCod)

        Salva_Log(frm_inicial.txtusuario.Text, "Cad. Visitas", "Foi Salvo um visita para o Funcionario " & txtnome.Text & " Com o cracha " & txtcracha.Text)

        ' LimpaCampos resets the search text to the placeholder, which runs txtbusca_TextChanged
        ' before Carrega reloads the list.
        LimpaCampos()
        Carrega()

        btn_gravar.Enabled = False
        btn_AtulizarFoto.Enabled = False
        btn_novo.Enabled = True
        txtandar.Text = ""
        txtsala.Text = ""
        btn_cancelar.Enabled = False
        DataGridView1.Enabled = True
        txtramal.Text = ""
        cmbModelo.Enabled = False
        cmbMarca.Enabled = False
        btnPesquisaMarca.Enabled = False
        btnPesquisaModelo.Enabled = False
        txtplaca.Enabled = False
        txttipoveiculo.Enabled = False
        txtbusca.Focus()
        KryptonButton8.Enabled = False
        txtpesquisa.Enabled = True
        KryptonGroupBox6.Enabled = True
        DataGridView1.Enabled = True
        KryptonButton7.Enabled = False
        KryptonButton3.Enabled = False
        KryptonButton5.Enabled = False
        KryptonButton2.Enabled = False
        txtobservacao.Enabled = False
        txtAssunto.Enabled = False
        txtTelefone.Enabled = False
        txtTelefone2.Enabled = False
        txtobservacao.Text = ""
        txtAssunto.Text = ""
        ' The telephone masks are restored because LimpaCampos blanked these boxes.
        txtTelefone.Text = "(  )     -"
        txtTelefone2.Text = "(  )     -"
        CarregarComboVeiculo()
        cmbModelo.SelectedIndex = -1
        cmbMarca.SelectedIndex = -1

        PictureVisita.Image = funcoes.MostrarFotoFuncVis("000000")


    End Sub

    ''' <summary>
    ''' Clears the identification and vehicle fields. The placeholder is set first, so
    ''' txtbusca_TextChanged hides the search panel and also clears photo, observation and subject.
    ''' </summary>
    Private Sub LimpaCampos()
        txtbusca.Text = "Busca Visitante"
        txtnome.Text = ""
        txtdocumento.Text = ""
        txtempresa.Text = ""
        txtempresaservico.Text = ""
        txtcracha.Text = ""
        txtvisitado.Text = ""
        txttipoveiculo.Text = ""
        txtplaca.Text = ""
        txtTelefone.Text = ""
        txtTelefone2.Text = ""
        txttipoveiculo.Text = ""
    End Sub

    ''' <summary>
    ''' After the user confirms, deletes the selected visit and clears the badge and visited person
    ''' stored on the visitor. Unlike btn_gravar, this WHERE compares Codigo as text, so txtcodigo
    ''' must hold the code exactly as stored.
    ''' </summary>
    Private Sub btn_excluir_Click(sender As Object, e As EventArgs) Handles btn_excluir.Click
        Dim SrsCod As String

        If MsgBox("Deseja Realmente Excluir está visita?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Atenção") = vbYes Then
            SrsCod = ""


            ' CodigoFuncionario holds the CODIGO_VIS of the visit clicked in the list.
            ExecutarComando(" Delete From Cad_Visitas where Codigo_Vis = '" & EscaparSql(CodigoFuncionario) & "' ")


            SrsCod = SrsCod & " UPDATE Cad_Visitantes"
            SrsCod = SrsCod & " SET CRACHA    = '',  "
            SrsCod = SrsCod & "     VISITADO = '' "
            SrsCod = SrsCod & " WHERE Codigo    = '" & EscaparSql(txtcodigo.Text) & "'  "

            ExecutarComando(SrsCod)



            LimpaCampos()
            Carrega()

        End If
    End Sub


End Class
