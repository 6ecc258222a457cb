' Sets up the screen that assigns printers to micro terminals. It builds the grid columns, fills
' every combo with its fixed choices (communication mode, port, copies, beep, spacing) and with
' lists read through configuracaoDll and cls_configuracao, then loads terminal numbers and print
' sectors. NovoForm sets the order: combos first, then terminals, sectors and configuration.
' CarregaGridListagem uses the terminal number that CarregaTerminaisConfigurados leaves in
' cmbNumeroTerminal. Each loader creates its own instance in the shared field configuracao. Most
' routines log errors through ErroGeral.GravaErro, but the two printer-list helpers rethrow to
' their caller.
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_microterminais_impressao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CRIA COLUNAS DO GRID
    ''' </summary>
    Sub CriaGrid()
        ' One Try covers every column, so an exception while one column is being added stops the
        ' rest from being created; the columns already added stay in the grid.
        Try
            ' "setor" is the only column created with True as the third argument, and the only one
            ' using SummaryItemType.Count. The other columns use SummaryItemType.Sum and share an
            ' identical flag list. Its name is looked up again below when the column is pinned.
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, True, "setor", "Setor de Impressão", FormatType.None,
                                       False, True, "", True, True, True, False, "", True, 0.0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Count, False, True, 0)


            ' From here on, each printer role (produção, contingência, cópia) gets the same set of
            ' columns, in the same order: communication, model, copies, IP or printer, beep and
            ' spacing.
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "desativado", "Desativado", FormatType.None,
                                       False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)


            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "comunicacao_master", "Comunicação [Produção]", FormatType.None,
                                       False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)


            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "modelo_master", "Modelo [Produção]", FormatType.None,
                                       False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)


            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "vias_master", "Vias [Produção]", FormatType.None,
                                       False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "ip_master", "Endereço IP / Impressora [Produção]", FormatType.None,
                           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "bip_master", "Bip [Produção]", FormatType.None,
           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "espaco_master", "Espaçamento [Produção]", FormatType.None,
           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            ' The "contingencia" flag column comes before the contingency printer columns, just as
            ' "copia" comes before the copy printer columns further down.
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "contingencia", "Contingência Ativa", FormatType.None,
           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "comunicacao_contingencia", "Comunicação [Contingência]", FormatType.None,
           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "modelo_contingencia", "Modelo [Contingência]", FormatType.None,
                          False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "vias_contingencia", "Vias [Contingência]", FormatType.None,
                          False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "ip_contingencia", "Endereço IP / Impressora [Contingência]", FormatType.None,
               False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "bip_contingencia", "Bip [Contingência]", FormatType.None,
           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "espaco_contingencia", "Espaçamento [Contingência]", FormatType.None,
           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "copia", "Cópia Ativa", FormatType.None,
                          False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "comunicacao_copia", "Comunicação [Cópia]", FormatType.None,
           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "modelo_copia", "Modelo [Cópia]", FormatType.None,
                          False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "vias_copia", "Vias [Cópia]", FormatType.None,
                          False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "ip_copia", "Endereço IP / Impressora [Cópia]", FormatType.None,
                         False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "bip_copia", "Bip [Cópia]", FormatType.None,
           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "espaco_copia", "Espaçamento [Cópia]", FormatType.None,
           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            ' "datahora" is the only column created with FormatType.Custom; every other column
            ' passes FormatType.None.
            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "datahora", "Data Alteração", FormatType.Custom,
                           False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewTerminal, grdControlTerminal, False, "nome_operador", "Operador", FormatType.None,
                  False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0)

            ' Pins the sector column to the left so it stays in view while the wide grid is
            ' scrolled sideways. It depends on the "setor" column created above; if that column is
            ' missing, the lookup fails and the Catch logs the error.
            grdViewTerminal.Columns("setor").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

            ' At this point the grid has no rows, so column widths fit the headers only;
            ' CarregaGridListagem fits them again after it binds data.
            grdViewTerminal.BestFitColumns()
        Catch ex As Exception
            ' The error is logged and not rethrown, so the form stays open with whatever columns
            ' were created.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills and defaults the combos before the loaders run, so anything later that sets a combo's
    ''' text finds its item list already in place. All steps share one Try, so a failure in any step
    ''' skips the remaining steps, including the tab selection.
    ''' </summary>
    Sub NovoForm()
        ' The Catch logs the first failure and does not try the remaining loaders.
        Try
            PreencheCombos()

            CarregaTerminaisConfigurados()

            CarregaSetoresImpressao()

            CarregaConfiguracoes()

            'SELECIONA PRIMEIRA ABA - IMPRESSORA
            abaPrincipal.SelectedTabPage = abaImpressoraProducao

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Sub CarregaGridListagem()
        Try
            Dim dt As DataTable

            ' With no terminal chosen, for example when no configured terminal was found, the grid
            ' is not queried and keeps its previous data source.
            If cmbNumeroTerminal.Text = "" Then Exit Sub

            ' A fresh configuration object is used for each query; the terminal number must be set
            ' on it first, because CarregaGridListagem takes no arguments and reads that property.
            configuracao = New cls_configuracao

            configuracao.MicroterminaisImpressoras.NumeroTerminal = cmbNumeroTerminal.Text

            ' The grid view's columns are already defined by CriaGrid; this only supplies the
            ' rows.
            dt = configuracao.MicroterminaisImpressoras.CarregaGridListagem()

            ' Replacing DataSource swaps the whole row set, so switching terminals never mixes
            ' rows from two terminals.
            grdControlTerminal.DataSource = dt

            ' Widths are fitted again now that real values are present, since they can be wider
            ' than the headers.
            grdViewTerminal.BestFitColumns()

            ' Clears the shared field so the next loader starts from a new instance.
            configuracao = Nothing
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the four printer groups: caixa, produção, contingência and cópia. Most combos are
    ''' cleared before filling, so calling this again does not duplicate items; cboColunasCaixa and
    ''' cboColunasProducao are filled by configuracaoDll without a Clear here.
    ''' </summary>
    Sub PreencheCombos()
        Try
            Dim dt As DataTable

            'IMPRESSORA CAIXA

            'COLUNAS DISPONÍVEIS NOVA DLL
            configuracaoDll.ColunasDisponiveisImpressoras(cboColunasCaixa, True)
            ' Only the caixa and produção printers get a column-count combo.
            configuracaoDll.ColunasDisponiveisImpressoras(cboColunasProducao, True)

            ' Each communication combo offers the same two modes and starts on "DLL (PADRÃO)".
            With cmbComunicacaoCaixa
                .Properties.Items.Clear()
                .Properties.Items.Add("DLL (PADRÃO)")
                .Properties.Items.Add("SPOOL (WINDOWS)")
                .Text = "DLL (PADRÃO)"
            End With

            'IMPRESSORA PRODUÇÃO
            With cmbComunicacaoProducao
                .Properties.Items.Clear()
                .Properties.Items.Add("DLL (PADRÃO)")
                .Properties.Items.Add("SPOOL (WINDOWS)")
                .Text = "DLL (PADRÃO)"
            End With

            'IMPRESSORA CONTINGENCIA
            With cmbComunicacaoContingencia
                .Properties.Items.Clear()
                .Properties.Items.Add("DLL (PADRÃO)")
                .Properties.Items.Add("SPOOL (WINDOWS)")
                .Text = "DLL (PADRÃO)"
            End With

            'IMPRESSORA CÓPIA

            'COMUNICAÇÃO
            With cmbComunicacaoCopia
                .Properties.Items.Clear()
                .Properties.Items.Add("DLL (PADRÃO)")
                .Properties.Items.Add("SPOOL (WINDOWS)")
                .Text = "DLL (PADRÃO)"
            End With

            'COMBOS SEM TITULO

            'CAIXA MODELO
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloCaixa, True)

            'PRODUÇÃO MODELO
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloProducao, True)

            'CONTINGENCIA MODELO
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloContingencia, True)

            'CÓPIA MODELO
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloCopia, True)

            'Combo IP - IMPRESSORAS USB E COM
            With cmbIpCaixa
                ' The IP/port combos are cleared here, because ObtemImpressorasPadrao only appends
                ' items.
                .Properties.Items.Clear()
            End With
            With cmbIpProducao
                .Properties.Items.Clear()
            End With
            With cmbIpContingencia
                .Properties.Items.Clear()
            End With
            With cmbIpCopia
                .Properties.Items.Clear()
            End With

            ' Every port combo ends up with 21 entries: USB, then COM1 to COM20. Installed Windows
            ' printer names are not added by this routine.
            ObtemImpressorasPadrao(cmbIpCaixa)
            ObtemImpressorasPadrao(cmbIpProducao)
            ObtemImpressorasPadrao(cmbIpContingencia)
            ObtemImpressorasPadrao(cmbIpCopia)

            'VIAS
            With cmbViasProducao
                .Properties.Items.Clear()
            End With
            With cmbViasContingencia
                .Properties.Items.Clear()
            End With
            With cmbViasCopia
                .Properties.Items.Clear()
            End With

            ' Copies run from 1 to 9. There is no copies combo for the caixa printer.
            For i As Integer = 1 To 9
                cmbViasProducao.Properties.Items.Add(i)
                cmbViasContingencia.Properties.Items.Add(i)
                cmbViasCopia.Properties.Items.Add(i)
            Next
            ' The Integer 1 is assigned to a String property and shows as "1", which matches the
            ' first item added in the loop.
            cmbViasProducao.Text = 1
            cmbViasContingencia.Text = 1
            cmbViasCopia.Text = 1

            'BIP
            With cmbBipCaixa
                ' Beep starts on "SIM" for all four printers.
                .Properties.Items.Clear()
                .Properties.Items.Add("SIM")
                .Properties.Items.Add("NÃO")
                .Text = "SIM"
            End With
            With cmbBipProducao
                .Properties.Items.Clear()
                .Properties.Items.Add("SIM")
                .Properties.Items.Add("NÃO")
                .Text = "SIM"
            End With
            With cmbBipContingencia
                .Properties.Items.Clear()
                .Properties.Items.Add("SIM")
                .Properties.Items.Add("NÃO")
                .Text = "SIM"
            End With
            With cmbBipCopia
                .Properties.Items.Clear()
                .Properties.Items.Add("SIM")
                .Properties.Items.Add("NÃO")
                .Text = "SIM"
            End With

            'ESPAÇAMENTO
            With cmbEspacamentoCaixa
                .Properties.Items.Clear()
            End With
            With cmbEspacamentoProducao
                .Properties.Items.Clear()
            End With
            With cmbEspacamentoContingencia
                .Properties.Items.Clear()
            End With
            With cmbEspacamentoCopia
                .Properties.Items.Clear()
            End With

            ' Spacing uses the same 1 to 9 range and covers all four printers, the caixa printer
            ' included.
            For i As Integer = 1 To 9
                cmbEspacamentoCaixa.Properties.Items.Add(i)
                cmbEspacamentoProducao.Properties.Items.Add(i)
                cmbEspacamentoContingencia.Properties.Items.Add(i)
                cmbEspacamentoCopia.Properties.Items.Add(i)
            Next
            cmbEspacamentoCaixa.Text = 1
            cmbEspacamentoProducao.Text = 1
            cmbEspacamentoContingencia.Text = 1
            cmbEspacamentoCopia.Text = 1

            'SETOR DE ESTOQUE
            With cmbSetorEstoque
                .Properties.Items.Clear()
                ' The blank first entry lets the user leave the stock sector unset. No default is
                ' chosen, so the combo starts empty.
                .Properties.Items.Add("")
            End With

            ' If ObterSetoresEstoque returns Nothing, reading dt.Rows throws and the Catch below
            ' logs it; the combo then keeps only the blank entry.
            dt = configuracaoDll.ObterSetoresEstoque()

            For Each row As DataRow In dt.Rows
                ' Each row must have a "descricao" column; the text shown is that field's value.
                cmbSetorEstoque.Properties.Items.Add(row("descricao"))
            Next

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The parameter is typed Object, so Properties.Items is resolved by late binding at run time.
    ''' Any DevExpress editor with an item list works, but a wrong control fails only at run time.
    ''' </summary>
    Sub ObtemImpressorasWindows(ByVal nomeCombo As Object)
        Try
            ' InstalledPrinters returns the names of the printers installed on the local machine,
            ' in the order the system reports them.
            For Each printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                nomeCombo.Properties.Items.Add(printer)
            Next

        Catch ex As Exception
            ' Rethrows as a plain Exception carrying only the message; the caller's Catch logs it.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends items without clearing, so the caller must clear the combo first or the port list
    ''' will repeat.
    ''' </summary>
    Sub ObtemImpressorasPadrao(ByVal nomeCombo As Object)
        Try
            nomeCombo.Properties.Items.Add("USB")

            'COM1 até COM20
            For i As Integer = 1 To 20
                ' String concatenation turns i into text, giving "COM1" through "COM20".
                nomeCombo.Properties.Items.Add("COM" & i)
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the terminal numbers that already have a saved configuration and selects the first
    ''' one, which later drives CarregaGridListagem.
    ''' </summary>
    Sub CarregaTerminaisConfigurados()
        Try
            ' This empty table is replaced by the one the query returns.
            Dim dt As New DataTable

            configuracao = New cls_configuracao

            'LIMPA COMBO
            cmbNumeroTerminal.Properties.Items.Clear()

            'CARREGA DADOS
            dt = configuracao.MicroterminaisImpressoras.CarregaTerminaisConfigurados

            ' With two rows, for example terminals 3 and 7, both are added and "3" becomes the
            ' selected text.
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Items keep the field's own type; only the Text assignment below turns the
                    ' first one into a string.
                    cmbNumeroTerminal.Properties.Items.Add(dt.Rows(i)("numero_terminal"))
                Next

                'SELECIONA PRIMEIRO ITEM DO COMBO
                cmbNumeroTerminal.Text = dt.Rows(0)("numero_terminal")
                ' The combo is enabled only when at least one terminal exists.
                cmbNumeroTerminal.Enabled = True
            Else
                ' When no configured terminal exists, the combo is disabled so there is nothing to
                ' choose from.
                cmbNumeroTerminal.Enabled = False
            End If

            ' Clears the shared field after use, as CarregaGridListagem does.
            configuracao = Nothing
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the print sectors through the produção printer object and selects the first one.
    ''' Unlike the terminal combo, this combo is not disabled when the list is empty.
    ''' </summary>
    Sub CarregaSetoresImpressao()
        Try
            Dim dt As New DataTable

            ' A new configuration object is created here, independent of the one used for
            ' terminals.
            configuracao = New cls_configuracao

            'LIMPA COMBO
            cmbSetorImpressao.Properties.Items.Clear()

            'CARREGA DADOS
            dt = configuracao.ImpressoraProducao.CarregaSetoresImpressao

            ' If no sectors come back, the combo stays empty and its text is left as it was.
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Each sector is listed by its "descricao" value.
                    cmbSetorImpressao.Properties.Items.Add(dt.Rows(i)("descricao"))
                Next

                'SELECIONA PRIMEIRO ITEM DO COMBO
                cmbSetorImpressao.Text = dt.Rows(0)("descricao")
            End If


        Catch ex As Exception
            ' Errors are logged so that NovoForm can go on to load the configuration.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

End Class
