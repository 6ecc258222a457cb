' A calculator form whose value is handed back to the form that opened it, with a printable tape
' of the steps. Buttons (through their Tag) and typed characters both go into TrataValorInformado.
' Digits and the comma build strValorInformado, and each operator key runs CalculaValores, which
' updates resultado, the on-screen history linhaValores and one tape line in
' linhaValoresImpressao, then writes the result back as the display text. NovoCalculo resets all
' of this shared state, and ConfirmaValorFormulario fills valorConfirmacao and
' ConfirmacaoResultado before hiding the form, so the opener reads them after the form is hidden.
Imports TorvaBex

Public Class frm_calculadora
    ''' <summary>
    ''' Read by the opener once the form hides: the value is set and the flag becomes True only
    ''' through ConfirmaValorFormulario, and NovoCalculo resets both.
    ''' </summary>
    Public valorConfirmacao As Decimal = 0
    Public ConfirmacaoResultado As Boolean = False
    ''' <summary>
    ''' The opener's sales object: its Impressao prints the calculation and its Abertura names the
    ''' operator on the printout.
    ''' </summary>
    Public vendasFuncoes As Vendas
    Public codigoOperador As Integer
    Public nomeOperador As String = ""

    Private utilitarios As New CytaRio.Funcoes
    Private configuracao As New MireVel.Configuracao.Funcoes

    Private operador As OperadorCalculadoraEnum = OperadorCalculadoraEnum.ADICAO
    ''' <summary>
    ''' Remembers the operator in force before "%" so it can be put back and applied to the computed
    ''' percentage amount.
    ''' </summary>
    Private operadorAnteriorPorcentagem As OperadorCalculadoraEnum = OperadorCalculadoraEnum.ADICAO
    Private resultado As Decimal = 0

    ''' <summary>
    ''' Text being typed, capped at 12 characters. After each calculation it is left empty, so the
    ''' next digit starts a new number while the label still shows the result.
    ''' </summary>
    Private strValorInformado As String = ""
    ''' <summary>
    ''' Operand of the last calculation, reused by "=" when nothing new was typed. After 5 + 3 =
    ''' gives 8, another "=" adds 3 again to give 11.
    ''' </summary>
    Private ultimoValorInformado As Decimal = 0

    ''' <summary>
    ''' On-screen history of operands, shown in lblLinhaValores; it stays empty until the first
    ''' operand is recorded.
    ''' </summary>
    Private linhaValores As String = ""
    ''' <summary>
    ''' One "&lt;e&gt;…&lt;/e&gt;" line per calculation, each ending in vbNewLine; ImprimeCalculo
    ''' splits it back into lines.
    ''' </summary>
    Private linhaValoresImpressao As String = ""
    Private fatorImpressao As String = ""
    ''' <summary>
    ''' Operand currently being applied; CalculaValores zeroes it after writing the tape line.
    ''' </summary>
    Private valorCalculo As Decimal = 0
    Private fontePadraoResultado As Boolean = True


#Region "Tela"

    Public Sub New()

        ' Chamada necessária para o designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        configuracao.MelhoraPerfomance(Me)
    End Sub

    ''' <summary>
    ''' Called from Load, which fires once per form instance; a hidden form shown again keeps its
    ''' state unless this or NovoCalculo is called.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            NovoCalculo()
            AtivaBotaoOperacao(True)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns every calculation field to its starting values; also used after overflow, with "Err"
    ''' written to the label afterwards.
    ''' </summary>
    Public Sub NovoCalculo()

        Try

            ConfirmacaoResultado = False
            valorConfirmacao = 0
            resultado = 0
            strValorInformado = "0"
            ultimoValorInformado = 0

            linhaValores = ""
            linhaValoresImpressao = ""
            fatorImpressao = ""

            lblResultado.Text = "0"
            lblLinhaValores.Text = ""

            valorCalculo = 0
            fontePadraoResultado = True

            ' Shows "0" and then clears strValorInformado, so the first digit typed replaces the
            ' zero instead of being appended to it.
            EscreveResultado(True)

            operador = OperadorCalculadoraEnum.ADICAO
            operadorAnteriorPorcentagem = OperadorCalculadoraEnum.ADICAO

            AtivaBotaoOperacao(True)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

    Public Sub Fechar()
        Hide()
    End Sub

#End Region

