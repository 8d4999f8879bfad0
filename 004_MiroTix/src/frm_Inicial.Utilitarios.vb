Option Explicit On

Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each call raises intTentativas, which is never reset here, so the fourth and later calls
    ''' return True (for example 3 becomes 4, and 4 &gt; 3). If the increment throws, the counter
    ''' restarts at 0.
    ''' </summary>
    Private Function MaximoNumeroTentativas() As Boolean

        'Para maximizar o tempo de resposta
        Try
            intTentativas = intTentativas + 1
        Catch ex As Exception
            intTentativas = 0
        End Try

        If intTentativas > 3 Then
            Return True
        End If

        Return False

    End Function


    Public Sub Log(ByVal Msg As String)
        'escreve em arquivo de Log os erro que ocorrem no sistema
        FileOpen(1, Application.StartupPath & "\Log.txt", OpenMode.Append)
        Try
            PrintLine(1, Today.ToShortDateString & " - " & DateAndTime.Now.ToLongTimeString & " | " & Msg)
        Finally
            FileClose(1)
        End Try
    End Sub


    Private Sub AdicionaListLog(ByVal NumEquipamento As String, ByVal NomeEquipamento As String, ByVal Texto As String)

        Contadorlinhas = Contadorlinhas + 1

        With Me.txtLog
            ' For example, counter 7, equipment "12" and name "Pump" give "0007 0012 Pump  text";
            ' Val returns 0 for non-numeric input.
            .Items.Add(Format(Val(Contadorlinhas), "0000") & " " & Format(Val(NumEquipamento), "0000") & " " & NomeEquipamento & "  " & Texto)
            .Text = Me.txtLog.Items.Item(Me.txtLog.Items.Count - 1)
            .SelectedValue = Me.txtLog.Items.Item(Me.txtLog.Items.Count - 1)
        End With

        ' The counter wraps so it stays four digits, and the list keeps at most 100 items by
        ' dropping the oldest.
        If Contadorlinhas = 9999 Then Contadorlinhas = 1
        If Me.txtLog.Items.Count > 100 Then Me.txtLog.Items.RemoveAt(0)


    End Sub


    Public Sub atualizaBD()

        Dim conn As New System.Data.OleDb.OleDbConnection(RetornaStrConexao)

        ' The distinct dates are read before data is dropped, because each update below matches on
        ' the old value.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("select data from controle group by data", conn)

        Dim dset As New DataSet()


        da.Fill(dset)
        da.Dispose()
        conn.Close()

        Dim SQL As Object

        SQL = "alter table controle add data1 date"
        ExecutarComando(SQL)

        Dim drRow As DataRow

        For Each drRow In dset.Tables(0).Rows
            SQL = "update controle set data1 = '" & Format(CDate(drRow("DATA").ToString), "MM/dd/yyyy") & "' where DATA = '" & drRow("DATA") & "'"
            ExecutarComando(SQL)
        Next

        SQL = "alter table controle drop data"
        ExecutarComando(SQL)

        SQL = "alter table controle add data date"
        ExecutarComando(SQL)

        SQL = "update controle set data = data1"
        ExecutarComando(SQL)

        SQL = "alter table controle drop data1"
        ExecutarComando(SQL)

    End Sub

    Private Function Retornar_SegundosSys() As Single
        ' GetTickCount gives milliseconds, so 2500 becomes 2.5 seconds.
        Return GetTickCount() / 1000
    End Function

    Private Sub ProcuraCrachaCadastradoparabaixa()

        Dim strConexao As String = RetornaStrConexao()

        Dim cnADOtemp As New OleDb.OleDbConnection(strConexao)

        cnADOtemp.Open()
        Dim dsADOtemp As New DataSet()
        Dim daADOtemp As New OleDb.OleDbDataAdapter()

        With daADOtemp

            .TableMappings.Add("Table", "CAD_CRACHAS")

            Dim strSQLtemp As String
            strSQLtemp = "Select CODIGOCRACHA from CAD_CRACHAS where Usado = 'S'"



            Dim cmdADOtemp As New OleDb.OleDbCommand(strSQLtemp, cnADOtemp)
            cmdADOtemp.CommandType = CommandType.Text
            .SelectCommand = cmdADOtemp


            Try
                .Fill(dsADOtemp)
            Catch
                ' The connection is closed before rethrowing so a failed Fill does not leave it
                ' open.
                cnADOtemp.Close()
                Throw
            End Try
            .Dispose()
        End With


        dsADOtemp.AcceptChanges()

        Dim dtCadCrachas As DataTable
        dtCadCrachas = dsADOtemp.Tables(0)

        dsADOtemp.Dispose()
        cnADOtemp.Close()

        ' The table was filled into memory, so its rows stay readable after the connection closes.
        For Each drCadCrachas As DataRow In dtCadCrachas.Rows

            VerificarCartaoUtilizado(drCadCrachas("CODIGOCRACHA").ToString)

        Next


    End Sub

End Class
