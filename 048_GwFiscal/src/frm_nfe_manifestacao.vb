' Lists one store's NFe documents within a date range. For the notes the operator ticks, it can
' send manifestation events, save their XML files, or print them merged into a single PDF.
' CarregaMenu fills a menu grid with one row per operation status and its count. The focused menu
' row's hidden "menu" key is the value that both CarregaListagemSelecao and HabilitaDesabilitaBt
' switch on: it picks the status to list and the event buttons to enable. The constructor builds
' the grid columns before Load runs NovoFormLoad, which sets the default period and runs the first
' search, and EventoNFe searches again once its events are sent.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Public Class frm_nfe_manifestacao

    ''' <summary>
    ''' Helper that runs the listing, event, XML download and PDF generation calls; it is created
    ''' once in the constructor and shared by every action on the form.
    ''' </summary>
    Dim fiscal As Emissor.Funcoes
    ''' <summary>
    ''' Operator code and name travel with each event sent by EventoNFe, while _idloja scopes every
    ''' listing, event and download to one store.
    ''' </summary>
    Public _codigoOperador As Long
    Public _nomeOperador As String
    Public _idloja As Long

    ''' <summary>
    ''' Creates UtilitariosGlobal only when no instance exists yet, so later forms reuse it. It then
    ''' stores operator and store, creates the fiscal helper and builds the grid columns, which must
    ''' exist before the Load handler binds data to them.
    ''' </summary>
    Public Sub New(ByVal codigoOperador As Long, ByVal nomeOperador As String, ByVal idloja As Int64)
        MyBase.New()
        InitializeComponent()

        If IsNothing(UtilitariosGlobal) Then
            UtilitariosGlobal = New CytaRio.Funcoes
        End If
        _codigoOperador = codigoOperador
        _nomeOperador = nomeOperador
        _idloja = idloja
        fiscal = New Emissor.Funcoes

        CriaColunasGrid()
    End Sub

    ''' <summary>
    ''' The first menu call clears the grid and adds the visible "texto" label; the second keeps it
    ''' (limparGrid False) and adds the hidden "menu" key. The notes columns bind by field name to
    ''' the table from GetListagemNotasEmitidas, so a renamed field needs matching changes here and
    ''' in every GetRowCellValue call.
    ''' </summary>
    Public Sub CriaColunasGrid()
        Try
            UtilitariosGlobal.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                                  .limparGrid = True,
                                                  .grdControl = grdControlMenu,
                                                  .grdView = grdViewMenu,
                                                  .captionDaColuna = "texto",
                                                  .nomeCampoTabela = "texto",
                                                  .exibirCampoAgrupamento = False,
                                                  .showColumnHeaders = False,
                                                  .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                        .tamanhoFonte = 12
                                                    }
                })

            UtilitariosGlobal.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                                  .limparGrid = False,
                                                  .grdControl = grdControlMenu,
                                                  .grdView = grdViewMenu,
                                                  .captionDaColuna = "menu",
                                                  .nomeCampoTabela = "menu",
                                                  .exibirCampoAgrupamento = False,
                                                  .showColumnHeaders = False,
                                                  .colunaVisivel = False
                })

            UtilitariosGlobal.CriaColunaGridGeral(grdViewNFe, grdControlNFe, True, "cnpj", "Cnpj", FormatType.None, False, True, "", True, True, True, False, "", True, 0, False, True, False,
                                                    True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)


            UtilitariosGlobal.CriaColunaGridGeral(grdViewNFe, grdControlNFe, False, "nome", "Razão Social", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False,
                                                    False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            UtilitariosGlobal.CriaColunaGridGeral(grdViewNFe, grdControlNFe, False, "chave", "Nº NFe", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False,
                                                False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            UtilitariosGlobal.CriaColunaGridGeral(grdViewNFe, grdControlNFe, False, "data_emissao", "Emissão", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False,
                                                False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            UtilitariosGlobal.CriaColunaGridGeral(grdViewNFe, grdControlNFe, False, "situacao", "Status NFe", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False,
                                                False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            UtilitariosGlobal.CriaColunaGridGeral(grdViewNFe, grdControlNFe, False, "status", "Status Operação", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False,
                                                False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            UtilitariosGlobal.CriaColunaGridGeral(grdViewNFe, grdControlNFe, False, "status_arquivo", "Status Arquivo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False,
                                                False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' The value column uses the {0:c2} mask, which is currency with two decimals in the
            ' current culture.
            UtilitariosGlobal.CriaColunaGridGeral(grdViewNFe, grdControlNFe, False, "valor", "Valor", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False,
                                                False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' Checkbox selection lets several notes be ticked at once; GetSelectedRows in
            ' EventoNFe, DownloadXMl and Imprimir returns the handles of the ticked rows.
            grdViewNFe.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            grdViewNFe.OptionsSelection.MultiSelect = True

            grdViewMenu.BestFitColumns()
            grdViewNFe.BestFitColumns()

        Catch ex As Exception
            ' A failure here goes to GravaErroGeral instead of stopping construction, so the form
            ' can still open with fewer columns.
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides instead of disposing, so the instance keeps its fields and grid contents and can be
    ''' shown again by whoever holds it.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    Public Sub NovoFormLoad()
        Try
            ' The period starts on day 1 of the current month, built as day/month/year text and
            ' parsed by CDate under the current culture; for month 3 of year Y the text is
            ' "01/3/Y".
            dtInicial.EditValue = CDate("01/" & Date.Now.Date.Month & "/" & Date.Now.Date.Year)
            dtFinal.EditValue = Date.Now.Date

            ' ConsultaNfe rethrows its errors, so they are logged by the Catch below.
            ConsultaNfe()

        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' A validation failure has already shown its own message, so the method returns quietly. The
    ''' menu is rebuilt before the listing so counts and listed notes come from the same period.
    ''' Exceptions go up to the caller, which logs them.
    ''' </summary>
    Private Sub ConsultaNfe()
        Try
            If Not ValidacaoConsulta() Then
                Exit Sub
            End If

            CarregaMenu()
            CarregaListagemSelecao()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub CarregaListagemSelecao()
        Dim pStatus As GwEnum.Enuns.NfeStatusOperacao
        Try
            Dim pRowSelecao As DataRow = grdViewMenu.GetFocusedDataRow
            ' With no focused menu row, for example an empty menu, the notes grid keeps whatever
            ' it showed before.
            If IsNothing(pRowSelecao) Then
                Exit Sub
            End If

            ' Checked again here because the menu click and arrow-key handlers call this method
            ' directly, not through ConsultaNfe.
            If Not ValidacaoConsulta() Then
                Exit Sub
            End If

            ' Keys must match the ones CarregaMenu writes. "TODAS" lists TODASAUTORIZADAS, while
            ' CarregaMenu counts over NfeStatusOperacao.TODAS, and "NAO REALIZADA" asks for
            ' BAIXADA. A key with no Case leaves pStatus at the enum's default value.
            Select Case pRowSelecao("menu").ToString

                Case "PENDENTE"
                    pStatus = GwEnum.Enuns.NfeStatusOperacao.PENDENTES
                Case "CIENCIA"
                    pStatus = GwEnum.Enuns.NfeStatusOperacao.CIENCIA
                Case "CONFIRMADO"
                    pStatus = GwEnum.Enuns.NfeStatusOperacao.CONFIRMADA
                Case "DESCONHECIMENTO"
                    pStatus = GwEnum.Enuns.NfeStatusOperacao.DESCONHECIMENTO
                Case "CANCELADA"
                    pStatus = GwEnum.Enuns.NfeStatusOperacao.CANCELADO
                Case "TODAS"
                    pStatus = GwEnum.Enuns.NfeStatusOperacao.TODASAUTORIZADAS
                Case "NAO REALIZADA"
                    pStatus = GwEnum.Enuns.NfeStatusOperacao.BAIXADA
            End Select

            ' Both dates go through CDate again; the validation above guarantees they parse and
            ' are in order.
            grdControlNFe.DataSource = fiscal.GetListagemNotasEmitidas(_idloja, pStatus, CDate(dtInicial.EditValue), CDate(dtFinal.EditValue))

            grdViewNFe.BestFitColumns()

            ' Buttons are updated after binding because their state depends on the RowCount of the
            ' new listing.
            HabilitaDesabilitaBt()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' All four event buttons start disabled, so an empty listing or a missing menu row enables
    ''' none. From PENDENTE the user may send ciência, desconhecimento or não realizada; CIENCIA
    ''' swaps ciência for confirmação; CONFIRMADO allows only desconhecimento or não realizada. The
    ''' download and print buttons are not touched here.
    ''' </summary>
    Private Sub HabilitaDesabilitaBt()
        Try
            Dim pRowSelecao As DataRow = grdViewMenu.GetFocusedDataRow
            btnCiencia.Enabled = False
            btnConfirmacao.Enabled = False
            btnDesconheco.Enabled = False
            btnNaoReconheco.Enabled = False

            If IsNothing(pRowSelecao) Then
                Exit Sub
            End If

            If grdViewNFe.RowCount <= 0 Then
                Exit Sub
            End If

            Select Case pRowSelecao("menu").ToString
                Case "PENDENTE"
                    btnCiencia.Enabled = True
                    btnNaoReconheco.Enabled = True
                    btnDesconheco.Enabled = True
                Case "CIENCIA"
                    btnConfirmacao.Enabled = True
                    btnNaoReconheco.Enabled = True
                    btnDesconheco.Enabled = True
                Case "CONFIRMADO"
                    btnNaoReconheco.Enabled = True
                    btnDesconheco.Enabled = True
                ' These empty branches keep all four event buttons disabled for these statuses.
                Case "DESCONHECIMENTO"

                Case "CANCELADA"

                Case "TODAS"

                Case "NAO REALIZADA"

            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub CarregaMenu()
        Try
            Dim pTable As New DataTable
            Dim pTableMenu As New DataTable
            Dim pQtdAReceber As Int64 = 0
            Dim pQtdCiencia As Int64 = 0
            Dim pQtdConfirmado As Int64 = 0
            Dim pQtdDesconhecido As Int64 = 0
            Dim pQtdNaoRealizado As Int64 = 0
            Dim pQtdCancelado As Int64 = 0
            Dim pQtdTodos As Int64 = 0

            pTableMenu.Columns.Add("texto", GetType(String))
            pTableMenu.Columns.Add("menu", GetType(String))

            ' A single query over the whole period with TODAS feeds every count, instead of one
            ' query per menu entry.
            pTable = fiscal.GetListagemNotasEmitidas(_idloja, GwEnum.Enuns.NfeStatusOperacao.TODAS, CDate(dtInicial.EditValue), CDate(dtFinal.EditValue))
            For i As Int64 = 0 To pTable.Rows.Count - 1
                ' Each status counter only counts rows whose situacao is AUTORIZADA, while
                ' Cancelada counts on situacao alone and Todas Ativas counts every AUTORIZADA row.
                ' Rows (PENDENTE, AUTORIZADA), (CIENCIA, AUTORIZADA) and (PENDENTE, CANCELADA)
                ' give Pendente (1), Ciencia (1), Todas Ativas (2) and Cancelada (1).
                If pTable.Rows(i)("status") = "PENDENTE" And pTable.Rows(i)("situacao") = "AUTORIZADA" Then
                    pQtdAReceber += 1
                End If
                If pTable.Rows(i)("status") = "CIENCIA" And pTable.Rows(i)("situacao") = "AUTORIZADA" Then
                    pQtdCiencia += 1
                End If
                If pTable.Rows(i)("status") = "CONFIRMADO" And pTable.Rows(i)("situacao") = "AUTORIZADA" Then
                    pQtdConfirmado += 1
                End If
                If pTable.Rows(i)("status") = "DESCONHECIMENTO" And pTable.Rows(i)("situacao") = "AUTORIZADA" Then
                    pQtdDesconhecido += 1
                End If
                If pTable.Rows(i)("status") = "NAO REALIZADA" And pTable.Rows(i)("situacao") = "AUTORIZADA" Then
                    pQtdNaoRealizado += 1
                End If

                If pTable.Rows(i)("situacao") = "CANCELADA" Then
                    pQtdCancelado += 1
                End If

                If pTable.Rows(i)("situacao") = "AUTORIZADA" Then
                    pQtdTodos += 1
                End If
            Next
            ' Each row pairs the display text and its count with the key stored in the hidden
            ' "menu" column; the order added here is the order shown in the menu.
            pTableMenu.Rows.Add("Pendente (" & pQtdAReceber & ")", "PENDENTE")
            pTableMenu.Rows.Add("Ciencia (" & pQtdCiencia & ")", "CIENCIA")
            pTableMenu.Rows.Add("Confirmado (" & pQtdConfirmado & ")", "CONFIRMADO")
            pTableMenu.Rows.Add("Desconhecido (" & pQtdDesconhecido & ")", "DESCONHECIMENTO")
            pTableMenu.Rows.Add("Não Realizada (" & pQtdNaoRealizado & ")", "NAO REALIZADA")
            pTableMenu.Rows.Add("Todas Ativas (" & pQtdTodos & ")", "TODAS")
            pTableMenu.Rows.Add("Cancelada (" & pQtdCancelado & ")", "CANCELADA")

            ' Rebinding replaces the previous menu table on every search.
            grdControlMenu.DataSource = pTableMenu
            grdViewMenu.BestFitColumns()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub EventoNFe(ByVal evento As ACBrLib.NFe.TipoEventoNFe)
        Try
            If grdViewNFe.RowCount <= 0 Then
                Exit Sub
            End If

            ' Handles come from the checkbox selection; the RowCount check above only rules out an
            ' empty listing.
            Dim pArrayNotas As Int32() = grdViewNFe.GetSelectedRows
            Dim pMessage = ""

            If pArrayNotas.Length <= 0 Then
                MessageBox.Show("Necessário selecionar pelo menos 1 nota,operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Each note is sent on its own, so one rejected key does not stop the rest. Its error
            ' text is put in front of pMessage, which lists the newest failure first. The final
            ' argument is always an empty string.
            For i As Int64 = 0 To pArrayNotas.Length - 1
                Try
                    fiscal.SetEventoManifestacao(_idloja, evento, grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString, _codigoOperador, _nomeOperador, "")
                Catch ex As Exception
                    pMessage = ex.Message & vbNewLine & pMessage
                End Try
            Next

            ' The refresh runs before the result message, so counts, listing and enabled buttons
            ' already reflect the new statuses when the operator reads it.
            ConsultaNfe()

            If String.IsNullOrEmpty(pMessage) Then
                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else
                MessageBox.Show("Operação concluída com ocorrências!" & vbNewLine & pMessage, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub DownloadXMl()
        Try
            If grdViewNFe.RowCount <= 0 Then
                Exit Sub
            End If

            Dim pArrayNotas As Int32() = grdViewNFe.GetSelectedRows
            Dim pMessage = ""
            Dim pCaminhoArquivo As String = ""

            If pArrayNotas.Length <= 0 Then
                MessageBox.Show("Necessário selecionar pelo menos 1 nota,operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Server settings are loaded before CaminhoCompletoServidorWamp is used to build
            ' download addresses.
            UtilitariosGlobal.ObterConfigServidor()

            Dim pDialog As New FolderBrowserDialog

            ' Cancelling the folder dialog ends the method before any note is processed.
            If pDialog.ShowDialog <> DialogResult.OK Then
                Exit Sub
            End If

            For i As Int64 = 0 To pArrayNotas.Length - 1
                Try
                    ' A note with a stored caminho_arquivo is first fetched from that path. An
                    ' empty path, or a failed download from it, switches to requesting the XML
                    ' through fiscal.DownloadXml.
                    Dim pBaixarXml As Boolean = String.IsNullOrEmpty(grdViewNFe.GetRowCellValue(pArrayNotas(i), "caminho_arquivo").ToString)

                    If Not pBaixarXml Then
                        pCaminhoArquivo = grdViewNFe.GetRowCellValue(pArrayNotas(i), "caminho_arquivo").ToString
                        Try
                            UtilitariosGlobal.DownLoadArquivo(UtilitariosGlobal.CaminhoCompletoServidorWamp & pCaminhoArquivo, pDialog.SelectedPath & "\" & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & ".xml")
                        Catch ex As Exception
                            pBaixarXml = True
                        End Try
                    End If

                    If pBaixarXml Then
                        ' Asks the fiscal helper to fetch the XML for this key and store, then
                        ' points pCaminhoArquivo at the server download route for
                        ' Compras/<store>/<key>-nfe.xml.
                        fiscal.DownloadXml(grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString, _idloja)
                        pCaminhoArquivo = "/GwApiPdv/api/util/download/?arquivo=Compras/" & _idloja & "/" & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & "-nfe.xml"
                    End If

                    ' Runs whichever branch was taken, with pCaminhoArquivo set in this iteration
                    ' to either the stored or the built path; the file is saved as <key>.xml in
                    ' the chosen folder.
                    UtilitariosGlobal.DownLoadArquivo(UtilitariosGlobal.CaminhoCompletoServidorWamp & pCaminhoArquivo, pDialog.SelectedPath & "\" & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & ".xml")
                Catch ex As Exception
                    ' Per-note failures are collected with their key, newest first, separated by
                    ' "=======" lines, and the loop goes on with the next note.
                    pMessage = "Erro ao realizar o download da chave: " & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & vbNewLine & ex.Message & vbNewLine & "=======" & vbNewLine & pMessage
                End Try
            Next

            If String.IsNullOrEmpty(pMessage) Then
                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else
                MessageBox.Show("Operação concluída com ocorrências!" & vbNewLine & pMessage, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub Imprimir()
        Try
            If grdViewNFe.RowCount <= 0 Then
                Exit Sub
            End If

            Dim pArrayNotas As Int32() = grdViewNFe.GetSelectedRows
            Dim pMessage = ""
            Dim pCaminhoArquivo As String = ""
            Dim pArquivoXml As String = ""
            ' Day, month, year and millisecond are joined zero-padded without separators. Day 12,
            ' month 1 and millisecond 34 give "1201" & year & "034" & ".pdf" inside StartupPath\Temp.
            Dim pCaminhoArquivoPdf As String = Application.StartupPath & "\Temp\" & Date.Now.ToString("ddMMyyyyfff", System.Globalization.CultureInfo.InvariantCulture) & ".pdf"

            If pArrayNotas.Length <= 0 Then
                MessageBox.Show("Necessário selecionar pelo menos 1 nota,operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            UtilitariosGlobal.ObterConfigServidor()

            For i As Int64 = 0 To pArrayNotas.Length - 1
                Try
                    ' Same choice of source as DownloadXMl, except the stored path is not tried
                    ' first: an empty caminho_arquivo always goes through fiscal.DownloadXml and
                    ' the built route.
                    If String.IsNullOrEmpty(grdViewNFe.GetRowCellValue(pArrayNotas(i), "caminho_arquivo").ToString) Then
                        fiscal.DownloadXml(grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString, _idloja)
                        pCaminhoArquivo = "/GwApiPdv/api/util/download/?arquivo=Compras/" & _idloja & "/" & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & "-nfe.xml"
                    Else
                        pCaminhoArquivo = grdViewNFe.GetRowCellValue(pArrayNotas(i), "caminho_arquivo").ToString
                    End If
                    ' The XML is saved under StartupPath\Temp with the key as its name, which is
                    ' the file GerarPdf is given next.
                    UtilitariosGlobal.DownLoadArquivo(UtilitariosGlobal.CaminhoCompletoServidorWamp & pCaminhoArquivo, Application.StartupPath & "\Temp\" & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & ".xml")
                    fiscal.GerarPdf(Application.StartupPath & "\Temp\" & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & ".xml")
                    ' This is the last step in the Try, so a note whose download or PDF step threw
                    ' is left out of the merge. Paths are joined with "|": keys A and B give
                    ' "...\A-nfe.pdf|...\B-nfe.pdf", each under Sat\NFeNFCe\NFe\NFe.
                    pArquivoXml += IIf(String.IsNullOrEmpty(pArquivoXml), Application.StartupPath & "\Sat\NFeNFCe\NFe\NFe\" & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & "-nfe.pdf", "|" & Application.StartupPath & "\Sat\NFeNFCe\NFe\NFe\" & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & "-nfe.pdf")
                Catch ex As Exception
                    pMessage = "Erro ao realizar o download da chave: " & grdViewNFe.GetRowCellValue(pArrayNotas(i), "chave").ToString & vbNewLine & ex.Message & vbNewLine & "=======" & vbNewLine & pMessage
                End Try
            Next

            ' When every note failed, nothing is merged or opened. Otherwise the merged file is
            ' opened with the program associated with .pdf.
            If Not String.IsNullOrEmpty(pArquivoXml) Then
                UtilitariosGlobal.GeraVariosPdfsEmUm(pArquivoXml, pCaminhoArquivoPdf)
                Process.Start(pCaminhoArquivoPdf)
            End If

            If String.IsNullOrEmpty(pMessage) Then
                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else
                MessageBox.Show("Operação concluída com ocorrências!" & vbNewLine & pMessage, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each failure shows a message and moves focus to the field at fault. The comparison uses
    ''' .Date, so time parts are ignored and equal days pass.
    ''' </summary>
    Private Function ValidacaoConsulta() As Boolean
        Try
            If Not IsDate(dtInicial.EditValue) Then
                MessageBox.Show("Data inicial inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtInicial.Focus()
                Return False
            End If

            If Not IsDate(dtFinal.EditValue) Then
                MessageBox.Show("Data final inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtFinal.Focus()
                Return False
            End If

            If CDate(dtInicial.EditValue).Date > CDate(dtFinal.EditValue).Date Then
                MessageBox.Show("Data inicial superior a data final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtInicial.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Private Sub frm_nfe_manifestacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Escape hides the form through Fechar rather than closing it.
    ''' </summary>
    Private Sub frm_nfe_manifestacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnProcura_Click(sender As Object, e As EventArgs) Handles btnProcura.Click
        Try
            ConsultaNfe()
        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' A mouse click in the menu reloads the listing; the KeyUp handler below covers arrow-key
    ''' moves, which do not raise Click.
    ''' </summary>
    Private Sub grdViewMenu_Click(sender As Object, e As EventArgs) Handles grdViewMenu.Click
        Try
            CarregaListagemSelecao()
        Catch ex As Exception
            UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub grdViewMenu_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewMenu.KeyUp
        ' Only Up and Down reload, because other keys do not move the focused menu row.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            Try
                CarregaListagemSelecao()
            Catch ex As Exception
                UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs as each cell is drawn. Green marks authorized notes whose file status is DISPONIVEL and
    ''' red marks cancelled ones; the two tests need different situacao values, so a row never gets
    ''' both. Any exception is swallowed, leaving the default colors with nothing logged.
    ''' </summary>
    Private Sub grdViewNFe_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewNFe.RowCellStyle
        Try
            If grdViewNFe.RowCount <= 0 Then
                Exit Sub
            End If

            ' Negative handles are group rows and other non-data rows, which have no cell values
            ' to read.
            If e.RowHandle < 0 Then
                Exit Sub
            End If

            If grdViewNFe.GetRowCellValue(e.RowHandle, "situacao").ToString = "AUTORIZADA" And grdViewNFe.GetRowCellValue(e.RowHandle, "status_arquivo").ToString = "DISPONIVEL" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If

            If grdViewNFe.GetRowCellValue(e.RowHandle, "situacao").ToString = "CANCELADA" Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the final date field runs the same search as btnProcura.
    ''' </summary>
    Private Sub dtFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtFinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                ConsultaNfe()
            Catch ex As Exception
                UtilitariosGlobal.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
            End Try
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    ''' <summary>
    ''' Each event button passes its ACBrLib event type to EventoNFe, which applies it to every
    ''' ticked note.
    ''' </summary>
    Private Sub btnCiencia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCiencia.ItemClick
        EventoNFe(ACBrLib.NFe.TipoEventoNFe.teCiencia)
    End Sub

    Private Sub btnConfirmacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfirmacao.ItemClick
        EventoNFe(ACBrLib.NFe.TipoEventoNFe.teConfirmacao)
    End Sub

    ''' <summary>
    ''' btnDesconheco sends the desconhecimento event.
    ''' </summary>
    Private Sub btnDesconheco_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesconheco.ItemClick
        EventoNFe(ACBrLib.NFe.TipoEventoNFe.teDesconhecimento)
    End Sub

    ''' <summary>
    ''' btnNaoReconheco sends teNaoRealizada, the não realizada event, not desconhecimento.
    ''' </summary>
    Private Sub btnNaoReconheco_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNaoReconheco.ItemClick
        EventoNFe(ACBrLib.NFe.TipoEventoNFe.teNaoRealizada)
    End Sub

    ''' <summary>
    ''' Download and print work on the ticked notes whatever menu status is focused, since
    ''' HabilitaDesabilitaBt never disables these two buttons.
    ''' </summary>
    Private Sub btnDownloadXml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDownloadXml.ItemClick
        DownloadXMl()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub
End Class
