' Each fact shows a fresh counter form, sends keys to its TratamentoTeclado handler and reads the
' totals from its labels or public fields. CONFIRMAR moves to the next denomination field, digits
' type a quantity there and VOLTAR erases the last digit typed.
Imports System.Globalization
Imports System.Threading
Imports Xunit

' The note and coin counter (frm_contador_notas), typed through its own keypad under xvfb-run.
Public Class ContadorNotasTests
    Implements IDisposable

    Private ReadOnly _form As CytaRio.frm_contador_notas

    Public Sub New()
        ' The culture of the program's machines, set before the form (and its table of values) exists.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        _form = New CytaRio.frm_contador_notas
        _form.Show()
        _form.Activate()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
    End Sub

    ''' <summary>
    ''' Calls the form's key handler directly instead of clicking keypad buttons; DoEvents lets the
    ''' label updates run after each key.
    ''' </summary>
    Private Sub Teclas(ParamArray teclas() As String)
        For Each t In teclas
            _form.TratamentoTeclado(t)
            Application.DoEvents()
        Next
    End Sub

    Private Function Rotulo(nome As String) As String
        ' Searches nested controls too and takes the first match, so an unknown name throws.
        Return _form.Controls.Find(nome, True)(0).Text
    End Function

    <Fact>
    Public Sub ContaMoedasENotasNoTotal()
        ' R$ 0,01: nothing; 3 x R$ 0,05; 4 x R$ 0,10; then on to R$ 50,00: 2 notes.
        Teclas("CONFIRMAR", "3", "CONFIRMAR", "4")
        For i As Integer = 1 To 8
            Teclas("CONFIRMAR")
        Next
        Teclas("2")

        ' 3 × 0,05 = 0,15 and 4 × 0,10 = 0,40 make 0,55; 2 × 50,00 make 100,00; the sum is 100,55,
        ' all in pt-BR form.
        Assert.Equal("0,55", Rotulo("lblTotalMoedas"))
        Assert.Equal("100,00", Rotulo("lblTotalNotas"))
        Assert.Equal("100,55", Rotulo("lblTotalGeral"))

        _form.ConfirmaCarregamentoValoresContador()
        Assert.True(_form.confirmaCarregaValores)
        Assert.Equal(100.55, _form.valorCarregamento, 2)
        Assert.False(_form.Visible)
    End Sub

    <Fact>
    Public Sub VoltarApagaOUltimoDigitoEORecalculo()
        Teclas("CONFIRMAR", "CONFIRMAR", "CONFIRMAR", "CONFIRMAR", "CONFIRMAR", "1", "5", "VOLTAR")

        Assert.Equal("1,00", Rotulo("lblTotalUmReal"))
        Assert.Equal("1,00", Rotulo("lblTotalMoedas"))
        Assert.Equal("0,00", Rotulo("lblTotalNotas"))
    End Sub

    <Fact>
    Public Sub ImpressaoMontaATabelaDosValores()
        ' Seven advances from the first field reach R$ 5,00, so 7 there gives 35,00, which is also
        ' the grand total.
        Teclas("CONFIRMAR", "CONFIRMAR", "CONFIRMAR", "CONFIRMAR", "CONFIRMAR", "CONFIRMAR", "CONFIRMAR", "7")

        _form.ConfirmaImpressaoContador()

        Assert.True(_form.confirmaImpressao)
        Assert.Equal(15, _form.dtDados.Rows.Count)
        Assert.Equal(35.0, CDbl(_form.dtDados.Select("Operador='R$ 5,00'")(0)("Valor")))
        Assert.Equal(35.0, CDbl(_form.dtDados.Select("Operador='Total Geral'")(0)("Valor")))
    End Sub

    <Fact>
    Public Sub UltimoCampoVoltaParaOPrimeiro()
        ' Twelve advances come back to the first field, so the fields wrap around and 9 lands on
        ' R$ 0,01, giving 0,09.
        For i As Integer = 1 To 12
            Teclas("CONFIRMAR")
        Next
        Teclas("9")

        Assert.Equal("0,09", Rotulo("lblTotalUmCentavo"))
    End Sub
End Class
