' Implements a cash counter form. The user enters how many of each Brazilian coin and note there
' are, from R$ 0,01 to R$ 100,00, by typing or with an on-screen numeric keypad. The form shows a
' subtotal for each denomination, plus the coin, note and grand totals. Each textbox's GotFocus
' handler records it in campoSelecionado, which the keypad routines TratamentoTeclado,
' PreencheCampo, VoltaCampo and ConfirmaTeclado use as their target, and every edit to any count
' field reruns CalculaValores. The header buttons clear the form, hide it, or hand results back
' through public fields: the grand total in valorCarregamento with confirmaCarregaValores, or a
' table in dtDados with confirmaImpressao, each set before the form hides itself.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Partial Public Class frm_contador_notas
    Inherits XtraForm

    'VARIAVEL PARA DEFINIR OPERAÇÕES, CONEXCÓES, ARQUIVOS, SERVIÇOS  E INICIALIZAÇÕES
    Private utilitarios As New Funcoes
    ''' <summary>
    ''' Holds the denomination textbox the keypad writes to. Only the textbox GotFocus handlers
    ''' change it, so clicking a keypad button still targets the last textbox that had focus. It
    ''' starts at UM_CENTAVO, which matches the first field NovoFormLoad selects.
    ''' </summary>
    Friend campoSelecionado As CampoFocoContadorMoeda = CampoFocoContadorMoeda.UM_CENTAVO
    ''' <summary>
    ''' Becomes True only in ConfirmaCarregamentoValoresContador, alongside valorCarregamento, so
    ''' code holding the form can tell after the hide whether the total was accepted.
    ''' </summary>
    Public confirmaCarregaValores As Boolean = False
    ''' <summary>
    ''' Holds the grand total handed back to the caller; it is set to 0 when the text of
    ''' lblTotalGeral does not pass IsNumeric.
    ''' </summary>
    Public valorCarregamento As Double = 0
    ''' <summary>
    ''' Becomes True only after ConfirmaImpressaoContador has filled dtDados without an exception.
    ''' </summary>
    Public confirmaImpressao As Boolean = False
    ''' <summary>
    ''' Filled by ConfirmaImpressaoContador with two columns, a label and Valor, and fifteen rows:
    ''' twelve denominations, then the coin, note and grand totals.
    ''' </summary>
    Public dtDados As DataTable = New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Resets the form to an empty count. It is called from the Shown handler, which WinForms
    ''' raises only on the first display, so a form hidden by Fechar and shown again keeps its
    ''' previous entries unless Novo is clicked.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            LimpaCampos()
            ' Select gives focus to the first field, and that field's GotFocus handler puts
            ' campoSelecionado back to UM_CENTAVO.
            txtUmCentavo.Select()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Blanks every count textbox and writes 0,00 straight into every subtotal and total label, so
    ''' the display shows zero without relying on CalculaValores running.
    ''' </summary>
    Sub LimpaCampos()
        Try
            lblTotalUmCentavo.Text = "0,00"
            lblTotalCincoCentavos.Text = "0,00"
            lblTotalDezCentavos.Text = "0,00"
            lblTotalVinteCincoCentavos.Text = "0,00"
            lblTotalCinquantaCentavos.Text = "0,00"
            lblTotalUmReal.Text = "0,00"
            lblTotalDoisReais.Text = "0,00"
            lblTotalCincoReais.Text = "0,00"
            lblTotalDezReais.Text = "0,00"
            lblTotalVinteReais.Text = "0,00"
            lblTotalCinquantaReais.Text = "0,00"
            lbltotalCemReais.Text = "0,00"
            txtUmCentavo.Text = ""
            txtCincoCentavo.Text = ""
            txtDezCentavos.Text = ""
            txtVinteCincoCentavos.Text = ""
            txtCinquantaCentavos.Text = ""
            txtUmReal.Text = ""
            txtDoisReais.Text = ""
            txtCincoReais.Text = ""
            txtDezReais.Text = ""
            txtVinteReais.Text = ""
            txtCinquantaReais.Text = ""
            txtCemReais.Text = ""
            lblTotalMoedas.Text = "0,00"
            lblTotalNotas.Text = "0,00"
            lblTotalGeral.Text = "0,00"
            ' Focus returns to the first field so the keypad resumes at R$ 0,01 after a reset.
            txtUmCentavo.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes every subtotal from scratch on each call by multiplying each field's count by its
    ''' face value. R$ 0,01 through R$ 1,00 are summed into moeda and R$ 2,00 through R$ 100,00 into
    ''' notas. Example: 7 in txtDezCentavos and 3 in txtCincoReais give 0.7 in coins, 15 in notes
    ''' and 15.7 overall.
    ''' </summary>
    Sub CalculaValores()
        Try
            Dim moeda As Double = 0
            Dim notas As Double = 0
            Dim total As Double = 0

            'Verifica o valor do texto e calcula o total moeda
            If IsNumeric(txtUmCentavo.Text) Then
                moeda += CDbl(txtUmCentavo.Text) * 0.01
                lblTotalUmCentavo.Text = utilitarios.FormataMoedaBrasil(CDbl(txtUmCentavo.Text) * 0.01, True, 2)
            Else
                ' Empty or non-numeric text shows a zero subtotal and adds nothing to moeda, so a
                ' blank field never raises an error here.
                lblTotalUmCentavo.Text = "0,00"
            End If

            If IsNumeric(txtCincoCentavo.Text) Then
                moeda += CDbl(txtCincoCentavo.Text) * 0.05
                lblTotalCincoCentavos.Text = utilitarios.FormataMoedaBrasil(CDbl(txtCincoCentavo.Text) * 0.05, True, 2)
            Else
                lblTotalCincoCentavos.Text = "0,00"
            End If

            If IsNumeric(txtDezCentavos.Text) Then
                moeda += CDbl(txtDezCentavos.Text) * 0.1
                lblTotalDezCentavos.Text = utilitarios.FormataMoedaBrasil(CDbl(txtDezCentavos.Text) * 0.1, True, 2)
            Else
                lblTotalDezCentavos.Text = "0,00"
            End If

            If IsNumeric(txtVinteCincoCentavos.Text) Then
                moeda += CDbl(txtVinteCincoCentavos.Text) * 0.25
                lblTotalVinteCincoCentavos.Text = utilitarios.FormataMoedaBrasil(CDbl(txtVinteCincoCentavos.Text) * 0.25, True, 2)
            Else
                lblTotalVinteCincoCentavos.Text = "0,00"
            End If

            If IsNumeric(txtCinquantaCentavos.Text) Then
                moeda += CDbl(txtCinquantaCentavos.Text) * 0.5
                lblTotalCinquantaCentavos.Text = utilitarios.FormataMoedaBrasil(CDbl(txtCinquantaCentavos.Text) * 0.5, True, 2)
            Else
                lblTotalCinquantaCentavos.Text = "0,00"
            End If

            If IsNumeric(txtUmReal.Text) Then
                ' The R$ 1,00 denomination is counted with the coins, not the notes.
                moeda += CDbl(txtUmReal.Text) * 1.0
                lblTotalUmReal.Text = utilitarios.FormataMoedaBrasil(CDbl(txtUmReal.Text) * 1.0, True, 2)
            Else
                lblTotalUmReal.Text = "0,00"
            End If

            'Verifica o valor do texto e calcula o total notas
            If IsNumeric(txtDoisReais.Text) Then
                ' From R$ 2,00 upward, values accumulate in notas instead of moeda, which is what
                ' separates lblTotalMoedas from lblTotalNotas.
                notas += CDbl(txtDoisReais.Text) * 2
                lblTotalDoisReais.Text = utilitarios.FormataMoedaBrasil(CDbl(txtDoisReais.Text) * 2, True, 2)
            Else
                lblTotalDoisReais.Text = "0,00"
            End If
            If IsNumeric(txtCincoReais.Text) Then
                notas += CDbl(txtCincoReais.Text) * 5
                lblTotalCincoReais.Text = utilitarios.FormataMoedaBrasil(CDbl(txtCincoReais.Text) * 5, True, 2)
            Else
                lblTotalCincoReais.Text = "0,00"
            End If
            If IsNumeric(txtDezReais.Text) Then
                notas += CDbl(txtDezReais.Text) * 10
                lblTotalDezReais.Text = utilitarios.FormataMoedaBrasil(CDbl(txtDezReais.Text) * 10, True, 2)
            Else
                lblTotalDezReais.Text = "0,00"
            End If
            If IsNumeric(txtVinteReais.Text) Then
                notas += CDbl(txtVinteReais.Text) * 20
                lblTotalVinteReais.Text = utilitarios.FormataMoedaBrasil(CDbl(txtVinteReais.Text) * 20, True, 2)
            Else
                lblTotalVinteReais.Text = "0,00"
            End If
            If IsNumeric(txtCinquantaReais.Text) Then
                notas += CDbl(txtCinquantaReais.Text) * 50
                lblTotalCinquantaReais.Text = utilitarios.FormataMoedaBrasil(CDbl(txtCinquantaReais.Text) * 50, True, 2)
            Else
                lblTotalCinquantaReais.Text = "0,00"
            End If
            If IsNumeric(txtCemReais.Text) Then
                notas += CDbl(txtCemReais.Text) * 100
                lbltotalCemReais.Text = utilitarios.FormataMoedaBrasil(CDbl(txtCemReais.Text) * 100, True, 2)
            Else
                lbltotalCemReais.Text = "0,00"
            End If
            ' The three totals are formatted only after all twelve fields are read. The grand
            ' total is the numeric sum moeda + notas, not a re-parse of the labels.
            lblTotalMoedas.Text = utilitarios.FormataMoedaBrasil(moeda, True, 2)
            lblTotalNotas.Text = utilitarios.FormataMoedaBrasil(notas, True, 2)
            lblTotalGeral.Text = utilitarios.FormataMoedaBrasil(moeda + notas, True, 2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    'PREENCHE VALORES NOS CAMPOS, AO CLICAR NAS TECLAS
    Public Sub PreencheCampo(ByVal valorCampo As String)
        ' Appends the keypad string to the end of the selected textbox, so pressing 1 then 2 gives
        ' 12. The text change goes through the EditValueChanged handler, which reruns
        ' CalculaValores.
        Try
            Select Case campoSelecionado
                Case CampoFocoContadorMoeda.UM_CENTAVO
                    txtUmCentavo.Text += valorCampo
                Case CampoFocoContadorMoeda.CINCO_CENTAVOS
                    txtCincoCentavo.Text += valorCampo
                Case CampoFocoContadorMoeda.DEZ_CENTAVOS
                    txtDezCentavos.Text += valorCampo
                Case CampoFocoContadorMoeda.VINTE_CINCO_CENTAVOS
                    txtVinteCincoCentavos.Text += valorCampo
                Case CampoFocoContadorMoeda.CINQUENTA_CENTAVOS
                    txtCinquantaCentavos.Text += valorCampo
                Case CampoFocoContadorMoeda.UM_REAL
                    txtUmReal.Text += valorCampo
                Case CampoFocoContadorMoeda.DOIS_REAIS
                    txtDoisReais.Text += valorCampo
                Case CampoFocoContadorMoeda.CINCO_REAIS
                    txtCincoReais.Text += valorCampo
                Case CampoFocoContadorMoeda.DEZ_REAIS
                    txtDezReais.Text += valorCampo
                Case CampoFocoContadorMoeda.VINTE_REAIS
                    txtVinteReais.Text += valorCampo
                Case CampoFocoContadorMoeda.CINQUENTA_REAIS
                    txtCinquantaReais.Text += valorCampo
                Case CampoFocoContadorMoeda.CEM_REAIS
                    txtCemReais.Text += valorCampo
                Case Else
                    ' Reached only when campoSelecionado holds a value other than the twelve
                    ' listed members.
                    MsgBox("Campo teclado não homologado!", MsgBoxStyle.Critical, "Cydarel")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    'FUNCAO VOLTAR CAMPO, RETIRA UM CARACTERE ESCRITO
    Public Sub VoltaCampo()
        ' Removes the last character of the selected textbox, so 125 becomes 12. The non-empty
        ' check matters because on empty text Len - 1 is -1, and Mid raises an error for a
        ' negative length.
        Try
            Select Case campoSelecionado
                Case CampoFocoContadorMoeda.UM_CENTAVO
                    If txtUmCentavo.Text <> "" Then
                        txtUmCentavo.Text = Mid(txtUmCentavo.Text, 1, Len(txtUmCentavo.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.CINCO_CENTAVOS
                    If txtCincoCentavo.Text <> "" Then
                        txtCincoCentavo.Text = Mid(txtCincoCentavo.Text, 1, Len(txtCincoCentavo.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.DEZ_CENTAVOS
                    If txtDezCentavos.Text <> "" Then
                        txtDezCentavos.Text = Mid(txtDezCentavos.Text, 1, Len(txtDezCentavos.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.VINTE_CINCO_CENTAVOS
                    If txtVinteCincoCentavos.Text <> "" Then
                        txtVinteCincoCentavos.Text = Mid(txtVinteCincoCentavos.Text, 1, Len(txtVinteCincoCentavos.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.CINQUENTA_CENTAVOS
                    If txtCinquantaCentavos.Text <> "" Then
                        txtCinquantaCentavos.Text = Mid(txtCinquantaCentavos.Text, 1, Len(txtCinquantaCentavos.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.UM_REAL
                    If txtUmReal.Text <> "" Then
                        txtUmReal.Text = Mid(txtUmReal.Text, 1, Len(txtUmReal.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.DOIS_REAIS
                    If txtDoisReais.Text <> "" Then
                        txtDoisReais.Text = Mid(txtDoisReais.Text, 1, Len(txtDoisReais.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.CINCO_REAIS
                    If txtCincoReais.Text <> "" Then
                        txtCincoReais.Text = Mid(txtCincoReais.Text, 1, Len(txtCincoReais.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.DEZ_REAIS
                    If txtDezReais.Text <> "" Then
                        txtDezReais.Text = Mid(txtDezReais.Text, 1, Len(txtDezReais.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.VINTE_REAIS
                    If txtVinteReais.Text <> "" Then
                        txtVinteReais.Text = Mid(txtVinteReais.Text, 1, Len(txtVinteReais.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.CINQUENTA_REAIS
                    If txtCinquantaReais.Text <> "" Then
                        txtCinquantaReais.Text = Mid(txtCinquantaReais.Text, 1, Len(txtCinquantaReais.Text) - 1)
                    End If
                Case CampoFocoContadorMoeda.CEM_REAIS
                    If txtCemReais.Text <> "" Then
                        txtCemReais.Text = Mid(txtCemReais.Text, 1, Len(txtCemReais.Text) - 1)
                    End If
                Case Else
                    MsgBox("Campo teclado não homologado!", MsgBoxStyle.Critical, "Cydarel")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    'FUNCAO DE TRATAMENTO DE EVENTOS DO CONTADOR
    Public Sub TratamentoTeclado(ByVal valorCampo As String)
        ' Dispatches a keypad string. VOLTAR deletes a character, CONFIRMAR advances to the next
        ' field, and any other string, normally a digit, is appended to the selected field.
        Try
            Select Case valorCampo
                'Joga o foco para o campo de baixo, caso se for o ultimo campo retorna o foco para o primeiro
                Case "VOLTAR"
                    VoltaCampo()
                Case "CONFIRMAR"
                    ConfirmaTeclado()
                Case Else
                    PreencheCampo(valorCampo)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    'CONFIRMA INFORMACOES TECLADO
    Sub ConfirmaTeclado()
        ' Moves focus one denomination up in value, wrapping from R$ 100,00 back to R$ 0,01.
        ' campoSelecionado is not set here; the GotFocus handler of the field receiving focus sets
        ' it.
        Try
            Select Case campoSelecionado
                Case CampoFocoContadorMoeda.UM_CENTAVO
                    txtCincoCentavo.Focus()
                Case CampoFocoContadorMoeda.CINCO_CENTAVOS
                    txtDezCentavos.Focus()
                Case CampoFocoContadorMoeda.DEZ_CENTAVOS
                    txtVinteCincoCentavos.Focus()
                Case CampoFocoContadorMoeda.VINTE_CINCO_CENTAVOS
                    txtCinquantaCentavos.Focus()
                Case CampoFocoContadorMoeda.CINQUENTA_CENTAVOS
                    txtUmReal.Focus()
                Case CampoFocoContadorMoeda.UM_REAL
                    txtDoisReais.Focus()
                Case CampoFocoContadorMoeda.DOIS_REAIS
                    txtCincoReais.Focus()
                Case CampoFocoContadorMoeda.CINCO_REAIS
                    txtDezReais.Focus()
                Case CampoFocoContadorMoeda.DEZ_REAIS
                    txtVinteReais.Focus()
                Case CampoFocoContadorMoeda.VINTE_REAIS
                    txtCinquantaReais.Focus()
                Case CampoFocoContadorMoeda.CINQUENTA_REAIS
                    txtCemReais.Focus()
                Case CampoFocoContadorMoeda.CEM_REAIS
                    txtUmCentavo.Focus()
                Case Else
                    MsgBox("Campo teclado não homologado!", MsgBoxStyle.Critical, "Cydarel")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel'")
        End Try
    End Sub

    ''' <summary>
    ''' Hide, unlike Close, keeps the instance and its public fields alive, so the code that showed
    ''' the form can still read valorCarregamento, dtDados and the confirmation flags.
    ''' </summary>
    Public Sub Fechar()
        Hide()
    End Sub

    Sub ConfirmaCarregamentoValoresContador()
        Try
            ' IIf evaluates both branches and returns an Object, which is converted to Double on
            ' assignment. Text that fails IsNumeric yields 0.
            valorCarregamento = IIf(IsNumeric(lblTotalGeral.Text), lblTotalGeral.Text, 0)
            ' The flag is set after the value and the form hides last, so a caller resuming after
            ' the hide sees both together. If anything throws, the catch leaves the form visible
            ' and the flag unchanged.
            confirmaCarregaValores = True
            Fechar()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds dtDados as a snapshot of the labels currently shown, then sets confirmaImpressao
    ''' and hides the form.
    ''' </summary>
    Sub ConfirmaImpressaoContador()
        Try
            ' The rows and the columns are both reset here.
            dtDados.Rows.Clear()
            ' Clearing the columns as well lets the Add calls below run again on every repeat
            ' without a duplicate column name error.
            dtDados.Columns.Clear()
            'ADICIONANDO COLUNAS ( NOME DA COLUNA, TIPO DA COLUNA)
            dtDados.Columns.Add("Operador", GetType(String))
            ' Valor is typed Double while the rows pass label text, so each label is converted on
            ' Rows.Add. If a conversion throws, the catch shows the message, and neither
            ' confirmaImpressao nor Fechar runs.
            dtDados.Columns.Add("Valor", GetType(Double))
            'ADICIONANDO LINHAS / VALORES AS COLUNAS
            dtDados.Rows.Add("R$ 0,01", lblTotalUmCentavo.Text)
            dtDados.Rows.Add("R$ 0,05", lblTotalCincoCentavos.Text)
            dtDados.Rows.Add("R$ 0,10", lblTotalDezCentavos.Text)
            dtDados.Rows.Add("R$ 0,25", lblTotalVinteCincoCentavos.Text)
            dtDados.Rows.Add("R$ 0,50", lblTotalCinquantaCentavos.Text)
            dtDados.Rows.Add("R$ 1,00", lblTotalUmReal.Text)
            dtDados.Rows.Add("R$ 2,00", lblTotalDoisReais.Text)
            dtDados.Rows.Add("R$ 5,00", lblTotalCincoReais.Text)
            dtDados.Rows.Add("R$ 10,00", lblTotalDezReais.Text)
            dtDados.Rows.Add("R$ 20,00", lblTotalVinteReais.Text)
            dtDados.Rows.Add("R$ 50,00", lblTotalCinquantaReais.Text)
            dtDados.Rows.Add("R$ 100,00", lbltotalCemReais.Text)
            ' After the twelve denomination rows come the coin, note and grand totals, in that
            ' order.
            dtDados.Rows.Add("Total Moedas", lblTotalMoedas.Text)
            dtDados.Rows.Add("Total Notas", lblTotalNotas.Text)
            dtDados.Rows.Add("Total Geral", lblTotalGeral.Text)
            'CARREGANDO VARIAVEL DE CONFIRMACAO 
            confirmaImpressao = True
            'FECHANDO FORMULARIO
            Fechar()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub frm_contador_notas_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    'EVENTOS DA TELA

    'Evento KeyPress
    Private Sub txtUmCentavo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUmReal.KeyPress, txtCinquantaCentavos.KeyPress, txtVinteCincoCentavos.KeyPress, txtDezCentavos.KeyPress, txtCincoCentavo.KeyPress, txtUmCentavo.KeyPress, txtCemReais.KeyPress, txtCinquantaReais.KeyPress, txtVinteReais.KeyPress, txtDezReais.KeyPress, txtCincoReais.KeyPress, txtDoisReais.KeyPress
        ' Replaces the typed character with whatever utilitarios.SomenteNumeros returns for this
        ' event; all twelve count fields share this handler.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    'Evento EditValueChanged
    Private Sub txtUmCentavo_EditValueChanged(sender As Object, e As EventArgs) Handles txtUmReal.EditValueChanged, txtCinquantaCentavos.EditValueChanged, txtVinteCincoCentavos.EditValueChanged, txtDezCentavos.EditValueChanged, txtCincoCentavo.EditValueChanged, txtUmCentavo.EditValueChanged, txtCemReais.EditValueChanged, txtCinquantaReais.EditValueChanged, txtVinteReais.EditValueChanged, txtDezReais.EditValueChanged, txtCincoReais.EditValueChanged, txtDoisReais.EditValueChanged
        ' Any change in any of the twelve fields, whether typed or from the keypad, recomputes
        ' every subtotal and total.
        CalculaValores()
    End Sub

    ''' <summary>
    ''' The Up and Down arrows move backward and forward through the tab order by sending Shift+Tab
    ''' and Tab. txtUmCentavo and txtCemReais are not attached to this handler; their own handlers
    ''' wrap around the ends instead.
    ''' </summary>
    Private Sub txtUmCentavo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUmReal.KeyDown, txtCinquantaCentavos.KeyDown, txtVinteCincoCentavos.KeyDown, txtDezCentavos.KeyDown, txtCincoCentavo.KeyDown, txtCinquantaReais.KeyDown, txtVinteReais.KeyDown, txtDezReais.KeyDown, txtCincoReais.KeyDown, txtDoisReais.KeyDown
        If e.KeyCode = Keys.Up Then
            SendKeys.Send("+{TAB}")
        End If
        If e.KeyCode = Keys.Down Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Up from the first field jumps to the last field, R$ 100,00, instead of tabbing backward out
    ''' of the list.
    ''' </summary>
    Private Sub txtUmCentavo_KeyDown_1(sender As Object, e As KeyEventArgs) Handles txtUmCentavo.KeyDown
        If e.KeyCode = Keys.Down Then
            SendKeys.Send("{TAB}")
        End If
        If e.KeyCode = Keys.Up Then
            txtCemReais.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Down from the last field wraps to R$ 0,01, matching the wrap in ConfirmaTeclado.
    ''' </summary>
    Private Sub txtCemReais_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCemReais.KeyDown
        If e.KeyCode = Keys.Down Then
            txtUmCentavo.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            SendKeys.Send("+{TAB}")
        End If
    End Sub

    'EVENTO CLICK
    Private Sub btn7_Click(sender As Object, e As EventArgs) Handles btn9.Click, btn8.Click, btn7.Click, btn5.Click, btn4.Click, btn6.Click, btnConfirmar.Click, btn0.Click, btnVolta.Click, btn3.Click, btn2.Click, btn1.Click
        ' Each keypad button carries its keypad string in Tag: a digit, VOLTAR or CONFIRMAR. The
        ' new SimpleButton is replaced at once by sender, which is converted to SimpleButton
        ' before Tag is read.
        Try
            Dim btn As SimpleButton = New SimpleButton
            btn = sender
            TratamentoTeclado(btn.Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    'FOCO NOS CAMPOS 
    Private Sub txtUmCentavo_GotFocus(sender As Object, e As EventArgs) Handles txtUmCentavo.GotFocus
        ' Each GotFocus handler records its own field in campoSelecionado, which the keypad
        ' routines use as their target.
        campoSelecionado = CampoFocoContadorMoeda.UM_CENTAVO
    End Sub
    Private Sub txtCincoCentavo_GotFocus(sender As Object, e As EventArgs) Handles txtCincoCentavo.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.CINCO_CENTAVOS
    End Sub
    Private Sub txtDezCentavos_GotFocus(sender As Object, e As EventArgs) Handles txtDezCentavos.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.DEZ_CENTAVOS
    End Sub
    Private Sub txtVinteCincoCentavos_GotFocus(sender As Object, e As EventArgs) Handles txtVinteCincoCentavos.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.VINTE_CINCO_CENTAVOS
    End Sub
    Private Sub txtCinquantaCentavos_GotFocus(sender As Object, e As EventArgs) Handles txtCinquantaCentavos.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.CINQUENTA_CENTAVOS
    End Sub
    Private Sub txtUmReal_GotFocus(sender As Object, e As EventArgs) Handles txtUmReal.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.UM_REAL
    End Sub
    Private Sub txtDoisReais_GotFocus(sender As Object, e As EventArgs) Handles txtDoisReais.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.DOIS_REAIS
    End Sub
    Private Sub txtCincoReais_GotFocus(sender As Object, e As EventArgs) Handles txtCincoReais.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.CINCO_REAIS
    End Sub
    Private Sub txtDezReais_GotFocus(sender As Object, e As EventArgs) Handles txtDezReais.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.DEZ_REAIS
    End Sub
    Private Sub txtVinteReais_GotFocus(sender As Object, e As EventArgs) Handles txtVinteReais.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.VINTE_REAIS
    End Sub
    Private Sub txtCinquantaReais_GotFocus(sender As Object, e As EventArgs) Handles txtCinquantaReais.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.CINQUENTA_REAIS
    End Sub
    Private Sub txtCemReais_GotFocus(sender As Object, e As EventArgs) Handles txtCemReais.GotFocus
        campoSelecionado = CampoFocoContadorMoeda.CEM_REAIS
    End Sub

    'Controles cabeçalho
    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        ' Novo clears all counts and labels but leaves dtDados and the confirmation flags as they
        ' are.
        LimpaCampos()
    End Sub
    Private Sub btnFechar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFechar.ItemClick
        ' Closing through Fechar sets no flag and no value.
        Fechar()
    End Sub
    Private Sub btnCarregar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCarregar.ItemClick
        ConfirmaCarregamentoValoresContador()
    End Sub
    Private Sub btnImprimir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimir.ItemClick
        ' Imprimir copies the labels as currently shown rather than recomputing them.
        ConfirmaImpressaoContador()
    End Sub
End Class
