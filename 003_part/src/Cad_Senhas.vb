Imports System.Data.OleDb

Public Class Cad_Senhas

    ''' <summary>
    ''' Puts the form into entry mode. It clears every field so a new record starts blank, unlocks
    ''' the input group, and leaves only Salvar and Cancelar usable until one of them resets the
    ''' buttons.
    ''' </summary>
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnovo.Click

        txtnome.Focus()

        KryptonGroupBox1.Enabled = True

        btnnovo.Enabled = False
        btn_salvar.Enabled = True
        btn_cancelar.Enabled = True

        txtcodigo.Text = ""
        txtcpf.Text = ""
        txtlogin.Text = ""
        txtnome.Text = ""
        txtsenha.Text = ""
        txtsenha2.Text = ""

    End Sub

    ''' <summary>
    ''' Saves only when both password boxes hold the same text. Otherwise a message is shown and the
    ''' typed values stay for correction. In both cases the grid is reloaded at the end.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salvar.Click

        If txtsenha.Text = txtsenha2.Text Then

            Dim sql_incluir As String = ""

            ' Must run before the INSERT is built, because it writes the new code into txtcodigo,
            ' which the statement reads.
            AumentaCodigo()

            ' The log entry is written before the INSERT runs, so it is recorded even if that
            ' statement then fails.
            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Senhas", "Foi Inclusa uma nova senha para  " & txtlogin.Text + "Com o Documento " & txtcpf.Text)


            '' insere parcial
            sql_incluir += " INSERT INTO Cad_Senhas(Nome," _
           + " Codigo," _
           + " CPF," _
           + " Login," _
           + " Senha)"

            ' Each value has its single quotes doubled so it fits inside its quoted SQL literal.
            ' Only the login is upper-cased before being stored.
            sql_incluir += " VALUES ('" + txtnome.Text.Replace("'", "''") + "'," _
                     + " '" + txtcodigo.Text.Replace("'", "''") + "'," _
                     + " '" + txtcpf.Text.Replace("'", "''") + "'," _
                     + " '" + UCase(txtlogin.Text.Replace("'", "''")) + "'," _
                     + " '" + txtsenha.Text.Replace("'", "''") + "')   "

            ExecutarComando(sql_incluir)

            '' aumenta parametros

            If confirma = 1 Then
                ' Runs only when confirma equals 1. If Parametros is not updated, the next
                ' AumentaCodigo reads the same Senha and produces the same code again.
                sql_incluir = ""

                sql_incluir += " UPDATE Parametros"

                ' Writes back the code AumentaCodigo just computed, so the next call counts on
                ' from it. For example, a stored Senha of 7 gave code 8 here, and 8 is written.
                sql_incluir += " SET Senha= '" & AumentaCodigoParametros & "'"

                ExecutarComando(sql_incluir)
            End If

            '' fim aumenta parametros

            ''acao pos inserido redimensio para novo
            KryptonGroupBox1.Enabled = False
            ' Returns to the idle state, the same one Cancelar and Load leave.
            btnnovo.Enabled = True
            btn_salvar.Enabled = False
            btn_cancelar.Enabled = False
            txtcodigo.Text = ""
            txtcpf.Text = ""
            txtlogin.Text = ""
            txtnome.Text = ""
            txtsenha.Text = ""
            txtsenha2.Text = ""

        Else
            MsgBox("Senhas Invalidas", MsgBoxStyle.Information, "Atenção")
        End If


        ' Reloads the grid so the new row appears. Column order follows the select list, so
        ' indexes 2 to 4 are cpf, login and senha.
        sql = "select Codigo,Nome,cpf,login,senha from CAD_SENHAS"
        DataGridView1.DataSource = BD.retTabela(sql)

        DataGridView1.Columns(0).Width = 50
        DataGridView1.Columns(1).Width = 190
        ' Zero width together with Visible = False keeps CPF, login and password out of view while
        ' they stay in the bound table, where CellClick reads them.
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(3).Width = 0
        DataGridView1.Columns(4).Width = 0

        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Nome"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(3).HeaderText = ""
        DataGridView1.Columns(4).HeaderText = ""

        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Visible = False

    End Sub

    ''' <summary>
    ''' Discards the entry without touching the database and locks the inputs again.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancelar.Click

        txtcpf.Text = ""
        txtlogin.Text = ""
        txtnome.Text = ""
        txtsenha.Text = ""
        txtsenha2.Text = ""
        txtcodigo.Text = ""

        KryptonGroupBox1.Enabled = False


        btnnovo.Enabled = True
        btn_salvar.Enabled = False
        btn_cancelar.Enabled = False

    End Sub

    Private Sub Cad_Senhas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Fills the grid with the same query and column layout used after saving and deleting, then
    ''' starts with only Novo enabled.
    ''' </summary>
    Private Sub Cad_Senhas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        sql = "select Codigo,Nome,cpf,login,senha from CAD_SENHAS"
        DataGridView1.DataSource = BD.retTabela(sql)

        DataGridView1.Columns(0).Width = 50
        DataGridView1.Columns(1).Width = 190
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(3).Width = 0
        DataGridView1.Columns(4).Width = 0

        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Nome"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(3).HeaderText = ""
        DataGridView1.Columns(4).HeaderText = ""

        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Visible = False

        KryptonGroupBox1.Enabled = False
        btnnovo.Enabled = True
        btn_salvar.Enabled = False
        btn_cancelar.Enabled = False

    End Sub


    ''' <summary>
    ''' Computes the next code. It reads the Parametros rows whose Senha is not empty, keeps the
    ''' Senha of the last row the loop visits, adds one and shows the result in txtcodigo.
    ''' </summary>
    Private Sub AumentaCodigo()

        Dim strConn As String
        Dim cn As OleDbConnection

        '' em uso
        strConn = RetornaStrConexao()
        cn = New OleDbConnection(strConn)
        cn.Open()
        Dim dsLoad As New DataSet


        ''insere codigo parametros
        Dim daLoad As OleDbDataAdapter
        daLoad = New OleDbDataAdapter

        With daLoad
            .TableMappings.Add("Table", "Parametros")

            ' Rows with an empty Senha are left out, so they never become the base for the next
            ' code.
            sql = "Select * from Parametros where Senha <> ''"

            Dim cmdLoad As New OleDbCommand(sql, cn)
            cmdLoad.CommandType = CommandType.Text
            .SelectCommand = cmdLoad
            .Fill(dsLoad)
            .Dispose()
        End With


        dsLoad.AcceptChanges()

        Dim tables1 As DataTable
        Dim rows1 As DataRow

        tables1 = dsLoad.Tables(0)

        ' The table stays readable after the DataSet and the connection are released, because its
        ' rows were already loaded by Fill.
        dsLoad.Dispose()

        cn.Close()


        ' If no row matches, the loop does nothing, and AumentaCodigoParametros keeps whatever
        ' value it already held before one is added.
        For Each rows1 In tables1.Rows
            AumentaCodigoParametros = rows1("SENHA").ToString
        Next

        ' Example: a last Senha of "12" gives 13, which becomes the new code.
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        txtcodigo.Text = AumentaCodigoParametros

    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the clicked row into the text boxes. The password boxes are not filled from the row.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If DataGridView1.RowCount = 0 Then

            Exit Sub
        End If

        Dim Tabela As New DataTable

        Dim Linha As Integer
        ' The index is looked up in the table's DefaultView, which the bound grid sorts, so the
        ' grid row and the data row still match after the user sorts a column.
        Linha = DataGridView1.CurrentRow.Index

        Tabela = DataGridView1.DataSource

        retDado = Tabela.DefaultView(Linha).Row
        txtcodigo.Text = retDado("Codigo").ToString
        txtnome.Text = retDado("Nome").ToString
        txtcpf.Text = retDado("CPF").ToString
        txtlogin.Text = retDado("Login").ToString

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick


    End Sub

    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_excluir.Click


        ' Deletes only when a code is loaded and the user answers Yes. The row is matched by
        ' Codigo compared as text.
        If txtcodigo.Text <> "" Then

            If MsgBox("Deseja realmente excluir está senha", MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.Yes Then


                Salva_Log(frm_inicial.txtusuario.Text, "Cad. Senhas", "Foi Excluido o Login da pessoa  " & txtlogin.Text + " Com o Documento " & txtcpf.Text)

                ExecutarComando(" Delete from CAD_SENHAS where Codigo = '" & txtcodigo.Text.Replace("'", "''") & "' ")

            End If

        End If

        ' The grid is reloaded even when nothing was deleted, for example after a No answer.
        sql = "select Codigo,Nome,cpf,login,senha from CAD_SENHAS"
        DataGridView1.DataSource = BD.retTabela(sql)

        DataGridView1.Columns(0).Width = 50
        DataGridView1.Columns(1).Width = 190
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(3).Width = 0
        DataGridView1.Columns(4).Width = 0

        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Nome"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(3).HeaderText = ""
        DataGridView1.Columns(4).HeaderText = ""

        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Visible = False

    End Sub

    ''' <summary>
    ''' Mover starts at 0, so the first click of KryptonButton4 shows the fixed border, and each
    ''' later click switches between bordered and borderless.
    ''' </summary>
    Dim Mover As Integer
    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click

        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        End If

    End Sub

    ''' <summary>
    ''' Close raises FormClosing, whose handler does nothing.
    ''' </summary>
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click

        Me.Close()

    End Sub
End Class
