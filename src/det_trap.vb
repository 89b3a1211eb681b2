''' <summary>
''' Sizes a trapezoidal channel from design flow, bed slope and side slope stored on Pai. Given a
''' bottom width it solves for water depth; given a depth it solves for bottom width. Both cases
''' repeat a two-point secant update on a Manning-type residual, recomputing the composite roughness
''' at each trial because it depends on the width-to-depth ratio. The shared fields YYY, B, Rug and
''' JJ carry state between the click handler and the residual and update routines, so they must be
''' set before each call. The resulting geometry, velocity and Froude number go to resultados_dim,
''' which takes this form's place inside Pai.
''' </summary>
Public Class det_trap

    Public YY(22) As Double, YYY, B, F(22), FF, Rug, JJ, erro, Y, A, T, Rh, Vmed, Fr, Hm, P, BB(22) As Double

    ''' <summary>
    ''' Manning's equation as a dimensionless residual in y/b = YYY/B: the section term minus
    ''' Rug·Q/(B^(8/3)·√I). It is zero at the normal depth for width B and roughness Rug.
    ''' </summary>
    Public Sub Fsub()
        FF = (YYY / B) ^ (5 / 3) * (1 + (YYY / B) * Pai.Z) ^ (5 / 3) / (1 + 2 * (YYY / B) * Math.Sqrt(1 + (Pai.Z) ^ 2)) ^ (2 / 3) - Rug * Pai.Q / ((B ^ (8 / 3)) * Math.Sqrt(Pai.I))
    End Sub

    ''' <summary>
    ''' Secant step: the zero of the line through the last two depths and their residuals becomes
    ''' YY(JJ+1). Equal residuals give a zero denominator, which in Double yields Infinity or NaN
    ''' rather than an exception.
    ''' </summary>
    Private Sub newton()
        YY(JJ + 1) = (F(JJ) * YY(JJ - 1) - YY(JJ) * F(JJ - 1)) / (F(JJ) - F(JJ - 1))
    End Sub
    ''' <summary>
    ''' The same secant step, applied to the bottom-width sequence BB with the residuals in F.
    ''' </summary>
    Public Sub newton1()
        BB(JJ + 1) = (F(JJ) * BB(JJ - 1) - BB(JJ) * F(JJ - 1)) / (F(JJ) - F(JJ - 1))
    End Sub
    Public Sub F1()
        ' Reciprocal form of the Fsub residual, with the same zero; used when B varies and YYY
        ' stays fixed.
        FF = (1 + 2 * (YYY / B) * Math.Sqrt(1 + (Pai.Z ^ 2))) ^ (2 / 3) / ((YYY / B) ^ (5 / 3) * (1 + (YYY / B) * Pai.Z) ^ (5 / 3)) - B ^ (8 / 3) * Math.Sqrt(Pai.I) / (Rug * Pai.Q)
    End Sub
    Private Sub CmdProx4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdProx4.Click

        With Pai
            Try
                ' Text converts to Double through the current culture. On failure the message
                ' shows and this form stays on screen.
                Pai.Q = txtvazao.Text
                Pai.I = txtdeclfundo.Text
                Pai.Z = txtZ.Text
                If chklam.Checked = True Then B = txtentrada.Text Else Y = txtentrada.Text
            Catch ex As Exception
                MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
                Exit Sub
            End Try
            If chklam.Checked = True Then

                resultados_dim.rel = "Vazão de projeto (m³/s)= " + txtvazao.Text + vbCrLf + _
                "Declividade de fundo (m/m)= " + txtdeclfundo.Text + vbCrLf + _
                "Declividade de talude (zH:1V)= " + txtZ.Text + vbCrLf + _
                "Largura de fundo (m)= " + txtentrada.Text

                ' Starting depth from the wide-channel approximation, where area ≈ B·y and
                ' hydraulic radius ≈ y. This gives Q = B·y^(5/3)·√I/n, solved for y.
                YY(1) = ((Pai.RugF * Pai.Q) / (B * Math.Sqrt(Pai.I))) ^ (3 / 5)
                YYY = YY(1)
                ' Composite roughness weights the squared bed and side roughness by wetted
                ' perimeter, using bed B and sides 2·Y·√(1+z²), both divided by Y. Example: B/Y=2
                ' and z=0 give sqrt((2·nF²+2·nT²)/4).
                Rug = Math.Sqrt(((B / YYY) * (Pai.RugF ^ 2) + 2 * Math.Sqrt(1 + Pai.Z ^ 2) * (Pai.RugT ^ 2)) / ((B / YYY) + 2 * Math.Sqrt(1 + Pai.Z ^ 2))) 'rugoses combinadas
                Fsub()
                F(1) = FF
                ' A second start 10% higher gives the secant method its two initial points.
                YY(2) = 1.1 * YY(1)
                YYY = YY(2)
                Rug = Math.Sqrt(((B / YYY) * (Pai.RugF ^ 2) + 2 * Math.Sqrt(1 + Pai.Z ^ 2) * (Pai.RugT ^ 2)) / ((B / YYY) + 2 * Math.Sqrt(1 + Pai.Z ^ 2))) 'rugosidade combinada
                Fsub()
                F(2) = FF

                ' Up to 14 updates, stopping when the relative change in depth is at most 1%;
                ' indices reach YY(16), inside the 23-slot arrays. If the limit is reached, the
                ' last iterate is kept.
                For JJ = 2 To 15
                    newton()
                    YYY = YY(JJ + 1)
                    erro = Math.Abs((YY(JJ + 1) - YY(JJ)) / YY(JJ + 1))
                    ' On exit, Rug keeps the value computed for the previous depth.
                    If erro <= 0.01 Then
                        Exit For
                    Else
                        Rug = Math.Sqrt(((B / YYY) * (Pai.RugF ^ 2) + 2 * Math.Sqrt(1 + Pai.Z ^ 2) * (Pai.RugT ^ 2)) / ((B / YYY) + 2 * Math.Sqrt(1 + Pai.Z ^ 2))) 'rugoses combinadas
                        Fsub()
                        F(JJ + 1) = FF
                    End If
                Next

            Else
                resultados_dim.rel = "Vazão de projeto (m³/s)= " + txtvazao.Text + vbCrLf + _
                 "Declividade de fundo (m/m)= " + txtdeclfundo.Text + vbCrLf + _
                 "Declividade de talude (zH:1V)= " + txtZ.Text + vbCrLf + _
                 "Altura de água (m)= " + txtentrada.Text
                ' Starting width from the same wide-channel approximation, solved for B at the
                ' given depth Y.
                BB(1) = (Pai.RugF * Pai.Q) / ((Y ^ (5 / 3)) * Math.Sqrt(Pai.I))
                YYY = Y
                B = BB(1)
                Rug = Math.Sqrt(((B / YYY) * (Pai.RugF ^ 2) + 2 * Math.Sqrt(1 + Pai.Z ^ 2) * (Pai.RugT ^ 2)) / ((B / YYY) + 2 * Math.Sqrt(1 + Pai.Z ^ 2))) 'rugoses combinadas
                F1()
                F(1) = FF
                ' A second start 5% wider.
                BB(2) = 1.05 * BB(1)
                YYY = Y
                B = BB(2)
                Rug = Math.Sqrt(((B / YYY) * (Pai.RugF ^ 2) + 2 * Math.Sqrt(1 + Pai.Z ^ 2) * (Pai.RugT ^ 2)) / ((B / YYY) + 2 * Math.Sqrt(1 + Pai.Z ^ 2))) 'rugoses combinadas
                F1()
                F(2) = FF

                ' Up to 19 updates with a 0.1% relative tolerance on width; YYY stays at the given
                ' depth throughout.
                For JJ = 2 To 20
                    newton1()
                    B = BB(JJ + 1)
                    erro = Math.Abs((BB(JJ + 1) - BB(JJ)) / BB(JJ + 1))
                    If erro <= 0.001 Then
                        Exit For
                    Else
                        Rug = Math.Sqrt(((B / YYY) * (Pai.RugF ^ 2) + 2 * Math.Sqrt(1 + Pai.Z ^ 2) * (Pai.RugT ^ 2)) / ((B / YYY) + 2 * Math.Sqrt(1 + Pai.Z ^ 2))) 'rugoses combinadas
                        F1()
                        F(JJ + 1) = FF
                    End If
                Next
            End If
            ' In the depth branch this copies the solved depth; in the width branch YYY already
            ' equals Y.
            Y = YYY
            A = (B + (Pai.Z * Y)) * Y
            P = B + 2 * Y * Math.Sqrt(1 + Pai.Z ^ 2)
            Rh = A / P 'raio hidraulico
            T = B + 2 * Y * (Pai.Z) 'largura superior
            Vmed = (Math.Sqrt(Pai.I) * Rh ^ (2 / 3)) / Rug 'velocidade media
            ' B + 2zY equals the top width T, so Hm is the hydraulic depth; e.g. B=2, Y=1, z=1
            ' give A=3, T=4, Hm=0.75.
            Hm = A / (B + 2 * Pai.Z * Y)
            ' Froude number with g = 9.81 m/s²; values below 1 mean subcritical flow.
            Fr = Vmed / (9.81 * Hm) ^ (1 / 2) 'froude
        End With

        With resultados_dim

            .Label1.Text = "Rugosidade (SI)="
            .Label2.Text = "Ângulo de Talude (zH:1V)="
            .Label3.Text = "Lâmina (m)="
            .Label4.Text = "Largura de Fundo (m)="
            .Label5.Text = "Área Molhada (m²)="
            .Label6.Text = "Largura da Superfície (m)="
            .Label7.Text = "Velocidade Média (m/s)="
            .Label8.Text = "Vazão (m³/s)="
            .Label9.Text = "Froude ="
            .Label10.Text = "Declividade de Fundo (m/m)="

            .TextBox1.Text = Format(Rug, "0.000")
            .TextBox2.Text = Format(Pai.Z, "#0.00#")
            .TextBox3.Text = Format(Y, "#0.00")
            .TextBox4.Text = Format(B, "##0.00")
            .TextBox5.Text = Format(A, "###0.00")
            .TextBox6.Text = Format(T, "#0.00")
            .TextBox7.Text = Format(Vmed, "#0.00")
            .TextBox8.Text = Format(Pai.Q, "###0.00")
            .TextBox9.Text = Format(Fr, "#0.00")
            .TextBox10.Text = Format(Pai.I, "0.00000")
        End With
        ' This form is hidden, not closed, so its inputs remain when the user returns; the results
        ' open as an MDI child of Pai filling its client area.
        Me.Hide()
        resultados_dim.MdiParent = Pai
        resultados_dim.Show()
        resultados_dim.FormBorderStyle = FormBorderStyle.FixedToolWindow
        resultados_dim.Dock = DockStyle.Fill

    End Sub

    Private Sub cmdvoltar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        ' Goes back to the problema form without clearing the fields here.
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()
    End Sub


    Private Sub chklam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chklam.CheckedChanged
        ' Relabels the single input box as bottom width.
        Me.lblentrada.Text = "Largura de fundo ( m ):"
        Me.lblentrada.Location = New Point(87, 106)
    End Sub

    Private Sub chkfundo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfundo.CheckedChanged
        Me.lblentrada.Text = "Lâmina da água ( m ):"
        Me.lblentrada.Location = New Point(97, 106)
    End Sub

    Private Sub det_trap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On load, the default mode is entering bottom width and solving for depth.
        chklam.Checked = True
    End Sub

    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter inside a text box acts as Tab, moving focus to the next field.
        If (e.KeyChar = Convert.ToChar(Keys.Return)) AndAlso (TypeOf Me.ActiveControl Is TextBox) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        ' Either decimal key is replaced by the current culture's separator, so the implicit
        ' Text-to-Double conversions in the click handler accept the typed value.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(".")
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(",")
        End If
    End Sub
End Class
