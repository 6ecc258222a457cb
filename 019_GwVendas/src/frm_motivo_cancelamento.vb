' Collects a cancellation reason and, when the caller supplies a product list, lets the user mark
' each product as EXCLUIR or PERDA. The caller fills listagemProduto and CancelamentoVenda, then
' shows the form. The Shown event runs NovoFormLoad, which embeds the on-screen keyboard, binds
' the product grid and loads the reason list. Gravar validates the reason, copies each grid status
' back into listagemProduto by id, sets produtosExcluidos and hides the form. Because Fechar only
' hides the form, the instance and its public fields stay readable by the caller and are reset on
' the next showing.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports System.Windows.Forms
Imports GwCadastro
Imports GwCadastro.OpcaoConsultaOPeradorEnum
Imports GwEnum.Model
Imports GwOffice.EnumGw
Imports CytaRio

Public Class frm_motivo_cancelamento

    ''' <summary>
    ''' Written only by Gravar, as the trimmed reason text; NovoFormLoad clears it, so after Escape
    ''' the caller sees an empty string.
    ''' </summary>
    Public motivo As String = ""
    Private motivoCancelamento As cls_motivo_cancelamento
    Private cadastro As Operacoes
    ''' <summary>
    ''' Gravar writes the chosen grid status back into the items of this same list, matched by id.
    ''' </summary>
    Public listagemProduto As New List(Of gw_vendasModel)
    ''' <summary>
    ''' True only after Gravar accepts a reason; NovoFormLoad resets it on every showing.
    ''' </summary>
    Public produtosExcluidos As Boolean = False

    Private _cancelamentoVenda As Boolean = False
    ''' <summary>
    ''' One-shot flag: CarregarCombos sets it back to False once it has been used, so the caller
    ''' must set it again before each showing.
    ''' </summary>
    Public Property CancelamentoVenda() As Boolean
        Get
            Return _cancelamentoVenda
        End Get
        Set(ByVal value As Boolean)
            _cancelamentoVenda = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        ' The columns are built once here; later showings only rebind data in IncluiProdutos.
        CriaGrid()
    End Sub

    Public Sub CriaGrid()
        Try
            Dim repItemComboBoxAtivo As RepositoryItemComboBox = New RepositoryItemComboBox()

            ' The first column passes limparGrid True to drop existing columns, and the later
            ' calls pass False to append; the footer shows a row count on this column.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                .limparGrid = True,
                .grdControl = grdControlProdutos,
                .grdView = grdViewProdutos,
                .exibirCampoAgrupamento = False,
                .exibirRodape = True,
                .tipoCalculo = SummaryItemType.Count,
                .habilitaSomaDaColuna = True,
                .nomeCampoTabela = "codigo_produto",
                .captionDaColuna = "Código",
                .tipoColuna = FormatType.Numeric,
                .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                    .tamanhoFonte = 12
                }
            })

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlProdutos,
                .grdView = grdViewProdutos,
                .nomeCampoTabela = "descricao_produto",
                .captionDaColuna = "Descrição",
                .tipoColuna = FormatType.None,
                .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                    .tamanhoFonte = 12
                }
            })

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlProdutos,
                .grdView = grdViewProdutos,
                .nomeCampoTabela = "quantidade",
                .captionDaColuna = "Qtd",
                .tipoColuna = FormatType.Numeric,
                .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                    .tamanhoFonte = 12
                }
            })

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlProdutos,
                .grdView = grdViewProdutos,
                .nomeCampoTabela = "unidade_venda",
                .captionDaColuna = "Und",
                .tipoColuna = FormatType.None,
                .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                    .tamanhoFonte = 12
                }
            })

            ' This status column is the one the user edits; its values are constrained by the
            ' combo editor attached below.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlProdutos,
                .grdView = grdViewProdutos,
                .nomeCampoTabela = "status",
                .captionDaColuna = "Ação",
                .tipoColuna = FormatType.Custom,
                .habilitarEdicaoDados = True,
                .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                    .tamanhoFonte = 14
                }
            })

            ' These items must match the string IncluiProdutos puts in each row ("EXCLUIR"),
            ' because Gravar copies the chosen text back unchanged; HideTextEditor allows picking
            ' from the list but not typing.
            repItemComboBoxAtivo.Items.Add("EXCLUIR")
            repItemComboBoxAtivo.Items.Add("PERDA")
            repItemComboBoxAtivo.TextEditStyle = TextEditStyles.HideTextEditor
            grdControlProdutos.RepositoryItems.Add(repItemComboBoxAtivo)

            ' Relies on the "status" column created above; if it is missing, the exception is
            ' logged by the Catch.
            grdViewProdutos.Columns("status").ColumnEdit = repItemComboBoxAtivo
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoFormLoad()

        Try
            ' Cleared first so a confirmation from an earlier showing does not carry over.
            produtosExcluidos = False

            ' The keyboard and the grid are set up before the reasons; focus goes to the reason
            ' field last.
            IncluiTeclado()
            IncluiProdutos()
            CarregarCombos()

            motivo = ""
            txtMotivo.Text = ""

            txtMotivo.Select()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub CarregarCombos()
        Try
            Dim dtb_motivo As New DataTable

            If IsNothing(motivoCancelamento) Then
                motivoCancelamento = New cls_motivo_cancelamento
            End If

            If IsNothing(funcoesLocais) Then
                funcoesLocais = New cls_funcoes_locais
            End If

            If IsNothing(cadastro) Then
                cadastro = New Operacoes()
            End If

            ' Items are cleared before refilling so a reused form does not accumulate duplicate
            ' reasons.
            txtMotivo.Properties.Items.Clear()
            dtb_motivo = motivoCancelamento.CarregarMotivos(False)
            If dtb_motivo.Rows.Count > 0 Then
                For Each dtr_motivo In dtb_motivo.Rows
                    txtMotivo.Properties.Items.Add(dtr_motivo("motivo_cancelamento"))
                Next
            End If

            ' Defaults: no dropdown button, free typing and the switch-user option hidden; only
            ' the sale-cancellation branch below changes them.
            txtMotivo.Properties.Buttons.Clear()
            txtMotivo.Properties.TextEditStyle = TextEditStyles.Standard
            lciTrocarUsuario.Visibility = LayoutVisibility.Never

            If dtb_motivo.Rows.Count > 0 Then
                ' Applies only when reasons exist and a sale is being cancelled: a dropdown is
                ' added and the profile of the operator who opened the till is checked under
                ' AutorizacoesCaixaInativo.
                If _cancelamentoVenda = True Then
                    _cancelamentoVenda = False
                    txtMotivo.Properties.Buttons.Add(New EditorButton(ButtonPredefines.Combo))

                    cadastro.Operadores.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                    cadastro.Operadores.SetorPermissao = DescricaoPerfilEnum.AutorizacoesCaixaInativo
                    cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)

                    ' When the profile check passes but PerfilVisualizar is False, the reason can
                    ' only be picked from the list and the switch-user option appears so someone
                    ' else can authorise typing.
                    If cadastro.Operadores.VerificaPerfil(False) = True Then
                        If cadastro.Operadores.PerfilVisualizar = False Then
                            txtMotivo.Properties.TextEditStyle = TextEditStyles.HideTextEditor
                            lciTrocarUsuario.Visibility = LayoutVisibility.Always
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub IncluiProdutos()
        Try
            Dim dtbProduto As DataTable
            ' A null or empty list hides the grid and shrinks the form to 390 pixels; a filled
            ' list shows it at 768.
            If IsNothing(listagemProduto) Then
                lciProdutos.Visibility = LayoutVisibility.Never
                Me.Height = 390
                Exit Sub
            End If
            If listagemProduto.Count <= 0 Then
                lciProdutos.Visibility = LayoutVisibility.Never
                Me.Height = 390
                Exit Sub
            End If

            ' The column names match the grid field names; id is not shown in the grid but Gravar
            ' uses it to find the matching item.
            dtbProduto = New DataTable
            dtbProduto.Columns.Add("id", GetType(Long))
            dtbProduto.Columns.Add("codigo_produto", GetType(Long))
            dtbProduto.Columns.Add("descricao_produto", GetType(String))
            dtbProduto.Columns.Add("quantidade", GetType(Decimal))
            dtbProduto.Columns.Add("unidade_venda", GetType(String))
            dtbProduto.Columns.Add("status", GetType(String))
            For Each dtrProduto In listagemProduto
                ' Every product starts as EXCLUIR, so products the user leaves untouched come back
                ' with that status.
                dtbProduto.Rows.Add(
                dtrProduto.id,
                dtrProduto.codigo_produto,
                dtrProduto.descricao_produto,
                dtrProduto.quantidade,
                dtrProduto.unidade_venda,
                "EXCLUIR"
                )
            Next
            lciProdutos.Visibility = LayoutVisibility.Always
            grdControlProdutos.DataSource = dtbProduto
            grdViewProdutos.BestFitColumns()
            Me.Height = 768
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub IncluiTeclado()
        Try
            lciTeclado.Visibility = LayoutVisibility.Always
            ' Tells the shared keyboard which input it is typing into.
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CANCELAMENTO_MOTIVO
            If IsNothing(form_teclado_alfa_804_222) Then
                form_teclado_alfa_804_222 = New frm_teclado_alfanumerico
            End If
            ' A Form must have TopLevel False before it can sit inside another control; Clear
            ' removes any copy hosted by an earlier showing.
            form_teclado_alfa_804_222.TopLevel = False
            form_teclado_alfa_804_222.Visible = True
            pcTeclado.Controls.Clear()
            pcTeclado.Controls.Add(form_teclado_alfa_804_222)
            form_teclado_alfa_804_222.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Gravar()
        Try
            txtMotivo.Focus()
            ' A blank or whitespace-only reason is rejected, and motivo and produtosExcluidos keep
            ' their reset values.
            If Trim(txtMotivo.Text) = "" Then
                MsgBox("Motivo inválido!", vbCritical + vbOKOnly, "Cydarel")
                txtMotivo.Focus()
                Exit Sub
            End If

            motivo = Trim(txtMotivo.Text)

            ' Each table row is matched to the first list item with the same id; for example, a
            ' row with id 7 and status PERDA sets the status of the first list item whose id is 7,
            ' and any later item with that id is left unchanged.
            If lciProdutos.Visibility = LayoutVisibility.Always And grdViewProdutos.RowCount > 0 Then
                ' The grid source is the DataTable built in IncluiProdutos.
                Dim dt As DataTable = grdControlProdutos.DataSource
                For pIndexDt = 0 To dt.Rows.Count - 1
                    For pIndex = 0 To listagemProduto.Count - 1
                        If dt.Rows(pIndexDt)("id") = listagemProduto(pIndex).id Then
                            listagemProduto(pIndex).status = dt.Rows(pIndexDt)("status")
                            Exit For
                        End If
                    Next
                Next
            End If

            ' Set even when no product grid was shown, so it works as the confirmation signal for
            ' the caller.
            produtosExcluidos = True

            ' The form is hidden rather than closed, so the caller can still read motivo,
            ' produtosExcluidos and listagemProduto.
            Fechar()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub TrocarUsuario()
        Try

            If IsNothing(funcoesLocais) Then
                funcoesLocais = New cls_funcoes_locais
            End If

            ' The field is locked to list selection before the check; if
            ' VerificaNivelAcessoUsuario returns False, it stays locked.
            txtMotivo.Properties.TextEditStyle = TextEditStyles.HideTextEditor

            If funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.AutorizacoesCaixaInativo) = False Then
                Exit Sub
            End If

            ' Free typing is restored only after the access check succeeds.
            txtMotivo.Properties.TextEditStyle = TextEditStyles.Standard

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        Me.Hide()
    End Sub

#Region "EVENTOS"

    Private Sub frm_motivo_cancelamento_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' NovoFormLoad runs on every showing while the form is visible, which is what resets the
        ' state of the reused instance.
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub
    Private Sub frm_motivo_cancelamento_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' A disabled form ignores keys; F5 saves, and Escape hides the form without setting
        ' produtosExcluidos.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub txtMotivo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMotivo.KeyDown
        ' Enter in the reason field confirms, just like F5 or the save button.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub btnTrocarUsuario_Click(sender As Object, e As EventArgs) Handles btnTrocarUsuario.Click
        TrocarUsuario()
    End Sub

#End Region


End Class
