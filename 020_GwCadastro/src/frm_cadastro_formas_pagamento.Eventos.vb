' Routes the form's keyboard shortcuts, toolbar clicks, grid clicks and close requests to the
' form's working routines for saving, deleting, creating, closing and reading the chosen grid row.
' Before calling into the shared cadastro object, the routines fill its properties, such as store
' id, operator code and name, so the call uses this form's current values. Novo's behaviour
' depends on the current acaoFormulario value. Any exception in these routines is caught and
' passed to utilitarios.GravaErroGeral under the CADASTROS module.
Imports GwEnum.GwEnums
Imports CytaRio
Partial Public Class frm_cadastro_formas_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub Novo()
        Try
            ' Novo acts as a toggle: during an insert or edit it cancels the operation, otherwise
            ' it starts an insert. Both branches clear the fields, and only a new insert moves
            ' focus to the description.
            If (acaoFormulario = OperacoesFormularioEnum.INSERIR Or acaoFormulario = OperacoesFormularioEnum.ALTERAR) Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
                LimparCampos()
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                LimparCampos()
                txtDescricao.Focus()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    Public Sub GravarLog(descricaoOcorrencia As String, operacao As OperacoesFormularioEnum, Optional codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)
        Try
            ' The store id comes from the first client in the licence; an empty client list or a
            ' value CInt cannot convert throws, and the Catch below logs it.
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_FORMAS_RECEBIMENTO
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            ' Every log property is set on the shared cadastro.Log before GravaLogSistema, so the
            ' write carries this operation's data; idTransacao is 0 when the caller omits it.
            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)
        End Try
    End Sub

    Sub SelecaoGridRecebimentoIntegracao()
        Try

            cadastro.FormasRecebimento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.FormasRecebimento.NomeOperadorLogado = NomeOperadorLogado
            cadastro.FormasRecebimento.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.FormasRecebimento.GatewayIntegracao = cmbGateway.Text

            ' With several integration rows selected, the linked grid is emptied and the available
            ' grid lists everything for the gateway typed in cmbGateway. With exactly one row,
            ' both grids reload for it, and with none, both grids stay as they were.
            If grdViewFormasRecebimentoIntegacao.SelectedRowsCount > 1 Then

                grdControlFormasRecebimentoVinculadas.DataSource = Nothing
                grdControlFormasRecebimentoDisponiveis.DataSource = cadastro.FormasRecebimento.ListaFormasRecebimentoGatewayIntegracao()

            ElseIf grdViewFormasRecebimentoIntegacao.SelectedRowsCount = 1 Then

                CarregaGridFormasRecebimentoDisponiveis()
                CarregaGridFormasRecebimentoVinduladas()

            End If

        Catch ex As Exception

            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTROS, True)

        End Try

    End Sub

#Region "EVENTOS FORMULÁRIO"

    Private Sub frm_cadastro_formas_pagamento_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub frm_cadastro_formas_pagamento_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close by the user, including the title-bar button, is cancelled here and handed to
        ' Fechar, so all closes go through the same routine as Esc and the Sair button.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

#End Region

#Region "KEY DOWN"

    Private Sub frm_cadastro_formas_pagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Shortcuts do nothing while the form is disabled. F5 calls GravarFormaRecebimento and F6
        ' calls ExcluirFormaDeRecebimento, not the Gravar and Excluir routines that the toolbar
        ' buttons use.
        If Not Enabled Then Exit Sub

        If e.KeyCode = Keys.F5 Then

            GravarFormaRecebimento()

        End If

        If e.KeyCode = Keys.F3 Then

            Novo()

        End If

        If e.KeyCode = Keys.F6 Then

            ExcluirFormaDeRecebimento()

        End If

        If e.KeyCode = Keys.Escape Then

            Fechar()

        End If

    End Sub
#End Region

#Region "ITENS CLICK"

    Private Sub btnSair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
#End Region

#Region "ROW CLICK"

    Private Sub grdViewFormasRecebimento_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewFormasRecebimento.RowClick
        ObtemDadosDaGrid(sender)
    End Sub

    ''' <summary>
    ''' Pressing a tile passes the tile view as sender to the same ObtemDadosDaGrid routine that
    ''' grid row clicks use.
    ''' </summary>
    Private Sub tlViewOrdenacao_ItemPress(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tlViewOrdenacao.ItemPress
        ObtemDadosDaGrid(sender)
    End Sub

    Private Sub tlViewHistoricoExcluido_KeyDown(sender As Object, e As KeyEventArgs) Handles tlViewHistoricoExcluido.KeyDown

        If Not Enabled Then Exit Sub

        ' In the deleted-history view, Delete restores the selected record rather than removing
        ' it.
        If e.KeyCode = Keys.Delete Then

            RestaurarExcluido()

        End If

    End Sub

    ''' <summary>
    ''' Although the name says KeyDown, this handles KeyUp, so it runs after the arrow key has moved
    ''' the focused row, and the newly focused row is read.
    ''' </summary>
    Private Sub grdViewFormasRecebimento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewFormasRecebimento.KeyUp
        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then
            ObtemDadosDaGrid(grdViewFormasRecebimento)
        End If
    End Sub


    Private Sub grdViewFormasRecebimentoIntegacao_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewFormasRecebimentoIntegacao.RowClick
        ObtemDadosDaGrid(sender)
    End Sub

    ''' <summary>
    ''' Any change in the integration grid's selection rebuilds the available and linked grids.
    ''' </summary>
    Private Sub grdViewFormasRecebimentoIntegacao_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdViewFormasRecebimentoIntegacao.SelectionChanged
        SelecaoGridRecebimentoIntegracao()
    End Sub

#End Region

#Region "EVENTOS CAMPOS"

    Private Sub chkCadastrarNoEcf_KeyDown(sender As Object, e As KeyEventArgs) Handles chkCadastrarNoEcf.KeyDown
        ' Enter on the ECF checkbox saves the form directly.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub
#End Region

End Class
