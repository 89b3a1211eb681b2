''' <summary>
''' Results screen that closes a calculation run. Going back hides this form, makes its top-level
''' controls visible again, and reopens the input screen chosen by problema.tipo and problema.secao
''' inside the Pai MDI window. The other buttons either close Pai or open the relatorio window. The
''' project name box is filled from Pai.Nome_proj when the form is shown.
''' </summary>
Public Class resultados_dim
    Public rel As String
    Public rugsd As String

    Private Sub cmdvoltar5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar5.Click
        Me.Hide()
        ' Rows a circular or mixed section hid come back for the next run, which may fill them.
        For Each linha As Control In Controls
            linha.Visible = True
        Next

        ' Reopens the input screen that matches the problem type (.tipo) and section (.secao). If no
        ' pair matches, this form is already hidden and no screen is left open.
        With problema

            ' The three .tipo blocks are separate If statements, not ElseIf. Because .tipo holds
            ' one value, at most one block acts. Under "dim" there is no "trap-ret" branch, so
            ' that section reopens nothing.
            If .tipo = "dim" Then
                If .secao = "ret" Then
                    ' Setting MdiParent before Show opens the input screen as a child inside Pai
                    ' rather than as a free window.
                    dim_ret.MdiParent = Pai
                    dim_ret.Show()
                End If
                If .secao = "trap" Then
                    dim_trap.MdiParent = Pai
                    dim_trap.Show()
                End If
                If .secao = "circ" Then
                    dim_circ.MdiParent = Pai
                    dim_circ.Show()
                End If
                If .secao = "circ" Then
                    dim_circ.MdiParent = Pai
                    dim_circ.Show()
                End If
                If .secao = "circ-incli" Then
                    dim_circmista.MdiParent = Pai
                    dim_circmista.Show()
                End If
            End If


            ' "verif" and "det" also accept "trap-ret", which opens their mixed-section screens.
            If .tipo = "verif" Then
                If .secao = "ret" Then
                    verif_ret.MdiParent = Pai
                    verif_ret.Show()
                End If
                If .secao = "trap" Then
                    verif_trap.MdiParent = Pai
                    verif_trap.Show()
                End If
                If .secao = "circ" Then
                    verif_circ.MdiParent = Pai
                    verif_circ.Show()
                End If
                If .secao = "circ" Then
                    verif_circ.MdiParent = Pai
                    verif_circ.Show()
                End If
                If .secao = "trap-ret" Then
                    verif_mista.MdiParent = Pai
                    verif_mista.Show()
                End If
                If .secao = "circ-incli" Then
                    verif_circmista.MdiParent = Pai
                    verif_circmista.Show()
                End If
            End If

            If .tipo = "det" Then
                If .secao = "ret" Then
                    det_ret.MdiParent = Pai
                    det_ret.Show()
                End If
                If .secao = "trap" Then
                    det_trap.MdiParent = Pai
                    det_trap.Show()
                End If
                If .secao = "circ" Then
                    det_circ.MdiParent = Pai
                    det_circ.Show()
                End If
                If .secao = "circ" Then
                    det_circ.MdiParent = Pai
                    det_circ.Show()
                End If
                If .secao = "trap-ret" Then
                    det_mista.MdiParent = Pai
                    det_mista.Show()
                End If
                If .secao = "circ-incli" Then
                    det_circmista.MdiParent = Pai
                    det_circmista.Show()
                End If
            End If
        End With

    End Sub

    Private Sub CmdProx5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx5.Click
        ' Closing the MDI parent also closes its child forms, this one included.
        Pai.Close()
    End Sub

    Private Sub relatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrelatorio.Click
        ' No MdiParent is set here, so relatorio opens as its own window and does not block this
        ' one.
        relatorio.Show()
    End Sub

    ''' <summary>
    ''' Shown is raised only the first time a form is displayed. After Hide and a later Show,
    ''' txtnomepro keeps the name it was given the first time.
    ''' </summary>
    Private Sub resultados_dim_Shown(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles MyBase.Shown
        txtnomepro.Text = Pai.Nome_proj
    End Sub
End Class
