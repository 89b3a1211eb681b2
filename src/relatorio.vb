Imports System.IO

Public Class relatorio
    Public prob As String
    Public sec As String
    Private leitor As StringReader
    Friend WithEvents Form1 As System.Windows.Forms.Form

    Private Sub relatorio_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Text = Pai.Text & " => Relatorio"
        ' This is the default name offered in the save dialog, built from the project name.
        Me.SaveFileDialog1.FileName = "Relatorio " & Pai.Nome_proj
        With problema
            ' Codes not matched below leave the previous text in prob and sec, which is empty on
            ' first show.
            If .tipo = "dim" Then
                prob = "DIMENSIONAMENTO"
            ElseIf .tipo = "verif" Then
                prob = "VERIFICAÇÃO (Cálculo da Vazão)"
            End If
            If .tipo = "det" Then
                prob = "VERIFICAÇÃO (Cálculo da Lâmina d'agua)"
            End If

            If .secao = "ret" Then
                sec = "Retangular"
            End If
            If .secao = "trap" Then
                sec = "Trapezoidal"
            End If
            If .secao = "circ" Then
                sec = "Circular"
            End If
            If .secao = "trap-ret" Then
                sec = "Trapezoidal Mista"
            End If
            If .secao = "circ-incli" Then
                sec = "Circular Mista"
            End If
        End With

        With txtrel
            .Text = "RELATÓRIO" & vbCrLf & vbCrLf
            .AppendText("PROJETO: " & Pai.Nome_proj & vbCrLf & Pai.dia & vbCrLf & vbCrLf & "DESCRIÇÃO: " & vbCrLf & Pai.descr_proj & vbCrLf & vbCrLf)
            .AppendText("TIPO DE SEÇÃO: " & sec & vbCrLf & vbCrLf)
            .AppendText("PROBLEMA: " & prob & vbCrLf & vbCrLf)
            .AppendText("DADOS DE ENTRADA:" & vbCrLf & vbCrLf)
            .AppendText(resultados_dim.rugsd & vbCrLf & resultados_dim.rel & vbCrLf & vbCrLf)
            .AppendText("RESULTADOS OBTIDOS:" & vbCrLf & vbCrLf)
            ' Only results whose label is visible are listed, so rows that are hidden for the
            ' current problem type stay out of the report, always in the order 1 to 10.
            If resultados_dim.Label1.Visible Then .AppendText(resultados_dim.Label1.Text & " " & resultados_dim.TextBox1.Text & vbCrLf)
            If resultados_dim.Label2.Visible Then .AppendText(resultados_dim.Label2.Text & " " & resultados_dim.TextBox2.Text & vbCrLf)
            If resultados_dim.Label3.Visible Then .AppendText(resultados_dim.Label3.Text & " " & resultados_dim.TextBox3.Text & vbCrLf)
            If resultados_dim.Label4.Visible Then .AppendText(resultados_dim.Label4.Text & " " & resultados_dim.TextBox4.Text & vbCrLf)
            If resultados_dim.Label5.Visible Then .AppendText(resultados_dim.Label5.Text & " " & resultados_dim.TextBox5.Text & vbCrLf)
            If resultados_dim.Label6.Visible Then .AppendText(resultados_dim.Label6.Text & " " & resultados_dim.TextBox6.Text & vbCrLf)
            If resultados_dim.Label7.Visible Then .AppendText(resultados_dim.Label7.Text & " " & resultados_dim.TextBox7.Text & vbCrLf)
            If resultados_dim.Label8.Visible Then .AppendText(resultados_dim.Label8.Text & " " & resultados_dim.TextBox8.Text & vbCrLf)
            If resultados_dim.Label9.Visible Then .AppendText(resultados_dim.Label9.Text & " " & resultados_dim.TextBox9.Text & vbCrLf)
            If resultados_dim.Label10.Visible Then .AppendText(resultados_dim.Label10.Text & " " & resultados_dim.TextBox10.Text & vbCrLf)
        End With
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click

        Try
            'Se o caixa de dialogo for resultado OK. Então salva o arquivo. 
            'Esse caixa de dialogo significa que o valor da propriedades do objeto é OK.
            If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                'Cria uma nova instacia no arquivo de texto 
                Dim arquivo As New FileStream(SaveFileDialog1.FileName, FileMode.Create, FileAccess.Write)
                'Concer classe StremWritter com StreamWritter.
                Dim writer As New StreamWriter(arquivo)

                'Escrever um arquivo OK
                writer.Flush()
                writer.BaseStream.Seek(0, SeekOrigin.Begin)

                ' Only the plain text is written, whatever extension is picked in the filter, so
                ' font sizes set in the box are not kept.
                writer.Write(txtrel.Text)

                writer.Flush()

                writer.Close()
            End If
        Catch exception As Exception
            ' Any failure, from opening the file to writing it, ends here with the same message.
            MsgBox("Erro a salvar o arquivo ", MsgBoxStyle.Critical, "Erro ao Salvar")
        End Try

    End Sub

    Private Sub CutToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CutToolStripButton.Click
        'cortar uma seleção de texto só se algum texto selcionado
        If txtrel.SelectionLength > 0 Then
            txtrel.Cut()
        End If
    End Sub

    Private Sub CopyToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click
        If txtrel.SelectionLength > 0 Then
            txtrel.Copy()
        End If
    End Sub

    Private Sub PasteToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteToolStripButton.Click
        txtrel.Paste()
    End Sub


    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
   ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
   Handles PrintDocument1.PrintPage

        '   Contadores e variáveis
        Dim IntCtdLinhas As Integer
        Dim FontePadrao As Font
        Dim StrTexto As String
        Dim SngTotalLinhas As Single = 0
        Dim SngLeftMargin, SngTopMargin As Single

        '   Inicia Variáveis
        Dim YLinhaInicial As Single = 0
        IntCtdLinhas = 0
        SngLeftMargin = e.MarginBounds.Left
        SngTopMargin = e.MarginBounds.Top
        StrTexto = Nothing
        FontePadrao = txtrel.Font
        Dim PBrush As New SolidBrush(Color.Black)

        '   Quantas linhas temos pra imprimir na página?
        SngTotalLinhas = e.MarginBounds.Height / FontePadrao.GetHeight(e.Graphics)

        '   Ler a primeira linha
        StrTexto = leitor.ReadLine

        '   Loop enquanto tiver linhas pra imprimir
        While (IntCtdLinhas < SngTotalLinhas)

            '   Calcular em que ponto devemos imprimir a linha
            YLinhaInicial = SngTopMargin + (IntCtdLinhas * FontePadrao.GetHeight(e.Graphics))

            '   Desenhar a linha
            e.Graphics.DrawString(StrTexto, FontePadrao, PBrush, SngLeftMargin, YLinhaInicial, New StringFormat)

            '   Próxima linha
            IntCtdLinhas = IntCtdLinhas + 1

            '   Proximo texto, só se couber nesta página; senão a próxima página o lê
            If IntCtdLinhas < SngTotalLinhas Then StrTexto = leitor.ReadLine

        End While

        '   Checar se tem mais termos para imprimir, se tiver imprimir na próxima página
        If leitor.Peek() <> -1 Then
            ' While this is True the PrintPage event is raised again for the next page, reading on
            ' from the same reader.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

        '   Liberar o Pincel
        PBrush.Dispose()


    End Sub

    ' Each print job, from the toolbar, the preview or the preview's own print button, reads the
    ' report from its start.
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        leitor = New StringReader(txtrel.Text)
    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        ' Atribuir ao objeto PrintDoc do Toolbox a manipulação do método
        ' de impressão PrintPage da classe PrintDocument
        PrintDialog1.Document = PrintDocument1

        '   Caixa de Dialogo
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            ' Imprimir o relatorio
            PrintDocument1.Print()
        End If
    End Sub


    Private Sub PrintPreviewToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripButton.Click
        Try
            Dim controlador = PrintDocument1.PrintController
            With New PrintPreviewDialog
                .Document = PrintDocument1
                .Text = "Visualizando a impressão: " & Pai.Nome_proj
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1.0
                .FormBorderStyle = FormBorderStyle.Fixed3D
                .ShowDialog()
            End With
            ' Mono's preview leaves its own controller on the document, and Print would draw into it.
            PrintDocument1.PrintController = controlador
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Erro na visualização da impressão")
        End Try
    End Sub

    Private Sub tamfonte_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tamfonte.ValueChanged
        If txtrel.SelectedText.Length > 0 Then
            Dim Familia As String = txtrel.Font.Name
            txtrel.SelectionFont = New Font(Familia, tamfonte.Value)
        Else
            Dim Familia As String = txtrel.Font.Name
            ' With no selection, the spinner is put back to the current font size, so the whole
            ' box keeps its size. This assignment raises ValueChanged again, and that second call
            ' finds the sizes equal.
            tamfonte.Value = CDec(txtrel.Font.Size)
            txtrel.Font = New Font(Familia, tamfonte.Value)
        End If
    End Sub

    Private Sub txtrel_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtrel.SelectionChanged
        If txtrel.SelectionFont IsNot Nothing Then
            ' SelectionFont is Nothing when the selection mixes fonts, and the spinner then keeps
            ' its last value. The value must lie between the spinner's Minimum of 1 and its
            ' Maximum, or the assignment throws.
            tamfonte.Value = CDec(txtrel.SelectionFont.Size)
        End If
    End Sub

End Class
