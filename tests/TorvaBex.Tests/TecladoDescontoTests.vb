Imports Xunit

''' <summary>
''' The discount screen (frm_desconto_acrescimo) as Vendas.AbreDesconto leaves it (the screen kept in mdlFormularios.form_desconto
''' and shown), typed on its own keypad under xvfb-run.
''' </summary>
Public Class TecladoDescontoTests
    Implements IDisposable

    Private ReadOnly ambiente As New Ambiente("TorvaBex.Tests", False)
    Private ReadOnly _form As New TorvaBex.frm_desconto_acrescimo
    Private ReadOnly _campoForm As Reflection.FieldInfo = GetType(TorvaBex.Vendas).Assembly.GetType("TorvaBex.mdlFormularios").GetField("form_desconto")

    Public Sub New()
        _campoForm.SetValue(Nothing, _form)
        _form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _campoForm.SetValue(Nothing, Nothing)
        _form.Dispose()
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub CadaTeclaEntraUmaVez()
        Teclas.Pressiona(_form, "1", "2", ",", "5")

        Assert.Equal("12,5", Teclas.Campo(Of Control)(_form, "txtValorDesconto").Text)
    End Sub
End Class
