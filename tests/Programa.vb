Imports System.Globalization
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Starts Canais 3 as its user does, through its own Application.Run, on a thread of its own. The
' forms' default instances belong to that thread, so every step of a test runs there (Faca).
Public Class Programa
    Implements IDisposable

    Public Pai As Canais3.Pai
    Private ReadOnly fio As Thread

    Public Sub New()
        Dim pronto As New ManualResetEventSlim()
        Dim ocioso As EventHandler = Sub()
                                         RemoveHandler System.Windows.Forms.Application.Idle, ocioso
                                         pronto.Set()
                                     End Sub
        fio = New Thread(Sub()
                             Pai = Forms.Pai
                             AddHandler System.Windows.Forms.Application.Idle, ocioso
                             Canais3.My.MyProject.Application.Run(New String() {})
                         End Sub)
        ' A step runs in the culture of the thread that hands it on, so both read numbers alike.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        fio.CurrentCulture = CultureInfo.InvariantCulture
        fio.SetApartmentState(ApartmentState.STA)
        fio.IsBackground = True
        fio.Start()
        pronto.Wait()
    End Sub

    Public ReadOnly Property Terminou As Boolean
        Get
            Return fio.Join(5000)
        End Get
    End Property

    ' Runs a step on the program's thread; between two steps the program handles its messages.
    Public Sub Faca(passo As Action)
        Pai.Invoke(passo)
    End Sub

    ' Runs a step that opens a modal window and closes that window with fechar (by default it
    ' just closes it). Returns the window's caption and, for a message box, its text.
    Public Function Modal(passo As Action, Optional fechar As Action(Of Form) = Nothing) As String
        Dim visto As String = Nothing
        Faca(Sub()
                 Dim relogio As New System.Windows.Forms.Timer With {.Interval = 300}
                 AddHandler relogio.Tick,
                     Sub()
                         Dim janela = Form.ActiveForm
                         If janela Is Nothing OrElse Not janela.Modal Then Return
                         relogio.Stop()
                         Dim texto = janela.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                         visto = janela.Text & If(texto Is Nothing, "", ": " & CStr(texto.GetValue(janela)))
                         If fechar Is Nothing Then janela.Close() Else fechar(janela)
                     End Sub
                 relogio.Start()
                 passo()
                 relogio.Dispose()
             End Sub)
        Return visto
    End Function

    ' The button of a dialog that reads texto.
    Public Shared Function Botao(janela As Control, texto As String) As Button
        For Each c As Control In janela.Controls
            If TypeOf c Is Button AndAlso c.Text = texto Then Return c
            Dim dentro = Botao(c, texto)
            If dentro IsNot Nothing Then Return dentro
        Next
        Return Nothing
    End Function

    ' From the welcome screen through the project data and the section, with its roughness, to
    ' the problem screen.
    Public Sub Ate_problema(secao As Func(Of Canais3.geom, RadioButton), rug1 As String, Optional rug2 As String = "", Optional descricao As String = "Canal de teste")
        Faca(Sub()
                 Forms.Inicio.Button1.PerformClick()
                 Forms.Form1.txtnome.Text = "Canal Teste"
                 Forms.Form1.txtdescr.Text = descricao
                 Forms.Form1.CmdProx1.PerformClick()
                 secao(Forms.geom).PerformClick()
                 Forms.geom.txtrug1.Text = rug1
                 Forms.geom.txtrug2.Text = rug2
                 Forms.geom.CmdProx2.PerformClick()
             End Sub)
    End Sub

    ' On to the input screen of a problem.
    Public Sub Ate_tela(secao As Func(Of Canais3.geom, RadioButton), rug1 As String, rug2 As String, problema As Func(Of Canais3.problema, RadioButton))
        Ate_problema(secao, rug1, rug2)
        Faca(Sub()
                 problema(Forms.problema).PerformClick()
                 Forms.problema.CmdProx3.PerformClick()
             End Sub)
    End Sub

    ' From geom, by the names of a section's and a problem's buttons, to that problem's input
    ' screen, which it returns.
    Public Function Tela(secao As String, problema As String) As Form
        Dim aberta As Form = Nothing
        Faca(Sub()
                 CType(Forms.geom.Controls.Find(secao, True)(0), RadioButton).PerformClick()
                 Forms.geom.txtrug1.Text = "0.015"
                 Forms.geom.txtrug2.Text = "0.015"
                 Forms.geom.CmdProx2.PerformClick()
                 CType(Forms.problema.Controls.Find(problema, True)(0), RadioButton).PerformClick()
                 Forms.problema.CmdProx3.PerformClick()
                 aberta = Forms.Pai.MdiChildren.Single(Function(f) f.Visible)
             End Sub)
        Return aberta
    End Function

    ' The results screen's values, read after the program has handled its messages.
    Public Function Resultados() As String()
        Dim r As String() = Nothing
        Faca(Sub()
                 With Forms.resultados_dim
                     r = {.TextBox1.Text, .TextBox2.Text, .TextBox3.Text, .TextBox4.Text, .TextBox5.Text,
                          .TextBox6.Text, .TextBox7.Text, .TextBox8.Text, .TextBox9.Text, .TextBox10.Text}
                 End With
             End Sub)
        Return r
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Pai.IsDisposed Then
            Faca(Sub()
                     For Each janela In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Pai).ToList()
                         janela.Close()
                     Next
                     Pai.Close()
                 End Sub)
        End If
        fio.Join(10000)
    End Sub
End Class
