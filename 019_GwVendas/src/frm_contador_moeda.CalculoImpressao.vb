' Counts cash by denomination. Twelve entry fields, six for coins and six for notes, hold how many
' of each piece the operator has. Every text change recalculates the line, coin, note and grand
' totals into labels. Those labels then serve as the shared state: confirming parses the
' grand-total label into valorConfirmado and closes the form, and printing builds a 40-column
' non-fiscal slip from the field texts and label texts. Focus handlers record the current field in
' campo, so the calculator result lands in whichever field was last focused, and function keys and
' arrow keys drive the same actions as the buttons.
Imports DevExpress.XtraEditors

Imports TorvaBex
Imports GwFiscal

Partial Public Class frm_contador_moeda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recomputes every total from scratch on each call, so no running state is kept between calls.
    ''' A field with empty or non-numeric text shows R$ 0,00 and adds nothing. For example, 3 in the
    ''' 25-cent field and 2 in the 50-real field give 0,75 in coins, 100,00 in notes and 100,75 in
    ''' total.
    ''' </summary>
    Public Sub CalculaValor()
        Try
            ' Coin subtotal, covering pieces from one cent up to one real.
            Dim TotalMoeda As Decimal
            TotalMoeda = 0

            ' Note subtotal, covering pieces from two up to one hundred reais.
            Dim TotalNota As Decimal
            TotalNota = 0

            Dim TotalTotalGeral As Decimal
            TotalTotalGeral = 0

            ' IsNumeric guards against an empty field. CInt throws on counts beyond the Integer
            ' range; the Catch then logs the error, and labels already written by earlier branches
            ' keep their new text.
            If IsNumeric(txtUmCentavo.txt.Text) Then
                ' The one-cent face value is read from the control's Tag instead of a literal, so
                ' that field's Tag must hold a value convertible to Decimal.
                lblTotalUmCentavo.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtUmCentavo.txt.Text) * CDec(txtUmCentavo.Tag), True, 2)
                ' The line value is computed again for the subtotal, so the label and the subtotal
                ' must use the same face value whenever a denomination changes.
                TotalMoeda = TotalMoeda + utilitarios.FormataMoedaBrasil(CInt(txtUmCentavo.txt.Text) * CDec(txtUmCentavo.Tag), True, 2)
            Else
                lblTotalUmCentavo.Text = "R$ 0,00"
            End If

            If IsNumeric(txtCincoCentavos.txt.Text) Then
                lblTotalCincoCentavos.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtCincoCentavos.txt.Text) * 0.05, True, 2)
                TotalMoeda = TotalMoeda + utilitarios.FormataMoedaBrasil(CInt(txtCincoCentavos.txt.Text) * 0.05, True, 2)
            Else
                lblTotalCincoCentavos.Text = "R$ 0,00"
            End If

            If IsNumeric(txtDezCentavos.txt.Text) Then
                lblTotalDezCentavos.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtDezCentavos.txt.Text) * 0.1, True, 2)
                TotalMoeda = TotalMoeda + utilitarios.FormataMoedaBrasil(CInt(txtDezCentavos.txt.Text) * 0.1, True, 2)
            Else
                lblTotalDezCentavos.Text = "R$ 0,00"
            End If

            If IsNumeric(txtVinteCincoCentavos.txt.Text) Then
                lblTotalVinteCincoCentavos.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtVinteCincoCentavos.txt.Text) * 0.25, True, 2)
                TotalMoeda = TotalMoeda + utilitarios.FormataMoedaBrasil(CInt(txtVinteCincoCentavos.txt.Text) * 0.25, True, 2)
            Else
                lblTotalVinteCincoCentavos.Text = "R$ 0,00"
            End If

            If IsNumeric(txtCinquentaCentavos.txt.Text) Then
                lblTotalCinquantaCentavos.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtCinquentaCentavos.txt.Text) * 0.5, True, 2)
                TotalMoeda = TotalMoeda + utilitarios.FormataMoedaBrasil(CInt(txtCinquentaCentavos.txt.Text) * 0.5, True, 2)
            Else
                lblTotalCinquantaCentavos.Text = "R$ 0,00"
            End If

            If IsNumeric(txtUmReal.txt.Text) Then
                lblTotalUmReal.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtUmReal.txt.Text) * 1, True, 2)
                TotalMoeda = TotalMoeda + utilitarios.FormataMoedaBrasil(CInt(txtUmReal.txt.Text) * 1, True, 2)
            Else
                lblTotalUmReal.Text = "R$ 0,00"
            End If

            '' Valores

            If IsNumeric(txtDoisReais.txt.Text) Then
                ' Notes start at two reais; from here on the values go into TotalNota rather than
                ' TotalMoeda.
                lblTotalDoisReais.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtDoisReais.txt.Text) * 2, True, 2)
                TotalNota = TotalNota + utilitarios.FormataMoedaBrasil(CInt(txtDoisReais.txt.Text) * 2, True, 2)
            Else
                lblTotalDoisReais.Text = "R$ 0,00"
            End If

            If IsNumeric(txtCincoReais.txt.Text) Then
                lblTotalCincoReais.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtCincoReais.txt.Text) * 5, True, 2)
                TotalNota = TotalNota + utilitarios.FormataMoedaBrasil(CInt(txtCincoReais.txt.Text) * 5, True, 2)
            Else
                lblTotalCincoReais.Text = "R$ 0,00"
            End If

            If IsNumeric(txtDezReais.txt.Text) Then
                lblTotalDezReais.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtDezReais.txt.Text) * 10, True, 2)
                TotalNota = TotalNota + utilitarios.FormataMoedaBrasil(CInt(txtDezReais.txt.Text) * 10, True, 2)
            Else
                lblTotalDezReais.Text = "R$ 0,00"
            End If

            If IsNumeric(txtVinteReais.txt.Text) Then
                lblTotalVinteReais.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtVinteReais.txt.Text) * 20, True, 2)
                TotalNota = TotalNota + utilitarios.FormataMoedaBrasil(CInt(txtVinteReais.txt.Text) * 20, True, 2)
            Else
                lblTotalVinteReais.Text = "R$ 0,00"
            End If

            If IsNumeric(txtCinquentaReais.txt.Text) Then
                lblTotalCinquentaReais.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtCinquentaReais.txt.Text) * 50, True, 2)
                TotalNota = TotalNota + utilitarios.FormataMoedaBrasil(CInt(txtCinquentaReais.txt.Text) * 50, True, 2)
            Else
                lblTotalCinquentaReais.Text = "R$ 0,00"
            End If

            If IsNumeric(txtCemReais.txt.Text) Then
                lblTotalCemReais.Text = "R$ " & utilitarios.FormataMoedaBrasil(CInt(txtCemReais.txt.Text) * 100, True, 2)
                TotalNota = TotalNota + utilitarios.FormataMoedaBrasil(CInt(txtCemReais.txt.Text) * 100, True, 2)
            Else
                lblTotalCemReais.Text = "R$ 0,00"
            End If

            ''========================

            TotalTotalGeral = TotalMoeda + TotalNota

            ' ConfirmarValor and ImprimirContagem read these three summary labels later by
            ' stripping the "R$ " prefix, so this format must stay in step with those Replace
            ' calls.
            lblTotalMoeda.Text = "R$ " & utilitarios.FormataMoedaBrasil(TotalMoeda, True, 2)
            lblTotalNotas.Text = "R$ " & utilitarios.FormataMoedaBrasil(TotalNota, True, 2)
            lblTotalGeral.Text = "R$ " & utilitarios.FormataMoedaBrasil(TotalTotalGeral, True, 2)

        Catch ex As Exception
            ' Errors are logged rather than rethrown, since this runs from TextChanged on every
            ' keystroke.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Takes the amount from the grand-total label rather than a fresh sum, so it reflects the last
    ''' CalculaValor run. The flag and the value are set before Fechar is called.
    ''' </summary>
    Public Sub ConfirmarValor()
        '' EFETUA CONFIRMACAO DE VALOR
        Try
            confirmacaoValor = True
            ' Stripping the "R$ " prefix leaves the formatted number for CDec, which parses it
            ' with the current culture. If the text does not parse, the exception is logged and
            ' Fechar is not reached.
            valorConfirmado = CDec(Replace(lblTotalGeral.Text, "R$ ", ""))
            Fechar()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Builds a slip of fifteen lines, twelve denominations plus three totals, each padded to 40
    ''' characters, and sends it as a non-fiscal document.
    ''' </summary>
    Public Sub ImprimirContagem()
        Try
            ' Disabling the button while printing turns a repeated F6 or click into a no-op until
            ' printing ends. Both the normal path and the Catch re-enable it.
            If btnImprimir.Enabled Then
                btnImprimir.Enabled = False

                Dim dtItens As New DataTable

                Dim operador As String
                operador = ""

                Dim valor As String
                valor = ""

                Dim espacos As Integer
                ' Slip width in characters, matching the 40-character separator lines.
                espacos = 40

                dtItens.Columns.Add("Operador", GetType(String))
                ' Valor is a Double column, so each label text, with its prefix removed, is
                ' converted when the row is added.
                dtItens.Columns.Add("Valor", GetType(Double))

                ' The count falls back to 0 when the field is not numeric, matching the R$ 0,00
                ' that CalculaValor put in the line label.
                dtItens.Rows.Add("0,01 X " & IIf(IsNumeric(txtUmCentavo.txt.Text), txtUmCentavo.txt.Text, 0), Replace(lblTotalUmCentavo.Text, "R$ ", ""))
                dtItens.Rows.Add("0,05 X " & IIf(IsNumeric(txtCincoCentavos.txt.Text), txtCincoCentavos.txt.Text, 0), Replace(lblTotalCincoCentavos.Text, "R$ ", ""))
                dtItens.Rows.Add("0,10 X " & IIf(IsNumeric(txtDezCentavos.txt.Text), txtDezCentavos.txt.Text, 0), Replace(lblTotalDezCentavos.Text, "R$ ", ""))
                dtItens.Rows.Add("0,25 X " & IIf(IsNumeric(txtVinteCincoCentavos.txt.Text), txtVinteCincoCentavos.txt.Text, 0), Replace(lblTotalVinteCincoCentavos.Text, "R$ ", ""))
                dtItens.Rows.Add("0,50 X " & IIf(IsNumeric(txtCinquentaCentavos.txt.Text), txtCinquentaCentavos.txt.Text, 0), Replace(lblTotalCinquantaCentavos.Text, "R$ ", ""))
                dtItens.Rows.Add("1,00 X " & IIf(IsNumeric(txtUmReal.txt.Text), txtUmReal.txt.Text, 0), Replace(lblTotalUmReal.Text, "R$ ", ""))
                dtItens.Rows.Add("2,00 X " & IIf(IsNumeric(txtDoisReais.txt.Text), txtDoisReais.txt.Text, 0), Replace(lblTotalDoisReais.Text, "R$ ", ""))
                dtItens.Rows.Add("5,00 X " & IIf(IsNumeric(txtCincoReais.txt.Text), txtCincoReais.txt.Text, 0), Replace(lblTotalCincoReais.Text, "R$ ", ""))
                dtItens.Rows.Add("10,00 X " & IIf(IsNumeric(txtDezReais.txt.Text), txtDezReais.txt.Text, 0), Replace(lblTotalDezReais.Text, "R$ ", ""))
                dtItens.Rows.Add("20,00 X " & IIf(IsNumeric(txtVinteReais.txt.Text), txtVinteReais.txt.Text, 0), Replace(lblTotalVinteReais.Text, "R$ ", ""))
                dtItens.Rows.Add("50,00 X " & IIf(IsNumeric(txtCinquentaReais.txt.Text), txtCinquentaReais.txt.Text, 0), Replace(lblTotalCinquentaReais.Text, "R$ ", ""))
                dtItens.Rows.Add("100,00 X " & IIf(IsNumeric(txtCemReais.txt.Text), txtCemReais.txt.Text, 0), Replace(lblTotalCemReais.Text, "R$ ", ""))
                dtItens.Rows.Add("Total Moedas", Replace(lblTotalMoeda.Text, "R$ ", ""))
                dtItens.Rows.Add("Total Notas", Replace(lblTotalNotas.Text, "R$ ", ""))
                dtItens.Rows.Add("Total Geral", Replace(lblTotalGeral.Text, "R$ ", ""))

                ' The shared print buffer is cleared first so nothing from an earlier print job
                ' ends up on this slip.
                vendasFuncoes.Impressao.Conteudo.Clear()
                ' These two calls come before the header and footer are built, because those lines
                ' read DataHoraServidor and VersaoSistemaCompleto.
                vendasFuncoes.utilitarios.ObterVersaoSistema()
                utilitarios.ObterDataHoraServidor(False)

                With dtItens
                    If .Rows.Count > 0 Then
                        vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("<e>" & "Contador Moedas/Notas" & "</e>"))
                        vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("Data: " & CStr(utilitarios.DataHoraServidor)))
                        vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("Operador: " & vendasFuncoes.Abertura.NomeCompletoOperadorAbertura))
                        vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("========================================"))
                        For k As Integer = 0 To dtItens.Rows.Count - 1
                            espacos = 40
                            operador = CStr(dtItens.Rows(k)("Operador"))
                            valor = "R$ " & utilitarios.FormataMoedaBrasil(CDec(dtItens.Rows(k)("Valor")), True, 2)

                            ' Pads between the label and the amount so the amount ends at column
                            ' 40. For example, an 8-character label and a 7-character amount get
                            ' 25 spaces. A line that would reach 40 or more still gets one space
                            ' and runs past the width.
                            espacos = 40 - (Len(operador) + Len(valor))
                            If espacos <= 0 Then
                                espacos = 1
                            End If

                            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(operador & Space(espacos) & valor))
                        Next

                        vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao("========================================"))
                        vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(utilitarios.VersaoSistemaCompleto))
                        vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(Nothing, Nothing, "", 0)
                    End If
                End With
                btnImprimir.Enabled = True
                '' IMPRIME ================================================
            End If

        Catch ex As Exception
            btnImprimir.Enabled = True
            ' Unlike the other methods here, print failures are shown to the operator in a message
            ' box instead of being logged.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub
    ''' <summary>
    ''' The calculator form is created on first use and reused on later calls, sharing this form's
    ''' vendasFuncoes.
    ''' </summary>
    Public Sub Calculadora()
        Try
            If IsNothing(form_calculadora) Then form_calculadora = New frm_calculadora With {.vendasFuncoes = vendasFuncoes}
            form_calculadora.ShowDialog()

            ' Only a confirmed result is copied, and only into campo, the last count field that
            ' got focus. Setting its text raises TextChanged, which recalculates the totals.
            If form_calculadora.ConfirmacaoResultado Then
                If Not IsNothing(campo) Then
                    ' The fields hold piece counts, so CInt rounds a fractional result to the
                    ' nearest integer, with halves going to the even neighbour (2.5 becomes 2).
                    campo.txt.Text = CStr(CInt(form_calculadora.valorConfirmacao))
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Private Sub frm_contador_moeda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub
    ''' <summary>
    ''' Shown fires only on the form's first display, so this reset covers the first count; later
    ''' counts rely on F3 or btnNovo.
    ''' </summary>
    Private Sub frm_contador_moeda_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovaContagem()
        End If
    End Sub
    ''' <summary>
    ''' Shortcut map: F3 starts a new count, F6 prints, F9 confirms, F10 opens the calculator and
    ''' Esc closes. All keys are ignored while the form is disabled.
    ''' </summary>
    Private Sub frm_contador_moeda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Enabled Then
            If e.KeyCode = Keys.F3 Then NovaContagem()
            If e.KeyCode = Keys.F6 Then ImprimirContagem()
            If e.KeyCode = Keys.F9 Then ConfirmarValor()
            If e.KeyCode = Keys.F10 Then Calculadora()
            If e.KeyCode = Keys.Escape Then Fechar()
        End If
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
    ''' <summary>
    ''' Passes each keystroke through SomenteNumeros, whose return value becomes the character the
    ''' field actually receives.
    ''' </summary>
    Private Sub GwTextComLinha1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUmReal.KeyPress, txtCinquentaCentavos.KeyPress, txtVinteCincoCentavos.KeyPress, txtDezCentavos.KeyPress, txtCincoCentavos.KeyPress, txtUmCentavo.KeyPress, txtCemReais.KeyPress, txtCinquentaReais.KeyPress, txtVinteReais.KeyPress, txtDezReais.KeyPress, txtCincoReais.KeyPress, txtDoisReais.KeyPress
        Try
            e.KeyChar = utilitarios.SomenteNumeros(e)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, this handles TextChanged for all twelve fields, so the totals are
    ''' recomputed on every edit.
    ''' </summary>
    Private Sub txtUmCentavo_Click(sender As Object, e As EventArgs) Handles txtUmReal.TextChanged, txtCinquentaCentavos.TextChanged, txtVinteCincoCentavos.TextChanged, txtDezCentavos.TextChanged, txtCincoCentavos.TextChanged, txtUmCentavo.TextChanged, txtCemReais.TextChanged, txtCinquentaReais.TextChanged, txtVinteReais.TextChanged, txtDezReais.TextChanged, txtCincoReais.TextChanged, txtDoisReais.TextChanged
        Try
            CalculaValor()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Up and Down move focus backward and forward in tab order. The first and last count fields
    ''' use their own handlers, which wrap around.
    ''' </summary>
    Private Sub txtCincoCentavos_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUmReal.KeyDown, txtCinquentaCentavos.KeyDown, txtVinteCincoCentavos.KeyDown, txtDezCentavos.KeyDown, txtCincoCentavos.KeyDown, txtCinquentaReais.KeyDown, txtVinteReais.KeyDown, txtDezReais.KeyDown, txtCincoReais.KeyDown, txtDoisReais.KeyDown
        If e.KeyCode = Keys.Up Then
            SendKeys.Send("+{TAB}")
        End If

        If e.KeyCode = Keys.Down Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Up from the one-cent field wraps to the hundred-real field, and Enter acts like Down.
    ''' </summary>
    Private Sub txtUmCentavo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUmCentavo.KeyDown
        If e.KeyCode = Keys.Down Then
            SendKeys.Send("{TAB}")
        End If

        If e.KeyCode = Keys.Up Then
            txtCemReais.Focus()
        End If

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Down and Enter wrap back to the one-cent field, closing the navigation loop with the handler
    ''' above.
    ''' </summary>
    Private Sub txtCemReais_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCemReais.KeyDown
        If e.KeyCode = Keys.Down Then
            txtUmCentavo.Focus()
        End If

        If e.KeyCode = Keys.Up Then
            SendKeys.Send("+{TAB}")
        End If

        If e.KeyCode = Keys.Enter Then
            txtUmCentavo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Each focus handler records its field in campo for Calculadora and sets the keyboard sector
    ''' for that denomination.
    ''' </summary>
    Private Sub txtUmCentavo_GotFocus(sender As Object, e As EventArgs) Handles txtUmCentavo.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_UM_CENTAVO
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtCincoCentavos_GotFocus(sender As Object, e As EventArgs) Handles txtCincoCentavos.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_CINCO_CENTAVOS
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtDezCentavos_GotFocus(sender As Object, e As EventArgs) Handles txtDezCentavos.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_DEZ_CENTAVOS
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtVinteCincoCentavos_GotFocus(sender As Object, e As EventArgs) Handles txtVinteCincoCentavos.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_VINTE_CINCO_CENTAVOS
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtCinquentaCentavos_GotFocus(sender As Object, e As EventArgs) Handles txtCinquentaCentavos.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_CINQUENTA_CENTAVOS
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtUmReal_GotFocus(sender As Object, e As EventArgs) Handles txtUmReal.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_UM_REAL
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtDoisReais_GotFocus(sender As Object, e As EventArgs) Handles txtDoisReais.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_DOIS_REAIS
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtCincoReais_GotFocus(sender As Object, e As EventArgs) Handles txtCincoReais.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_CINCO_REAIS
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtDezReais_GotFocus(sender As Object, e As EventArgs) Handles txtDezReais.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_DEZ_REAIS
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtVinteReais_GotFocus(sender As Object, e As EventArgs) Handles txtVinteReais.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_VINTE_REAIS
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtCinquentaReais_GotFocus(sender As Object, e As EventArgs) Handles txtCinquentaReais.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_CINQUENTA_REAIS
        campo = CType(sender, GwTextComLinha)
    End Sub
    Private Sub txtCemReais_GotFocus(sender As Object, e As EventArgs) Handles txtCemReais.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTADOR_MOEDA_CEM_REAIS
        campo = CType(sender, GwTextComLinha)
    End Sub
    ''' <summary>
    ''' The buttons call the same methods as the F3, F9, F6 and F10 shortcuts.
    ''' </summary>
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovaContagem()
    End Sub
    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        ConfirmarValor()
    End Sub
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ImprimirContagem()
    End Sub
    Private Sub btnCalculadora_Click(sender As Object, e As EventArgs) Handles btnCalculadora.Click
        Calculadora()
    End Sub
End Class
