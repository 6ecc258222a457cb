' Maintains the sectors of a digital menu: it lists them in a DevExpress grid, adds a new one
' typed into a text box, and deletes the selected one. The grid columns are built once in the
' constructor, the data is loaded when the form is shown, and the list is reloaded after each save
' or delete. The cls_cardapio_digital instance is created lazily, and the operator's name and code
' are copied onto it before every write. Toolbar buttons and the Delete, Escape and F5 keys all
' route to the same methods.
Imports DevExpress.Utils
Imports CytaRio

Public Class frm_setor_cardapio_tablet
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Stays Nothing until CarregarDados or Gravar creates it. Excluir does not create it, but a
    ''' row can only be selected after CarregarDados has bound data, and that call has already
    ''' created it.
    ''' </summary>
    Private cardapio As cls_cardapio_digital
    ''' <summary>
    ''' Set by the caller through the properties below and copied onto cardapio right before each
    ''' save or delete.
    ''' </summary>
    Private _nomeOperador As String
    Private _codigoOperador As Integer

    Public Property CodigoOperador() As Integer
        Get
            Return _codigoOperador
        End Get
        Set(ByVal value As Integer)
            _codigoOperador = value
        End Set
    End Property
    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(ByVal value As String)
            _nomeOperador = value
        End Set
    End Property

    Public Sub New()
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada InitComponents().
        GriarGrid()

    End Sub

#Region "Métodos"

    ''' <summary>
    ''' Each call adds one column bound to the named field. Only the first call passes limparGrid
    ''' True, so the grid is cleared once and the columns come out in the order ID, sector, change
    ''' date, operator.
    ''' </summary>
    Public Sub GriarGrid()
        Try
            'ID
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlSetores,
                                            .grdView = grdViewSetores,
                                            .limparGrid = True, .captionDaColuna = "ID",
                                            .nomeCampoTabela = "id", .tipoColuna = FormatType.Numeric,
                                            .exibirCampoAgrupamento = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 10}})

            'SETOR DESCRIÇÃO
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlSetores,
                                            .grdView = grdViewSetores,
                                            .limparGrid = False, .captionDaColuna = "Setor de Trabalho",
                                            .nomeCampoTabela = "setor", .tipoColuna = FormatType.None,
                                            .exibirCampoAgrupamento = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 10}})

            'DATA
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlSetores,
                                           .grdView = grdViewSetores,
                                           .limparGrid = False, .captionDaColuna = "Data Alteração",
                                           .nomeCampoTabela = "datahora", .tipoColuna = FormatType.DateTime,
                                           .exibirCampoAgrupamento = False,
                                           .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 10}})

            'Operador
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlSetores,
                                            .grdView = grdViewSetores,
                                            .limparGrid = False, .captionDaColuna = "Operador",
                                            .nomeCampoTabela = "nome_operador", .tipoColuna = FormatType.None,
                                            .exibirCampoAgrupamento = False,
                                            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 10}})


        Catch ex As Exception
            ' Failures while building the columns are logged rather than thrown, so the form still
            ' opens.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try

    End Sub

    Public Sub CarregarDados()
        Try
            Dim dt As DataTable

            If IsNothing(cardapio) Then
                cardapio = New cls_cardapio_digital()
            End If

            ' Clears any half-typed description whenever the list is reloaded.
            txtSetorCadarpio.Text = ""

            dt = cardapio.CarregarSetoresCardapio
            grdControlSetores.DataSource = dt

            ' Sizes the columns to the rows just bound, so it must run after DataSource is set.
            grdViewSetores.BestFitColumns()


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub Gravar()
        Try
            If IsNothing(cardapio) Then
                cardapio = New cls_cardapio_digital()
            End If

            ' A blank or whitespace-only description stops here, before the operator is assigned
            ' or anything is sent.
            If String.IsNullOrWhiteSpace(txtSetorCadarpio.Text) Then
                MessageBox.Show("Descrição não informada, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            cardapio.NomeOperador = _nomeOperador
            cardapio.CodigoOperador = _codigoOperador

            ' The description goes through RemoveAcentuacao before being stored, with the flag
            ' arguments passed as shown.
            cardapio.GravarSetorCardapio(utilitarios.RemoveAcentuacao(txtSetorCadarpio.Text, False, True, 0L, False, False, False, False, False))

            ' Reloads so the new sector appears in the grid. This call also empties the text box.
            CarregarDados()

            txtSetorCadarpio.Text = ""

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub Excluir()
        Try

            ' Returns the handles of the selected rows. Only the first is used, so with several
            ' rows selected just one sector is deleted.
            Dim rows = grdViewSetores.GetSelectedRows

            If rows.Length <= 0 Then
                MessageBox.Show("Necessário selecionar um Setor de Cardápio, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            Dim row = grdViewSetores.GetRow(rows(0))

            ' The default button is Button2 (No), so pressing Enter at the prompt cancels the
            ' deletion.
            If MessageBox.Show("Deseja excluir o setor " & row("setor") & "?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            cardapio.NomeOperador = _nomeOperador
            cardapio.CodigoOperador = _codigoOperador

            ' The row's id column is converted with CInt and becomes the key of the deletion.
            cardapio.ExcluirSetorCardapio(CInt(row("id")))

            CarregarDados()

            txtSetorCadarpio.Text = ""

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hiding keeps the instance, its operator values and cardapio alive. Windows Forms raises
        ' Shown only the first time a form is displayed, so showing it again does not trigger a
        ' reload.
        Me.Hide()
    End Sub

#End Region

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub frm_setor_cardapio_tablet_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        CarregarDados()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub frm_setor_cardapio_tablet_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Delete is ignored while the text box has focus, so the key still edits the typed text
        ' instead of removing a sector.
        If e.KeyCode = Keys.Delete AndAlso Not txtSetorCadarpio.ContainsFocus Then
            Excluir()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

        ' F5 saves, the same as the Gravar button.
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If
    End Sub
End Class
