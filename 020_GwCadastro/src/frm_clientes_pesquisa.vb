' Implements a client search dialog that is hidden rather than closed, so the caller can read the
' chosen client id from codigoSelecionado afterwards. The Shown handler resets it through
' NovoFormLoad, which fills the search-option combo, clears the grid and the criterion, and zeroes
' the return value. RealizaPesquisa validates the criterion for the chosen option and binds the
' grid to the result of cadastro.Cliente.PesquisaCliente. SelecionaCliente reads the focused row's
' id and hides the form. While a query runs, Me.Enabled is False and doubles as a busy flag that
' Fechar, RealizaPesquisa and the form key handler check. Option Compare Text makes the
' option-text comparisons in RealizaPesquisa case-insensitive.
Option Compare Text

Public Class frm_clientes_pesquisa

#Region "Cadastros"
    Dim cadastro As New Operacoes
    Dim licenca As New GwLicenca.Gw.Licenca
    Dim utilitarios As New CytaRio.Funcoes
#End Region

#Region "Variaveis de retorno"
    ''' <summary>
    ''' Holds 0 after each NovoFormLoad. It holds the selected row's id only after a successful
    ''' SelecionaCliente, so a caller that sees 0 knows nothing was chosen.
    ''' </summary>
    Public codigoSelecionado As Integer 'cód. selecionado
