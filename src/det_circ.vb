''' <summary>
''' Sizes partly filled flow in a circular pipe from the typed flow, bed slope and diameter.
''' CmdProx4_Click solves F2's equation for the wetted central angle YYY (radians) with the secant
''' update in newton(), starting from π and 0.9π. It stops when the angle reaches 2π, which it
''' reports as pressurized flow. Otherwise it derives depth, area, top width, mean depth, velocity
''' and Froude number, then fills and shows resultados_dim inside Pai. Enter moves focus like Tab,
''' and a typed comma or dot is swapped for the current culture's decimal separator.
''' </summary>
Public Class det_circ

    ''' <summary>
    ''' Back button: hides this form and shows problema as a child of Pai.
    ''' </summary>
    Private Sub cmdvoltar4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()
    End Sub

    ''' <summary>
    ''' YY holds the successive angle estimates and F their residuals, both indexed by the loop
    ''' counter JJ. F2 reads YYY and writes FF, so YYY must be set before each F2 call.
    ''' </summary>
    Public YY(22) As Double
    Public YYY As Double, B As Double, F(22) As Double, FF As Double, JJ As Double
    Public erro As Double
    Public Y As Double
    Public A As Double
    Public T As Double
    Public Rh As Double
    Public Vmed As Double
    Public Fr As Double
    Public Hm As Double
    Public P As Double
    Public BB(22) As Double, Hmed As Double
    Public D As Double

    ''' <summary>
    ''' This residual is zero when the section term at angle YYY equals ((Rug·Q)/√I)^(3/8)/D. At YYY
    ''' = π the section term is (π/8·(1/4)^(2/3))^(3/8).
    ''' </summary>
    Private Sub F2()
        '--------------------------------------------------------------------------------------------------
        FF = ((YYY - Math.Sin(YYY)) / 8 * ((1 - Math.Sin(YYY) / YYY) / 4) ^ (2 / 3)) ^ (3 / 8) - (1 / D) * ((Pai.Rug * Pai.Q) / (Pai.I) ^ 0.5) ^ (3 / 8)
        '-----------Método iterativo Newton-------------------- 
    End Sub
    ''' <summary>
    ''' Secant step through the two latest points JJ-1 and JJ, which avoids needing a derivative.
    ''' </summary>
    Private Sub newton()
        YY(JJ + 1) = (F(JJ) * YY(JJ - 1) - YY(JJ) * F(JJ - 1)) / (F(JJ) - F(JJ - 1))
    End Sub

    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click
        Try
            Pai.Q = txtvazao.Text
            Pai.I = txtdeclifundo.Text
            D = txtdiam.Text
            resultados_dim.rel = "Vazão (m³/s)=" & txtvazao.Text & vbCrLf & "Declividade de fundo (m/m)= " & txtdeclifundo.Text & vbCrLf & "Diametro (m)=" & txtdiam.Text

            ' The two seeds are π (half full) and 0.9π, and each residual is stored before the
            ' next YYY is set.
            YY(1) = 3.14159
            YYY = YY(1)
            Call F2()
            F(1) = FF
            YY(2) = YY(1) * 0.9
            YYY = YY(2)
            Call F2()
            F(2) = FF
            '-----------Método iterativo Newton-------------------------
            For JJ = 2 To 15
                Call newton()
                YYY = YY(JJ + 1)
                ' An angle of 2π means the pipe runs full, so no results are shown.
                If Math.Abs(YY(JJ + 1)) >= 6.283 Then
                    YYY = 6.283
                    MsgBox("ESCOAMENTO SOB PRESSÃO !!! - VERIFIQUE  OS DADOS !", MsgBoxStyle.Exclamation, "ERRO!")
                    Exit Sub
                End If
                ' This is the relative change between estimates. For example, 2.000 to 2.001 gives
                ' 0.0005, which stops the loop.
                erro = Math.Abs((YY(JJ + 1) - YY(JJ)) / YY(JJ + 1))
                If erro <= 0.001 Then Exit For
                ' The residual at the new estimate feeds the next secant step.
                F2()
                F(JJ + 1) = FF
            Next


            '----------------------cálculos---------

            Y = (D * (1 - Math.Cos(YYY / 2))) / 2 'lamina d'água
            ' At θ = π: Y = D/2, A = πD²/8, B = D and Hmed = πD/8.
            A = (D ^ 2 * (YYY - Math.Sin(YYY))) / 8 'área molhada
            Vmed = (Pai.Q) / A
            B = D * Math.Sin(YYY / 2) 'largura de topo
            Hmed = A / B 'profundidade media
            ' Froude number uses g = 9.8 and the hydraulic depth A/B.
            Fr = Vmed / (9.8 * Hmed) ^ 0.5
        Catch Em As Exception
            ' An empty or non-numeric field makes the text-to-number conversions above throw,
            ' which lands here.
            MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
            Exit Sub
        End Try
        ' Fills nine label/value pairs on the shared results form and hides the tenth.
        With resultados_dim

            .Label1.Text = "Rugosidade (SI)="
            .Label2.Text = "Lâmina (m)="
            .Label3.Text = "Diâmetro (m)="
            .Label4.Text = "Largura de Topo (m)="
            .Label5.Text = "Área Molhada (m²)="
            .Label6.Text = "Velocidade Média (m/s)="
            .Label7.Text = "Vazão (m³/s)="
            .Label8.Text = "Froude ="
            .Label9.Text = "Declividade de Fundo (m/m)="
            .Label10.Visible = False

            .TextBox1.Text = Format(Pai.Rug, "0.000")
            .TextBox2.Text = Format(Y, "#0.00#")
            .TextBox3.Text = Format(D, "##0.00#")
            .TextBox4.Text = Format(B, "###0.00#")
            .TextBox5.Text = Format(A, "#0.00")
            .TextBox6.Text = Format(Vmed, "#0.00")
            .TextBox7.Text = Format(Pai.Q, "###0.00#")
            .TextBox8.Text = Format(Fr, "#0.00")
            .TextBox9.Text = Format(Pai.I, "0.00000")
            .TextBox10.Visible = False
        End With
        ' The results form replaces this one, docked to fill Pai.
        Me.Hide()
        resultados_dim.MdiParent = Pai
        resultados_dim.Show()
        resultados_dim.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        resultados_dim.Dock = DockStyle.Fill
    End Sub


    ''' <summary>
    ''' The separator swap lets CmdProx4_Click convert the typed text under the current culture.
    ''' </summary>
    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If TypeOf Me.ActiveControl Is TextBox Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If

        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            SendKeys.Send(".")
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
    End Sub


End Class
