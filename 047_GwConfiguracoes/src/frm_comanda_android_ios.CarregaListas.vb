' Sets up a printer-settings form. It defines the listing grid's columns, fills the choice lists
' for the cashier, production, contingency and copy printer blocks, and loads the work-sector and
' print-sector combos from the data layer. NovoForm runs these fills in a fixed order before
' CarregaConfiguracoes is called. CarregaGridListagem rebinds the grid using the work sector's
' text as its filter, so it depends on CarregaSetorTrabalho having selected a sector. Three
' methods share the configuracao field and create a new cls_configuracao in it each time. Most
' errors are logged through ErroGeral.GravaErro, but the two printer-list helpers rethrow theirs.
Imports DevExpress.Utils

Partial Public Class frm_comanda_android_ios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds 24 columns to grdViewComanda. The first is the print sector, followed by the disabled
    ''' flag. Production, contingency and copy each get the same six settings (communication, model,
    ''' vias, IP/printer, bip, spacing), with separate activation flags for contingency and copy.
    ''' The change date and operator come last.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            ' setor is the only column created with True as the third argument and with
            ' SummaryItemType.Count. Its positional flags also differ from the shared pattern that
            ' every later call repeats.
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, True, "setor", "Setor de Impressão", FormatType.None, False, True, "", True, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0)
            ' From here on, every column uses SummaryItemType.Sum and the same flag pattern. They
            ' differ only in field name, caption and, for datahora, format type.
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "desativado", "Desativado", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "comunicacao_master", "Comunicação [Produção]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "modelo_master", "Modelo [Produção]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "vias_master", "Vias [Produção]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "ip_master", "Endereço IP / Impressora [Produção]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "bip_master", "Bip [Produção]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "espaco_master", "Espaçamento [Produção]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "contingencia", "Contingência Ativa", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "comunicacao_contingencia", "Comunicação [Contingência]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "modelo_contingencia", "Modelo [Contingência]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "vias_contingencia", "Vias [Contingência]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "ip_contingencia", "Endereço IP / Impressora [Contingência]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "bip_contingencia", "Bip [Contingência]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "espaco_contingencia", "Espaçamento [Contingência]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "copia", "Cópia Ativa", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "comunicacao_copia", "Comunicação [Cópia]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "modelo_copia", "Modelo [Cópia]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "vias_copia", "Vias [Cópia]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "ip_copia", "Endereço IP / Impressora [Cópia]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "bip_copia", "Bip [Cópia]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "espaco_copia", "Espaçamento [Cópia]", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' datahora is the only column created with FormatType.Custom. Every other column uses
            ' FormatType.None.
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "datahora", "Data Alteração", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' The lookup by field name only finds the column because setor was created above.
            ' Pinning it left keeps the sector in view while the many printer columns scroll
            ' horizontally.
            grdViewComanda.Columns("setor").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            ' Sizes each column to its caption and content. CarregaGridListagem repeats this after
            ' each rebind so the widths follow the loaded rows.
            grdViewComanda.BestFitColumns()
        Catch ex As Exception
            ' A failure partway through leaves the grid with only the columns added before it. The
            ' error is logged and not rethrown.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Prepares the form. It fills the fixed choice lists first, then the work sectors, which also
    ''' enable or disable the production and cashier tabs and the save button, then the print
    ''' sectors. Only after all of these does it call CarregaConfiguracoes, so the combos already
    ''' hold their items and defaults when it runs. The production printer tab is shown last.
    ''' </summary>
    Public Sub NovoForm()
        Try
            PreencheCombos()
            CarregaSetorTrabalho()
            CarregaSetoresImpressao()
            CarregaConfiguracoes()
            abaPrincipal.SelectedTabPage = abaImpressoraProducao

        Catch ex As Exception
            ' PreencheCombos, CarregaSetorTrabalho and CarregaSetoresImpressao each catch and log
            ' their own errors, so one failing does not stop the next. This handler catches what
            ' escapes from CarregaConfiguracoes or the tab selection.
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the listing grid to the rows for the selected work sector. Setores is set as the
    ''' filter before CarregaGridListagem is read from ComandaAndroidIos. With no sector selected,
    ''' it returns at once and the grid keeps its previous data source.
    ''' </summary>
    Public Sub CarregaGridListagem()
        Try
            ' The guard checks the work sector combo, which is also the text the listing is
            ' filtered by.
            If cmbSetorTrabalho.Text = "" Then
                Exit Sub

            End If

            ' A fresh instance is created on every call and released after binding. The same field
            ' is reused by the sector loaders.
            configuracao = New cls_configuracao
            ' The filter is the work sector's displayed text, so it must match the stored sector
            ' name exactly.
            configuracao.ComandaAndroidIos.Setores = cmbSetorTrabalho.Text
            ' The result is bound directly, so its field names must match those given to the
            ' columns in CriaGrid for the columns to show data.
            grdControlComanda.DataSource = configuracao.ComandaAndroidIos.CarregaGridListagem
            ' Re-fits column widths to the rows just loaded.
            grdViewComanda.BestFitColumns()

            ' Clears the field once the grid holds the data source.
            configuracao = Nothing

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Appends the name of every printer installed in Windows to the given combo without clearing
    ''' it first, so calling it twice lists each printer twice. nomeCombo has no declared type, so
    ''' Properties.Items is resolved at run time and the argument must be a control that exposes
    ''' that member.
    ''' </summary>
    Public Sub ObtemImpressorasWindows(nomeCombo)
        Try
            For Each impressor As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters

                nomeCombo.Properties.Items.Add(impressor)

            Next
        Catch ex As System.Exception
            ' The caller receives a new Exception that carries only the original message; the
            ' original exception type and stack trace are not kept.
            Throw New Exception(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Appends the fixed port choices: "USB" followed by COM1 to COM20, 21 items in all. It does
    ''' not clear the list, so PreencheCombos clears each combo before calling it.
    ''' </summary>
    Public Sub ObtemImpressorasPadrao(nomeCombo)
        Try

            nomeCombo.Properties.Items.Add("USB")

            ' z runs from 1 to 20 inclusive, producing "COM1" through "COM20".
            For z As Integer = 1 To 20
                nomeCombo.Properties.Items.Add("COM" & z)
            Next


        Catch ex As System.Exception

            ' PreencheCombos calls this inside its own Try, so a rethrown error is logged there
            ' and the combos after this call stay unfilled.
            Throw New Exception(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Fills each fixed choice list on the form and sets its default, block by block: columns,
    ''' communication mode, model, port, vias, bip, spacing and stock sector. Every combo filled
    ''' directly here is cleared first, so running it again does not duplicate items. The column and
    ''' model combos are filled by configuracaoDll instead.
    ''' </summary>
    Public Sub PreencheCombos()
        Try

            ' Column lists are filled only for the cashier and production blocks; contingency and
            ' copy have none.
            configuracaoDll.ColunasDisponiveisImpressoras(cboColunasCaixa, True)
            configuracaoDll.ColunasDisponiveisImpressoras(cboColunasProducao, True)

            cmbComunicacaoCaixa.Properties.Items.Clear()
            cmbComunicacaoCaixa.Properties.Items.Add("DLL (PADRÃO)")
            cmbComunicacaoCaixa.Properties.Items.Add("SPOOL (WINDOWS)")
            ' Text is assigned after the items to show the default. The same two options and the
            ' same "DLL (PADRÃO)" default are repeated for the other three communication combos.
            cmbComunicacaoCaixa.Text = "DLL (PADRÃO)"

            cmbComunicacaoProducao.Properties.Items.Clear()
            cmbComunicacaoProducao.Properties.Items.Add("DLL (PADRÃO)")
            cmbComunicacaoProducao.Properties.Items.Add("SPOOL (WINDOWS)")
            cmbComunicacaoProducao.Text = "DLL (PADRÃO)"

            cmbComunicacaoContingencia.Properties.Items.Clear()
            cmbComunicacaoContingencia.Properties.Items.Add("DLL (PADRÃO)")
            cmbComunicacaoContingencia.Properties.Items.Add("SPOOL (WINDOWS)")
            cmbComunicacaoContingencia.Text = "DLL (PADRÃO)"

            cmbComunicacaoCopia.Properties.Items.Clear()
            cmbComunicacaoCopia.Properties.Items.Add("DLL (PADRÃO)")
            cmbComunicacaoCopia.Properties.Items.Add("SPOOL (WINDOWS)")
            cmbComunicacaoCopia.Text = "DLL (PADRÃO)"

            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloCaixa, True)
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloProducao, True)
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloContingencia, True)
            configuracaoDll.ModelosDisponiveisImpressoras(cmbModeloCopia, True)

            cmbIpCaixa.Properties.Items.Clear()
            cmbIpProducao.Properties.Items.Clear()
            cmbIpContingencia.Properties.Items.Clear()
            cmbIpCopia.Properties.Items.Clear()

            ' Each IP/printer combo gets the same 21 port entries from ObtemImpressorasPadrao.
            ObtemImpressorasPadrao(cmbIpCaixa)
            ObtemImpressorasPadrao(cmbIpProducao)
            ObtemImpressorasPadrao(cmbIpContingencia)
            ObtemImpressorasPadrao(cmbIpCopia)

            ' Only three vias combos are filled; there is none for the cashier block.
            cmbViasProducao.Properties.Items.Clear()
            cmbViasContingencia.Properties.Items.Clear()
            cmbViasCopia.Properties.Items.Clear()

            For v As Integer = 1 To 9

                ' Items are added as Integer values 1 to 9, not as strings.
                cmbViasProducao.Properties.Items.Add(v)
                cmbViasContingencia.Properties.Items.Add(v)
                cmbViasCopia.Properties.Items.Add(v)

            Next

            ' The Integer 1 is converted to the text "1", which matches the display text of the
            ' first item.
            cmbViasProducao.Text = 1
            cmbViasContingencia.Text = 1
            cmbViasCopia.Text = 1

            ' Each of the four bip combos offers "SIM" and "NÃO" and defaults to "SIM".
            cmbBipCaixa.Properties.Items.Clear()
            cmbBipCaixa.Properties.Items.Add("SIM")
            cmbBipCaixa.Properties.Items.Add("NÃO")
            cmbBipCaixa.Text = "SIM"

            cmbBipProducao.Properties.Items.Clear()
            cmbBipProducao.Properties.Items.Add("SIM")
            cmbBipProducao.Properties.Items.Add("NÃO")
            cmbBipProducao.Text = "SIM"

            cmbBipContingencia.Properties.Items.Clear()
            cmbBipContingencia.Properties.Items.Add("SIM")
            cmbBipContingencia.Properties.Items.Add("NÃO")
            cmbBipContingencia.Text = "SIM"

            cmbBipCopia.Properties.Items.Clear()
            cmbBipCopia.Properties.Items.Add("SIM")
            cmbBipCopia.Properties.Items.Add("NÃO")
            cmbBipCopia.Text = "SIM"

            cmbEspacamentoCaixa.Properties.Items.Clear()
            cmbEspacamentoProducao.Properties.Items.Clear()
            cmbEspacamentoContingencia.Properties.Items.Clear()
            cmbEspacamentoCopia.Properties.Items.Clear()

            ' Spacing runs from 1 to 9 like vias, but it is filled for all four blocks, the
            ' cashier included.
            For v As Integer = 1 To 9

                cmbEspacamentoCaixa.Properties.Items.Add(v)
                cmbEspacamentoProducao.Properties.Items.Add(v)
                cmbEspacamentoContingencia.Properties.Items.Add(v)
                cmbEspacamentoCopia.Properties.Items.Add(v)

            Next

            cmbEspacamentoCaixa.Text = 1
            cmbEspacamentoProducao.Text = 1
            cmbEspacamentoContingencia.Text = 1
            cmbEspacamentoCopia.Text = 1

            cmbSetorEstoque.Properties.Items.Clear()
            ' The blank first entry allows no stock sector to be chosen. No Text is assigned here.
            cmbSetorEstoque.Properties.Items.Add("")
            ' Each row's descricao is added in the order the table returns it. An empty table
            ' leaves only the blank entry.
            Dim setoresEstoque As DataTable = configuracaoDll.ObterSetoresEstoque

            For Each _row As DataRow In setoresEstoque.Rows

                cmbSetorEstoque.Properties.Items.Add(_row("descricao"))

            Next

        Catch ex As Exception

            ' A failure stops the fill at that point, and later combos keep whatever items they
            ' already had.
            ErroGeral.GravaErro(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Reloads the work-sector combo from ComandaAndroidIos.CarregaSetoresTrabalho and selects the
    ''' first sector, which is the value CarregaGridListagem filters by. When at least one sector
    ''' exists, it turns on the production and cashier tabs and the save button; when none exists,
    ''' it turns them off, so nothing can be saved without a sector.
    ''' </summary>
    Public Sub CarregaSetorTrabalho()
        Try
            Dim retorno As New DataTable

            cmbSetorTrabalho.Properties.Items.Clear()

            configuracao = New cls_configuracao()
            retorno = configuracao.ComandaAndroidIos.CarregaSetoresTrabalho

            If retorno.Rows.Count > 0 Then

                For i As Integer = 0 To retorno.Rows.Count - 1

                    ' Takes the "setor" column of each row in the order returned.
                    cmbSetorTrabalho.Properties.Items.Add(retorno.Rows(i).Item("setor"))

                Next

                ' The first row becomes the default selection, so a listing can load straight
                ' away.
                cmbSetorTrabalho.Text = retorno.Rows(0).Item("setor")

                abaImpressoraProducao.Enabled = True
                abaImpressoraCaixa.Enabled = True
                btnSalvar.Enabled = True
            Else
                abaImpressoraProducao.Enabled = False
                abaImpressoraCaixa.Enabled = False
                ' Empty text also makes CarregaGridListagem return without loading anything.
                cmbSetorTrabalho.Text = ""
                btnSalvar.Enabled = False
            End If
            configuracao = Nothing

        Catch ex As Exception

            ' If loading fails, the combo stays cleared and the tabs and save button keep their
            ' previous enabled state.
            ErroGeral.GravaErro(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Reloads the print-sector combo from ImpressoraProducao.CarregaSetoresImpressao, using each
    ''' row's descricao and selecting the first one. Unlike the work-sector loader, it does not set
    ''' configuracao back to Nothing, so the field still holds this instance when the method
    ''' returns.
    ''' </summary>
    Public Sub CarregaSetoresImpressao()
        Try
            Dim retorno As New DataTable

            cmbSetorImpressao.Properties.Items.Clear()

            configuracao = New cls_configuracao()
            retorno = configuracao.ImpressoraProducao.CarregaSetoresImpressao
            ' With no print sectors, the combo is left empty and nothing here is disabled.
            If retorno.Rows.Count > 0 Then

                For i As Integer = 0 To retorno.Rows.Count - 1

                    cmbSetorImpressao.Properties.Items.Add(retorno.Rows(i).Item("descricao"))

                Next

                ' The first description becomes the default, the same way the work-sector combo
                ' picks its first row.
                cmbSetorImpressao.Text = retorno.Rows(0).Item("descricao")

            End If

        Catch ex As Exception

            ' On failure the combo stays cleared and the error is only logged.
            ErroGeral.GravaErro(ex)

        End Try
    End Sub
End Class