#End Region
    ''' <summary>
    ''' Read by NovoFormLoad, so set it before the form is first shown; False hides the on-screen
    ''' keyboard layout item.
    ''' </summary>
    Public formularioTouch As Boolean = True

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub CriaGridBase()
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub NovoFormLoad()
        Try

            CarregaOpcaoProcura()
            grdControlePesquisa.DataSource = Nothing
            ' The company label is filled from the license only when its data could be obtained.
            If licenca.ObterDadosLicenca() Then lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            If formularioTouch = False Then lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ' Nothing assigned to an Integer gives 0, clearing any previous selection.
            codigoSelecionado = Nothing
            txtCriterio.Text = ""
            txtCriterio.Select()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaOpcaoProcura()
        Try
            cboOpcao.Properties.Items.Clear()
            cboOpcao.Properties.Items.Add("Código")
            cboOpcao.Properties.Items.Add("Cpf/Cnpj")
            cboOpcao.Properties.Items.Add("Identificação")
            cboOpcao.Properties.Items.Add("Nome")
            cboOpcao.Properties.Items.Add("Telefone")
            cboOpcao.Properties.Items.Add("Endereço")
            ' Option texts must match the Case labels in RealizaPesquisa exactly (apart from
            ' case), or no search option is chosen.
            cboOpcao.Text = "Nome"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaTeclado()
        Try
            ' Reuses a single keyboard form instance, creating it only the first time.
            If IsNothing(form_teclado_alfa) Then
                form_teclado_alfa = New frm_teclado_cadastro_alfanumerico
            End If

            ' Makes it a non-top-level form; formulario and setorFom tell the keyboard which form
            ' and field it is serving.
            form_teclado_alfa.TopLevel = False
            form_teclado_alfa.formulario = FormularioSelecionado.CLIENTES_PESQUISA
            form_teclado_alfa.setorFom = SetorFormularioSelecionado.CLIENTES_PESQUISA_CRITERIO
            form_teclado_alfa.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Fechar()
        ' Ignored while a search is running, so the dialog cannot be dismissed mid-query.
        If Me.Enabled = False Then Exit Sub
        Me.Hide()
    End Sub

    Public Sub RealizaPesquisa()
        Dim opcao As OpcaoPesquisaCliente

        Try
            If Me.Enabled = False Then Exit Sub

            Select Case cboOpcao.Text
                Case "Código"
                    ' Code searches need a numeric criterion. Every other option needs at least 3
                    ' characters, so an empty text (Len 0) or "ab" is rejected and focus returns
                    ' to the box.
                    If IsNumeric(txtCriterio.Text) = False Then
                        MsgBox("Necessário informar código do cliente!,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    Else
                        opcao = OpcaoPesquisaCliente.CODIGO
                    End If
                Case "Cpf/Cnpj"
                    If Len(txtCriterio.Text) < 3 Then
                        MsgBox("Necessário informar pelo menos 3 caracteres!,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    Else
                        opcao = OpcaoPesquisaCliente.CPF_CNPJ
                    End If
                Case "Identificação"
                    If Len(txtCriterio.Text) < 3 Then
                        MsgBox("Necessário informar pelo menos 3 caracteres!,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    Else
                        opcao = OpcaoPesquisaCliente.IDENTIFICACAO
                    End If
                Case "Nome"
                    If Len(txtCriterio.Text) < 3 Then
                        MsgBox("Necessário informar pelo menos 3 caracteres!,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    Else
                        opcao = OpcaoPesquisaCliente.NOME_COMPLETO
                    End If

                Case "Telefone"
                    If Len(txtCriterio.Text) < 3 Then
                        MsgBox("Necessário informar pelo menos 3 caracteres!,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    Else
                        opcao = OpcaoPesquisaCliente.TELEFONE
                    End If

                Case "Endereço"
                    If Len(txtCriterio.Text) < 3 Then
                        MsgBox("Necessário informar pelo menos 3 caracteres!,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    Else
                        opcao = OpcaoPesquisaCliente.ENDERECO
                    End If

            End Select


            ' Disabling the form blocks re-entry from Enter, F9, Escape or the buttons until the
            ' grid is bound.
            Me.Enabled = False
            ' The criterion has accents stripped before being passed with the chosen option; the
            ' returned data source replaces the grid's previous contents.
            grdControlePesquisa.DataSource = cadastro.Cliente.PesquisaCliente(opcao, utilitarios.RemoveAcentuacao(txtCriterio.Text, False, True, 0L, False, False, False, False, False))
            Me.Enabled = True

            ' Moving focus to the grid lets the user press Enter there to pick the focused row
            ' straight away.
            If tvPesquisa.RowCount > 0 Then
                tvPesquisa.Focus()
            End If


        Catch ex As Exception
            ' Re-enables the form on failure too, otherwise a failed query would leave the dialog
            ' unusable.
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub SelecionaCliente()
        Dim row As DataRow

        Try
            'Só prossegue se possui registro
            If tvPesquisa.RowCount <= 0 Then Exit Sub

            ' GetFocusedDataRow can return Nothing (for example on a group row), which ends
            ' selection without a change.
            row = tvPesquisa.GetFocusedDataRow
            If IsNothing(row) Then Exit Sub


            ' The id column is converted through its string form. If the text is not numeric, CInt
            ' throws and the message box below reports it.
            codigoSelecionado = CInt(row("id").ToString)
            Fechar()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' WinForms raises Shown only on the first display. After Fechar hides the form, a later Show
    ''' does not rerun this, so reuse relies on NovoFormLoad being called directly.
    ''' </summary>
    Private Sub frm_clientes_pesquisa_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible = True Then NovoFormLoad()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnPesquisa_Click(sender As Object, e As EventArgs) Handles btnPesquisa.Click
        RealizaPesquisa()
    End Sub

    Private Sub grdControlePesquisa_Click(sender As Object, e As EventArgs) Handles grdControlePesquisa.Click

    End Sub

    Private Sub grdControlePesquisa_DoubleClick(sender As Object, e As EventArgs) Handles grdControlePesquisa.DoubleClick
        SelecionaCliente()
    End Sub

    ''' <summary>
    ''' Enter in the grid selects; Enter in the criterion box (below) searches instead.
    ''' </summary>
    Private Sub grdControlePesquisa_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlePesquisa.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelecionaCliente()
        End If
    End Sub

    Private Sub btnConfirmar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfirmar.ItemClick
        SelecionaCliente()
    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            RealizaPesquisa()
        End If
    End Sub

    Private Sub frm_clientes_pesquisa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 confirms the focused row and Escape hides the dialog, both ignored while a search is
        ' running.
        If Me.Enabled = False Then Exit Sub
        'Botão Conf
        If e.KeyCode = Keys.F9 Then SelecionaCliente()
        If e.KeyCode = Keys.Escape Then Fechar()

    End Sub

    Private Sub tvPesquisa_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvPesquisa.ContextButtonClick
        Try
            Select Case e.Item.Name
                Case "btnConf"
                    ' SelecionaCliente reads the focused row, so the clicked row must be focused
                    ' first.
                    tvPesquisa.FocusedRowHandle = e.DataItem.RowHandle
                    SelecionaCliente()

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub txtCriterio_GotFocus(sender As Object, e As EventArgs) Handles txtCriterio.GotFocus
        Teclado.VarrerControles(sender, False, False, False)
    End Sub
End Class
