' Every input screen's FKeyPress: Enter moves on like Tab, and a typed comma becomes the
' culture's decimal separator (a dot here). The keys go through the window system, as a user's.
Public Class TeclasTests

    ' Types into the box that has the focus, a key at a time, letting the program handle each.
    Private Shared Sub Digita(p As Programa, teclas As String)
        For Each tecla In teclas
            p.Faca(Sub() SendKeys.Send(If(tecla = vbCr, "{ENTER}", CStr(tecla))))
            Thread.Sleep(100)
        Next
        p.Faca(Sub() System.Windows.Forms.Application.DoEvents())
    End Sub

    ' Types "2,5" and Enter into a box of the screen.
    Private Shared Sub Confere(p As Programa, tela As Func(Of Form), caixa As String)
        Dim box As TextBox = Nothing
        p.Faca(Sub()
                   box = tela().Controls.Find(caixa, True)(0)
                   box.Focus()
               End Sub)
        Digita(p, "2,5" & vbCr)
        p.Faca(Sub()
                   Assert.Equal(tela().Name & " 2.5", tela().Name & " " & box.Text)
                   Assert.NotSame(box, tela().ActiveControl)
               End Sub)
    End Sub

    <Fact>
    Public Sub Enter_passa_ao_campo_seguinte_e_a_virgula_vira_o_separador_em_cada_tela()
        Dim telas = {
            ("RBret", "RBdimens", "dim_ret", "txtvazao"), ("RBtrap", "RBdimens", "dim_trap", "txtvazao"),
            ("RBcirc", "RBdimens", "dim_circ", "txtvazao"), ("RBcirc_incli", "RBdimens", "dim_circmista", "txtvazao"),
            ("RBret", "RBverif", "verif_ret", "txtlargurafundo"), ("RBtrap", "RBverif", "verif_trap", "txtlargurafundo"),
            ("RBcirc", "RBverif", "verif_circ", "txtD"), ("RBtrap_ret", "RBverif", "verif_mista", "txtdecliv"),
            ("RBcirc_incli", "RBverif", "verif_circmista", "txtraio"), ("RBret", "RBdet", "det_ret", "txtvazao"),
            ("RBtrap", "RBdet", "det_trap", "txtvazao"), ("RBcirc", "RBdet", "det_circ", "txtvazao"),
            ("RBtrap_ret", "RBdet", "det_mista", "txtvazao"), ("RBcirc_incli", "RBdet", "det_circmista", "txtraio")}
        Using p As New Programa()
            p.Ate_problema(Function(g) g.RBret, "0.015", "0.015")
            p.Faca(Sub() Forms.problema.cmdvoltar3.PerformClick())
            Confere(p, Function() Forms.geom, "txtrug1")
            For Each t In telas
                Dim tela = p.Tela(t.Item1, t.Item2)
                Assert.Equal(t.Item3, tela.Name)
                Confere(p, Function() tela, t.Item4)
                p.Faca(Sub()
                           CType(tela.Controls.Find("cmdvoltar4", True)(0), Button).PerformClick()
                           Forms.problema.cmdvoltar3.PerformClick()
                       End Sub)
            Next
        End Using
    End Sub
End Class
