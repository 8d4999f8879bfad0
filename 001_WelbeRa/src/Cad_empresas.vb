''' <summary>
''' Maintains the CAD_EMPRESAS register on a single form. A grid lists code and name, filtered by
''' the search box, and selecting a row loads the full record into the edit group through Mostra.
''' Novo clears the fields and proposes the next code, and Alterar keeps the record on screen.
''' Salvar then inserts or updates according to the shared Funcao value, writes a Salva_Log entry
''' and reloads the grid. Habilita switches between browsing and editing, so the grid and the edit
''' group are never usable at the same time.
''' </summary>
Public Class Cad_empresas

    'Cadastro das empresas (CAD_EMPRESAS). O DV é dado da licença: esta tela não o grava.
    Private Sub Cad_empresas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carrega("")
        Habilita(False)
    End Sub

    Private Sub Carrega(ByVal filtro As String)
        ' CONTAINING is Firebird's case-insensitive substring test, so "ind" matches "Industria".
        ' The empty filter used at load matches every row whose RAZAO is not null.
        dgvEmpresas.DataSource = Consulta("select CODEMPRESA, RAZAO from CAD_EMPRESAS where RAZAO CONTAINING ? order by CODEMPRESA", filtro)
    End Sub

    Private Sub Habilita(ByVal editando As Boolean)
        GroupBox1.Enabled = editando
        btnSalvar.Enabled = editando
        btnCancelar.Enabled = editando
        btnNovo.Enabled = Not editando
        btnAlterar.Enabled = Not editando
        btnExcluir.Enabled = Not editando
        dgvEmpresas.Enabled = Not editando
    End Sub

    Private Sub btnNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        Funcao = "Novo"
        For Each c As Control In GroupBox1.Controls
            If TypeOf c Is TextBox Then c.Text = ""
        Next
        chkRecebeVisitas.Checked = False
        ' The new code is the highest CODEMPRESA plus one, padded to four digits: a max of "0041"
        ' gives Val 41, then "0042". An empty table gives a null max, whose ToString is empty, so
        ' Val yields 0 and the first code is "0001".
        txtCodigo.Text = Format(Val(Consulta("select max(CODEMPRESA) from CAD_EMPRESAS").Rows(0)(0).ToString) + 1, "0000")
        Habilita(True)
        txtRazao.Focus()
    End Sub

    Private Sub btnAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        If txtCodigo.Text = "" Then Exit Sub
        Funcao = "Alterar"
        Habilita(True)
    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        If txtRazao.Text.Trim = "" Then
            MsgBox("Campo Razão Social Em Branco", MsgBoxStyle.Critical, "Atenção")
            Exit Sub
        End If
        ' The values follow both the INSERT's column list and the UPDATE's placeholders, with
        ' CODEMPRESA last so it fills the UPDATE's WHERE. Reordering either statement means
        ' reordering this array.
        Dim valores() As Object = {txtRazao.Text, txtCNPJ.Text, txtEndereco.Text, txtUF.Text, txtSala.Text, txtAndar.Text, txtRamal.Text, txtObs.Text, IIf(chkRecebeVisitas.Checked, "S", "N"), txtCodigo.Text}
        If Funcao = "Novo" Then
            Consulta("insert into CAD_EMPRESAS (RAZAO, CNPJ, ENDERECO, UF, SALA, ANDAR, RAMAL, OBS, RECEBEVISITAS, CODEMPRESA) values (?,?,?,?,?,?,?,?,?,?)", valores)
            Call Salva_Log(frm_inicial.txtusuario.Text, "Cad. Empresas", "Foi Inclusa a Empresa : " & txtCodigo.Text & " - " & txtRazao.Text)
        Else
            Consulta("update CAD_EMPRESAS set RAZAO = ?, CNPJ = ?, ENDERECO = ?, UF = ?, SALA = ?, ANDAR = ?, RAMAL = ?, OBS = ?, RECEBEVISITAS = ? where CODEMPRESA = ?", valores)
            Call Salva_Log(frm_inicial.txtusuario.Text, "Cad. Empresas", "Foi Alterada a Empresa : " & txtCodigo.Text & " - " & txtRazao.Text)
        End If
        Habilita(False)
        Carrega(txtPesquisa.Text)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilita(False)
        ' Mostra reloads the grid's current row from the database, so unsaved edits are dropped.
        ' After Novo, the form returns to the record that was selected before.
        Mostra()
    End Sub

    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        If txtCodigo.Text = "" Then Exit Sub
        If MsgBox("Deseja excluir a empresa " & txtRazao.Text & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Atenção") <> MsgBoxResult.Yes Then Exit Sub
        Consulta("delete from CAD_EMPRESAS where CODEMPRESA = ?", txtCodigo.Text)
        Call Salva_Log(frm_inicial.txtusuario.Text, "Cad. Empresas", "Foi Excluida a Empresa : " & txtCodigo.Text & " - " & txtRazao.Text)
        txtCodigo.Text = ""
        Carrega(txtPesquisa.Text)
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub txtPesquisa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged
        Carrega(txtPesquisa.Text)
    End Sub

    Private Sub dgvEmpresas_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvEmpresas.SelectionChanged
        Mostra()
    End Sub

    Private Sub Mostra()
        If dgvEmpresas.CurrentRow Is Nothing Then Exit Sub
        ' Cells(0) is CODEMPRESA because Carrega selects it first.
        Dim dt As DataTable = Consulta("select * from CAD_EMPRESAS where CODEMPRESA = ?", dgvEmpresas.CurrentRow.Cells(0).Value.ToString)
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        txtCodigo.Text = r("CODEMPRESA").ToString
        txtRazao.Text = r("RAZAO").ToString
        txtCNPJ.Text = r("CNPJ").ToString
        txtEndereco.Text = r("ENDERECO").ToString
        txtUF.Text = r("UF").ToString
        txtSala.Text = r("SALA").ToString
        txtAndar.Text = r("ANDAR").ToString
        txtRamal.Text = r("RAMAL").ToString
        txtObs.Text = r("OBS").ToString
        ' Only the exact text "S" checks the box; "N", null or anything else leaves it cleared,
        ' which matches what Salvar writes.
        chkRecebeVisitas.Checked = r("RECEBEVISITAS").ToString = "S"
    End Sub

End Class
