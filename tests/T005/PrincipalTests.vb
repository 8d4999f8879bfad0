''' <summary>
''' Tests the terminal monitor form against its database. Each test starts with Abre, which releases
''' earlier connections, rebuilds the database with two terminals plus any extra statements, and
''' opens a new form. Giro writes passages straight into AUX_MONITORAMENTO, and Atualiza runs one
''' refresh at once, so passages must be written before the Atualiza call that should show them.
''' Dispose closes the form and releases the connections again.
''' </summary>
Public Class PrincipalTests
    Implements IDisposable

    ' A fresh database with terminals 0001 and 0002, the monitor opened.
    Private Form As frm_principal

    Private Function Abre(ByVal ParamArray antes() As String) As frm_principal
        Solta()
        Banco.Novo()
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO) values ('1', '0001', 'Portaria')")
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO) values ('2', '0002', 'Garagem')")
        ' Extra statements run after the terminals are inserted and before the form is built, so
        ' the form opens on them; the first test drops the passages table and its generator this
        ' way.
        For Each s In antes
            Sql(s)
        Next
        ' Kept in the field so that Dispose closes it even when an assertion fails midway.
        Form = New frm_principal
        Form.Show()
        Return Form
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form?.Close()
        Solta()
    End Sub

    ' The program's connections to the last database (also those an earlier test left), so that Banco.Novo can remake it.
    Private Shared Sub Solta()
        Funcoes.oDB.Close()
        Funcoes.Conexao.Close()
        Funcoes.DBFotoFdb.Close()
        FirebirdSql.Data.FirebirdClient.FbConnection.ClearAllPools()
    End Sub

    ' A passage as the turnstile server (004 RegistraGiro) writes it.
    Private Shared Sub Giro(ByVal equip As String, ByVal cod As Object, ByVal nome As Object, ByVal texto As Object, Optional ByVal dia As Date = Nothing)
        ' Parameters bind in order: @p0 terminal, @p1 employee code, @p2 name, @p3 date, @p4
        ' description. An omitted dia is Date's default value and becomes today.
        Sql("insert into AUX_MONITORAMENTO (EQUIPAMENTO, CRACHA, CODFUNCIONARIO, NOME, DATA, HORA, ENTRADASAIDA, DESCRICAO) values (@p0, '0000000000001001', @p1, @p2, @p3, '12:00:00', 'Entrada', @p4)",
            equip, cod, nome, If(dia = Nothing, Today, dia), texto)
    End Sub

    Private Shared Sub Atualiza(ByVal f As frm_principal)
        ' Calls the form's private Atualiza_Tick with the form as sender, so one refresh runs
        ' synchronously instead of waiting for the timer.
        f.GetType().GetMethod("Atualiza_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub AbreComOsTerminaisNosDezQuadrosECriaATabelaDasPassagensNumeradas()
        Dim f = Abre("drop table AUX_MONITORAMENTO", "drop generator GEN_AUX_MONITORAMENTO_ID")
        Assert.Equal({"", "0001 - Portaria", "0002 - Garagem"}, f.txtEquipamento10.Items.Cast(Of Object).ToArray())
        Giro("0001", "00000001", "ANA", "Girou a catraca!")
        Giro("0001", "00000001", "ANA", "Girou a catraca!")
        ' Neither insert sets AUTONUME, so 1 and 2 show that the recreated table numbers new rows
        ' itself.
        Assert.Equal({1, 2}, Sql("select AUTONUME from AUX_MONITORAMENTO order by AUTONUME").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub IniciarMostraAUltimaPassagemDeCadaQuadroComFotoECor()
        Dim f = Abre()
        Dim foto As New Bitmap(40, 30)
        Graphics.FromImage(foto).Clear(Color.Blue)
        SalvarFotoFuncVis("00000001", foto) ' as 001/003 save it
        ' Yesterday's passage must be removed by the refresh (checked below), which leaves four of
        ' these five rows in the grid.
        Giro("0001", "00000001", "ANA", "Girou a catraca!", Today.AddDays(-1))
        Giro("0002", "00000001", "ANA", "Registro - OK!")
        Giro("0001", "00000002", "BRUNO", "Girou a catraca!")
        Giro("0001", "00000001", "ANA", "Girou a catraca!")
        ' This passage with no code, name or description is the latest on terminal 0002, so frame
        ' 2 shows no name and a red panel.
        Giro("0002", DBNull.Value, DBNull.Value, DBNull.Value)
        ' Index 0 is the empty item, so 1 and 2 put terminals 0001 and 0002 in frames 1 and 2.
        f.txtEquipamento1.SelectedIndex = 1
        f.txtEquipamento2.SelectedIndex = 2
        f.btn_iniciar.PerformClick()
        Assert.True(f.Atualiza.Enabled)
        Assert.False(f.txtEquipamento1.Enabled)
        Atualiza(f)
        Assert.Equal(4, f.GridMonitora.RowCount)
        Assert.Equal(0, Sql("select * from AUX_MONITORAMENTO where DATA < current_date").Rows.Count)
        Assert.Equal({"ANA", Color.Green.ToArgb()}, {f.txtnome1.Text, f.Panel1.BackColor.ToArgb()})
        Dim px = CType(f.Foto1.Image, Bitmap).GetPixel(5, 5)
        Assert.True(px.B > 200 And px.R < 60, px.ToString())
        Assert.Equal({"", Color.Red.ToArgb()}, {f.txtnome2.Text, f.Panel2.BackColor.ToArgb()})
        Assert.Equal("", f.txtMarcacoes.Text)
        ' A newer valid passage on 0002 replaces the empty one: frame 2 turns green with ANA and
        ' the grid grows to five rows.
        Giro("0002", "00000001", "ANA", "Registro - OK!")
        Atualiza(f)
        Assert.Equal({"ANA", Color.Green.ToArgb(), 5}, {f.txtnome2.Text, f.Panel2.BackColor.ToArgb(), f.GridMonitora.RowCount})
    End Sub

    <Fact>
    Public Sub PararParaARenovacaoELiberaOsQuadros()
        Dim f = Abre()
        f.txtEquipamento1.SelectedIndex = 1
        f.btn_iniciar.PerformClick()
        Atualiza(f)
        Assert.Equal("Não existem marcações no dia de hoje.", f.txtMarcacoes.Text)
        f.btn_parar.PerformClick()
        Assert.False(f.Atualiza.Enabled)
        Assert.True(f.txtEquipamento1.Enabled And f.btn_iniciar.Enabled)
        Assert.False(f.Panel1.Visible)
    End Sub

End Class
