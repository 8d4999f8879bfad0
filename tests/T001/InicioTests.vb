Imports System.Reflection
Imports WelbeRa

' 001's start the way the program runs it: splash -> "Entrar no Sistema" -> frm_inicial's Load (licence, login).
Public Class InicioTests

    ' Starts from the splash; each dialog that opens on the way is handed to responde (outside the timer's tick).
    Friend Shared Function Inicia(ByVal responde As Action(Of Form)) As frm_inicial
        Dim feitos As New HashSet(Of Form)
        Dim uma As Action(Of Form) = Sub(f)
                                         responde(f)
                                         feitos.Remove(f)
                                     End Sub
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Visible AndAlso f.Modal AndAlso feitos.Add(f) Then f.BeginInvoke(uma, f)
                               Next
                           End Sub
        t.Start()
        Dim a = WelbeRa.My.MyProject.Forms.frm_Abertura
        a.Show()
        a.Button1.PerformClick()
        t.Stop()
        Return WelbeRa.My.MyProject.Forms.frm_inicial
    End Function

    ' Closes the main window without its End (the handlers would end the test run) and drops the default instances.
    Friend Shared Sub Encerra()
        Dim ini = WelbeRa.My.MyProject.Forms.frm_inicial
        For Each ev In {"FormClosing", "FormClosed", "Disposed"}
            Dim m = GetType(frm_inicial).GetMethod("frm_inicial_" & ev, BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim info = GetType(Form).GetEvent(ev)
            info.RemoveEventHandler(ini, [Delegate].CreateDelegate(info.EventHandlerType, ini, m))
        Next
        For Each f In Application.OpenForms.Cast(Of Form).ToArray()
            f.Dispose()
        Next
        WelbeRa.My.MyProject.Forms.frm_inicial = Nothing
        WelbeRa.My.MyProject.Forms.frm_Abertura = Nothing
        Module1.oDB.Close()
        Module1.Conexao.Close()
        FirebirdSql.Data.FirebirdClient.FbConnection.ClearAllPools()
    End Sub

    <Fact>
    Public Sub NaBaseNovaAbreALicencaEDemonstracaoLevaAJanelaPrincipal()
        Banco.Novo()
        Dim telas As New List(Of String)
        Dim ini = Inicia(Sub(f)
                             telas.Add(f.Name)
                             If TypeOf f Is Cad_licencas Then CType(f, Cad_licencas).Button1.PerformClick()
                             If TypeOf f Is msgdemonstracao Then f.GetType().GetMethod("msgdemonstracao_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
                         End Sub)
        Try
            Assert.Equal({"Cad_licencas", "msgdemonstracao", "msgdemonstracao"}, telas)
            Assert.True(ini.Visible)
            Assert.Equal("0001 - WelbeRa Demonstração ", ini.txtempresa.Text)
            Dim p = Sql("select DEMONSTRACAO, DATAINICIALDEMONSTRACAO from PARAMETROS").Rows(0)
            Assert.Equal({"1", Today.AddDays(29).ToString("dd/MM/yyyy")}, {p(0), p(1)})
        Finally
            Encerra()
        End Try
    End Sub

End Class
