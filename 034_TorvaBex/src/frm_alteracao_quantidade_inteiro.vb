''' <summary>
''' A dialog for changing the quantity of whole-unit sale items, using an on-screen numeric keypad
''' that types into the form's input box. Load builds the keypad, and Shown creates the helper
''' objects and loads licence data, so Shown must run before Gravar, which reads the till number
''' from that licence. Gravar changes each qualifying item in the list passed to the constructor,
''' recalculates its totals, saves the item row and inserts an audit row with the old and new
''' quantity and the reason. The caller reads Result after the form hides: 1 after saving and 0 on
''' cancel or on a load error.
''' </summary>
Public Class frm_alteracao_quantidade_inteiro
    Dim utilitarios As CytaRio.Funcoes
    Dim cadastros As GwCadastro.Operacoes
    'CLASSES
    Dim licenca As GwLicenca.Gw.Licenca
    Public qtdAtual As Decimal = 0.0
    Public cancelou As Boolean = False
    Dim _produtos As List(Of GwOffice.Models.gw_vendas)
    Property Result As Integer = 0
    Property IdLancamento As Integer = 0
    Dim _motivo As String
    Dim _lancamentoDados As cls_dados_lancamento
    ''' <summary>
    ''' Keeps the list itself, so the quantity and total changes made in Gravar are made to the
    ''' caller's items.
    ''' </summary>
    Public Sub New(produtos As List(Of GwOffice.Models.gw_vendas), lancamentoDados As cls_dados_lancamento, Optional motivo As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _produtos = produtos
        _motivo = motivo
        _lancamentoDados = lancamentoDados
    End Sub

    Public Sub NovoFormLoad()

        Try
            Dim repositoryitemTextEdit2 As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            repositoryitemTextEdit2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            GwTextComLinha302.SetPropertiesTextEdit(repositoryitemTextEdit2)
            Dim teclado = New frm_teclado_numerico
            teclado.Dock = DockStyle.Fill
            teclado.TopLevel = False
            teclado.Visible = True
            ' Clearing the panel first means a repeated load leaves only one keypad, and pointing
            ' its txt at the input box makes the keypad's keys land there.
            pnlTeclado.Controls.Clear()
            teclado.txt = GwTextComLinha302.txt
            pnlTeclado.Controls.Add(teclado)
        Catch ex As Exception
            ' Load runs before Shown, where utilitarios is normally created, so it is created here
            ' before the error is logged.
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloVendas, True)
            Me.Fechar(0)
        End Try

    End Sub
    Public Sub NovoForm()

        Try

            'OBJETOS
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
            ' The licence data is loaded only once, and Gravar later reads the till number from
            ' its first client.
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If
            If IsNothing(cadastros) Then cadastros = New GwCadastro.Operacoes

            GwTextComLinha302.SetFocus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloVendas, True)
        End Try

    End Sub

    ''' <summary>
    ''' The form hides instead of closing, so the caller can still read Result after the dialog
    ''' returns.
    ''' </summary>
    Public Sub Fechar(result As Integer)
        Me.Result = result
        If Me.Visible Then Me.Hide()
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so that text can sit inside a quoted SQL literal, e.g.
    ''' d'agua becomes d''agua, and passes Nothing through unchanged.
    ''' </summary>
    Private Function EscapaSql(valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub Gravar()

        Try
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
            ' An empty list does nothing, and the form stays open with Result unchanged.
            If _produtos.Count > 0 Then
                Dim dataAgora As Date
                ' Server time is read once, and every audit row in this pass uses it for both its
                ' date-time and its base date.
                utilitarios.ObterDataHoraServidor(False)
                dataAgora = utilitarios.DataHoraServidor

                Me.Enabled = False
                Me.Cursor = Cursors.WaitCursor
                For Each p In _produtos
                    If p.tipo_produto.ToUpper = "INTEIRO" And p.principal_id = 0 Then
                        ' An entry that is not numeric, or is zero or below, skips the item
                        ' without a message, but the form still closes with 1.
                        If IsNumeric(GwTextComLinha302.txt.Text) Then
                            If CDbl(GwTextComLinha302.txt.Text) > 0 Then
                                Dim qtdAnterior As Double = p.quantidade
                                p.quantidade = GwTextComLinha302.txt.Text
                                p.quantidade_texto = GwTextComLinha302.txt.Text
                                ' For non-fractional items, an entry below 1 such as 0.5 is raised
                                ' to 1, while fractional items keep the typed value and their text
                                ' shows it with 3 decimals.
                                If p.produto_fracionado = 0 Then
                                    If GwTextComLinha302.txt.Text < 1 Then
                                        p.quantidade = 1
                                        p.quantidade_texto = 1
                                    End If
                                Else
                                    p.quantidade = GwTextComLinha302.txt.Text
                                    p.quantidade_texto = utilitarios.FormataMoedaBrasil(GwTextComLinha302.txt.Text, True, 3)
                                End If
                                ' Example: 3 units at 12.50 give a subtotal of 37.50, and adding 2
                                ' and taking off 1 gives a total of 38.50.
                                p.subtotal = p.valor_unitario * p.quantidade
                                p.total = p.subtotal + p.acrescimo - p.desconto

                                ' The same service value is stored as both the actual and the
                                ' expected service charge, then added to the total.
                                Dim servicoResult As Double = utilitarios.CalculaPorcentagem(p.total, p.servico_percentual)
                                p.servico = servicoResult
                                p.servico_esperado = servicoResult
                                p.total_com_servico = p.total + servicoResult

                                ' The updated item is written to gw_vendas, keyed by its id,
                                ' before its audit row is inserted.
                                utilitarios.RealizaConecaoMysqlDataTable(p, p.id, "gw_vendas", CytaRio.TipoConexaoBancoDados.MySql, "")

                                ' Both quantities are written with 2 decimals, so a 3-decimal
                                ' fractional quantity is rounded in the log, and the reason has
                                ' its accents removed before it is escaped.
                                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_produto_alteracao(numero_caixa,idloja,codigo_operador,nome_operador,codigo_gerente,nome_gerente,datahora,data_base,numero_pedido,numero_fechamento,mesa,codigo_produto,descricao,qtd_anterior,qtd_alterada,und,motivo_alteracao,modulo) VALUES " &
                                                      "(" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "," & p.idloja & "," & p.codigo_operador & ",'" & EscapaSql(p.nome_operador) & "'," & _lancamentoDados.CodigoGerente & ",'" & EscapaSql(_lancamentoDados.NomeGerente) & "','" & utilitarios.FormataDataHoraMysql(utilitarios.DataHoraServidor) & "','" & utilitarios.FormataDataMysql(utilitarios.DataHoraServidor) & "'," & p.numero_pedido & "," & p.numero_abertura_caixa & "," & p.mesa & "," & p.codigo_produto & ",'" & EscapaSql(p.descricao_produto) & "'," & utilitarios.FormataMoedaMysql(qtdAnterior, 2, True) & "," & utilitarios.FormataMoedaMysql(p.quantidade, 2, True) & ",'" & EscapaSql(p.unidade_venda) & "','" & EscapaSql(utilitarios.RemoveAcentuacao(_motivo, False, True, 0, False, False, False, False, False)) & "','" & EscapaSql(p.modulo) & "')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                            End If
                        End If
                    End If
                Next
                Me.Enabled = True
                Me.Cursor = Cursors.Default
                ' Reached even when no item qualified, so Result 1 does not prove that any row
                ' changed.
                Fechar(1)
            End If


        Catch ex As Exception
            ' Items saved before the error stay saved, and the form is re-enabled and kept open so
            ' the user can retry.
            Me.Enabled = True
            Me.Cursor = Cursors.Default
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ModuloVendas, True)
        End Try

    End Sub

    Private Sub frm_alteracao_quantidade_inteiro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_alteracao_quantidade_inteiro_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoForm()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar(0)
    End Sub

    Private Sub frm_alteracao_quantidade_inteiro_KeyDown_1(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Fechar(0)
        ' F5 saves, just like the save button and Enter in the input box.
        If e.KeyCode = Keys.F5 Then Gravar()
    End Sub
    Private Sub GwTextComLinha302_KeyPress(sender As Object, e As KeyPressEventArgs) Handles GwTextComLinha302.KeyPress
        ' This filter depends on utilitarios, which is created when the form is shown.
        utilitarios.PermiteApenasNumerosEBackSpace(e, True, False)
    End Sub
    Private Sub GwTextComLinha302_KeyDown(sender As Object, e As KeyEventArgs) Handles GwTextComLinha302.KeyDown
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub
End Class
