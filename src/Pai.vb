Public Class Pai
    ' Values the screens share: the project data, the flow, slope, aspect ratio, side slope and
    ' the roughness coefficients (circular wall, banks and bottom).
    Public Nome_proj, descr_proj, dia As String
    Public Q, I, m, Z, Rug, RugT, RugF As Double

    Private Sub Pai_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Inicio.MdiParent = Me
        Inicio.Show()
    End Sub
End Class
