' Sets up a touch sales form used for table, card and counter sales, and prepares it for a new
' sale. The constructor builds the product grid editors, hooks the grid's delete context button,
' creates each helper form only when its variable is still Nothing, and then stores itself in
' form_mesa_cartao_balcao_touch. NovoForm is the second stage. It fills the header labels from
' license, opening and configuration data, builds the menu and page frames, applies the module
' rules for visibility and buttons, starts the clock timer, begins a new sale and raises the
' instantiated flag. Every method except the constructor catches exceptions and passes them to
' funcoesLocais.GravaErroGeral, with True or False as the second argument.
Imports GwFiscal
Imports TorvaBex
Imports OpenGestor.ValueObject
Imports GwOffice.Models
Imports GwModelos


Partial Public Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents btn As DevExpress.XtraEditors.Controls.EditorButton

    ''' <summary>
    ''' Runs the designer setup first because CriaGrid and the AddHandler call use the columns,
    ''' repository items and context button that InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        'chamada obrigatória do Designer.
        InitializeComponent()

        'Cria o grid conforme parametros informados 02/07/2019
        CriaGrid()

        'Evento exclusão de itens lançados para o cliente da grid de itens tpProdutos
        AddHandler tvProdutos.ContextButtons("btnDel").Click, AddressOf ExcluiProdutoSelecionado

        ' INSTANCIA DOS FORMULARIOS

        If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
        ' Each helper form is created only while its variable is Nothing, so an instance that
        ' already exists is kept and reused rather than replaced.
        If IsNothing(form_touch_sub_prod_obs) Then form_touch_sub_prod_obs = New frm_touch_subgrupos_produtos_obs
        If IsNothing(form_motivo_cancelamento) Then form_motivo_cancelamento = New frm_motivo_cancelamento
        If IsNothing(form_fechamento_conta) Then form_fechamento_conta = New frm_fechamento_conta
        If IsNothing(form_transferencia) Then form_transferencia = New frm_transferncia
        If IsNothing(form_desbloqueio_lancamento) Then form_desbloqueio_lancamento = New frm_desbloquear_lancamento
        If IsNothing(form_controle_repique) Then form_controle_repique = New frm_controle_repique
        If IsNothing(form_teclado_lancamento) Then form_teclado_lancamento = New frm_teclado_lancamento_mesa_cartao
        If IsNothing(form_agrupar_mesa_cartao) Then form_agrupar_mesa_cartao = New frm_agrupar_mesa_cartao
        If IsNothing(form_mapa_salao) Then form_mapa_salao = New frm_mapa_salao
        If IsNothing(form_desagrupar_mesa_cartao) Then form_desagrupar_mesa_cartao = New frm_desagrupar_mesa_cartao
        configuracao.MelhoraPerfomance(Me)

        ' The instance is published through this variable only as the last step, after the grid
        ' and helper forms are in place.
        form_mesa_cartao_balcao_touch = Me
    End Sub

    ''' <summary>
    ''' Styles rpBtn as a borderless, glyph-only button with no text editing. The other three button
    ''' editors copy rpBtn and swap the image, so rpBtn must be complete before those copies are
    ''' made.
    ''' </summary>
    Public Sub CriaGrid()
        Try

            Dim rpMemo As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit

            rpBtn.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' The check editor stores 1 and 0 instead of Boolean values, and with graying off the
            ' column can only hold those two values.
            rpChk.ValueChecked = 1
            rpChk.ValueUnchecked = 0
            rpChk.AllowGrayed = False

            rpBtn.AutoHeight = False
            rpBtn.Appearance.BorderColor = Drawing.Color.Transparent
            rpBtn.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            rpBtn.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder


            ' Assumes rpBtn already has at least one button from the designer, because Buttons(0)
            ' is indexed directly.
            rpBtn.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            rpBtn.Buttons(0).Appearance.BackColor = Color.Transparent
            rpBtn.Buttons(0).Appearance.BorderColor = Color.Transparent
            rpBtn.Buttons(0).ImageOptions.Image = My.Resources.ExcluirListaPadrao24x24
            rpBtn.Buttons(0).ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
            rpBtn.Buttons(0).ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
            rpBtn.Buttons(0).ImageOptions.ImageToTextIndent = 0

            ' The memo, button and check editors are registered with the grid control before they
            ' are assigned to columns.
            grdControlProdutosCv.RepositoryItems.Add(rpMemo)
            grdControlProdutosCv.RepositoryItems.Add(rpBtn)
            grdControlProdutosCv.RepositoryItems.Add(rpChk)


            columnBtnExcluirProdutos.ColumnEdit = rpBtn
            columnObservacao.ColumnEdit = rpMemo
            columnDescricaoProduto.ColumnEdit = rpMemo
            columnExcluido.ColumnEdit = rpChk

            ' Assign copies every rpBtn setting into rpBtn2, so only the image set afterwards
            ' differs, which gives an edit icon in place of the delete icon.
            rpBtn2.Assign(rpBtn)
            rpBtn2.Buttons(0).ImageOptions.Image = My.Resources.EditarProdutoListaPadrao24x24

            ColumnBtnEdit.ColumnEdit = rpBtn2
            rpBtn3.Assign(rpBtn)
            rpBtn3.Buttons(0).ImageOptions.Image = My.Resources.QuntidadeMaisPadrao30x30
            ' Location and alignment are set again after Assign so the larger 30x30 plus and minus
            ' images stay centered.
            rpBtn3.Buttons(0).ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
            rpBtn3.Buttons(0).ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
            columnBtnMais.ColumnEdit = rpBtn3

            rpBtn4.Assign(rpBtn)
            rpBtn4.Buttons(0).ImageOptions.Image = My.Resources.QuntidadeMenosPadrao30x30
            rpBtn4.Buttons(0).ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
            rpBtn4.Buttons(0).ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
            columnBtnMenos.ColumnEdit = rpBtn4


            ' The two-pixel top padding, together with bottom vertical alignment, pushes the total
            ' and quantity text down to the lower edge of their card fields.
            layoutViewField_columnTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
            layoutViewField_columnQuantidade.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)

            columnTotal.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
            columnQuantidade.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom

            LayoutViewCard1.MinSize = New Size(340, 110)

            ' Multi-select lets several product cards be selected at once in the layout view.
            ltViewProdutos.OptionsSelection.MultiSelect = True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub NovoForm()
        Try

            '''''''''''''' INICIO - PREENCHER DADOS DO FORMULARIO
            Dim StrTitulo As String = "" ' informação extra na tela do titulo para situação lançamento/gerencial
            ' The terminal flag is checked first, so a launch terminal gets " (LANÇAMENTO)" even
            ' when management mode is also licensed; when neither applies the suffix stays empty.
            If configuracao.Caixa.TerminalLancamento Then
                StrTitulo = " (LANÇAMENTO)"
            ElseIf licenca.Cliente(0).Modulos.ModoGerencial Then
                StrTitulo = " (GERENCIAL)"
            End If
            ''''''''''''''CRIAR MENU
            Call CriaMenuFuncoes()

            ''''''''''adiciona os formularios ao ambiente do pagframes
            Call IncluiFormulariosPagFrame()

            ' ProperCase capitalises each word, so a trade name of "MY SHOP" shows as "My Shop"
            ' followed by the suffix.
            lblFantasia.Text = Microsoft.VisualBasic.StrConv(licenca.Cliente(0).DadosFiscais.Fantasia, VbStrConv.ProperCase) & StrTitulo

            'Nome Operador
            lblNomeOperador.Text = Microsoft.VisualBasic.StrConv(vendasFuncoes.Abertura.NomeCompletoOperadorAbertura, VbStrConv.ProperCase)
            'Numero Caixa
            lblNumeroCaixa.Text = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            'Nome Servidor
            lblNomeServidor.Text = utilitarios.NomeServidor
            'Versão do Sistema
            lblVersao.Text = utilitarios.VersaoSistemaSomenteNumero
            'Hora
            Call HoraSistema()
            'Altera ou somente permite maximinizar sistema dependendo do vendedor
            Call OpcaoMaximinizarSistema()
            'Ativa ou desativa o botão de fechamento de conta
            Call AtivaDesativaBtnFechamento()
            'Numero Mesa ou Cartao
            lblNumeroMesaCartao.Text = ""

            ' Runs after AtivaDesativaBtnFechamento and before the terminal check, which can then
            ' disable the finish and discount buttons regardless of the module.
            Call AlteraCamposPorModuloSelecionado()
            'Oculta o botao de fechamento no Terminal de Lançamento caso esteja Selecionado
            Call OcultaBtnTerminalLancamentoGerencial()
            'Oculta campo no layout conforme o módulo
            Call OcultarCampos()

            ''''''''''''' FIM - PREENCHER DADOS DO FORMULARIO

            tmrHora.Enabled = True

            'Status aguardando
            NovaVenda()

            ' sinaliza que o form foi instanciado
            FromularioInstanciado = True
        Catch ex As Exception
            ' If any step fails, FromularioInstanciado is not set by this call, because the
            ' assignment comes after every step.
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Both service labels are hidden first and shown only for table modules with Servico on, or
    ''' for counter mode with HabilitarServicoBalcao on. Every other module keeps them hidden.
    ''' </summary>
    Sub OcultarCampos()
        Try
            lciLblServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciLblServicoTexto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem
                '*** MESA ***'
                Case ModuloCaixaSelecionado.Mesa, ModuloCaixaSelecionado.MesaLanc

                    'Servico
                    If configuracao.Geral.Servico = True Then
                        lciLblServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lciLblServicoTexto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If


                Case ModuloCaixaSelecionado.Balcao
                    If configuracao.Geral.HabilitarServicoBalcao Then
                        lciLblServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lciLblServicoTexto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Only ever disables the two buttons and never enables them, so on other terminals their state
    ''' is left as earlier code set it.
    ''' </summary>
    Public Sub OcultaBtnTerminalLancamentoGerencial()
        Try
            'Oculta o botão de fechamento de conta caso seja terminal de lançamento
            If configuracao.Caixa.TerminalLancamento Then
                btnFinalizar.Enabled = False
                btnDesconto.Enabled = False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' The closing button is enabled only when the license has at least one of the four table or
    ''' card modules and the opened module is Cartao or Mesa. For example, a Mesa license with any
    ''' other opened module leaves it disabled.
    ''' </summary>
    Public Sub AtivaDesativaBtnFechamento()
        Try
            ' Ativa ou desativa o botão Fechamento de Conta
            If licenca.Cliente(0).Modulos.Mesa Or licenca.Cliente(0).Modulos.MesaLancamento Or licenca.Cliente(0).Modulos.Cartao Or licenca.Cliente(0).Modulos.CartaoLancamento Then
                If vendasFuncoes.Abertura.Modulo = ModuloSistema.Cartao Or vendasFuncoes.Abertura.Modulo = ModuloSistema.Mesa Then
                    btnFechamentoConta.Enabled = True
                Else
                    btnFechamentoConta.Enabled = False
                End If
            Else
                btnFechamentoConta.Enabled = False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub OpcaoMaximinizarSistema()
        Try
            'NÃO ESTA 'SENDO USADA NOS MÓDULOS E SOMENTE SERÁ APLICADA EM CARTÃO. 03/08/2019'

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
