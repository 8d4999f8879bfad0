Imports System.Data
Imports System.Data.OleDb

Public Class BD

    ''' <summary>
    ''' These Shared fields are reused by every method except Consulta, so each call overwrites the
    ''' connection, command, adapter and table that the previous call left behind.
    ''' </summary>
    Private Shared cn As OleDbConnection
    Private Shared cmd As OleDbCommand
    Private Shared da As OleDbDataAdapter
    Private Shared dt As DataTable
    Private Shared leitor As OleDbDataReader

    ''' <summary>
    ''' Each call builds a new connection from funcoes.RetornaStrConexao and opens it; on failure it
    ''' shows the error in a message box and returns False, so callers stop without querying.
    ''' </summary>
    Private Shared Function conecta() As Boolean
        cn = New OleDbConnection(funcoes.RetornaStrConexao)
        Dim bRefBdDataBase As Boolean
        Try
            cn.Open()
            bRefBdDataBase = True
        Catch ex As Exception
            MsgBox(ex.Message)
            bRefBdDataBase = False
        End Try
        conecta = bRefBdDataBase
    End Function

    ''' <summary>
    ''' The shared connection is closed only if it is open; callers in this class ignore the
    ''' returned value.
    ''' </summary>
    Private Shared Function desconecta() As Boolean
        Try
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Public Shared Function retTabela(ByVal sql As String) As DataTable
        Dim i As Integer
        ' When the TipoBD setting is "SQL", the first CONTAINING 'x' in the query is rewritten to
        ' LIKE '%x%' before it runs.
        If funcoes.ArqIni(LinhaIni.TipoBD) = "SQL" Then
            If InStr(sql, "CONTAINING", vbTextCompare) > 0 Then
                ' i is the index of the quote that closes the CONTAINING value; for "A CONTAINING
                ' 'ab' B", i is 16, Left keeps "A CONTAINING 'ab", and Right keeps " B", giving "A
                ' LIKE '%ab%' B".
                i = sql.IndexOf("'", sql.IndexOf("'", sql.IndexOf("CONTAINING", StringComparison.OrdinalIgnoreCase)) + 1)
                sql = Replace(Left(sql, i), "CONTAINING '", "LIKE '%", , , CompareMethod.Text) & "%'" & Right(sql, Len(sql) - i - 1)
            End If
        End If

        dt = New DataTable
        Try
            If conecta() = False Then
                ' A failed connection returns Nothing, while the Finally block still runs
                ' desconecta.
                retTabela = Nothing : Exit Function
            Else
                da = New OleDbDataAdapter(sql, cn)
                da.Fill(dt)
                Return dt
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        Finally
            ' This runs on the success, failure and error paths, and the filled DataTable stays
            ' readable after the connection closes.
            desconecta()
        End Try
    End Function

    ''' <summary>
    ''' Returns the first row of the result, or Nothing when there are no rows, the connection fails
    ''' or an error occurs; unlike retTabela, the CONTAINING rewrite is not applied.
    ''' </summary>
    Public Shared Function retLinha(ByVal sql As String) As DataRow
        dt = New DataTable
        Dim dr As DataRow
        Try
            If conecta() = False Then
                Return Nothing
            Else
                da = New OleDbDataAdapter(sql, cn)
                da.Fill(dt)
                If dt.Rows.Count > 0 Then dr = dt.Rows(0) Else dr = Nothing
                da.Dispose()
                Return dr
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        Finally
            desconecta()
        End Try
    End Function

    ''' <summary>
    ''' Returns True once ExecuteNonQuery finishes, even when no rows were affected, because the row
    ''' count is discarded.
    ''' </summary>
    Public Shared Function ExecutaSQL(ByVal sql As String) As Boolean
        Try
            If conecta() = False Then
                ExecutaSQL = False : Exit Function
            Else
                cmd = New OleDbCommand(sql, cn)
                cmd.ExecuteNonQuery()
                cmd.Dispose()
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            desconecta()
        End Try
    End Function

    ''' <summary>
    ''' Convert.ToString turns a missing or DBNull result into an empty string, but a failed
    ''' connection returns Nothing, so callers must handle both.
    ''' </summary>
    Public Shared Function ExecutaScalar(ByVal sql As String) As String
        Try
            If conecta() = False Then
                Return Nothing : Exit Function
            Else
                cmd = New OleDbCommand(sql, cn)
                Return Convert.ToString(cmd.ExecuteScalar)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        Finally
            desconecta()
        End Try
    End Function

    ''' <summary>
    ''' Only controls placed directly inside GroupBoxes on the form are filled; other controls are
    ''' not touched, and nothing changes when no row is found.
    ''' </summary>
    Public Shared Sub mostraDados(ByVal sql As String, ByVal frm As Form)
        Dim dr As DataRow = retLinha(sql)
        If Not dr Is Nothing Then
            For Each ctrl As Control In frm.Controls
                If TypeOf ctrl Is GroupBox Then
                    mostraDados(ctrl, dr)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Each control's Tag holds a format letter followed by a column name; for example, "DDATANASC"
    ''' shows column DATANASC as a date, and Tags shorter than two characters are ignored.
    ''' </summary>
    Public Shared Sub mostraDados(ByVal grp As Control, ByVal dr As DataRow)
        Dim c As String
        Dim i As Integer
        Dim pos As String

        For Each ctrl As Control In grp.Controls
            If Not ctrl.Tag Is Nothing AndAlso ctrl.Tag.ToString.Trim.Length > 1 Then
                c = ctrl.Tag.ToString.Substring(1, ctrl.Tag.ToString.Trim.Length - 1)

                pos = ctrl.Tag.ToString.Substring(0, 1).ToUpper

                If pos = "T" Then
                    If TypeOf ctrl Is ComboBox Then
                        ' Items are compared trimmed and case-insensitively, so the last match
                        ' wins, and the selection stays as it was if nothing matches.
                        For i = 0 To CType(ctrl, ComboBox).Items.Count - 1
                            If dr(c).ToString.Trim.ToUpper = CType(ctrl, ComboBox).Items(i).ToString.Trim.ToUpper Then CType(ctrl, ComboBox).SelectedIndex = i
                        Next
                    Else
                        ctrl.Text = dr(c).ToString
                    End If
                ElseIf pos = "N" Then
                    If IsNumeric(dr(c).ToString) Then
                        ' The "0##" format pads to at least three digits and rounds decimals, so 5
                        ' becomes "005" and 12.7 becomes "013"; non-numeric values leave the text
                        ' unchanged.
                        ctrl.Text = Val(dr(c).ToString).ToString("0##")
                    End If
                ElseIf pos = "M" Then
                    If IsNumeric(dr(c).ToString) Then
                        ' For example, 1234.5 shows as "1,234.50", with the separators taken from
                        ' the current culture.
                        ctrl.Text = CDbl(dr(c).ToString).ToString("#,##0.00")
                    End If
                ElseIf pos = "D" Then
                    If IsDate(dr(c).ToString) Then
                        ctrl.Text = CDate(dr(c).ToString).ToString("dd/MM/yyyy")
                    End If
                ElseIf pos = "B" Then
                    ' Type B, like any unknown letter, leaves the control unchanged.
                    Continue For
                End If
            End If
        Next
    End Sub

    'Executa o comando com os valores nos marcadores "?"; um SELECT devolve as linhas
    Public Shared Function Consulta(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        ' This method uses its own local connection and command, so the shared fields are not
        ' touched, and errors are thrown to the caller instead of being shown in a message box.
        Dim dt As New DataTable
        Using cn As New OleDbConnection(funcoes.RetornaStrConexao), cmd As New OleDbCommand(sql, cn)
            For Each v In valores
                ' OLE DB binds parameters by position, so the values must be given in the order of
                ' the "?" markers.
                cmd.Parameters.AddWithValue("?", v)
            Next
            cn.Open()
            ' Only text that begins with "select" returns rows; any other command runs and returns
            ' an empty table.
            If sql.StartsWith("select", StringComparison.OrdinalIgnoreCase) Then
                Dim da As New OleDbDataAdapter
                da.SelectCommand = cmd
                da.Fill(dt)
            Else
                cmd.ExecuteNonQuery()
            End If
        End Using
        Return dt
    End Function

End Class
