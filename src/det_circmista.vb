''' <summary>
''' Solves for the flow depth in a channel with a circular bottom of radius R and side slopes Z
''' (horizontal per vertical), given discharge Q and bottom slope I, and shows the section's
''' geometry and Froude number on the results form. The click handler seeds two depth guesses, then
''' alternates newton, which takes a secant step, and F3, which evaluates the Manning residual at
''' the current depth YYY. They share the YY and F arrays, indexed by JJ, and F3 also sets the
''' composite roughness Rug and the angle factor act that the final area uses.
''' </summary>
Public Class det_circmista
    Public A As Double
    Public R As Double
    Public Q As Double
    Public B As Double
    Public I As Double
    Public Z As Double
    Public Y As Double
    Public FF As Double
    Public F(25) As Double
    Public FF1(25) As Double
    Public JJ As Double
    Public YY(25) As Double
    Public YYY As Double
    Public erro As Double
    Public Vmed As Double
    Public Hmed As Double
    Public Fr As Double
    Public act As Double
    Public Rug As Double
    Public P As Double

    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click
        Try
            R = txtraio.Text
            I = txtdeclfundo.Text
            Q = txtvazao.Text
            Z = txtZ.Text
            resultados_dim.rel = "Raio de fundo (m)= " & txtraio.Text & vbNewLine & "Declividade de fundo (m/m)= " & txtdeclfundo.Text & vbNewLine & "Vazão (m³/s)=" & txtvazao.Text & vbNewLine & _
            "Declividade do talude (zH:1V) = " & txtZ.Text
            ' The first guess is a depth equal to the radius and the second is 10% deeper, so R =
            ' 1 gives 1.0 and 1.1. The secant step needs both residuals F(1) and F(2) before the
            ' loop starts.
            YY(1) = R
            YYY = YY(1)
            F3()
            F(1) = FF
            YY(2) = YY(1) * 1.1
            YYY = YY(2)
            F3()
            F(2) = FF
            JJ = 2
            Do
                newton()
                YYY = YY(JJ + 1)
                ' Relative change between the last two depths, which stops the loop at 0.1%. If JJ
                ' passes 15 without converging, the last YYY is used anyway, and the highest index
                ' written is 16, inside the arrays.
                erro = Math.Abs((YY(JJ + 1) - YY(JJ)) / YY(JJ + 1))
                If erro <= 1 / 1000 Then GoTo terminou
                F3()
                F(JJ + 1) = FF
                JJ = JJ + 1
            Loop While JJ <= 15
terminou:
            Y = YYY
            ' The area is recomputed at the final depth. It relies on act having been set by an
            ' earlier F3 call.
            A = (R ^ 2 / Z) * (((Y * Z / R) + Math.Sqrt(1 + Z ^ 2) - Z) ^ 2 - (1 - Z * act))
            Vmed = Q / A
            B = (2 * R) * (((Z * Y) / R + Math.Sqrt(1 + Z ^ 2) - Z))
            Hmed = A / B
            ' The Froude number uses the hydraulic depth A/B with g = 9.8.
            Fr = Vmed / (Math.Sqrt(9.8 * Hmed))
        Catch ex As Exception
            ' Empty or non-numeric fields fail the text-to-Double conversion and end up here.
            MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
            Exit Sub
        End Try

        With resultados_dim
            .Label1.Text = "Rugosidade (SI)="
            .Label2.Text = "Ângulo de Talude (zH:1V)="
            .Label3.Text = "Lâmina (m)="
            .Label4.Text = "Raio de Fundo (m)="
            .Label5.Text = "Área Molhada (m²)="
            .Label6.Text = "Largura da Superfície (m)="
            .Label7.Text = "Velocidade Média (m/s)="
            .Label8.Text = "Vazão (m³/s)="
            .Label9.Text = "Froude  ="
            .Label10.Text = "Declividade de Fundo (m/m)="
            .TextBox1.Text = Format(Rug, "0.000")
            .TextBox2.Text = Format(Z, "#0.00#")
            .TextBox3.Text = Format(Y, "#0.00#")
            .TextBox4.Text = Format(R, "##0.00")
            .TextBox5.Text = Format(A, "###0.00")
            .TextBox6.Text = Format(B, "#0.00")
            .TextBox7.Text = Format(Vmed, "#0.00")
            .TextBox8.Text = Format(Q, "###0.00")
            .TextBox9.Text = Format(Fr, "#0.00")
            .TextBox10.Text = Format(I, "0.00000")
        End With
        Me.Hide()
        resultados_dim.MdiParent = Pai
        resultados_dim.Show()
        resultados_dim.FormBorderStyle = FormBorderStyle.FixedToolWindow
        resultados_dim.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub
    Private Sub F3()
        ' act is π/2 − atan(Z). For example, Z = 1 gives π/4, and that angle scales the circular
        ' part of the area and the perimeter.
        act = (Math.PI / 2 + Math.Atan(-Z))
        ' Roughness is blended from Pai.RugF over the curved length R·act and Pai.RugT over the
        ' sloped side length, then divided by the half perimeter.
        Rug = (Math.Sqrt(((act * (Pai.RugF ^ 2) * R) + ((YYY - R) * (Math.Sqrt(1 + Z ^ 2)) + Z * R) * Pai.RugT ^ 2) / ((YYY - R) * (Math.Sqrt(1 + Z ^ 2)) + R * (Z + act))))
        A = (R ^ 2 / Z) * (((YYY * Z / R) + Math.Sqrt(1 + Z ^ 2) - Z) ^ 2 - (1 - Z * act))
        P = 2 * ((YYY - R) * (Math.Sqrt(1 + Z ^ 2)) + R * (Z + act))
        ' This is zero when A^(5/3)/P^(2/3) equals Rug·Q/√I, which is Manning's equation solved at
        ' depth YYY.
        FF = ((A ^ (5 / 3)) / (P ^ (2 / 3))) - ((Rug * Q) / Math.Sqrt(I))

    End Sub
    Private Sub newton()
        ' Secant update through the points (YY(JJ−1), F(JJ−1)) and (YY(JJ), F(JJ)).
        YY(JJ + 1) = ((F(JJ) * YY(JJ - 1)) - (YY(JJ) * F(JJ - 1))) / (F(JJ) - F(JJ - 1))

    End Sub

    Private Sub cmdvoltar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()
    End Sub
    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter moves focus to the next control, and the handler below resends whichever decimal
        ' key the current culture does not use as its separator.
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
