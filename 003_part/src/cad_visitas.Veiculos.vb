' Manages the vehicle and search part of a visit form. The vehicle-type combo sets which brands
' and models are listed. Picking a brand reloads its models, and picking a model with no brand
' chosen fills in the brand from the database. The search button lists visits in a date range that
' match a name or document. Another button opens the visitor form, cleared for a new record and
' pre-filled with the typed search text.
Partial Class cad_visitas
    Inherits System.Windows.Forms.Form

    Private Sub KryptonButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton9.Click
        ' Dinamico and Funcao are shared state set before Cad_Visitantes is used, so that form can
        ' read them as it runs.
        Dinamico = 1

        ' Cad_Visitantes is shown as a child of frm_inicial, and this form is hidden instead of
        ' closed.
        Cad_Visitantes.MdiParent = frm_inicial
        Cad_Visitantes.Show()
        Me.Visible = False

        With Cad_Visitantes
            .txtdata.Text = Today.ToShortDateString

            ' All entry fields are cleared so nothing from an earlier record carries into the new
            ' one.
            .txtTipodoc.SelectedIndex = 0
            .TabControl1.Enabled = True
            .txtcodigo.Text = ""
            .txtempresa.Text = ""
            .txtTipodoc.Text = ""
            .txtdataexp.Text = ""
            .TxtOrgao.Text = ""
            .txtescala.Text = ""
            .txtrg.Text = ""
            .txtnome.Text = ""
            .txtCpf.Text = ""
            .txtempresaaservico.Text = ""
            Funcao = "Novo"
            ' Only save and cancel stay enabled while a new record is open, so new, edit and
            ' delete can't be used mid-entry.
            .btnnovo.Enabled = False
            .btn_alterar.Enabled = False
            .btn_cancelar.Enabled = True
            .btn_excluir.Enabled = False
            .btn_salvar.Enabled = True
            .FotoFuncionario.Image = MostrarFotoFuncVis("000000")
            .txtnome.Focus()
            .GroupBox3.Enabled = False
            ' The typed search text becomes the visitor name, and the caret is placed after it so
            ' typing continues at the end.
            .txtnome.Text = txtbusca.Text
            .txtnome.SelectionStart = Len(txtbusca.Text) + 1
        End With
    End Sub

    Private Sub KryptonButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton10.Click
        Carrega()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged

    End Sub

    Private Sub CarregarComboVeiculo()
        ' The order of items fixes the indexes the brand and model loaders test: 1 is Caminhão, 2
        ' is Moto, 3 is Carro, and 0, 4 or no selection means no filter.
        txttipoveiculo.Items.Clear()
        txttipoveiculo.Items.Add("Nenhum")
        txttipoveiculo.Items.Add("Caminhão")
        txttipoveiculo.Items.Add("Moto")
        txttipoveiculo.Items.Add("Carro")
        txttipoveiculo.Items.Add("Bicicleta")
        txttipoveiculo.Text = ""
    End Sub
    Private Sub IniciarCampos()

    End Sub

    Private Sub btnPesquisaMarca_Click(sender As System.Object, e As System.EventArgs) Handles btnPesquisaMarca.Click
        ' V_Marca is cleared before the modal dialog and again after use, so a value from an
        ' earlier search is never applied to cmbMarca.
        V_Marca = String.Empty
        PesquisaMarcas.ShowDialog()
        ' The brand list is reloaded before the returned text is set, so a brand added during the
        ' dialog can be matched.
        CarregaComboMarcas()
        cmbMarca.Text = V_Marca
        V_Marca = String.Empty
    End Sub

    Private Sub btnPesquisaModelo_Click(sender As System.Object, e As System.EventArgs) Handles btnPesquisaModelo.Click
        V_Modelo = String.Empty
        PesquisaModelos.ShowDialog()
        CarregaComboModelos()
        cmbModelo.Text = V_Modelo
        V_Modelo = String.Empty
    End Sub

    Private Sub CarregaComboMarcas()
        cmbMarca.Items.Clear()
        Dim Marcas As DataTable
        ' Vehicle-type index maps to the Marcas.Tipo filter: index 1 gives Tipo 3, 2 gives 2, 3
        ' gives 1, and any other index lists every brand.
        If txttipoveiculo.SelectedIndex = 1 Then
            Marcas = retTabela("Select Id_Marca, Marca from Marcas where Tipo = 3 order by Id_Marca")
        ElseIf txttipoveiculo.SelectedIndex = 2 Then
            Marcas = retTabela("Select Id_Marca, Marca from Marcas where Tipo = 2 order by Id_Marca")
        ElseIf txttipoveiculo.SelectedIndex = 3 Then
            Marcas = retTabela("Select Id_Marca, Marca from Marcas where Tipo = 1 order by Id_Marca")
        Else
            Marcas = retTabela("Select Id_Marca, Marca from Marcas order by Id_Marca")
        End If

        If Marcas.Rows.Count > 0 Then
            Dim i As Integer = 0
            For i = 0 To Marcas.Rows.Count - 1 Step 1
                ' Each item starts with a three-digit zero-padded id, for example id 7 "Ford"
                ' becomes "007 - Ford". Later code reads the id back with Substring(0, 3).
                cmbMarca.Items.Add(Format(Val(Marcas.Rows(i).Item("Id_Marca").ToString), "000") & " - " & Marcas.Rows(i).Item("Marca").ToString)
            Next
        End If
        ' Clearing the selection can raise cmbMarca_SelectedIndexChanged, which reloads the model
        ' list.
        cmbMarca.SelectedIndex = -1
    End Sub
    Private Sub CarregaComboModelos()
        Dim Modelos As DataTable
        Dim Temp As String = String.Empty
        ' With no brand selected, models are filtered only by vehicle type, using the same
        ' index-to-Tipo mapping as the brands. Otherwise they are limited to the brand whose id is
        ' the first three characters of cmbMarca.
        If cmbMarca.SelectedIndex = -1 Then
            cmbModelo.Items.Clear()
            If txttipoveiculo.SelectedIndex = 1 Then
                Modelos = retTabela("Select Modelos.Id_Modelo, Modelos.Modelo from Modelos inner join Marcas on Modelos.Id_Marca = Marcas.Id_Marca where Marcas.Tipo = 3 order by Modelos.Modelo")
            ElseIf txttipoveiculo.SelectedIndex = 2 Then
                Modelos = retTabela("Select Modelos.Id_Modelo, Modelos.Modelo from Modelos inner join Marcas on Modelos.Id_Marca = Marcas.Id_Marca where Marcas.Tipo = 2 order by Modelos.Modelo")
            ElseIf txttipoveiculo.SelectedIndex = 3 Then
                Modelos = retTabela("Select Modelos.Id_Modelo, Modelos.Modelo from Modelos inner join Marcas on Modelos.Id_Marca = Marcas.Id_Marca where Marcas.Tipo = 1 order by Modelos.Modelo")
            Else
                Modelos = retTabela("Select Id_Modelo, Modelo from Modelos order by Modelo")
            End If
        Else
            ' Temp keeps the chosen model text so it can be selected again after the list is
            ' rebuilt for the same brand.
            If cmbModelo.SelectedIndex <> -1 Then Temp = cmbModelo.Text
            cmbModelo.Items.Clear()
            Modelos = retTabela("Select Id_Modelo, Modelo from Modelos where Id_Marca = " & CInt(cmbMarca.Text.Substring(0, 3)) & " order by Id_Modelo")
        End If

        If Modelos.Rows.Count > 0 Then
            Dim i As Integer = 0
            For i = 0 To Modelos.Rows.Count - 1 Step 1
                ' Model ids are padded to four digits, for example 42 becomes "0042 - name".
                ' cmbModelo_SelectedIndexChanged reads back exactly those four characters.
                cmbModelo.Items.Add(Format(Val(Modelos.Rows(i).Item("Id_Modelo").ToString), "0000") & " - " & Modelos.Rows(i).Item("Modelo").ToString)
            Next
        End If

        If Temp <> "" Then
            cmbModelo.Text = Temp
            Temp = String.Empty
        Else
            cmbModelo.SelectedIndex = -1
        End If

    End Sub

    Private Sub cmbMarca_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbMarca.SelectedIndexChanged
        CarregaComboModelos()
    End Sub


    Private Sub cmbModelo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbModelo.SelectedIndexChanged
        ' When a model is chosen without a brand, its Id_Marca is looked up and the brand text is
        ' built in the same "000 - name" form. If that text matches an item, cmbMarca selects it,
        ' which reloads the models for that brand.
        If cmbMarca.SelectedIndex = -1 Then
            Dim Tab As DataTable = retTabela("Select Id_Marca from Modelos where Id_Modelo = " & CInt(cmbModelo.Text.Substring(0, 4)))
            Dim Tab2 As DataTable = retTabela("Select Marca from Marcas where Id_Marca = " & CInt(Tab.Rows(0).Item("Id_Marca").ToString))
            cmbMarca.Text = Format(Val(Tab.Rows(0).Item("Id_Marca")), "000") & " - " & Tab2.Rows(0).Item("Marca").ToString
        Else

        End If
    End Sub

    Private Sub btn_pesquisa_Click(sender As System.Object, e As System.EventArgs) Handles btn_pesquisa.Click
        ' " Busca de Visitas" is the search box's placeholder text, so leaving it unchanged runs
        ' no search.
        If txtpesquisa.Text = " Busca de Visitas" Then
            Exit Sub
        End If
        ' Single quotes are doubled so the term can sit inside SQL string literals.
        Dim Pesquisa As String = txtpesquisa.Text.Replace("'", "''")
        ' Both dates are parsed with CDate and sent in month/day/year form. The term may match
        ' anywhere in Nome or Doc, and the newest visit codes come first.
        sql = "select Codigo_vis,Nome,Empresa,Aservico,Cracha,Visitado,Data,Hora,DOC,Codigo,TIPOVEICULO,MODELOVEICULO, MarcaVeiculo,PLACAVEICULO,Observacao,Telefone,Telefone2,Assunto from Cad_Visitas " & _
              "where Data >= '" & Format(CDate(txtdataini.Text), "MM/dd/yyyy") & "' and Data <= '" & Format(CDate(txtdatafim.Text), "MM/dd/yyyy") & _
              "' and  (Nome CONTAINING '" & Pesquisa & "' or Doc like '%" & Pesquisa & "%') Order by CODIGO_VIS DESC"
        DataGridView1.DataSource = retTabela(sql)
        ' The query returns eighteen columns, and only code (0), name (1) and date (6) keep a
        ' width, a header and visibility. The rest stay in the bound table but are hidden.
        DataGridView1.Columns(0).Width = 60
        DataGridView1.Columns(1).Width = 200
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(3).Width = 0
        DataGridView1.Columns(4).Width = 0
        DataGridView1.Columns(5).Width = 0
        DataGridView1.Columns(6).Width = 70
        DataGridView1.Columns(7).Width = 0
        DataGridView1.Columns(8).Width = 0
        DataGridView1.Columns(9).Width = 0
        DataGridView1.Columns(10).Width = 0
        DataGridView1.Columns(11).Width = 0
        DataGridView1.Columns(12).Width = 0
        DataGridView1.Columns(13).Width = 0
        DataGridView1.Columns(14).Width = 0
        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Nome"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(3).HeaderText = ""
        DataGridView1.Columns(4).HeaderText = ""
        DataGridView1.Columns(5).HeaderText = ""
        DataGridView1.Columns(6).HeaderText = "Data"
        DataGridView1.Columns(7).HeaderText = ""
        DataGridView1.Columns(8).HeaderText = ""
        DataGridView1.Columns(9).HeaderText = ""
        DataGridView1.Columns(10).HeaderText = ""
        DataGridView1.Columns(11).HeaderText = ""
        DataGridView1.Columns(12).HeaderText = ""
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Visible = False
        DataGridView1.Columns(5).Visible = False
        DataGridView1.Columns(7).Visible = False
        DataGridView1.Columns(8).Visible = False
        DataGridView1.Columns(9).Visible = False
        DataGridView1.Columns(10).Visible = False
        DataGridView1.Columns(11).Visible = False
        DataGridView1.Columns(12).Visible = False
        DataGridView1.Columns(13).Visible = False
        DataGridView1.Columns(14).Visible = False
        DataGridView1.Columns(15).Visible = False
        DataGridView1.Columns(16).Visible = False
        DataGridView1.Columns(17).Visible = False
    End Sub
End Class
