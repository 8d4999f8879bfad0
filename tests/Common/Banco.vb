' The tests' own database: a fresh set made from the shipped schema by scripts/db.sh, with WelbeRa.ini beside the program.
Public Module Banco
    Public ReadOnly Raiz As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Public Pasta As String

    ' Makes the fresh databases and points WelbeRa.ini (in the program's StartupPath) at them.
    Public Sub Novo()
        If Respostas IsNot Nothing Then Respostas.Stop()
        FbConnection.ClearAllPools()
        Pasta = Path.Combine(Path.GetTempPath(), "welbera-teste")
        ' What an earlier run left beside the databases that db.sh makes anew (exported files, other databases) goes too.
        If Directory.Exists(Pasta) Then
            For Each a In Directory.GetFiles(Pasta).Where(Function(n) Not {"Welbera.fdb", "Fotos.fdb", "Receita.fdb"}.Contains(Path.GetFileName(n)))
                File.Delete(a)
            Next
        End If
        Dim p = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Raiz, "scripts", "db.sh") & """ fresh """ & Pasta & """") With {.UseShellExecute = False})
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception("scripts/db.sh fresh failed")
        File.Copy(Path.Combine(Pasta, "WelbeRa.ini"), Path.Combine(Application.StartupPath, "WelbeRa.ini"), True)
        Environment.SetEnvironmentVariable("WELBERA_DATA", Pasta)
        ' What the install folder holds beside the programs: the report template, and C:\Torrazo\... under the current folder
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Relatorios"))
        For Each f In Directory.GetFiles(Path.Combine(Raiz, "bin", "Relatorios"))
            File.Copy(f, Path.Combine(Application.StartupPath, "Relatorios", Path.GetFileName(f)), True)
        Next
        Process.Start("bash", "-c ""mkdir -p C/Torrazo/WELBERA/BD; [ -e C: ] || ln -s C C:""").WaitForExit()
    End Sub

    ' Runs SQL on the fresh main database, values bound to @p0, @p1 ...
    Public Function Sql(ByVal comando As String, ByVal ParamArray valores() As Object) As DataTable
        Using cn As New FbConnection("DataSource=localhost;Database=" & Path.Combine(Pasta, "Welbera.fdb") & ";User=SYSDBA;Password=masterkey;Charset=UTF8")
            cn.Open()
            Using cmd As New FbCommand(comando, cn)
                For i = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                Dim dt As New DataTable
                Using r = cmd.ExecuteReader()
                    dt.Load(r)
                End Using
                Return dt
            End Using
        End Using
    End Function

    Private Respostas As Timer
    ' The texts of the message boxes answered since the last Responder.
    Public ReadOnly Mensagens As New List(Of String)

    ' Answers every message box that opens while the test's code runs, as a person would, until the next Novo or Responder.
    Public Sub Responder(ByVal resposta As DialogResult)
        If Respostas IsNot Nothing Then Respostas.Stop()
        Mensagens.Clear()
        Respostas = New Timer With {.Interval = 50}
        AddHandler Respostas.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If f.GetType().Name = "MessageBoxForm" AndAlso Not f.IsDisposed Then
                                               Mensagens.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                               f.DialogResult = resposta : f.Close()
                                           End If
                                       Next
                                   End Sub
        Respostas.Start()
    End Sub

    ' Runs acao on the dialog of that type once its modal loop runs (Mono runs timers while it still maps the window).
    Public Sub Ao(ByVal tipo As String, ByVal acao As Action(Of Object))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Application.MessageLoop AndAlso f.GetType().Name = tipo AndAlso f.Visible Then t.Stop() : acao(f) : Exit For
                               Next
                           End Sub
        t.Start()
    End Sub

    ' A click as a person gives it, on the screen where the control shows (xdotool), so what covers the control takes it.
    Public Sub Clica(ByVal c As Control)
        Espera(300)
        Dim pt = c.PointToScreen(New Drawing.Point(c.Width \ 2, c.Height \ 2))
        Process.Start("xdotool", "mousemove " & pt.X & " " & pt.Y & " click 1").WaitForExit()
        Espera(300)
    End Sub

    Public Sub Espera(ByVal ms As Integer)
        Dim fim = Now.AddMilliseconds(ms)
        While Now < fim
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub
End Module
