''' <summary>
''' Computes uniform-flow results with Manning's equation for a compound channel made of a
''' trapezoidal main channel and left and right secondary channels, then hands them to the
''' resultados_dim form. A click on CmdProx4 reads the text boxes into the private Double fields and
''' writes an input summary to resultados_dim.rel. It then derives each section's area, perimeter
''' and flow, and combines them into totals and an equivalent roughness. Only if every step succeeds
''' are the results formatted into the results form, which replaces this one inside the Pai MDI
''' parent. The key handler lets Enter act as Tab and swaps a typed decimal separator for the
''' culture's.
''' </summary>
Public Class verif_mista

    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click

        Dim ex As System.Exception

        Try



            'Leitura das Caracteristicas geometricas
            I = txtdecliv.Text
            ' Each Text converts implicitly using the current culture. An empty or non-numeric
            ' field throws and jumps to the Catch, which leaves this form on screen.
            B0 = txtlargPR.Text
            B1 = txtlargESQ.Text
            B2 = txtlargDIR.Text

            Y0 = txtalturaPR.Text
            Y1 = txtalturaESQ.Text


            Z0 = txtZPR.Text
            Z1 = txtzESQ.Text
            Z2 = txtzDIR.Text

            Rug0 = txtrugPR.Text
            Rug1 = txtrugESQ.Text
            Rug2 = txtrugDIR.Text


            ' The summary is built only after all conversions succeed, so a bad field leaves .rel
            ' as the previous run left it.
            With resultados_dim

                .rel = "Declividade de fundo (m/m)= " & txtdecliv.Text & _
                       vbCrLf & " CANAL PRINCIPAL: " & _
                       vbCrLf & "Largura de fundo (m)=" & txtlargPR.Text & _
                       vbCrLf & "Altura máxima de água sem considerar inundação (m)= " & txtalturaPR.Text & _
                        vbCrLf & "Declividade do talude (zH:1V) = " & txtZPR.Text & _
                          vbCrLf & "Rugosidade (SI)= " & txtrugPR.Text & _
                      vbCrLf & " CANAL SECUNDÁRIO ESQUERDO: " & _
                       vbCrLf & "Largura de fundo (m)=" & txtlargESQ.Text & _
                       vbCrLf & "Altura máxima de água (m)= " & txtalturaESQ.Text & _
                        vbCrLf & "Declividade do talude (zH:1V) = " & txtzESQ.Text & _
                           vbCrLf & "Rugosidade (SI)= " & txtrugESQ.Text & _
                      vbCrLf & " CANAL SECUNDÁRIO DIREITO: " & _
                       vbCrLf & "Largura de fundo (m)=" & txtlargDIR.Text & _
                         vbCrLf & "Declividade do talude (zH:1V) = " & txtzDIR.Text & _
                           vbCrLf & "Rugosidade (SI)= " & txtrugDIR.Text

            End With
            '****** calculos


            'calculando ALFA1 e ALFA2
            alfa1 = 1
            alfa2 = 1

            ' An alfa stays 1 only when that side's bottom width and slope are both zero, meaning
            ' there is no secondary channel there. For example, B1=0 and Z1=0 give alfa1=1, while
            ' B1=0 and Z1=2 give 0. At 1, the factor (1 - alfa) zeroes that side's area and
            ' perimeter, and the main channel takes that bank instead.
            If B1 <> 0 Then alfa1 = 0
            If B2 <> 0 Then alfa2 = 0

            If B1 = 0 And Z1 <> 0 Then alfa1 = 0
            If B2 = 0 And Z2 <> 0 Then alfa2 = 0

            'calculando a AREA MOLHADA
            A1 = (B1 + (Y1 * Z1 / 2)) * Y1 * (1 - alfa1)
            ' Both secondary channels use Y1, the depth above the main banks, since the right side
            ' has no height field of its own.
            A2 = (B2 + (Y1 * Z2 / 2)) * Y1 * (1 - alfa2)
            ' Main area is its trapezoid up to Y0, plus the rectangle of depth Y1 over its top
            ' width B0 + 2·Z0·Y0, plus a triangle Z0·Y1²/2 for each absent side. Example: B0=2,
            ' Y0=1, Z0=1, Y1=0.5 with both sides present gives 0.5·4 + 1·3 = 5.
            A0 = (Y1 * (B0 + 2 * Z0 * Y0)) + (Y0 * (B0 + Z0 * Y0)) _
                  + (alfa1 + alfa2) * Z0 * Y1 ^ 2 / 2

            'calculando o PERIMETRO MOLHADO

            P1 = (B1 + (Y1 * Math.Sqrt(1 + Z1 ^ 2))) * (1 - alfa1)
            P2 = (B2 + (Y1 * Math.Sqrt(1 + Z2 ^ 2))) * (1 - alfa2)
            ' The main bank length grows by Y1·√(1+Z0²) on each absent side, and the boundary
            ' between sections is never counted.
            P0 = B0 + (2 * Y0 * Math.Sqrt(1 + Z0 ^ 2)) + (alfa1 + alfa2) * Y1 * Math.Sqrt(1 + Z0 ^ 2)

            'calculando as VAZOES

            If P1 <> 0 And A1 <> 0 Then
                ' The guard skips Manning's equation for an absent side, where A and P are both
                ' zero, and sets that flow to zero instead.
                Q1 = Math.Sqrt(I) / Rug1 * ((A1 ^ (5 / 3)) / (P1 ^ (2 / 3)))
            Else
                Q1 = 0
            End If

            If P2 <> 0 And A2 <> 0 Then
                Q2 = Math.Sqrt(I) / Rug2 * ((A2 ^ (5 / 3)) / (P2 ^ (2 / 3)))
            Else
                Q2 = 0
            End If

            Q0 = Math.Sqrt(I) / Rug0 * ((A0 ^ (5 / 3)) / (P0 ^ (2 / 3)))

            'calculando a LARGURA DA SUPERFICIE
            T = B0 + B1 + B2 + 2 * Z0 * Y0 + (Z1 * Y1) + (Z2 * Y1) + (alfa1 + alfa2) * Z0 * Y1

            'calculando a AREA TOTAL MOLHADA 
            A = A1 + A2 + A0

            'calculando o  PERIMETRO TOTAL MOLHADO 
            P = P1 + P2 + P0

            'calculando a ALTURA
            Y = Y0 + Y1

            'calculando a VELOCIDADE MEDIA
            Vmed = (Q0 + Q1 + Q2) / A

            'calculndo a VAZAO TOTAL
            Q = Q1 + Q2 + Q0

            'calculando a RUGOSIDADE EQUIVALENTE
            RUG = Math.Sqrt((P0 * Rug0 ^ 2 + P1 * Rug1 ^ 2 + P2 * Rug2 ^ 2) / P)

        Catch ex

            ' Exit Sub keeps the results form hidden, and fields converted before the failing one
            ' keep their new values.
            MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
            Exit Sub

        End Try


        With resultados_dim
            .Label1.Text = "Rugosidade Equivalente (SI)="
            .Label2.Text = "Lâmina (m)="
            .Label3.Text = "Área Molhada (m²)="
            .Label4.Text = "Largura da Superfície (m)="
            .Label5.Text = "Velocidade Média (m/s)="
            .Label6.Text = "Vazão (m³/s)="
            .Label7.Text = "Declividade de Fundo (m/m)="
            .Label8.Text = "Perimetro molhado (m)="
            ' Only eight results are shown, so the ninth and tenth rows are hidden.
            .Label9.Visible = False
            .Label10.Visible = False

            ' Roughness and slope get five decimals, and the other quantities get two.
            .TextBox1.Text = Format(RUG, "0.00000")
            .TextBox2.Text = Format(Y, "#0.00")
            .TextBox3.Text = Format(A, "###0.00")
            .TextBox4.Text = Format(T, "#0.00")
            .TextBox5.Text = Format(Vmed, "#0.00")
            .TextBox6.Text = Format(Q, "###0.00")
            .TextBox7.Text = Format(I, "0.00000")
            .TextBox8.Text = Format(P, "###0.00")
            .TextBox9.Visible = False
            .TextBox10.Visible = False
        End With
        ' resultados_dim opens as an MDI child of Pai in place of this form, then gets a
        ' tool-window border and is docked to fill the parent.
        Me.Hide()
        resultados_dim.MdiParent = Pai
        resultados_dim.Show()
        resultados_dim.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        resultados_dim.Dock = DockStyle.Fill

    End Sub

    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Enter in a text box is swallowed and replaced by a Tab, which moves focus to the next
        ' field.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then

            If TypeOf Me.ActiveControl Is TextBox Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If

        End If

        ' The typed separator is replaced by the current culture's, so the implicit conversions in
        ' CmdProx4_Click can parse it. The resent key already matches the culture and passes
        ' through unchanged.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            Call SendKeys.Send(".")
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            Call SendKeys.Send(",")
        End If


    End Sub

    Private Sub cmdvoltar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        ' This form is hidden, not closed, so its fields and text boxes keep their values for a
        ' later return.
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Index 0 is the main channel, 1 the left and 2 the right secondary channel. B is bottom
    ''' width, Z side slope and Rug roughness, Y0 is the main depth to the bank and Y1 the depth
    ''' above it.
    ''' </summary>
    Private B0, B1, B2 As Double
    Private Y0, Y1 As Double
    Private Z0, Z1, Z2 As Double
    Private Rug0, Rug1, Rug2 As Double
    Private I As Double
    Private Y As Double
    Private T As Double
    Private Vmed As Double
    Private Q1, Q2, Q0, Q As Double
    Private P As Double
    Private P0, P1, P2 As Double
    Private CONT As Double
    Private A, A1, A2, A0 As Double
    Private alfa1, alfa2 As Double
    Private RUG As Double

    Private Sub txtlargDIR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlargDIR.TextChanged

    End Sub

    Private Sub txtlargESQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlargESQ.TextChanged

    End Sub

    Private Sub txtrugPR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtrugPR.TextChanged

    End Sub
End Class
