' Lets an operator pick a date range and a fiscal document type (SAT or NFCE), lists the store's
' matching documents in a grid, and returns the rows the operator ticks. The constructor stores
' the store, loads configuration and license data, and builds the grid columns once. The Shown
' event then resets the filters every time the form appears. Pesquisa runs Validacao before
' querying because Validacao sets the shared emissor field the query uses. Confirmar copies the
' key and order number of each ticked row into the public resultadoCaixa list and hides the form,
' so the list stays readable on the same instance.
Imports GwUtil

Public Class frm_pequisa_fiscal

    '-----------------------------------
    '--| declaracao das variáveis |-----
    '-----------------------------------
    Dim utilitarios As CytaRio.Funcoes
    Dim licenca As GwLicenca.Gw.Licenca
    Dim fiscal As GwFiscal.Emissor.Funcoes

    ''' <summary>
    ''' Output of the form: replaced by an empty list on each NovaPesquisa and at the start of each
    ''' confirmed selection, so it holds only the rows of the latest confirmation.
    ''' </summary>
    Public resultadoCaixa As New List(Of GwOffice.Models.gw_caixa_detalha_acumulado)

#Region "variáveis entre telas"
    ''' <summary>
    ''' Set once by the constructor; of these, only idLoja feeds the query in Pesquisa.
    ''' </summary>
    Dim idLoja As Long
    Dim codigoOperador As Long
    Dim nomeOperador As String
#End Region

    ''' <summary>
    ''' Assigned only in Validacao from the combo text; if the text matches neither option it keeps
    ''' its previous value, or the enum default before any search.
    ''' </summary>
    Dim emissor As GwEnum.Enuns.DFeModeloDocumento

#Region "construtor"
    Public Sub New(_idLoja As Long, _codigoOperador As Long, _nomeOperador As String)
        InitializeComponent()

        idLoja = _idLoja
        codigoOperador = _codigoOperador
        nomeOperador = _nomeOperador

        ' utilitarios must exist before CriaGrid below, which builds every column and logs errors
        ' through it.
        utilitarios = New CytaRio.Funcoes
        utilitarios.ObterConfigServidor()

        licenca = New GwLicenca.Gw.Licenca
        licenca.ObterDadosLicenca()

        fiscal = New Emissor.Funcoes

        CriaGrid()
    End Sub
#End Region

#Region "grid"
    Sub CriaGrid()

        Try

            ' Only this first column passes limparGrid = True, which clears the grid; every later
            ' column passes False and appends. Its footer Count summary shows how many documents
            ' are listed.
            Dim openGrid As New CytaRio.cls_configuracao_grid With {
                .limparGrid = True,
                .grdControl = grdControlDoc, .grdView = grdViewDoc,
                .nomeCampoTabela = "emissor",
                .captionDaColuna = "Emissor",
                .exibirRodape = True,
                .habilitarFiltroNaGrid = True,
                .exibirCampoAgrupamento = False,
                .larguraFixa = False,
                .habilitaSomaDaColuna = True, .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                    .tamanhoFonte = 12
                }
            }
            utilitarios.CriaColunaGridAtivo(openGrid)

            openGrid = New CytaRio.cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlDoc, .grdView = grdViewDoc,
                .nomeCampoTabela = "numero_pedido",
                .captionDaColuna = "Nº Pedido",
                .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                        .tamanhoFonte = 12
                    }
        }
            utilitarios.CriaColunaGridAtivo(openGrid)

            openGrid = New CytaRio.cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlDoc, .grdView = grdViewDoc,
                .nomeCampoTabela = "emissor_chave",
                .captionDaColuna = "Nº Chave",
                .tipoColuna = DevExpress.Utils.FormatType.None,
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                    .tamanhoFonte = 12
                }
            }
            utilitarios.CriaColunaGridAtivo(openGrid)

            ' The footer sums this column, and {0:c2} shows each value as currency with two
            ' decimals, right-aligned in both header and cells.
            openGrid = New CytaRio.cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlDoc, .grdView = grdViewDoc,
                .nomeCampoTabela = "valor",
                .captionDaColuna = "Valor",
                .habilitaSomaDaColuna = True,
                .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}",
                .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho With {
                    .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far
                },
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                    .tamanhoFonte = 12,
                    .alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far
                }
            }
            utilitarios.CriaColunaGridAtivo(openGrid)

            openGrid = New CytaRio.cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlDoc, .grdView = grdViewDoc,
                .nomeCampoTabela = "emissor_cupom",
                .captionDaColuna = "Nº Cupom",
                .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                        .tamanhoFonte = 12}
        }
            utilitarios.CriaColunaGridAtivo(openGrid)

            openGrid = New CytaRio.cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlDoc, .grdView = grdViewDoc,
                .nomeCampoTabela = "emissor_serie_equipamento",
                .captionDaColuna = "Nº Série Equipamento",
                .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                    .tamanhoFonte = 12}
            }
            utilitarios.CriaColunaGridAtivo(openGrid)

            ' Custom format type with no format string given here, so the displayed form of the
            ' date depends on CriaColunaGridAtivo.
            openGrid = New CytaRio.cls_configuracao_grid With {
                .limparGrid = False,
                 .grdControl = grdControlDoc,
                 .grdView = grdViewDoc,
                 .nomeCampoTabela = "datahora",
                 .captionDaColuna = "Data Hora",
                 .tipoColuna = DevExpress.Utils.FormatType.Custom,
                 .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                    .tamanhoFonte = 12
                }
            }
            utilitarios.CriaColunaGridAtivo(openGrid)


            openGrid = New CytaRio.cls_configuracao_grid With {
                .limparGrid = False,
                .grdControl = grdControlDoc, .grdView = grdViewDoc,
                .nomeCampoTabela = "nome_operador",
                .captionDaColuna = "Operador",
                .tipoColuna = DevExpress.Utils.FormatType.None,
                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                        .tamanhoFonte = 12
                    }
            }
            utilitarios.CriaColunaGridAtivo(openGrid)

            ' Checkbox row selection, including the select-all box in the header, is what
            ' GetSelectedRows in Confirmar reads.
            grdViewDoc.OptionsSelection.MultiSelect = True
            grdViewDoc.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewDoc.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)
        End Try
    End Sub
#End Region

#Region "funçôes"
    Sub Fechar()
        ' Hide keeps the instance alive, so resultadoCaixa and the grid survive until the form is
        ' shown again.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Runs on every Shown event: resets the search, refills the combo with its two options and
    ''' defaults to SAT. If any step throws, the error is logged and the form is hidden.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            Call NovaPesquisa()
            cboDoc.Properties.Items.Clear()
            cboDoc.Properties.Items.Add("NFCE")
            cboDoc.Properties.Items.Add("SAT")
            cboDoc.Text = "SAT"
            dtpInicial.Select()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)
            Fechar()
        End Try
    End Sub

    Sub NovaPesquisa()
        Try
            ' Unbinding the grid and replacing resultadoCaixa means a reopened form starts with no
            ' rows and no previous selection. Both dates start at the current date and time.
            grdControlDoc.DataSource = Nothing
            dtpInicial.EditValue = Date.Now
            dtpFinal.EditValue = Date.Now
            resultadoCaixa = New List(Of GwOffice.Models.gw_caixa_detalha_acumulado)

            dtpInicial.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing if validation fails; otherwise binds whatever GetListagemFiscal returns
    ''' directly as the grid's data source.
    ''' </summary>
    Sub Pesquisa()
        Try
            Dim dtListagem As New DataTable
            If Not Validacao() Then
                Exit Sub
            End If

            ' Uses the DETALHA_CAIXA filter option for the current store, with the emissor that
            ' Validacao just chose and the two dates converted by CDate.
            Me.grdControlDoc.DataSource = fiscal.GetListagemFiscal(emissor, GwEnum.Enuns.OpcaoFiltroFiscal.DETALHA_CAIXA, idLoja, CDate(dtpInicial.EditValue), CDate(dtpFinal.EditValue), "", dtListagem)

            ' Runs after binding so the column widths fit the newly loaded content.
            Me.grdViewDoc.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a populated grid, at least one ticked row and a Yes answer; only then is the result
    ''' list rebuilt and the form hidden.
    ''' </summary>
    Sub Confirmar()
        Try
            ' With an empty grid this returns silently, without the message below.
            If Not grdViewDoc.RowCount > 0 Then Exit Sub

            Dim rows As Integer() = grdViewDoc.GetSelectedRows()

            If Not rows.Length > 0 Then
                MessageBox.Show("Necessário seleciona pelo 1 cupom!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim resp As DialogResult = MessageBox.Show("Você confirma esta seleção?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If resp = DialogResult.No Then
                Exit Sub
            End If

            ' A fresh list means a second confirmation replaces the first instead of adding to it.
            resultadoCaixa = New List(Of GwOffice.Models.gw_caixa_detalha_acumulado)

            For ind = 0 To (rows.Length - 1)
                ' Each ticked row handle becomes one entry. numero_pedido goes through ToString
                ' and then CLng, so a null or non-numeric cell throws. The catch then logs the
                ' error, leaving the list partly filled and the form open.
                resultadoCaixa.Add(New GwOffice.Models.gw_caixa_detalha_acumulado With {
                                 .emissor_chave = grdViewDoc.GetRowCellValue(rows(ind), "emissor_chave").ToString,
                                 .numero_pedido = CLng(grdViewDoc.GetRowCellValue(rows(ind), "numero_pedido").ToString)
                             })
            Next
            Fechar()
        Catch ex As Exception
            ' Unlike the other handlers in this form, this one logs under the PDV module.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.PDV, True)

        End Try
    End Sub

    ''' <summary>
    ''' Besides checking the dates, this fixes emissor for the following query, so it must run
    ''' before GetListagemFiscal.
    ''' </summary>
    Function Validacao() As Boolean
        Try

            If Not IsDate(dtpInicial.EditValue) Then
                MessageBox.Show("Data inicial inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtpInicial.Focus()
                Return False
            End If

            If Not IsDate(dtpFinal.EditValue) Then
                MessageBox.Show("Data final inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtpFinal.Focus()
                Return False
            End If

            ' Equal dates pass: start 10/05 and end 10/05 is valid, while start 11/05 with end
            ' 10/05 is rejected.
            If CDate(dtpInicial.EditValue) > CDate(dtpFinal.EditValue) Then
                MessageBox.Show("Data inicial superior a data final!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtpInicial.Focus()
                Return False
            End If


            ' Matches the exact strings added in NovoFormLoad; any other text leaves emissor
            ' unchanged.
            Select Case cboDoc.Text
                Case "SAT"
                    emissor = GwEnum.Enuns.DFeModeloDocumento.SAT

                Case "NFCE"
                    emissor = GwEnum.Enuns.DFeModeloDocumento.NFCe

            End Select

            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Fiscal, True)
            Return False
        End Try
    End Function

#End Region

#Region "eventos do formulário"
    ''' <summary>
    ''' Because Fechar only hides the form, showing it again raises Shown again and resets the
    ''' search and combo.
    ''' </summary>
    Private Sub frm_pequisa_fiscal_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call NovoFormLoad()
    End Sub

    Private Sub frm_pequisa_fiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled.
        If Not Me.Enabled Then
            Exit Sub
        End If

        ' F3, F5 and Esc mirror the New, Confirm and Close toolbar buttons.
        If e.KeyCode = Keys.F3 Then
            NovaPesquisa()
        End If

        If e.KeyCode = Keys.F5 Then
            Call Confirmar()
        End If

        If e.KeyCode = Keys.Escape Then
            Call Fechar()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Runs the same validated search as pressing Enter on the final date.
    ''' </summary>
    Private Sub btnPesquuisa_Click(sender As Object, e As EventArgs) Handles btnPesquuisa.Click
        Call Pesquisa()
    End Sub

    Private Sub dtpFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinal.KeyDown
        ' Enter on the last filter field runs the search directly.
        If e.KeyCode = Keys.Enter Then
            Call Pesquisa()
        End If
    End Sub

    ''' <summary>
    ''' Hides instead of closing, keeping resultadoCaixa as last confirmed.
    ''' </summary>
    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        ' Clears the grid and the result list and resets both dates.
        NovaPesquisa()
    End Sub

    Private Sub btnConfirmar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfirmar.ItemClick
        ' Same path as the F5 key.
        Confirmar()
    End Sub
End Class
