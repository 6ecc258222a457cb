' Lists the certificates that the ACBr NFe library reports and lets the user pick one. The
' constructor builds the grid columns, and the Load event fills the grid from the library. Enter,
' double-click, F5 or the select button copy the focused row into the public certificado field and
' then hide the form. Because the form is only hidden, a caller can still read certificado after
' the dialog closes; it is Nothing unless a selection was made. The library instance lives as long
' as the form and is released in the Disposed handler.
Imports ACBrLib.Core.DFe
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports GwEnum.Retorno
Imports CytaRio

Public Class frm_certificado_listagem

    ''' <summary>
    ''' Single library instance used by CarregaCertificados and released in the Disposed handler; it
    ''' is Nothing after disposal.
    ''' </summary>
    Private fiscal As ACBrLib.NFe.ACBrNFe

    ''' <summary>
    ''' Set only by Selecionar, with a new object each time. Nothing here resets it, so an earlier
    ''' selection survives later Fechar calls on the same form instance.
    ''' </summary>
    Public certificado As CertificadoDados = Nothing

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' InitializeComponent runs first so the grid controls exist when CriaGrid uses them next.
        ' This instance is disposed with the form, not here.
        fiscal = New ACBrLib.NFe.ACBrNFe("", "")
        Call CriaGrid()
    End Sub
    ''' <summary>
    ''' Defines the five grid columns by passing one configuration object per column to
    ''' UtilitariosGlobal.CriaColunaGridAtivo. The nomeCampoTabela values match the properties that
    ''' Selecionar later reads from each row: NumeroSerie, RazaoSocial, CNPJ, Vencimento and
    ''' Certificadora.
    ''' </summary>
    Sub CriaGrid()

        Try

            With UtilitariosGlobal

                ' Only this first call sets limparGrid and habilarViewSubGrid. For the serial
                ' number column it also fixes the width and turns off search, filtering, sorting
                ' and removal.
                .CriaColunaGridAtivo(New cls_configuracao_grid With {.limparGrid = True,
                                                                     .grdControl = grdControlCert,
                                                                     .grdView = grdViewCert,
                                                                     .nomeCampoTabela = "NumeroSerie",
                                                                     .captionDaColuna = "Nº Série",
                                                                     .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                     .visualizacaoGrupo = GroupFooterShowMode.Hidden,
                                                                     .exibirRodape = False,
                                                                     .larguraFixa = True,
                                                                     .exibirCampoAgrupamento = False,
                                                                     .habilitarProcuraColuna = False,
                                                                     .habilitarFiltroNaGrid = False,
                                                                     .permitirRemoverColua = False,
                                                                     .permitirOrdenacaoDaColuna = False,
                                                                     .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 10},
                                                                     .habilarViewSubGrid = True})


                .CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlCert,
                                                                     .grdView = grdViewCert,
                                                                     .nomeCampoTabela = "RazaoSocial",
                                                                     .captionDaColuna = "Razão Social",
                                                                     .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                     .criaCampoMemo = False,
                                                                     .habilitaSomaDaColuna = True,
                                                                     .habilitarProcuraColuna = True,
                                                                     .habilitarFiltroNaGrid = True,
                                                                     .formatacaoDoCampo = "",
                                                                     .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 10}})
                .CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlCert,
                                                                     .grdView = grdViewCert,
                                                                     .nomeCampoTabela = "CNPJ",
                                                                     .captionDaColuna = "Cnpj",
                                                                     .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                     .criaCampoMemo = False,
                                                                     .habilitaSomaDaColuna = True,
                                                                     .habilitarProcuraColuna = True,
                                                                     .habilitarFiltroNaGrid = True,
                                                                     .formatacaoDoCampo = "",
                                                                     .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 10}})
                ' Vencimento and Certificadora use FormatType.Custom with an empty
                ' formatacaoDoCampo, unlike the None type of the text columns above.
                .CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlCert,
                                                                     .grdView = grdViewCert,
                                                                     .nomeCampoTabela = "Vencimento",
                                                                     .captionDaColuna = "Vencimento",
                                                                     .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                                                     .criaCampoMemo = False,
                                                                     .habilitaSomaDaColuna = True,
                                                                     .habilitarProcuraColuna = True,
                                                                     .habilitarFiltroNaGrid = True,
                                                                     .formatacaoDoCampo = "",
                                                                     .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 10}})

                .CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlCert,
                                                                     .grdView = grdViewCert,
                                                                     .nomeCampoTabela = "Certificadora",
                                                                     .captionDaColuna = "Certificadora",
                                                                     .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                                                     .criaCampoMemo = False,
                                                                     .habilitaSomaDaColuna = True,
                                                                     .habilitarProcuraColuna = True,
                                                                     .habilitarFiltroNaGrid = True,
                                                                     .formatacaoDoCampo = "",
                                                                     .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 10}})
            End With


        Catch ex As Exception
            ' Any failure while building the columns is logged under the fiscal module instead of
            ' stopping construction of the form.
            UtilitariosGlobal.GravaErroGeral(ex, ModuloSistema.Fiscal, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the form and its certificado stay available to the caller. The
    ''' library is released only through the Disposed handler.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Called from the Load handler. CarregaCertificados already catches its own exceptions, so
    ''' this Try only matters if that method is changed to let one escape.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            CarregaCertificados()
        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, ModuloSistema.Fiscal, True)
        End Try
    End Sub

    Public Sub CarregaCertificados()
        Try
            ' The data source is replaced on every call, so calling this again refreshes the list.
            ' BestFitColumns runs after binding so that column widths are sized to the loaded
            ' rows.
            grdControlCert.DataSource = fiscal.ObterCertificados()
            grdViewCert.BestFitColumns()
        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, ModuloSistema.Fiscal, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused row into a new CertificadoDados and hides the form. With an empty list,
    ''' RowCount is 0 and it returns before touching certificado. With rows but no focused row,
    ''' GetFocusedRow gives Nothing and it also returns. In both cases the dialog stays open.
    ''' </summary>
    Public Sub Selecionar()
        Try

            With Me.grdViewCert

                If .RowCount <= 0 Then Exit Sub

                ' DirectCast assumes the bound list holds InfoCertificado items. Any other row
                ' type throws, and the Catch logs it and leaves certificado unchanged.
                Dim row As InfoCertificado = DirectCast(.GetFocusedRow(), InfoCertificado)

                If IsNothing(row) Then Exit Sub

                certificado = New CertificadoDados()

                With certificado
                    .certificadora = row.Certificadora
                    .cnpj = row.CNPJ
                    .numeroSerie = row.NumeroSerie
                    .razaoSocial = row.RazaoSocial
                    .vencimento = row.Vencimento
                End With

                ' Hiding happens only after all five fields are copied, so the caller never sees a
                ' half-filled object.
                Call Fechar()

            End With
        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, ModuloSistema.Fiscal, True)
        End Try
    End Sub

    Private Sub frm_certificado_listagem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Disposes the library once and clears the field, so a second Disposed event cannot dispose it
    ''' again.
    ''' </summary>
    Private Sub frm_certificado_listagem_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        If fiscal IsNot Nothing Then
            fiscal.Dispose()
            fiscal = Nothing
        End If
    End Sub

    Private Sub frm_certificado_listagem_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled.
        If Me.Enabled = False Then Exit Sub

        ' F5 selects, while Escape hides without selecting. The two checks run independently, but
        ' a single key can match only one of them.
        If (e.KeyCode = Keys.F5) Then
            Selecionar()
        End If

        If (e.KeyCode = Keys.Escape) Then
            Call Fechar()
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFechar.ItemClick
        Call Fechar()
    End Sub

    Private Sub grdViewCert_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewCert.KeyDown
        ' Enter on the grid is another path into Selecionar, alongside double-click, F5 and the
        ' select button.
        If e.KeyCode = Keys.Return Then Selecionar()
    End Sub

    Private Sub btnSelecionar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSelecionar.ItemClick
        Call Selecionar()
    End Sub

    Private Sub grdViewCert_DoubleClick(sender As Object, e As EventArgs) Handles grdViewCert.DoubleClick
        Selecionar()
    End Sub

End Class
