' Jobs 1 to 4 and 19: the start, project data, section, problem type and results screens.
Public Class NavegacaoTests

    ''' <summary>
    ''' Checks the start-up state Pai_Load builds: Inicio shown as an MDI child of the default Pai
    ''' instance, then Button1 moving on to Form1 under the same parent.
    ''' </summary>
    <Fact>
    Public Sub Inicio_abre_dentro_de_Pai_e_Continuar_abre_os_dados_do_projeto()
        Using p As New Programa()
            p.Faca(Sub()
                       ' Programa takes p.Pai from Forms.Pai on the program's own thread, so their
                       ' being one object shows each Faca step reaches the default instances that
                       ' thread owns.
                       Assert.Same(p.Pai, Forms.Pai)
                       Assert.True(Forms.Pai.IsMdiContainer)
                       Assert.Equal("Canais 3", Forms.Pai.Text)
                       ' Set by Pai_Load; Programa's constructor waits for the first
                       ' Application.Idle, so the load has already run when this step executes.
                       Assert.Same(Forms.Pai, Forms.Inicio.MdiParent)
                       Assert.True(Forms.Inicio.Visible)
                       Forms.Inicio.Button1.PerformClick()
                       Assert.False(Forms.Inicio.Visible)
                       Assert.Same(Forms.Pai, Forms.Form1.MdiParent)
                       Assert.True(Forms.Form1.Visible)
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' The project name goes into Pai's caption after "Canais 3: ", and the description and the
    ''' date combo's text into Pai's shared fields.
    ''' </summary>
    <Fact>
    Public Sub Dados_do_projeto_dao_o_titulo_e_Voltar_retorna_ao_Inicio()
        Using p As New Programa()
            p.Faca(Sub()
                       Forms.Inicio.Button1.PerformClick()
                       Forms.Form1.txtnome.Text = "Canal Norte"
                       Forms.Form1.txtdescr.Text = "Adutora"
                       Forms.Form1.CmdProx1.PerformClick()
                       Assert.Equal("Canais 3: Canal Norte", Forms.Pai.Text)
                       Assert.Equal("Adutora", Forms.Pai.descr_proj)
                       ' Compared with whatever the combo shows, so the test does not depend on
                       ' the combo's default value.
                       Assert.Equal(Forms.Form1.cbbdata.Text, Forms.Pai.dia)
                       Assert.True(Forms.geom.Visible)
                       Assert.False(Forms.Form1.Visible)
                       ' Voltar goes back one screen at a time: geom to Form1, then Form1 to
                       ' Inicio.
                       Forms.geom.cmdvoltar2.PerformClick()
                       Forms.Form1.cmdvoltar4.PerformClick()
                       Assert.True(Forms.Inicio.Visible)
                       Assert.False(Forms.Form1.Visible)
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' For a trapezoid, geom stores txtrug1 in RugT and txtrug2 in RugF before showing problema; a
    ''' circle's single value goes to Rug instead.
    ''' </summary>
    <Fact>
    Public Sub Secao_guarda_a_rugosidade_em_Pai_e_abre_o_problema()
        Using p As New Programa()
            p.Ate_problema(Function(g) g.RBtrap, "0.020", "0.015")
            p.Faca(Sub()
                       Assert.False(Forms.geom.RBparab.Enabled)
                       Assert.Equal("trap", Forms.problema.secao)
                       ' Exact Double equality holds because "0.020" parses to the same value as
                       ' the literal 0.02 under the invariant culture Programa sets on both
                       ' threads.
                       Assert.Equal(0.02, Forms.Pai.RugT)
                       Assert.Equal(0.015, Forms.Pai.RugF)
                       Assert.True(Forms.problema.Visible)
                       Assert.False(Forms.geom.Visible)
                       ' Circular: one wall roughness, stored in Rug.
                       Forms.problema.cmdvoltar3.PerformClick()
                       Forms.geom.RBcirc.PerformClick()
                       ' The second field is hidden for a circle, so only txtrug1 is typed.
                       Assert.False(Forms.geom.txtrug2.Visible)
                       Forms.geom.txtrug1.Text = "0.013"
                       Forms.geom.CmdProx2.PerformClick()
                       Assert.Equal("circ", Forms.problema.secao)
                       Assert.Equal(0.013, Forms.Pai.Rug)
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' An empty second roughness for a rectangle raises geom's error box; Modal reads its caption
    ''' and text from a timer while the click is still inside the modal loop, then closes it.
    ''' </summary>
    <Fact>
    Public Sub Rugosidade_vazia_mostra_o_erro_e_fica_na_secao()
        Using p As New Programa()
            p.Faca(Sub()
                       Forms.Inicio.Button1.PerformClick()
                       Forms.Form1.CmdProx1.PerformClick()
                       Forms.geom.RBret.PerformClick()
                       Forms.geom.txtrug1.Text = "0.015"
                       Forms.geom.txtrug2.Text = ""
                   End Sub)
            ' Modal joins the caption "Erro" and the message "Erro: Campo vazio ou invalido" with
            ' ": ", which is why "Erro" appears twice.
            Assert.Equal("Erro: Erro: Campo vazio ou invalido", p.Modal(Sub() Forms.geom.CmdProx2.PerformClick()))
            p.Faca(Sub()
                       ' The failed check leaves geom up and problema hidden, so the user can
                       ' correct the field.
                       Assert.True(Forms.geom.Visible)
                       Assert.False(Forms.problema.Visible)
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Walks problema's CmdProx3 through several section and type pairs, each opening the screen
    ''' its Select Case maps to, with that screen's cmdvoltar4 returning to problema.
    ''' </summary>
    <Fact>
    Public Sub Problema_abre_a_tela_do_problema_e_da_secao()
        Using p As New Programa()
            p.Ate_problema(Function(g) g.RBtrap, "0.015", "0.020")
            p.Faca(Sub()
                       With Forms.problema
                           ' Clicking checks the button, which CmdProx3_Click turns into tipo
                           ' "dim" and pairs with secao "trap".
                           .RBdimens.PerformClick()
                           .CmdProx3.PerformClick()
                           Assert.Equal("dim", .tipo)
                           Assert.True(Forms.dim_trap.Visible)
                           ' CmdProx3_Click sets the MDI parent before showing the screen, so it
                           ' opens inside Pai.
                           Assert.Same(Forms.Pai, Forms.dim_trap.MdiParent)
                           Forms.dim_trap.cmdvoltar4.PerformClick()
                           Assert.True(.Visible)
                           .RBverif.PerformClick()
                           .CmdProx3.PerformClick()
                           Assert.True(Forms.verif_trap.Visible)
                           Forms.verif_trap.cmdvoltar4.PerformClick()
                           ' No dimensioning screen for the mixed trapezoidal/rectangular section.
                           .cmdvoltar3.PerformClick()
                           Assert.True(Forms.geom.Visible)
                           Forms.geom.RBtrap_ret.PerformClick()
                           Forms.geom.CmdProx2.PerformClick()
                           ' Disabled, so a click cannot set tipo to "dim", whose pair with
                           ' "trap-ret" falls to Case Else and would leave problema up.
                           Assert.False(.RBdimens.Enabled)
                           ' Even if RBverif stayed checked from the earlier step, the det test
                           ' runs last in CmdProx3_Click and wins.
                           .RBdet.PerformClick()
                           .CmdProx3.PerformClick()
                           Assert.True(Forms.det_mista.Visible)
                       End With
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Results show the project name typed in Ate_problema; cmdvoltar5 hides them and reshows the
    ''' input screen, and CmdProx5 ends the program.
    ''' </summary>
    <Fact>
    Public Sub Resultados_mostram_o_projeto_Voltar_reabre_a_tela_e_SAIR_fecha()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBret, "0.015", "0.015", Function(pr) pr.RBverif)
            p.Faca(Sub()
                       With Forms.verif_ret
                           .txtlargurafundo.Text = "2"
                           .txtdeclfundo.Text = "0.001"
                           .txty.Text = "1"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            p.Faca(Sub()
                       Assert.Equal("Canal Teste", Forms.resultados_dim.txtnomepro.Text)
                       Forms.resultados_dim.cmdvoltar5.PerformClick()
                       Assert.False(Forms.resultados_dim.Visible)
                       Assert.True(Forms.verif_ret.Visible)
                       ' Running the same inputs again brings the results screen back, so CmdProx5
                       ' is clicked on a visible form.
                       Forms.verif_ret.CmdProx4.PerformClick()
                       Forms.resultados_dim.CmdProx5.PerformClick()
                   End Sub)
            ' Terminou waits up to five seconds for the program's thread, which ends only once
            ' Application.Run has returned.
            Assert.True(p.Terminou)
            ' Pai being disposed shows the main form was closed, not just hidden.
            Assert.True(p.Pai.IsDisposed)
        End Using
    End Sub

    ''' <summary>
    ''' A circular section leaves the tenth result row hidden; the next section's results must show
    ''' it again, because the same default resultados_dim is reused between runs.
    ''' </summary>
    <Fact>
    Public Sub Linhas_escondidas_por_uma_secao_circular_voltam_na_seguinte()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBcirc, "0.013", "", Function(pr) pr.RBverif)
            p.Faca(Sub()
                       With Forms.verif_circ
                           .txtD.Text = "1" : .txtdeclifundo.Text = "0.001" : .txtm.Text = "0.5"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            p.Faca(Sub()
                       ' The circular section fills only nine rows, which is why the circular
                       ' calculation tests compare just the first nine values.
                       Assert.False(Forms.resultados_dim.Label10.Visible)
                       Forms.resultados_dim.cmdvoltar5.PerformClick()
                       Forms.verif_circ.cmdvoltar4.PerformClick()
                       Forms.problema.cmdvoltar3.PerformClick()
                       ' Going back through every screen to geom keeps the same form instances, so
                       ' anything resultados_dim hid stays hidden unless its code shows it again.
                       Forms.geom.RBret.PerformClick()
                       Forms.geom.txtrug1.Text = "0.015"
                       Forms.geom.txtrug2.Text = "0.015"
                       Forms.geom.CmdProx2.PerformClick()
                       Forms.problema.CmdProx3.PerformClick()
                       With Forms.verif_ret
                           .txtlargurafundo.Text = "2" : .txtdeclfundo.Text = "0.001" : .txty.Text = "1"
                           .CmdProx4.PerformClick()
                       End With
                       ' The rectangle fills all ten rows.
                       Assert.True(Forms.resultados_dim.Label10.Visible)
                       ' Both the label and its box are checked, since each row has the two.
                       Assert.True(Forms.resultados_dim.TextBox10.Visible)
                   End Sub)
        End Using
    End Sub
End Class
