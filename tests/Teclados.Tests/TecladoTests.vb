' Drives the on-screen keyboard by clicking its buttons by name, with one TextEdit on a shown
' form, and checks the text the target field ends with under each field rule: plain, numeric,
' currency, and numeric currency. Each test first hands the field to VarrerControles, with the
' rule flags, and only then presses keys. The last test calls cls_controle's key check directly,
' without the form.
Imports DevExpress.XtraEditors
Imports Xunit

' Tests of the on-screen keyboard (Teclados.Alfanumerico) and its field rules; WinForms under xvfb-run.
Public Class TecladoTests
    Implements IDisposable

    Private ReadOnly _form As New Form With {.Width = 820, .Height = 340, .ShowInTaskbar = False}
    Private ReadOnly _teclado As New Teclados.Alfanumerico
    Private ReadOnly _campo As New TextEdit

    Public Sub New()
        _campo.SetBounds(10, 10, 300, 24)
        _teclado.Top = 50
        _form.Controls.Add(_campo)
        _form.Controls.Add(_teclado)
        _form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Close()
        _form.Dispose()
    End Sub

    ''' <summary>
    ''' Looks each key up among the keyboard's direct children only; a missing name fails at the (0)
    ''' index. DoEvents after every click lets each key be handled before the next one is pressed.
    ''' </summary>
    Private Sub Tecla(ParamArray nomes() As String)
        For Each nome In nomes
            CType(_teclado.Controls.Find(nome, False)(0), SimpleButton).PerformClick()
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub TecladoEscreveNoCampoAtivo()
        _campo.Focus()
        _teclado.VarrerControles(_campo)

        ' "CAFE 1X" is typed, then backspace drops the X.
        Tecla("btnC", "btnA", "btnF", "btnE", "btnSpace", "btn1", "btnX", "btnBackspace")

        Assert.Equal("CAFE 1", _campo.Text)
    End Sub

    <Fact>
    Public Sub CampoNumericoRecusaLetrasEVirgula()
        _teclado.VarrerControles(_campo, True)

        ' The numeric rule keeps 1 and 5 and drops A, the comma and the point.
        Tecla("btn1", "btnA", "btnVirgula", "btn5", "btnPonto")

        Assert.Equal("15", _campo.Text)
    End Sub

    <Fact>
    Public Sub CampoMoedaNumericoAceitaVirgulaEPonto()
        _teclado.VarrerControles(_campo, True, True)

        ' Numeric plus currency also lets the point and comma through, but still refuses the
        ' letter B.
        Tecla("btn1", "btnPonto", "btn2", "btnVirgula", "btn5", "btn0", "btnB")

        Assert.Equal("1.2,50", _campo.Text)
    End Sub

    <Fact>
    Public Sub CampoMoedaSemNumericoNaoFiltra()
        _teclado.VarrerControles(_campo, False, True)

        Tecla("btn7", "btnA")

        Assert.Equal("7A", _campo.Text)
    End Sub

    <Fact>
    Public Sub ApagarTiraOCaractereAntesDoCursor()
        _campo.Text = "ABC"
        _campo.Select(2, 0)
        _teclado.VarrerControles(_campo)

        Tecla("btnBackspace")

        Assert.Equal("AC", _campo.Text)
    End Sub

    <Fact>
    Public Sub NoMeioDoTextoEscreveEmOrdemEApagaParaTras()
        _campo.Text = "AFG"
        _campo.Select(1, 0)
        _teclado.VarrerControles(_campo)

        ' From the cursor after A, the keys give "ABC DEFG"; the two backspaces remove E and then
        ' D.
        Tecla("btnB", "btnC", "btnSpace", "btnD", "btnE", "btnBackspace", "btnBackspace")

        Assert.Equal("ABC FG", _campo.Text)
    End Sub

    <Fact>
    Public Sub CaixaDeTextoComumTambemRecebe()
        Dim caixa As New TextBox With {.Top = 10, .Left = 320, .Width = 200}
        _form.Controls.Add(caixa)
        _teclado.VarrerControles(caixa)

        Tecla("btnO", "btnK", "btnArroba", "btnComBr")

        Assert.Equal("OK@.COM.BR", caixa.Text)
    End Sub

    <Fact>
    Public Sub ValidacaoOlhaSoOPrimeiroCaractere()
        Dim c As New Teclados.cls_controle With {.CampoNumerico = True}
        c.Texto = "7X"
        Assert.True(c.ValidaTeclasnumericas())
        c.Texto = ","
        Assert.False(c.ValidaTeclasnumericas())
        c.CampoMoeda = True
        Assert.True(c.ValidaTeclasnumericas())
        c.Texto = "Ç"
        Assert.False(c.ValidaTeclasnumericas())
        ' Accepted even though its first letter is B.
        c.Texto = "BACKSPACE"
        Assert.True(c.ValidaTeclasnumericas())
    End Sub
End Class
