' A Windows form that exports collection records from the Coleta table to a text file for a chosen
' date range. On load it fills the path box from the PARAMETROS table, and the path can be changed
' by typing or through a file dialog. The export button checks the inputs, reads the matching
' rows, appends one formatted line per row to the file, and then saves the path back to
' PARAMETROS. The form also paints a gradient background, and a button switches its border on and
' off.
Imports System
Imports System.Data.OleDb
Public Class Exportar

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

   

    Private Sub btncaminho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncaminho.Click

        If txtcaminho.Text = "" Then
            OpenFileDialog1.Filter = "Arquivo texto(*.txt)|*.txt"
        Else
            If txtcaminho.Text.EndsWith(".txt") = True Then
                OpenFileDialog1.Filter = "Arquivo Texto*.txt)|*.txt"
            End If
        End If
        ' The dialog's suggested name is the text after the last "/"; when there is no "/", the
        ' whole path text is used.
        OpenFileDialog1.FileName = txtcaminho.Text.Split("/"c)(txtcaminho.Text.Split("/"c).Length - 1)
        OpenFileDialog1.ShowDialog()
        txtcaminho.Text = OpenFileDialog1.FileName
    End Sub

    

    ''' <summary>
    ''' Reads the saved export path from the PARAMETROS row whose CODIGO is '1'. If no row matches,
    ''' the text box is left unchanged. If several match, the last one read wins.
    ''' </summary>
    Private Sub CarregaCaminho()
        Dim strcon As String = funcoes.RetornaStrConexao
        Dim cn As New OleDbConnection(strcon)
        cn.Open()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "PARAMETROS")
            Dim str = "Select * from PARAMETROS where CODIGO  = '1'"
            Dim cmm As New OleDbCommand(str, cn)
            cmm.CommandType = CommandType.Text
            .SelectCommand = cmm
            .Fill(ds)
            .Dispose()
            ds.AcceptChanges()
            Dim tabela As DataTable
            tabela = ds.Tables(0)
            ds.Dispose()
            cn.Close()
            ' The DataTable stays usable after the connection closes, so the loop can run after
            ' Close.
            For Each item As DataRow In tabela.Rows
                txtcaminho.Text = item("CAMINHODOTXT").ToString
            Next
        End With
    End Sub

    Private Sub Exportar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregaCaminho()
    End Sub

    ''' <summary>
    ''' Fills the whole form with a gradient that runs left to right, from WhiteSmoke to SteelBlue.
    ''' The brush is disposed on every paint.
    ''' </summary>
    Private Sub Exportar_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim brush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(rect, Color.WhiteSmoke, Color.SteelBlue, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(brush, rect)
        brush.Dispose()
    End Sub
    
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Caminho As String = txtcaminho.Text

        ' The checks run in order: path first, then final date, then initial date. Only the first
        ' failing check shows a message.
        If txtcaminho.Text = "" Then
            MsgBox("Adicione o Caminho do Arquivo Texto !", MsgBoxStyle.Exclamation, "Atenção")
        Else

            If txtbuscadatafinal.Text = "  /  /" Then
                MsgBox("Adicione Uma Data Inicial e Uma Data Final ", MsgBoxStyle.Exclamation, "Atenção")
            Else

                If txtbuscadatainicial.Text = "  /  /" Then
                    MsgBox("Adicione Uma Data Inicial e Uma Data Final ", MsgBoxStyle.Exclamation, "Atenção")

                Else
                    Dim codigo, DATA, Hora, Equipamento, strsqlalt As String
                    Dim strcon As String = funcoes.RetornaStrConexao
                    Dim Cn As New OleDbConnection(strcon)
                    Cn.Open()
                    Dim ds As New DataSet
                    Dim da As New OleDbDataAdapter
                    With da
                        .TableMappings.Add("Table", "Coleta")
                        Dim strsql As String = ""
                        ' Both ends of the range are inclusive: the pickers' dates against the record's date.
                        strsql = "Select * from Coleta where FORMATODATA >= ? and FORMATODATA <= ?"
                        Dim cmm As New OleDbCommand(strsql, Cn)
                        ' OleDb parameters are positional, so the initial date must be added
                        ' before the final date to match the order of the ? marks.
                        cmm.Parameters.AddWithValue("?", txtbuscadatainicial.Value.Date) : cmm.Parameters.AddWithValue("?", txtbuscadatafinal.Value.Date)
                        cmm.CommandType = CommandType.Text
                        .SelectCommand = cmm
                        .Fill(ds)
                        .Dispose()
                        ds.AcceptChanges()
                        Dim tabela As DataTable
                        tabela = ds.Tables(0)
                        ds.Dispose()
                        Cn.Close()
                        ' Append mode keeps the existing content and adds the new lines at the
                        ' end, under file number 1.
                        FileOpen(1, Caminho, OpenMode.Append)
                        For Each item As DataRow In tabela.Rows
                            codigo = item("CodigoCracha").ToString
                            DATA = Format(CDate(item("Dia").ToString), "dd/MM/yyyy")
                            Hora = item("Hora").ToString
                            Equipamento = item("EQUIPAMENTOUSADO").ToString
                            ' Each line holds the equipment padded to 3 digits, the date as
                            ' dd/MM/yyyy, the time as stored, and the badge padded to 16 digits.
                            ' For example, equipment "7" and badge "12345" give "007 <date> <time>
                            ' 0000000000012345". Val turns non-numeric text into 0.
                            PrintLine(1, Format((Val(Equipamento)), "000") & " " & DATA & " " & Hora & " " & Format((Val(codigo)), "0000000000000000"))
                        Next
                        FileClose(1)

                        Contadorvezes = 1
                        ' Single quotes are doubled so the path stays one SQL string literal. With
                        ' no WHERE clause, every PARAMETROS row gets the new path.
                        strsqlalt = "Update PARAMETROS Set CAMINHODOTXT = " & ("'") & txtcaminho.Text.Replace("'", "''") & ("'")
                        ExecutarComando(strsqlalt)
                        MsgBox("COLETA EFETUADA COM SUCESSO")
                        txtbuscadatafinal.Text = Today.ToShortDateString()
                        txtbuscadatainicial.Text = Today.ToShortDateString()

                    End With
                End If
            End If
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        ' Hide keeps the form instance and its field values, such as Mover, for the next time it
        ' is shown.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Mover starts at 0, so the first click gives the form a FixedSingle border and the next click
    ''' removes it.
    ''' </summary>
    Dim Mover As Integer
    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = FormBorderStyle.FixedSingle
        End If
    End Sub
End Class
