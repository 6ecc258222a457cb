' Lets the user either park the currently open sale order under a typed title or pick a parked
' order to resume, with the mode set by whether vendasFuncoes.LancamentoDados.NumeroPedido is
' above zero. When the form is shown, NovoFormLoad embeds the on-screen keyboard, fills the title
' grid, loads the products of the focused title and then adjusts the layout for the mode. Save
' keys, buttons and Enter presses lead to GravacaoGeral, SelecionaEspera or GravaEspera, which set
' operacaoConcluida to True on success and hide the form through Fechar. Most errors are passed to
' funcoesLocais.GravaErroGeral.
Imports GwFormControles
Public Class frm_controle_espera

    ''' <summary>
    ''' Reset to False on every load and set to True only after a successful resume or park, so a
    ''' caller can read the outcome once the form has been hidden.
    ''' </summary>
    Public operacaoConcluida As Boolean

    'INICIO - DECLARACAO DE SUB E FUNCTIONS

    'Funcao que carrega dados locais.
    Public Sub NovoFormLoad()
        Try
            Me.IncluiTeclado()

            txtTituloNew.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

            tituloForm.lblTituloBrancoSuperior.Text = "   Controle de Espera"

            ' Titles must be loaded before CarregaProdutosSelecionados, which reads the focused
            ' title row; with no titles the product grid is left empty.
            Me.CarregaTitulosEspera()
            Me.CarregaProdutosSelecionados()
            Me.OcultaOpcaoForm()

            ' Fechar only hides the form, so the same instance can be shown again; resetting here
            ' keeps an earlier result from leaking into this showing.
            Me.operacaoConcluida = False

            txtTituloNew.txt.Text = ""

            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdoRodape)

            ' In park mode focus goes to the title box for typing; in resume mode it goes to the
            ' title grid, and only when the grid has rows.
            If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                txtTituloNew.Select()
            Else
                If Me.tvTitulo.RowCount > 0 Then
                    Me.tvTitulo.Focus()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub OcultaOpcaoForm()
        Try
            'dependendo do numero do pedido aberto e diferente de zero significa que o pedido anterior 
            'esta em aberto e que precisa ser finalizado e portanto pode ser selecionado uma nova espera 
            'para conti rar os trabalhos
            If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                lciTituloEspera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                If vendasFuncoes.Abertura.ETelaTouch Then
                    'Caso contrario estara visualizado na tela toda
                    Me.lciPainel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If

                ' In park mode both grids are disabled and only the Gravar button is visible, so
                ' another parked order cannot be resumed while one is still open.
                Me.lciGridTitulos.Enabled = False
                Me.lciGridProdutos.Enabled = False

                Me.lciBtnGravar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.lciBtnSelecionar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else

                lciTituloEspera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                ' In resume mode the panel is always hidden; in park mode it appears only on touch
                ' setups.
                Me.lciPainel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Me.lciGridTitulos.Enabled = True
                Me.lciGridProdutos.Enabled = True

                Me.lciBtnGravar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lciBtnSelecionar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub CarregaProdutosSelecionados()
        Try
            ' Cleared first so that products from a previously focused title never stay on screen
            ' when there is no focused row.
            Me.grdControlProdutos.DataSource = Nothing

            If Me.tvTitulo.RowCount > 0 Then
                Dim dr As DataRow = Me.tvTitulo.GetFocusedDataRow()
                If Not IsNothing(dr) Then
                    ' numero_pedido goes through ToString and CInt, so an empty or non-numeric
                    ' value throws and is logged instead of loading products.
                    Me.grdControlProdutos.DataSource = vendasFuncoes.CarregaProdutosEspera(CInt(dr("numero_pedido").ToString))
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub CarregaTitulosEspera()
        Try
            Me.grdControlTitulo.DataSource = vendasFuncoes.CarregaTitulosEspera()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub IncluiTeclado()
        Try
            ' The host panel is emptied before the keyboard is added so repeated loads do not
            ' stack copies of it.
            Me.pcTeclado.Controls.Clear()

            ' The keyboard form is created only once and reused on later showings.
            If IsNothing(form_teclado_alfa_804_222) Then form_teclado_alfa_804_222 = New frm_teclado_alfanumerico

            ' Tells the shared keyboard which form and field its keystrokes are meant for.
            funcoesLocais.Teclado.SetorFormulario = SetorFormularioTeclado.FORM_CONTROLE_ESPERA
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTROLE_ESPERA_TITULO

            form_teclado_alfa_804_222.TopLevel = False
            Me.pcTeclado.Controls.Add(form_teclado_alfa_804_222)
            form_teclado_alfa_804_222.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' While the form is disabled, every close request, including Escape, is ignored.
        If Not MyBase.Enabled Then Exit Sub
        Me.Hide()
    End Sub

    'Grava a operação selecionada
    Public Sub GravaOperacao()
        Try

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub GravacaoGeral()
        Try

            ' Unlike the other methods, errors here are shown in a message box rather than logged.
            If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                GravaEspera()
            Else
                SelecionaEspera()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    Public Sub SelecionaEspera()
        Try

            If Me.tvTitulo.RowCount > 0 Then
                Dim dr As DataRow = Me.tvTitulo.GetFocusedDataRow()
                If Not IsNothing(dr) Then

                    ' The chosen order becomes the open order before VoltaBalcaoEspera runs, which
                    ' is also what flips the form into park mode if it is loaded again.
                    vendasFuncoes.LancamentoDados.NumeroPedido = CDbl(dr("numero_pedido").ToString)

                    vendasFuncoes.VoltaBalcaoEspera(CInt(dr("numero_pedido").ToString))

                    Me.operacaoConcluida = True

                    Fechar()

                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub GravaEspera()
        Try

            ' Enter in the title box calls this method directly without going through
            ' GravacaoGeral, so the open-order check is repeated here.
            If vendasFuncoes.LancamentoDados.NumeroPedido <= 0 Then
                MsgBox("Necessário selecionar o pedido em aberto,operação cancelada!", vbCritical, "Cydarel")
                Fechar()
                Exit Sub
            End If

            ' A title made only of spaces is rejected, but the untrimmed text is what gets saved
            ' below.
            If Trim(txtTituloNew.txt.Text) = "" Then
                MsgBox("Necessário informar o título da espera,operação cancelada!", vbCritical, "Cydarel")
                txtTituloNew.Focus()
                Exit Sub
            End If

            ' No is the default button, so pressing Enter on the prompt cancels the park.
            If MsgBox("Você confirma colocar este pedido na espera?", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                Exit Sub
            End If

            Call vendasFuncoes.GravaBalcaoEspera(txtTituloNew.txt.Text)

            Me.operacaoConcluida = True

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")

            Fechar()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    'FIM - DECLARACAO DE SUB E FUNCTIONS

    'INICIO - CONTROLES/INTERFACE USUARIO

    Private Sub frm_controle_espera_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The load runs on Shown rather than Load, and only while the form is enabled.
        If MyBase.Enabled Then
            Call NovoFormLoad()
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call Fechar()
    End Sub

    Private Sub btnGravaEspera_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call GravacaoGeral()
    End Sub

    Private Sub grdControlTitulo_Click(sender As Object, e As EventArgs) Handles grdControlTitulo.Click
        Call CarregaProdutosSelecionados()
    End Sub


    Private Sub grdControlTitulo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlTitulo.KeyUp
        ' KeyUp is used so the focused row has already moved when products reload; mouse selection
        ' is handled by Click.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            Call CarregaProdutosSelecionados()
        End If
    End Sub

    Private Sub tvTitulo_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvTitulo.ContextButtonClick
        Try
            Select Case e.Item.Name
                Case "btnConfirmar"
                    ' The clicked row is focused first because SelecionaEspera always acts on the
                    ' focused row, not on the row whose button was pressed.
                    Me.tvTitulo.FocusedRowHandle = e.DataItem.RowHandle
                    SelecionaEspera()
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub grdControlTitulo_DoubleClick(sender As Object, e As EventArgs) Handles grdControlTitulo.DoubleClick
        SelecionaEspera()
    End Sub

    Private Sub grdControlTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelecionaEspera()
        End If
    End Sub

    Private Sub frm_controle_espera_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not MyBase.Enabled Then Exit Sub
        ' F9 acts like the Gravar or Selecionar button, following the current mode.
        If e.KeyCode = Keys.F9 Then
            Call GravacaoGeral()
        End If
        If e.KeyCode = Keys.Escape Then
            Call Fechar()
        End If
    End Sub

    Private Sub btnSelecionaEspera_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call GravacaoGeral()
    End Sub

    Private Sub btnGravaEsperaTexto_Click(sender As Object, e As EventArgs)
        Call GravaEspera()
    End Sub

    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTituloNew.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaEspera()
        End If
    End Sub

    Private Sub btnGravarNew_Click(sender As Object, e As EventArgs) Handles btnGravarNew.Click
        Me.GravacaoGeral()
    End Sub

    Private Sub btnSelecionar_Click(sender As Object, e As EventArgs) Handles btnSelecionar.Click
        Me.GravacaoGeral()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Call Fechar()
    End Sub
    'FIM - CONTROLES/INTERFACE USUARIO


End Class
