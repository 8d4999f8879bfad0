''' <summary>
''' Starts the program with no WelbeRa.ini and answers the database setup window, first with an
''' empty folder that fails the connection test and then with the test database that passes. Then
''' checks the messages in order, the saved ini text, that the visit screen opens for the only
''' company, and that each visible group box fits its panel.
''' </summary>
Public Class FrmInicialTests

    <Fact>
    Public Sub SemWelbeRaIniPedeOBancoEAbreAsVisitasDaEmpresaCadastrada()
        Banco.Novo()
        Sql("insert into CAD_EMPRESAS (CODEMPRESA, RAZAO) values ('0002', 'Filial')")
        ' A new empty folder gives the connection test a path with no database in it.
        Dim ini = IO.Path.Combine(Application.StartupPath, "WelbeRa.ini"), vazia = Directory.CreateDirectory(Path.Combine(Banco.Pasta, "vazia")).FullName
        IO.File.Delete(ini)
        Responder(DialogResult.OK)
        Ao("configBd", Sub(f)
                           Dim c = CType(f, configBd)
                           ' Index 1 of the database type list is the choice that is tested
                           ' against the folders below.
                           c.cmbTipoBanco.SelectedIndex = 1
                           c.txtCaminho.Text = vazia
                           c.btnTeste.PerformClick()
                           c.txtCaminho.Text = Banco.Pasta
                           c.btnTeste.PerformClick()
                           ' The photo path is set before saving, and it is written as the second
                           ' line of the ini.
                           c.txtCaminhoFoto.Text = Banco.Pasta
                           c.btnSalvar.PerformClick()
                       End Sub)
        Dim p = CadVisitasTests.Janela(Of frm_inicial)()
        p.Show()
        ' The first test, on the empty folder, gives the error message. The second, on the real
        ' folder, gives "CONEXÃO OK.".
        Assert.StartsWith("ERRO DE CONEXÃO", Mensagens(0))
        Assert.Equal("CONEXÃO OK.", Mensagens(1))
        ' 002 and 006 split the file on CRLF.
        Assert.StartsWith("[Caminho da Base de Dados ] - " & Banco.Pasta & vbCrLf & "[Caminho do txt e Fotos   ] - ", IO.File.ReadAllText(ini))
        Dim v = CadVisitasTests.Janela(Of cad_visitas)()
        Assert.True(v.Visible)
        ' Each group box of the visit screen shows its whole content, the visitor search too once it shows.
        v.txtbusca.Text = "An"
        For Each g In Descendentes(v).OfType(Of ComponentFactory.Krypton.Toolkit.KryptonGroupBox)().Where(Function(b) b.Visible)
            Assert.Equal(g.DisplayRectangle.Size, g.Panel.Size)
        Next
        Assert.True(p.Enabled)
        ' 0002 is the only company in the database, so it becomes the current one.
        Assert.Equal({"0002", "S"}, {Module1.Empresa, Module1.V_ExFuncVis})
        p.Close()
    End Sub

    Private Shared Function Descendentes(ByVal c As Control) As IEnumerable(Of Control)
        ' Walks the tree depth first, listing each control before its children, so nested group
        ' boxes are reached too.
        Return c.Controls.Cast(Of Control).SelectMany(Function(f) {f}.Concat(Descendentes(f)))
    End Function

End Class
