' Lists clients in a grid bound to the public DataTable dtDadosListagem and hands the chosen
' client's id back through the public field codigoCliente. Picking a client by double-click,
' Enter, F9 or the select button stores the focused row's id and then hides the form. Escape or
' the close button hide it without picking. F3 or the new button open the client registration
' dialog with the phone from the delivery form filled in. It then searches again by that phone and
' rebinds the grid.
Imports DevExpress.XtraEditors.TableLayout
Imports System.ComponentModel

Public Class frm_clientes_listagem
    ''' <summary>
    ''' Holds the result for whoever reads this form. It stays 0 when nothing was picked, because
    ''' NovaListagem resets it on load and on each Shown.
    ''' </summary>
    Public codigoCliente As Integer = 0
    ''' <summary>
    ''' Public, so it can be filled from outside. NovaCadastroCliente replaces it with a new table
    ''' object, which is why the grid has to be rebound afterwards.
    ''' </summary>
    Public dtDadosListagem As New DataTable

#Region "Métodos"
    Sub New()
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        configuracao.MelhoraPerfomance(Me)
    End Sub

    Sub NovoFormLoad()
        Try
            tituloForm.lblTituloBrancoSuperior.Text = "   Listagem de Clientes"

            lciBtnNovo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)

            CarregaListagemClientes()
            NovaListagem()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub CarregaListagemClientes()
        Try
            ' Must run again whenever dtDadosListagem is replaced, because the grid keeps a
            ' reference to the table it was given.
            grdControlClientes.DataSource = dtDadosListagem
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub Fechar()
        ' Hides instead of closing, so the instance and its codigoCliente remain available
        ' afterwards.
        Me.Hide()
    End Sub

    Sub NovaListagem()
        Try
            codigoCliente = 0

            tvClientes.Focus()

            ' Focusing the first row lets Enter or F9 pick it at once. An empty grid is left
            ' without a focused row.
            If tvClientes.RowCount > 0 Then
                tvClientes.FocusedRowHandle = 0
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub SelecionaCliente()
        Try
            ' With an empty grid or no focused row, codigoCliente stays 0 and the form stays open.
            If tvClientes.RowCount <= 0 Then Exit Sub

            Dim row As DataRow = tvClientes.GetFocusedDataRow()

            If IsNothing(row) Then Exit Sub

            ' Converts the id through its text, so a row whose id is 42 gives 42. A value that
            ' isn't a number makes CInt throw, which is logged below, and the form stays open.
            codigoCliente = CInt(row("id").ToString)
            Fechar()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub NovaCadastroCliente()
        Try
            If IsNothing(form_delivery) Then form_delivery = New frm_delivery
            If IsNothing(form_cadastro_cliente) Then form_cadastro_cliente = New frm_cadastro_cliente

            ' Both DDD and phone must be filled in, otherwise nothing happens. VB's And evaluates
            ' both sides here.
            If form_delivery.txtDdd.Text <> "" And form_delivery.txtTelefone.Text <> "" Then
                form_cadastro_cliente.codigoCliente = 0

                form_cadastro_cliente.txtDdd.Text = form_delivery.txtDdd.Text
                form_cadastro_cliente.txtTelefone.Text = form_delivery.txtTelefone.Text

                form_cadastro_cliente.adicaoCliente = True

                ' The address fields are prefilled only when the list has rows, using the active
                ' address of the client in its first row loaded by code.
                If dtDadosListagem.Rows.Count > 0 Then
                    cadastro.Cliente.CodigoCliente = CInt(dtDadosListagem.Rows(0).Item("id"))

                    If cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) Then
                        form_cadastro_cliente.txtCep.Text = cadastro.Cliente.EnderecoAtivoCep
                        form_cadastro_cliente.txtEndereco.Text = cadastro.Cliente.EnderecoAtivoEndereco
                        form_cadastro_cliente.txtNumero.Text = cadastro.Cliente.EnderecoAtivoNumero
                        form_cadastro_cliente.txtComplemento.Text = cadastro.Cliente.EnderecoAtivoComplemento
                        form_cadastro_cliente.txtBairro.Text = cadastro.Cliente.EnderecoAtivoBairro
                        form_cadastro_cliente.txtCidade.Text = cadastro.Cliente.EnderecoAtivoCidade
                        form_cadastro_cliente.txtTaxa.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.ValorTaxaEntrega, True, 2)

                        form_cadastro_cliente.lblLatitude.Text = cadastro.Cliente.EnderecoAtivoLatitude
                        form_cadastro_cliente.lblLongitude.Text = cadastro.Cliente.EnderecoAtivoLongitude
                    End If
                End If

                ' Modal, so the re-search below runs only after the registration dialog closes.
                form_cadastro_cliente.ShowDialog()

                utilitarios.FocaFormulario(Me)

                cadastro.Cliente.CodigoCliente = 0
                cadastro.Cliente.DddPesquisa = form_delivery.txtDdd.Text
                cadastro.Cliente.TelefonePesquisa = form_delivery.txtTelefone.Text

                ' Searching again by the delivery phone makes a client just saved appear. The new
                ' table is bound on the next line.
                dtDadosListagem = cadastro.Cliente.PesquisaCliente(GwCadastro.OpcaoPesquisaCliente.TELEFONE, form_delivery.txtTelefone.Text)

                CarregaListagemClientes()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Eventos"
    Private Sub frm_clientes_listagem_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_clientes_listagem_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovaListagem()
    End Sub

    Private Sub frm_clientes_listagem_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F3 Then NovaCadastroCliente()
        If e.KeyCode = Keys.F9 Then SelecionaCliente()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub GwBotaoMenuFechar1_Click(sender As Object, e As EventArgs) Handles GwBotaoMenuFechar1.Click
        Fechar()
    End Sub

    Private Sub grdControlClientes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlClientes.DoubleClick
        SelecionaCliente()
    End Sub

    Private Sub grdControlClientes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlClientes.KeyDown
        ' Enter picks a client only when the grid has focus.
        If e.KeyCode = Keys.Enter Then SelecionaCliente()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovaCadastroCliente()
    End Sub

    Private Sub btnSelecionar_Click(sender As Object, e As EventArgs) Handles btnSelecionar.Click
        SelecionaCliente()
    End Sub
#End Region
End Class
