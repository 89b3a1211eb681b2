' Jobs 5 to 18: each input screen, reached through geom and problema, typed into and run; the
' values are read from resultados_dim. Expected values are Manning's Q = A·R^(2/3)·√I / n,
' with the composite roughness n = √(Σ Pi·ni² / P) of the wetted parts, solved by hand.
Public Class CalculoTests

    <Fact>
    Public Sub Dimensionamento_retangular()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBret, "0.015", "0.015", Function(pr) pr.RBdimens)
            p.Faca(Sub()
                       With Forms.dim_ret
                           .txtvazao.Text = "2" : .txtdeclfundo.Text = "0.001" : .txtm.Text = "2"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' b = 2y, A = 2y², R = y/2: 2 = 2y²·(y/2)^(2/3)·√0.001/0.015 → y = 0.899, b = 1.80,
            ' A = 1.62, V = 2/A = 1.24, Fr = V/√(9.81·A/T) = 0.42.
            Assert.Equal({"0.015", "0.00", "0.90", "1.80", "1.62", "1.80", "1.24", "2.00", "0.42", "0.00100"}, p.Resultados())
        End Using
    End Sub

    <Fact>
    Public Sub Dimensionamento_retangular_depois_de_um_trapezoidal()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBtrap, "0.015", "0.015", Function(pr) pr.RBdimens)
            p.Faca(Sub()
                       With Forms.dim_trap
                           .txtvazao.Text = "2" : .txtdeclfundo.Text = "0.001" : .txtm.Text = "2" : .txtZ.Text = "1"
                           .CmdProx4.PerformClick()
                       End With
                       Forms.resultados_dim.cmdvoltar5.PerformClick()
                       Forms.dim_trap.cmdvoltar4.PerformClick()
                       Forms.problema.cmdvoltar3.PerformClick()
                       Forms.geom.RBret.PerformClick()
                       Forms.geom.CmdProx2.PerformClick()
                       Forms.problema.CmdProx3.PerformClick()
                       With Forms.dim_ret
                           .txtvazao.Text = "2" : .txtdeclfundo.Text = "0.001" : .txtm.Text = "2"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' The trapezoid's side slope stays in Pai; the rectangle is still the one of
            ' Dimensionamento_retangular, with Z = 0.
            Assert.Equal({"0.015", "0.00", "0.90", "1.80", "1.62", "1.80", "1.24", "2.00", "0.42", "0.00100"}, p.Resultados())
        End Using
    End Sub

    <Fact>
    Public Sub Dimensionamento_trapezoidal()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBtrap, "0.020", "0.015", Function(pr) pr.RBdimens)
            p.Faca(Sub()
                       With Forms.dim_trap
                           .txtvazao.Text = "2" : .txtdeclfundo.Text = "0.001" : .txtm.Text = "2" : .txtZ.Text = "1"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' b = 2y, Z = 1: n = √((2·0.015² + 2√2·0.020²)/(2 + 2√2)) = 0.0181; A = 3y², P = (2 + 2√2)y;
            ' 2 = A·R^(2/3)·√0.001/n → y = 0.785, b = 1.57, A = 1.85, T = 3.14, V = 1.08, Fr = 0.45.
            Assert.Equal({"0.018", "1.00", "0.78", "1.57", "1.85", "3.14", "1.08", "2.00", "0.45", "0.00100"}, p.Resultados())
        End Using
    End Sub

    <Fact>
    Public Sub Dimensionamento_circular()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBcirc, "0.013", "", Function(pr) pr.RBdimens)
            p.Faca(Sub()
                       With Forms.dim_circ
                           .txtvazao.Text = "0.5" : .txtdeclifundo.Text = "0.001" : .txtm.Text = "0.5"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' Half full (y/D = 0.5): A = πD²/8, R = D/4; 0.5 = A·R^(2/3)·√0.001/0.013 → D = 1.109,
            ' y = 0.555, top width = D, A = 0.48, V = 1.03, Fr = V/√(9.81·A/D) = 0.50.
            Assert.Equal({"0.013", "0.555", "1.109", "1.109", "0.48", "1.03", "0.50", "0.50", "0.00100"}, p.Resultados().Take(9))
        End Using
    End Sub

    <Fact>
    Public Sub Dimensionamento_circular_mista()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBcirc_incli, "0.015", "0.015", Function(pr) pr.RBdimens)
            p.Faca(Sub()
                       With Forms.dim_circmista
                           .txtvazao.Text = "2" : .txtdeclfundo.Text = "0.001" : .txtm.Text = "2" : .txtZ.Text = "1"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' Arc of radius R up to the tangent at φ = π/2 − atan(1) = π/4, then sides at 1:1 to
            ' y = 2R: A = R²(2φ − sin2φ)/2 + (2R·sinφ + T)/2·(y − R(1 − cosφ)), P = 2Rφ + 2(y − R(1 − cosφ))√2;
            ' 2 = A·R_h^(2/3)·√0.001/0.015 → R = 0.53, y = 1.06, A = 1.58, T = 2.56, V = 1.27, Fr = 0.51.
            Assert.Equal({"0.015", "1.00", "1.06", "0.53", "1.58", "2.56", "1.27", "2.00", "0.51", "0.00100"}, p.Resultados())
        End Using
    End Sub

    <Fact>
    Public Sub Vazao_retangular()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBret, "0.015", "0.015", Function(pr) pr.RBverif)
            p.Faca(Sub()
                       With Forms.verif_ret
                           .txtlargurafundo.Text = "2" : .txtdeclfundo.Text = "0.001" : .txty.Text = "1"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' A = 2, P = 4, R = 0.5: Q = 2·0.5^(2/3)·√0.001/0.015 = 2.66, V = 1.33, Fr = 1.33/√9.81 = 0.42.
            Assert.Equal({"0.015", "0.00", "1.00", "2.00", "2.00", "2.00", "1.33", "2.66", "0.42", "0.00100"}, p.Resultados())
        End Using
    End Sub

    <Fact>
    Public Sub Vazao_trapezoidal()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBtrap, "0.020", "0.015", Function(pr) pr.RBverif)
            p.Faca(Sub()
                       With Forms.verif_trap
                           .txtlargurafundo.Text = "2" : .txtdeclfundo.Text = "0.001" : .txty.Text = "1" : .txtZ.Text = "1.5"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' A = (2 + 1.5)·1 = 3.5, sides 2·√3.25 = 3.61, P = 5.61, n = √((2·0.015² + 3.61·0.020²)/5.61)
            ' = 0.0184: Q = 3.5·(3.5/5.61)^(2/3)·√0.001/n = 4.40, T = 5, V = 1.26, Fr = 1.26/√(9.81·0.7) = 0.48.
            Assert.Equal({"0.018", "1.50", "1.00", "2.00", "3.50", "5.00", "1.26", "4.40", "0.48", "0.00100"}, p.Resultados())
        End Using
    End Sub

    <Fact>
    Public Sub Vazao_circular()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBcirc, "0.013", "", Function(pr) pr.RBverif)
            p.Faca(Sub()
                       With Forms.verif_circ
                           .txtD.Text = "1" : .txtdeclifundo.Text = "0.001" : .txtm.Text = "0.5"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' Half full: A = π/8 = 0.3927, R = 0.25; Q = 0.3927·0.25^(2/3)·√0.001/0.013 = 0.379,
            ' V = 0.97, Fr = 0.97/√(9.81·0.3927) = 0.49.
            Assert.Equal({"0.013", "0.50", "1.00", "1.00", "0.39", "0.97", "0.379", "0.49", "0.00100"}, p.Resultados().Take(9))
        End Using
    End Sub

    <Fact>
    Public Sub Vazao_mista_trapezoidal_retangular()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBtrap_ret, "", "", Function(pr) pr.RBverif)
            p.Faca(Sub()
                       With Forms.verif_mista
                           .txtdecliv.Text = "0.001"
                           .txtlargPR.Text = "3" : .txtalturaPR.Text = "1.5" : .txtZPR.Text = "1" : .txtrugPR.Text = "0.02"
                           .txtlargESQ.Text = "5" : .txtalturaESQ.Text = "0.5" : .txtzESQ.Text = "2" : .txtrugESQ.Text = "0.035"
                           .txtlargDIR.Text = "5" : .txtzDIR.Text = "2" : .txtrugDIR.Text = "0.035"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' Main bed: A0 = (3 + 1.5)·1.5 + 6·0.5 = 9.75, P0 = 3 + 3√2 = 7.24, Q0 = 18.80.
            ' Each side bed: A = (5 + 0.5)·0.5 = 2.75, P = 5 + 0.5√5 = 6.12, Q = 1.46.
            ' Q = 21.71, A = 15.25, P = 19.48, T = (3 + 2·1.5) + 2·(5 + 2·0.5) = 18,
            ' n = √((7.24·0.02² + 2·6.12·0.035²)/19.48) = 0.03030, V = Q/A = 1.42.
            Dim r = p.Resultados()
            Assert.Equal({"0.03030", "2.00", "15.25", "18.00", "1.42", "21.71", "0.00100", "19.48"}, r.Take(8))
            p.Faca(Sub() Assert.False(Forms.resultados_dim.Label9.Visible))
            ' No right bed: the main bank goes on 0.5 up on that side, T = 6 + 0.5 + 6 = 12.5;
            ' A0 = 9.75 + 0.5²/2, A = 12.625, Q = 19.50, V = 1.54.
            p.Faca(Sub()
                       Forms.resultados_dim.cmdvoltar5.PerformClick()
                       Forms.verif_mista.txtlargDIR.Text = "0" : Forms.verif_mista.txtzDIR.Text = "0"
                       Forms.verif_mista.CmdProx4.PerformClick()
                   End Sub)
            Assert.Equal({"12.50", "1.54", "19.50"}, p.Resultados().Skip(3).Take(3))
        End Using
    End Sub

    <Fact>
    Public Sub Vazao_circular_mista()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBcirc_incli, "0.015", "0.015", Function(pr) pr.RBverif)
            p.Faca(Sub()
                       With Forms.verif_circmista
                           .txtraio.Text = "1" : .txtdeclfundo.Text = "0.001" : .txtaltura.Text = "2" : .txtZ.Text = "2"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' Equal roughness gives n = 0.015 whatever the weights. φ = π/2 − atan(2) = 0.4636:
            ' arc 2φ = 0.927, tangent at height 1 − cosφ = 0.106, sides 2·(2 − 0.106)·√5 = 8.47;
            ' A = (2φ − sin2φ)/2 + (0.894 + 8.47)/2·1.894 = 8.94, P = 9.40, T = 8.47;
            ' Q = 8.94·(8.94/9.40)^(2/3)·√0.001/0.015 = 18.21, V = 2.04, Fr = 2.04/√(9.81·8.94/8.47) = 0.63.
            Assert.Equal({"0.015", "2.00", "2.00", "1.00", "8.94", "8.47", "2.04", "18.21", "0.63", "0.00100"}, p.Resultados())
            ' The inputs the report lists, a line each.
            p.Faca(Sub() Assert.StartsWith("Declividade de fundo (m/m) = 0.001" & vbCrLf & "Raio do fundo (m)=1" & vbCrLf, Forms.resultados_dim.rel))
        End Using
    End Sub

    <Fact>
    Public Sub Lamina_retangular_nos_dois_modos()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBret, "0.020", "0.015", Function(pr) pr.RBdet)
            p.Faca(Sub()
                       With Forms.det_ret
                           .txtvazao.Text = "2" : .txtdeclfundo.Text = "0.001" : .txtentrada.Text = "2"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' Width 2 given: n = √((2·0.015² + 2y·0.020²)/(2 + 2y)); 2 = 2y·(2y/(2 + 2y))^(2/3)·√0.001/n
            ' → y = 0.910, n = 0.0176, A = 1.82, V = 1.10, Fr = 1.10/√(9.81·0.91) = 0.37.
            Assert.Equal({"0.018", "0.00", "0.91", "2.00", "1.82", "2.00", "1.10", "2.00", "0.37", "0.00100"}, p.Resultados())
            ' The circular sections' wall roughness in Pai is left alone.
            p.Faca(Sub() Assert.Equal(0.0, Forms.Pai.Rug))
            p.Faca(Sub()
                       Forms.resultados_dim.cmdvoltar5.PerformClick()
                       With Forms.det_ret
                           .chkfundo.PerformClick()
                           .txtentrada.Text = "0.5"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' Depth 0.5 given: 2 = 0.5b·(0.5b/(b + 1))^(2/3)·√0.001/n with n = √((b·0.015² + 0.020²)/(b + 1))
            ' → b = 3.79, n = 0.0162, A = 1.90, V = 1.05, Fr = 1.05/√(9.81·0.5) = 0.48.
            Assert.Equal({"0.016", "0.00", "0.50", "3.79", "1.90", "3.79", "1.05", "2.00", "0.48", "0.00100"}, p.Resultados())
        End Using
    End Sub

    <Fact>
    Public Sub Lamina_trapezoidal_nos_dois_modos()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBtrap, "0.020", "0.015", Function(pr) pr.RBdet)
            p.Faca(Sub()
                       With Forms.det_trap
                           .txtvazao.Text = "2" : .txtdeclfundo.Text = "0.001" : .txtZ.Text = "1" : .txtentrada.Text = "2"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' Width 2 given, Z = 1: A = (2 + y)y, P = 2 + 2√2·y, n = √((2·0.015² + 2√2·y·0.020²)/P);
            ' 2 = A·(A/P)^(2/3)·√0.001/n → y = 0.69, n = 0.0176, A = 1.85, T = 3.38, V = 1.08, Fr = 0.47.
            Assert.Equal({"0.018", "1.00", "0.69", "2.00", "1.85", "3.38", "1.08", "2.00", "0.47", "0.00100"}, p.Resultados())
            p.Faca(Sub()
                       Forms.resultados_dim.cmdvoltar5.PerformClick()
                       With Forms.det_trap
                           .chkfundo.PerformClick()
                           .txtentrada.Text = "1"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' Depth 1 given: A = b + 1, P = b + 2√2 → b = 0.88, n = 0.0189, A = 1.88, T = 2.88, V = 1.06,
            ' Fr = 1.06/√(9.81·1.88/2.88) = 0.42.
            Assert.Equal({"0.019", "1.00", "1.00", "0.88", "1.88", "2.88", "1.06", "2.00", "0.42", "0.00100"}, p.Resultados())
        End Using
    End Sub

    <Fact>
    Public Sub Lamina_circular_e_escoamento_sob_pressao()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBcirc, "0.013", "", Function(pr) pr.RBdet)
            p.Faca(Sub()
                       With Forms.det_circ
                           .txtvazao.Text = "0.3" : .txtdeclifundo.Text = "0.001" : .txtdiam.Text = "1"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' D = 1: 0.3 = A·(A/P)^(2/3)·√0.001/0.013 with A = (θ − sinθ)/8, P = θ/2 → θ = 2.89,
            ' y = (1 − cos(θ/2))/2 = 0.437, top width sin(θ/2) = 0.992, A = 0.33, V = 0.91, Fr = 0.50.
            Assert.Equal({"0.013", "0.437", "1.00", "0.992", "0.33", "0.91", "0.30", "0.50", "0.00100"}, p.Resultados().Take(9))
            ' The pipe carries at most 0.82 m³/s with a free surface, so 2 m³/s flows under pressure.
            p.Faca(Sub()
                       Forms.resultados_dim.cmdvoltar5.PerformClick()
                       Forms.det_circ.txtvazao.Text = "2"
                   End Sub)
            Assert.Equal("ERRO!: ESCOAMENTO SOB PRESSÃO !!! - VERIFIQUE  OS DADOS !", p.Modal(Sub() Forms.det_circ.CmdProx4.PerformClick()))
            p.Faca(Sub() Assert.True(Forms.det_circ.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub Lamina_mista_e_vazao_somente_no_leito_principal()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBtrap_ret, "", "", Function(pr) pr.RBdet)
            p.Faca(Sub()
                       With Forms.det_mista
                           .txtvazao.Text = "40" : .txtdecliv.Text = "0.001"
                           .txtlargPR.Text = "3" : .txtalturaPR.Text = "1.5" : .txtZPR.Text = "1" : .txtrugPR.Text = "0.02"
                           .txtlargESQ.Text = "5" : .txtzESQ.Text = "2" : .txtrugESQ.Text = "0.035"
                           .txtlargDIR.Text = "5" : .txtzDIR.Text = "2" : .txtrugDIR.Text = "0.035"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' The beds of Vazao_mista_trapezoidal_retangular carry 40 m³/s with 1.026 m over the banks:
            ' y = 2.53, A = 25.27, T = (3 + 2·1.5) + 2·(5 + 2·1.026) = 20.10, P = 21.83, n = 0.031,
            ' V = Q/A = 1.58.
            Assert.Equal({"0.031", "2.53", "25.27", "20.10", "1.58", "40.00", "0.00100", "21.83"}, p.Resultados().Take(8))
            ' Bank-full, the main bed alone carries A0 = 6.75, P0 = 7.24: Q = 10.18 m³/s.
            p.Faca(Sub()
                       Forms.resultados_dim.cmdvoltar5.PerformClick()
                       Forms.det_mista.txtvazao.Text = "5"
                   End Sub)
            Dim aviso = p.Modal(Sub() Forms.det_mista.CmdProx4.PerformClick())
            Assert.StartsWith("Vazão somente no leito principal: O escoamento se processa somente no leito principal que tem vazão limite: 10.18", aviso)
            p.Faca(Sub() Assert.True(Forms.det_mista.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub Lamina_circular_mista()
        Using p As New Programa()
            p.Ate_tela(Function(g) g.RBcirc_incli, "0.015", "0.015", Function(pr) pr.RBdet)
            p.Faca(Sub()
                       With Forms.det_circmista
                           .txtraio.Text = "1" : .txtdeclfundo.Text = "0.001" : .txtvazao.Text = "8" : .txtZ.Text = "2"
                           .CmdProx4.PerformClick()
                       End With
                   End Sub)
            ' The section of Vazao_circular_mista (R = 1, Z = 2, n = 0.015) carries 8 m³/s at y = 1.44:
            ' A = 4.82, T = 6.23, V = 1.66, Fr = 1.66/√(9.8·4.82/6.23) = 0.60.
            Assert.Equal({"0.015", "2.00", "1.44", "1.00", "4.82", "6.23", "1.66", "8.00", "0.60", "0.00100"}, p.Resultados())
        End Using
    End Sub

    <Fact>
    Public Sub Campo_vazio_mostra_o_erro_e_fica_na_tela()
        ' Input screens with their fields empty; det_ret and det_trap with all but the width or
        ' the depth typed ("chkfundo" picks the depth).
        Dim telas = {
            ("RBcirc_incli", "RBdimens", "dim_circmista", ""), ("RBret", "RBverif", "verif_ret", ""),
            ("RBtrap", "RBverif", "verif_trap", ""), ("RBtrap_ret", "RBverif", "verif_mista", ""),
            ("RBcirc_incli", "RBverif", "verif_circmista", ""), ("RBcirc", "RBdet", "det_circ", ""),
            ("RBcirc_incli", "RBdet", "det_circmista", ""),
            ("RBret", "RBdet", "det_ret", "txtvazao=2 txtdeclfundo=0.001"),
            ("RBret", "RBdet", "det_ret", "chkfundo"),
            ("RBtrap", "RBdet", "det_trap", "txtvazao=2 txtdeclfundo=0.001 txtZ=1")}
        Using p As New Programa()
            p.Ate_problema(Function(g) g.RBret, "0.015", "0.015")
            p.Faca(Sub() Forms.problema.cmdvoltar3.PerformClick())
            For Each t In telas
                Dim tela = p.Tela(t.Item1, t.Item2)
                p.Faca(Sub()
                           For Each campo In t.Item4.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                               Dim c = tela.Controls.Find(campo.Split("="c)(0), True)(0)
                               If TypeOf c Is RadioButton Then CType(c, RadioButton).PerformClick() Else c.Text = campo.Split("="c)(1)
                           Next
                       End Sub)
                Assert.Equal(t.Item3, tela.Name)
                Assert.Equal("Erro: Erro: Campo vazio ou invalido", p.Modal(Sub() CType(tela.Controls.Find("CmdProx4", True)(0), Button).PerformClick()))
                p.Faca(Sub()
                           Assert.True(tela.Visible, tela.Name)
                           Assert.False(Forms.resultados_dim.Visible, tela.Name)
                           CType(tela.Controls.Find("cmdvoltar4", True)(0), Button).PerformClick()
                           Forms.problema.cmdvoltar3.PerformClick()
                       End Sub)
            Next
        End Using
    End Sub
End Class
