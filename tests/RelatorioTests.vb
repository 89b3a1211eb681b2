' Jobs 20 and 21: the report composed from a results screen, saved, edited, printed and
' previewed. The printer is the CUPS PDF printer stand-in, which writes each job to ~/PDF.
Public Class RelatorioTests

    ' The discharge of the mixed trapezoidal/rectangular section, then Gerar Relatório.
    Private Shared Function Relatorio(descricao As String) As Programa
        ' Each report test starts its own Programa and returns it open, so the caller disposes it
        ' with Using.
        Dim p As New Programa()
        ' The description passed in is what later appears under DESCRIÇÃO in the composed report.
        p.Ate_problema(Function(g) g.RBtrap_ret, "", "", descricao)
        p.Faca(Sub()
                   ' Choosing verification before CmdProx3 leads to verif_mista, the screen whose
                   ' boxes are filled below.
                   Forms.problema.RBverif.PerformClick()
                   Forms.problema.CmdProx3.PerformClick()
                   With Forms.verif_mista
                       ' These inputs give the discharge of 21.71 m³/s and wetted perimeter of
                       ' 19.48 m that the first test expects. The right side takes no height box.
                       .txtdecliv.Text = "0.001"
                       .txtlargPR.Text = "3" : .txtalturaPR.Text = "1.5" : .txtZPR.Text = "1" : .txtrugPR.Text = "0.02"
                       .txtlargESQ.Text = "5" : .txtalturaESQ.Text = "0.5" : .txtzESQ.Text = "2" : .txtrugESQ.Text = "0.035"
                       .txtlargDIR.Text = "5" : .txtzDIR.Text = "2" : .txtrugDIR.Text = "0.035"
                       .CmdProx4.PerformClick()
                   End With
               End Sub)
        ' Gerar Relatório on the results screen opens the report form, which the tests then read
        ' through Forms.relatorio.
        p.Faca(Sub() Forms.resultados_dim.cmdrelatorio.PerformClick())
        Return p
    End Function

    <Fact>
    Public Sub Gerar_relatorio_compoe_o_projeto_os_dados_e_os_resultados_visiveis()
        Using p = Relatorio("Canal de teste")
            p.Faca(Sub()
                       Dim texto = Forms.relatorio.txtrel.Text
                       ' The caption carries the project name "Canal Teste", not the description
                       ' given here.
                       Assert.Equal("Canais 3: Canal Teste => Relatorio", Forms.relatorio.Text)
                       Assert.StartsWith("RELATÓRIO", texto)
                       ' The line after the project name holds whatever the main form's cbbdata
                       ' shows, so the check reads that value instead of fixing one.
                       Assert.Contains("PROJETO: Canal Teste" & vbCrLf & Forms.Form1.cbbdata.Text, texto)
                       Assert.Contains("DESCRIÇÃO: " & vbCrLf & "Canal de teste", texto)
                       Assert.Contains("TIPO DE SEÇÃO: Trapezoidal Mista", texto)
                       Assert.Contains("PROBLEMA: VERIFICAÇÃO (Cálculo da Vazão)", texto)
                       Assert.Contains("Altura máxima de água (m)= 0.5", texto)
                       Assert.Contains("Vazão (m³/s)= 21.71", texto)
                       Assert.Contains("Perimetro molhado (m)= 19.48", texto)
                       ' Rows 9 and 10 are hidden for this section, so their labels stay out.
                       Assert.DoesNotContain("Rugosidade..............(n)=", texto)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Salvar_recortar_copiar_colar_e_tamanho_da_fonte()
        ' Deleting the fixed temp file first means a file left by an earlier run cannot satisfy
        ' the read-back check.
        Dim arquivo = Path.Combine(Path.GetTempPath(), "relatorio-canais3.txt")
        File.Delete(arquivo)
        Using p = Relatorio("Canal de teste")
            ' FileName is set before Save is clicked, so the dialog's own Save button writes to
            ' this path.
            p.Faca(Sub() Forms.relatorio.SaveFileDialog1.FileName = arquivo)
            p.Modal(Sub() Forms.relatorio.SaveToolStripButton.PerformClick(),
                    Sub(janela) Programa.Botao(janela, "Save").PerformClick())
            p.Faca(Sub()
                       With Forms.relatorio
                           Assert.Equal(.txtrel.Text, File.ReadAllText(arquivo))
                           ' Nine characters cover "RELATÓRIO". Copying them and pasting at
                           ' position 0 with nothing selected doubles the word.
                           .txtrel.Select(0, 9)
                           .CopyToolStripButton.PerformClick()
                           .txtrel.Select(0, 0)
                           .PasteToolStripButton.PerformClick()
                           Assert.StartsWith("RELATÓRIORELATÓRIO" & vbCrLf, .txtrel.Text)
                           .txtrel.Select(0, 9)
                           ' Cutting the first nine again restores the title, followed by a blank
                           ' line and PROJETO.
                           .CutToolStripButton.PerformClick()
                           Assert.StartsWith("RELATÓRIO" & vbCrLf & vbCrLf & "PROJETO", .txtrel.Text)
                           ' Changing tamfonte while part of the text is selected is checked
                           ' through SelectionFont, which reports the selection's font.
                           .txtrel.Select(2, 7)
                           .tamfonte.Value = 20
                           Assert.Equal(20.0F, .txtrel.SelectionFont.Size)
                       End With
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Imprime_e_visualiza_pagina_a_pagina()
        ' Only a PDF that was not in the folder before this test counts as this test's job.
        Dim pasta = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' With no folder yet, the empty array makes every later file count as new.
        Dim antes = If(Directory.Exists(pasta), Directory.GetFiles(pasta), {})
        ' Sixty description lines push the report onto a third page.
        Dim conteudo As String = Nothing
        Using p = Relatorio(String.Join(vbLf, Enumerable.Range(1, 60).Select(Function(k) "linha " & k)))
            Dim paginas = 0
            p.Faca(Sub()
                       ' Preview and print each raise PrintPage once per page, so the counter
                       ' reaches 3 after the preview and 6 after printing.
                       AddHandler Forms.relatorio.PrintDocument1.PrintPage, Sub() paginas += 1
                       ' The text is captured now so that the PDF's lines can be compared with it
                       ' after printing.
                       conteudo = Forms.relatorio.txtrel.Text
                       ' Mono's printer draws a hundredth of an inch as a point, and an A4 page ends at
                       ' 841 of them: a 4 in bottom margin keeps every line on the paper.
                       Forms.relatorio.PrintDocument1.DefaultPageSettings.Margins.Bottom = 400
                   End Sub)
            Assert.Equal("Visualizando a impressão: Canal Teste",
                         p.Modal(Sub() Forms.relatorio.PrintPreviewToolStripButton.PerformClick(),
                                 Sub(janela)
                                     ' DoEvents lets the preview render its pages, raising
                                     ' PrintPage, before the window is closed.
                                     System.Windows.Forms.Application.DoEvents()
                                     janela.Close()
                                 End Sub))
            Assert.Equal(3, paginas)
            p.Modal(Sub() Forms.relatorio.PrintToolStripButton.PerformClick(),
                    Sub(janela) Programa.Botao(janela, "OK").PerformClick())
            Assert.Equal(6, paginas)
        End Using
        Dim pdf As String = Nothing
        ' The job is written after the dialog closes, so the folder is polled up to 60 times at
        ' half-second steps, about 30 seconds in all.
        For espera = 1 To 60
            pdf = If(Directory.Exists(pasta), Directory.GetFiles(pasta).Except(antes).FirstOrDefault(), Nothing)
            Thread.Sleep(500)
            If pdf IsNot Nothing Then Exit For
        Next
        Assert.NotNull(pdf)
        ' The page count must match the three pages counted during the preview.
        Assert.Matches("Pages:\s+3\n", Executa("pdfinfo", pdf))
        ' Every line of the report, in its order, none lost at a page break.
        Dim linhas = Function(texto As String) texto.Split({vbLf(0), vbFormFeed(0)}).Select(Function(l) l.Trim()).Where(Function(l) l <> "")
        ' Both sides are split on LF and form feed, trimmed and stripped of blank lines, so
        ' spacing and page breaks don't matter but line order does.
        Assert.Equal(linhas(conteudo), linhas(Executa("pdftotext", pdf & " -")))
    End Sub

    Private Shared Function Executa(programa As String, argumentos As String) As String
        Dim info As New ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using processo = Process.Start(info)
            ' Output is read to the end before WaitForExit, so a child that fills the pipe cannot
            ' block the wait.
            Dim saida = processo.StandardOutput.ReadToEnd()
            processo.WaitForExit()
            Return saida
        End Using
    End Function
End Class