#Region "Regras"

    ''' <summary>
    ''' Pushes strValorInformado and linhaValores to the labels; limparValorInformado is True after
    ''' a calculation so the next key starts fresh.
    ''' </summary>
    Public Sub EscreveResultado(limparValorInformado As Boolean)

        Try

            ' Entries longer than 9 characters drop to a 36 pt font so up to 12 characters still
            ' fit; shorter ones use 48 pt.
            If Len(strValorInformado) > 9 Then
                lblResultado.Appearance.Font = New Font(lblResultado.Appearance.Font.Name, 36)
            Else
                lblResultado.Appearance.Font = New Font(lblResultado.Appearance.Font.Name, 48)
            End If

            lblResultado.Text = strValorInformado

            ' Once the history reaches 48 characters, a break is inserted after the 48th; the
            ' InStr check means only one break is ever added.
            If Len(linhaValores) >= 48 Then
                If Not InStr(linhaValores, vbNewLine) > 0 Then
                    linhaValores = Mid(linhaValores, 1, 48) & vbNewLine & Mid(linhaValores, 49, Len(linhaValores))
                End If

            End If

            lblLinhaValores.Text = linhaValores

            If limparValorInformado Then strValorInformado = ""

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

    ''' <summary>
    ''' Single entry point for keyboard characters and button tags. Characters that match nothing
    ''' here pass through without effect.
    ''' </summary>
    Public Sub TrataValorInformado(tecla As String)

        Try

            Dim processaOperador As Boolean = False

            If (IsNumeric(tecla)) Or tecla = "," Then
                ' A 13th character is refused by resetting the calculation and showing "Err"
                ' rather than extending the entry.
                If Len(strValorInformado) >= 12 Then
                    NovoCalculo()
                    lblResultado.Text = "Err"
                    Exit Sub
                Else
                    If tecla = "," Then
                        ' Only one decimal comma is accepted per number; further commas are
                        ' ignored.
                        If Not InStr(strValorInformado, ",") > 0 Then strValorInformado &= tecla
                    End If

                    If IsNumeric(tecla) Then strValorInformado &= tecla
                End If

                EscreveResultado(False)
            End If

            ' Each operator key stores its own operator and applies it at once to the value typed
            ' before it; "=" then repeats the last chosen operator with the new entry. For 5 * 3
            ' =, "*" sets resultado to 5 because resultado was 0, and "=" gives 15.
            Select Case tecla
                Case "+" : operador = OperadorCalculadoraEnum.ADICAO
                    ' An empty entry, as right after a result, counts as 0; adding or subtracting
                    ' 0 leaves resultado as it is.
                    If Not IsNumeric(strValorInformado) Then strValorInformado = "0"

                    valorCalculo = CDec(strValorInformado)

                    CalculaValores()

                    AtivaBotaoOperacao()
                Case "-" : operador = OperadorCalculadoraEnum.SUBTRACAO
                    If Not IsNumeric(strValorInformado) Then strValorInformado = "0"

                    valorCalculo = CDec(strValorInformado)

                    CalculaValores()

                    AtivaBotaoOperacao()
                Case "*" : operador = OperadorCalculadoraEnum.MULTIPLICACAO
                    If Not IsNumeric(strValorInformado) Then strValorInformado = "0"

                    valorCalculo = CDec(strValorInformado)

                    CalculaValores()

                    AtivaBotaoOperacao()
                Case "/" : operador = OperadorCalculadoraEnum.DIVISAO
                    If Not IsNumeric(strValorInformado) Then strValorInformado = "0"

                    valorCalculo = CDec(strValorInformado)

                    CalculaValores()

                    AtivaBotaoOperacao()
                ' Two passes: the PORCENTAGEM pass turns valorCalculo into a percentage amount of
                ' resultado, then the restored operator applies that amount. If resultado or the
                ' typed value is not above zero, the first pass already zeroes valorCalculo, so
                ' the second pass applies 0.
                Case "%" : operadorAnteriorPorcentagem = operador : operador = OperadorCalculadoraEnum.PORCENTAGEM
                    If Not IsNumeric(strValorInformado) Then strValorInformado = "0"

                    valorCalculo = CDec(strValorInformado)

                    CalculaValores()

                    operador = operadorAnteriorPorcentagem

                    CalculaValores()

                    AtivaBotaoOperacao()
                Case "="
                    ' With no new entry, "=" reuses the previous operand, which makes repeated "="
                    ' presses repeat the last step.
                    If Not IsNumeric(strValorInformado) Then strValorInformado = ultimoValorInformado

                    valorCalculo = CDec(strValorInformado)

                    CalculaValores()
                ' Chr(8) is the Backspace character delivered through KeyPress.
                Case "LIMPAR", Chr(8) : LimpaValorDigitado()
                Case "CONFIRMAR" : ConfirmaValorFormulario()
            End Select

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the last typed character; when the entry is already empty, as after any result, it
    ''' resets the whole calculation. This is why F3 acts as both backspace and new calculation.
    ''' </summary>
    Public Sub LimpaValorDigitado()

        Try

            If strValorInformado <> "" Then
                strValorInformado = Mid(strValorInformado, 1, Len(strValorInformado) - 1)
                EscreveResultado(False)
            End If

            If Len(strValorInformado) <= 0 Then NovoCalculo()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the normal image on all four operator buttons, then highlights the current one
    ''' unless loadForm is True. Focus always ends on btnIgual.
    ''' </summary>
    Public Sub AtivaBotaoOperacao(Optional loadForm As Boolean = False)

        Try

            btnMultiplicacao.ImageOptions.Image = My.Resources.calc_multiplica
            btnAdicao.ImageOptions.Image = My.Resources.calc_soma
            btnSubtracao.ImageOptions.Image = My.Resources.calc_subtrai
            btnDivisao.ImageOptions.Image = My.Resources.calc_divisao

            If loadForm = False Then

                Select Case operador
                    Case OperadorCalculadoraEnum.ADICAO
                        btnAdicao.ImageOptions.Image = My.Resources.calc_soma_ativo
                        btnAdicao.Focus()
                    Case OperadorCalculadoraEnum.DIVISAO
                        btnDivisao.ImageOptions.Image = My.Resources.calc_divisao_ativo
                        btnDivisao.Focus()
                    Case OperadorCalculadoraEnum.MULTIPLICACAO
                        btnMultiplicacao.ImageOptions.Image = My.Resources.calc_multiplica_ativo
                        btnMultiplicacao.Focus()
                    Case OperadorCalculadoraEnum.SUBTRACAO
                        btnSubtracao.ImageOptions.Image = My.Resources.calc_subtrai_ativo
                        btnSubtracao.Focus()
                End Select

            End If

            btnIgual.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

    ''' <summary>
    ''' Applies operador to resultado using valorCalculo, records the step, then formats the result
    ''' back into strValorInformado.
    ''' </summary>
    Public Sub CalculaValores()

        Try

            Dim espacos As Integer = 0

            Select Case operador

                Case OperadorCalculadoraEnum.ADICAO
                    resultado += valorCalculo

                    ' The first operand starts the history without a sign; later zero operands add
                    ' nothing to resultado and are left out of the history.
                    If linhaValores = "" Then
                        linhaValores = valorCalculo
                    Else
                        If valorCalculo > 0 Then
                            linhaValores &= "+" & valorCalculo & " "
                        End If
                    End If

                    fatorImpressao = "+"

                Case OperadorCalculadoraEnum.DIVISAO
                    fatorImpressao = "/"

                    ' A division happens only when both values are above zero, so a zero divisor
                    ' never reaches it. Otherwise a positive operand replaces resultado and starts
                    ' a new chain. With resultado 0, pressing "/" after 20 sets resultado to 20,
                    ' and "=" with 4 then gives 5.
                    If resultado > 0 And valorCalculo > 0 Then
                        resultado /= valorCalculo

                        If linhaValores = "" Then
                            linhaValores = valorCalculo
                        Else
                            linhaValores &= "/" & valorCalculo
                        End If
                    Else
                        If valorCalculo > 0 Then
                            resultado = valorCalculo

                            If linhaValores = "" Then
                                linhaValores = valorCalculo
                            Else
                                linhaValores &= "/" & valorCalculo & " "
                            End If
                        End If
                    End If

                Case OperadorCalculadoraEnum.MULTIPLICACAO
                    fatorImpressao = "*"

                    ' Same rule as division: a product is taken only when both values are
                    ' positive, otherwise a positive operand becomes the new resultado.
                    If resultado > 0 And valorCalculo > 0 Then
                        resultado *= valorCalculo

                        If linhaValores = "" Then
                            linhaValores = valorCalculo
                        Else
                            linhaValores &= "*" & valorCalculo & " "
                        End If
                    Else
                        If valorCalculo > 0 Then
                            resultado = valorCalculo

                            If linhaValores = "" Then
                                linhaValores = valorCalculo
                            Else
                                linhaValores &= "*" & valorCalculo & " "
                            End If
                        End If
                    End If

                Case OperadorCalculadoraEnum.PORCENTAGEM
                    fatorImpressao = "%"

                    ' Writes the percentage into the history and replaces valorCalculo with the
                    ' amount. Exit Sub skips the tape line and the zeroing below, so the second
                    ' pass started by "%" still sees this amount.
                    If valorCalculo > 0 And resultado > 0 Then
                        If linhaValores = "" Then
                            linhaValores = valorCalculo & "%"
                        Else
                            linhaValores &= "(" & valorCalculo & "%" & resultado & ") "
                        End If

                        valorCalculo = utilitarios.CalculaPorcentagem(resultado, valorCalculo)
                        Exit Sub
                    End If

                Case OperadorCalculadoraEnum.SUBTRACAO
                    fatorImpressao = "-"

                    ' Subtracting first and then checking for an empty history makes the first
                    ' operand the starting value. For 10 "-", resultado becomes -10 and is then
                    ' set back to 10, so "=" with 4 gives 6.
                    resultado -= valorCalculo

                    If linhaValores = "" Then
                        resultado = valorCalculo
                        linhaValores = valorCalculo
                    Else
                        If valorCalculo > 0 Then
                            linhaValores &= "-" & valorCalculo & " "
                        End If
                    End If
            End Select

            ' Pads each tape line toward 20 characters so the result sits to the right of
            ' "(operand)". If the text is 14 characters, 6 spaces are inserted; at 20 or more
            ' characters, one space is still kept.
            espacos = 20 - Len(fatorImpressao & "(" & utilitarios.FormataMoedaBrasil(valorCalculo, True, 2) & ")" & utilitarios.FormataMoedaBrasil(resultado, True, 2))

            If espacos <= 0 Then espacos = 1

            linhaValoresImpressao &= "<e>" & fatorImpressao & "(" & utilitarios.FormataMoedaBrasil(valorCalculo, True, 2) & ")" & Space(espacos) & utilitarios.FormataMoedaBrasil(resultado, True, 2) & "</e>" & vbNewLine
            ultimoValorInformado = valorCalculo

            valorCalculo = 0

            strValorInformado = resultado
            ' Up to four decimals with group separators, then checked against the same
            ' 12-character limit as typed input.
            strValorInformado = resultado.ToString("#,##0.####")
            strValorInformado = Mid(strValorInformado, 1, 12)

            ' The overflow check uses the untruncated text. A result of 1234567890 formats to 13
            ' characters, so the calculation resets and shows "Err" instead of a cut-off number.
            If Len(resultado.ToString("#,##0.####")) > 12 Then
                NovoCalculo()
                lblResultado.Text = "Err"
            Else
                EscreveResultado(True)
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

    ''' <summary>
    ''' Prints the tape as a non-fiscal document through the opener's Vendas object.
    ''' </summary>
    Public Sub ImprimeCalculo()

        Try

            Dim fatorImprimir As String = ""
            Dim valorImprimir As String = ""
            Dim espacos As Integer = 40

            ' The disabled button acts as a guard against a second print starting while one is
            ' running, and it is re-enabled both on success and in the Catch.
            If Not btnImprimir.Enabled = True Then Exit Sub

            ' An empty history also covers the "Err" state, because NovoCalculo clears the history
            ' label. Because of this, CDec below never sees "Err".
            If lblLinhaValores.Text = "" Then Exit Sub

            btnImprimir.Enabled = False

            ' Each tape line ends in vbNewLine, so the last element is empty; the Trim check below
            ' drops it.
            Dim linhas() As String = Split(linhaValoresImpressao, vbNewLine)

            If linhas.Length > 0 Then
                vendasFuncoes.Impressao.Conteudo.Clear()

                ' DataHoraServidor and VersaoSistemaCompleto are read for the header and footer
                ' only after these two calls.
                utilitarios.ObterVersaoSistema()
                utilitarios.ObterDataHoraServidor(False)

                vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("<e>Calculadora</e>"))
                vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("Data: " & utilitarios.DataHoraServidor))
                vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("Operador: " & vendasFuncoes.Abertura.NomeCompletoOperadorAbertura))
                vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("========================================"))

                For i = 0 To linhas.Length - 1

                    If Trim(Replace(linhas(i), vbNewLine, "")) <> "" Then
                        espacos = 40
                        espacos = 40 - Len(Replace(linhas(i), vbNewLine, ""))

                        If espacos <= 0 Then espacos = 1

                        vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(Replace(linhas(i), vbNewLine, "")))
                    End If
                Next

                espacos = 20

                ' Right-aligns the "R$" total within 20 characters, keeping at least one space, to
                ' match the tape lines.
                espacos = 20 - Len("R$ " & utilitarios.FormataMoedaBrasil(CDec(lblResultado.Text), True, 2))

                If espacos <= 0 Then espacos = 1

                vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("<e>" & Space(espacos) & "R$ " & utilitarios.FormataMoedaBrasil(CDec(lblResultado.Text), True, 2) & "</e>"))
                vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("========================================"))
                vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(utilitarios.VersaoSistemaCompleto))
                vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(Nothing, Nothing, "", 0)

                Enabled = True
                btnImprimir.Enabled = True
                btnIgual.Focus()
            End If

        Catch ex As Exception
            Enabled = True
            btnImprimir.Enabled = True
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Lists the function keys handled in frm_calculadora_KeyDown.
    ''' </summary>
    Public Sub AjudaMensagem()

        Try

            MessageBox.Show("F3 = Cancela ou Novo Calculo" & vbNewLine _
                            & "F5 = Imprime o resultado" & vbNewLine _
                            & "F9 = Carrega valor calculado para o formulário", "Ajuda", MessageBoxButtons.OK, MessageBoxIcon.Question)
            btnIgual.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

    ''' <summary>
    ''' Accepts only when a calculation has been recorded and the label holds a number, so "Err" or
    ''' a bare "0" from a fresh form cannot be confirmed.
    ''' </summary>
    Public Sub ConfirmaValorFormulario()

        Try

            btnIgual.Focus()

            If lblLinhaValores.Text = "" Then Exit Sub
            If Not IsNumeric(lblResultado.Text) Then Exit Sub

            valorConfirmacao = lblResultado.Text
            ConfirmacaoResultado = True

            ' The form is hidden rather than closed, so the opener can still read valorConfirmacao
            ' and ConfirmacaoResultado.
            Fechar()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

