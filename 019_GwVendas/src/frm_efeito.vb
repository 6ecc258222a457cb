''' <summary>
''' Base form of the touch windows that fade in and out (frm_resumo_venda inherits it): with FadeOnLoad the
''' window fades in when shown, with FadeOnClose it fades out when closed; FadeAndWait runs the fade-in at once.
''' </summary>
Public Class frm_efeito
    Inherits DevExpress.XtraEditors.XtraForm

    Private Const PassoOpacidade As Double = 0.1
    Private Const IntervaloPasso As Integer = 15

    Private fechandoComEfeito As Boolean

    ''' <summary>Fades the window in when it is shown.</summary>
    Public Property FadeOnLoad As Boolean = True

    ''' <summary>Fades the window out before it closes.</summary>
    Public Property FadeOnClose As Boolean = True

    ''' <summary>Shows the window fully opaque while the mouse is over it.</summary>
    Public Property FullOpacityOnHover As Boolean

    ''' <summary>Raises the opacity from where it stands to full, step by step, and returns when done.</summary>
    Public Sub FadeAndWait()
        Fade(Me.Opacity, 1.0R)
    End Sub

    Private Sub Fade(ByVal inicio As Double, ByVal fim As Double)
        Dim passo As Double = If(fim >= inicio, PassoOpacidade, -PassoOpacidade)
        Dim valor As Double = inicio
        Do While (passo > 0 AndAlso valor < fim) OrElse (passo < 0 AndAlso valor > fim)
            valor = Math.Max(0, Math.Min(1, valor + passo))
            Me.Opacity = valor
            Application.DoEvents()
            Threading.Thread.Sleep(IntervaloPasso)
        Loop
        Me.Opacity = fim
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        If FadeOnLoad Then
            Me.Opacity = 0
        End If
        MyBase.OnShown(e)
        If FadeOnLoad Then
            FadeAndWait()
        End If
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        MyBase.OnFormClosing(e)
        If FadeOnClose AndAlso Not e.Cancel AndAlso Not fechandoComEfeito AndAlso Me.Visible Then
            fechandoComEfeito = True
            Fade(Me.Opacity, 0)
        End If
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        fechandoComEfeito = False
        MyBase.OnFormClosed(e)
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        MyBase.OnMouseEnter(e)
        If FullOpacityOnHover Then Me.Opacity = 1.0R
    End Sub

End Class
