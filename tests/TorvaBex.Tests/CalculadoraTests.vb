Imports Xunit

''' <summary>
''' The till's calculator (frm_calculadora), typed on its own keypad under xvfb-run; F9's confirm hands the result to the
''' screen that opened it (valorConfirmacao).
''' </summary>
Public Class CalculadoraTests
    Implements IDisposable

    Private ReadOnly ambiente As New Ambiente("TorvaBex.Tests", False)
    Private ReadOnly _form As New TorvaBex.frm_calculadora

    Public Sub New()
        _form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub DezMenosTresDaSete()
        Teclas.Pressiona(_form, "1", "0", "-", "3", "=")

        Assert.Equal("7", Teclas.Campo(Of Control)(_form, "lblResultado").Text)
        Teclas.Pressiona(_form, "CONFIRMAR")
        Assert.True(_form.ConfirmacaoResultado)
        Assert.Equal(7D, _form.valorConfirmacao)
    End Sub

    <Fact>
    Public Sub ResultadoMaiorQueOVisorMostraErr()
        ' 99.999.999 x 99 = 9.899.999.901, thirteen characters.
        Teclas.Pressiona(_form, "9", "9", "9", "9", "9", "9", "9", "9", "*", "9", "9", "=")

        Assert.Equal("Err", Teclas.Campo(Of Control)(_form, "lblResultado").Text)
        Teclas.Pressiona(_form, "CONFIRMAR")
        Assert.False(_form.ConfirmacaoResultado)
    End Sub
End Class