#End Region

#Region "Eventos"

    Private Sub frm_calculadora_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_calculadora_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Visible Then
            AtivaBotaoOperacao(True)
        End If
    End Sub

    Private Sub frm_calculadora_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Keys are ignored while the form is disabled.
        If Not Enabled Then Exit Sub

        If e.KeyCode = Keys.F3 Then
            LimpaValorDigitado()
        End If

        If e.KeyCode = Keys.F5 Then
            ImprimeCalculo()
        End If

        If e.KeyCode = Keys.F9 Then
            ConfirmaValorFormulario()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub frm_calculadora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Every typed character takes the same path as a button tag, so digits, ",", operators and
        ' "=" work from the keyboard.
        TrataValorInformado(Convert.ToChar(e.KeyChar).ToString)
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click, SimpleButton2.Click, SimpleButton4.Click,
                                                                        SimpleButton5.Click, SimpleButton6.Click, SimpleButton8.Click,
                                                                        SimpleButton9.Click, SimpleButton10.Click, SimpleButton12.Click,
                                                                        SimpleButton13.Click, SimpleButton14.Click, SimpleButton16.Click,
                                                                        SimpleButton17.Click, SimpleButton18.Click, btnIgual.Click,
                                                                        btnSubtracao.Click, btnMultiplicacao.Click, btnDivisao.Click,
                                                                        btnAdicao.Click

        Try

            ' Each button's Tag carries the key text that TrataValorInformado matches, so a new
            ' button needs a Tag with one of those values.
            Dim btn As DevExpress.XtraEditors.SimpleButton = sender

            TrataValorInformado(btn.Tag)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

    Private Sub btnDivisao_KeyDown(sender As Object, e As KeyEventArgs) Handles btnSubtracao.KeyDown, btnMultiplicacao.KeyDown, btnDivisao.KeyDown, btnAdicao.KeyDown
        ' Enter on a focused operator button runs CalculaValores directly with the current
        ' operador and valorCalculo, without reading the typed entry.
        If e.KeyCode = Keys.Enter Then
            CalculaValores()
        End If
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ImprimeCalculo()
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        AjudaMensagem()
    End Sub

#End Region

End Class
