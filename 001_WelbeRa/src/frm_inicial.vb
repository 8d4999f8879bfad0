Imports System.Data.OleDb

Partial Public Class frm_inicial
    Inherits System.Windows.Forms.Form


    Private Sub ConfiguraçõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguracoesToolStripMenuItem.Click
        ' The shared default instance opens inside this window as an MDI child.
        Cad_configuracoes.MdiParent = Me
        Cad_configuracoes.Show()

    End Sub

    ''' <summary>
    ''' End terminates without raising the form closing events, so the exit menu must run the same
    ''' rebuild-then-clear steps itself.
    ''' </summary>
    Private Sub SairToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
        GeraBDTemp()
        LimpaBDTemp()
        End
    End Sub

    Private Sub frm_inicial_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        GeraBDTemp()
        LimpaBDTemp()
        End
    End Sub

    Private Sub frm_inicial_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GeraBDTemp()
        LimpaBDTemp()
        End
    End Sub

    ''' <summary>
    ''' FormClosing fires before FormClosed and Disposed, and End stops the process here, so on a
    ''' normal close the later handlers are not reached. The database is rebuilt before it is
    ''' cleared in every handler.
    ''' </summary>
    Private Sub frm_inicial_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        GeraBDTemp()
        LimpaBDTemp()
        End
    End Sub

    Private Sub ProcuraCrachaCadastrado()


        'abro a conexao
        Dim conex As String = funcoes.RetornaStrConexao()
        Using Conexao As OleDbConnection = New OleDbConnection(conex)
        Conexao.Open()

        'declarações
        Dim Dset As New DataSet
        Dim dtAdapter As New OleDbDataAdapter
        Dim myCommand As OleDbCommand
        Dim sql As String

        With dtAdapter
            .TableMappings.Add("Table", "CAD_CRACHAS")

            'Seleciona a tabela
            sql = "Select * from CAD_CRACHAS where CODIGOCRACHA  = '" & IIf(Len(CodigoCracha) = 16, Replace(CodigoCracha, "'", "''"), Format(Val(CodigoCracha), "0000000000000000")) & "'"

            ' The code is passed through Val and padded to 16 digits, so "123" is searched as
            ' "0000000000000123". Val stops at the first non-digit.
            myCommand = New OleDbCommand(sql, Conexao)

            'define que o objeto myCommand realmente chama o commando de SQL
            myCommand.CommandType = CommandType.Text

            .SelectCommand = myCommand

            'preenche o dataadapte com os dados da tabela do banco de dados
            .Fill(Dset)

            'libera o recurso de dtadapter, pois ja temos os dados necessários armazenados em 
            ' dset (collections)
            .Dispose()

        End With
        'efetua o "aceitar" das alterações na dset
        Dset.AcceptChanges()

        Dim Dtable As DataTable
        Dtable = Dset.Tables(0)

        'libera o recurso de dtset, pois ja temos os dados necessários armazenados em Dtable (collections)
        Dset.Dispose()
        'fecha a conexao
        Conexao.Close()


        Dim linha As DataRow
        ' This is a flag, not a count: 0 when no row matches, 1 when one or more do.
        MostraCrachaCadastrado = 0
        For Each linha In Dtable.Rows
            MostraCrachaCadastrado = 1
        Next
        End Using


    End Sub


End Class
