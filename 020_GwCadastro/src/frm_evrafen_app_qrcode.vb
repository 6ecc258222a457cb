' Generates, lists, deletes and prints QR code records for several apps. The app is picked in
' cmbApps, whose text is turned into an AplicativosGw value through the apps dictionary and kept
' in appSelecionado. On load, NovoFormLoad fills the location and menu combos and the app list.
' Gravar checks the input with ValidaCampos and then saves one record per number in the
' start-to-final range through cls_evrafen_app_qrcode. ExcluirTodosLocais and GeraQrCode work on
' either the focused grid row or every row matching the current filter, and each Select Case on
' appSelecionado decides which combo texts go as location and menu. Option Compare Text makes the
' string = tests here ignore case, but the apps dictionary lookup still needs the exact key text.
Option Compare Text
Public Class frm_evrafen_app_qrcode
    Inherits DevExpress.XtraEditors.XtraForm
    Dim utilitarios As CytaRio.Funcoes
    Dim licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Single instance used for every save, listing and delete call; it is created in the
    ''' constructor.
    ''' </summary>
    Dim qrCode As cls_evrafen_app_qrcode
    ''' <summary>
    ''' Created fresh each time the combos are filled and set back to Nothing afterwards, on both
    ''' the success and the error path.
    ''' </summary>
    Dim configuracao As MireVel.Configuracao.Funcoes
    ''' <summary>
    ''' Maps each label shown in cmbApps to its AplicativosGw value. CarregaAplicativosGw fills it
    ''' and the combo from the same keys, so any cmbApps.Text chosen from the list is a valid key.
    ''' </summary>
    Dim apps As New Generic.Dictionary(Of String, GwEnum.Enuns.AplicativosGw)
    ''' <summary>
    ''' Drives almost every Select Case in this form. It is set at load and on each app change;
    ''' before that it holds the enum's zero value.
    ''' </summary>
    Dim appSelecionado As GwEnum.Enuns.AplicativosGw
    ''' <summary>
    ''' Set by cmbApps_SelectedIndexChanged and read by ExcluirTodosLocais and GeraQrCode. Gravar
    ''' declares a local variable with the same name, so saving never changes this field.
    ''' </summary>
    Dim localPedido As String
    ''' <summary>
    ''' Public so the calling code can fill in the operator; both values are passed unchanged to
    ''' every save and delete call.
    ''' </summary>
    Public codigoOperador As Long
    Public nomeOperador As String

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        utilitarios = New CytaRio.Funcoes
        licenca = New GwLicenca.Gw.Licenca
        qrCode = New cls_evrafen_app_qrcode
        ' Must follow InitializeComponent, because it adds columns to the grid view that the
        ' designer code creates. Licence and server data are loaded later, at Load.
        CriaGrid()

    End Sub

    ''' <summary>
    ''' Defines the six grid columns by field name: id, local_pedido, mesa, nome_operador, datahora
    ''' and qrcode. These names must match the columns of the table returned by
    ''' CarregaListagemLocaisPedido, or the columns stay empty. Only the id call passes True as the
    ''' third argument, and only the mesa column asks for a Count summary; the others pass Sum.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            utilitarios.CriaColunaGridGeral(grdViewQrCode, grdControlQrCode, True, "id", "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewQrCode, grdControlQrCode, False, "local_pedido", "Local Pedido", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewQrCode, grdControlQrCode, False, "mesa", "Mesa", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewQrCode, grdControlQrCode, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewQrCode, grdControlQrCode, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewQrCode, grdControlQrCode, False, "qrcode", "qrcode", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' Sizes the columns to their headers here. CarregaListagemLocaisPedidos repeats this
            ' call after each data load.
            grdViewQrCode.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the instance keeps its fields, combo contents and
    ''' grid for the next time it is shown.
    ''' </summary>
    Public Sub Fechar()

        Me.Hide()

    End Sub


    ''' <summary>
    ''' Runs on Load. Server configuration and licence data are fetched before any list is filled.
    ''' appSelecionado is read last, from the combo text that CarregaAplicativosGw left at index 0.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            utilitarios.ObterConfigServidor()
            licenca.ObterDadosLicenca()
            CarregaLocaisPedidosAgrupado()
            CarregaAplicativosGw()
            OcultaExibeCampos()
            cboLocalPedido.Select()
            ' The dictionary lookup throws if the combo text is not a key; the Catch below logs
            ' that through GravaErroGeral.
            appSelecionado = apps(cmbApps.Text)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the "text" column of every row from AppCarregaSetoresTablet into both combos.
    ''' Clearing them first means the repeated calls after a save or delete do not duplicate
    ''' entries.
    ''' </summary>
    Public Sub CarregaLocaisPedidosAgrupado()

        Try
            ' This empty table is replaced by the one the configuration call returns.
            Dim dt As New DataTable
            Dim cont As Integer

            configuracao = New MireVel.Configuracao.Funcoes
            dt = configuracao.AppCarregaSetoresTablet
            cboCardapio.Properties.Items.Clear()
            cboLocalPedido.Properties.Items.Clear()
            ' Only cboCardapio gets a blank first entry, so "no menu" can be chosen there;
            ' cboLocalPedido has no such entry.
            cboCardapio.Properties.Items.Add("") 'Inclui uma opção vazia
            For cont = 0 To dt.Rows.Count - 1
                cboLocalPedido.Properties.Items.Add(dt.Rows(cont)("text"))
                cboCardapio.Properties.Items.Add(dt.Rows(cont)("text"))
            Next

            configuracao = Nothing
        Catch ex As Exception
            configuracao = Nothing
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the location and the range but leaves cboCardapio and the app choice as they are. It
    ''' is called by F3, the Limpar button, Shown and the delete-all path.
    ''' </summary>
    Public Sub LimpaForm()

        Try
            cboLocalPedido.Text = ""
            txtInicio.Text = ""
            txtFinal.Text = ""
            cboLocalPedido.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves a range of codes for the chosen app. Disables the form while it runs, then reloads the
    ''' grid and combos and clears the range. Nothing is saved if validation fails or the user
    ''' answers No.
    ''' </summary>
    Public Sub Gravar()

        Try

            If Not ValidaCampos() Then
                Exit Sub
            End If

            If MessageBox.Show("Você confirma a geração deste local de pedido?",
                               "Gw",
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button1
                               ) = DialogResult.No Then
                Exit Sub

            End If
            ' Disabling the form makes the KeyDown handler exit early, so F5 or Enter cannot start
            ' a second save while the loop runs; both the normal and the error path re-enable it.
            Enabled = False

            Dim cont As Integer = 0
            Dim inicio As Integer = 0
            Dim localPedido As String
            ' Accent-stripped copy of the location text, held in a local variable that hides the
            ' field of the same name.
            localPedido = utilitarios.RemoveAcentuacao(cboLocalPedido.Text, False, True, 0, False, False, False, False, False)
            ' TryParse leaves 0 for a blank or non-numeric start, and the next test raises that to
            ' 1. For apps whose start field is hidden, a final of 10 therefore saves codes 1 to
            ' 10.
            Integer.TryParse(txtInicio.Text, inicio)

            If inicio <= 0 Then
                inicio = 1
            End If

            Select Case appSelecionado
                Case GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO,
                     GwEnum.Enuns.AplicativosGw.BALCAO_AUTO_ATENDIMENTO,
                     GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_CARTAO_INDVIDUAL,
                     GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_VIDEO_JOGO
                    ' The combo gets the saved name back, as ValidaCampos does for two of these
                    ' apps, so the listing, delete and report filter on what is saved.
                    cboLocalPedido.Text = localPedido
                Case Else
                    ' For the other apps the local becomes the enum name with spaces, e.g.
                    ' LINK_DE_PEDIDOS gives "LINK DE PEDIDOS". Of the branches below, only the
                    ' Case Else branch passes this value on.
                    localPedido = utilitarios.RemoveAcentuacao(appSelecionado.ToString.Replace("_", " "), False, True, 0, False, False, False, False, False)
            End Select

            ' The range is inclusive: a start of 5 and a final of 8 save codes 5, 6, 7 and 8.
            ' ValidaCampos rejects a start above the final value for every app.
            For cont = inicio To CInt(txtFinal.Text)
                Text = "Gerando " & cont & " de " & txtFinal.Text
                ' Lets the caption update repaint while the loop runs; the disabled form keeps
                ' user input from being handled in the meantime.
                Application.DoEvents()
                ' Location and menu arguments per app. EVRAFEN_APP passes the location text for
                ' both; the pre-registration, loose-number, digital-menu and order-link apps pass
                ' blanks; every other app passes the location and the cboCardapio text. The last
                ' argument is looked up again from cmbApps on each pass.
                Select Case appSelecionado
                    Case GwEnum.Enuns.AplicativosGw.EVRAFEN_APP
                        localPedido = cboLocalPedido.Text
                        qrCode.Gravar(localPedido, cont, codigoOperador, nomeOperador, cboLocalPedido.Text, apps(cmbApps.Text))
                    Case GwEnum.Enuns.AplicativosGw.PORTARIA_PRE_CADASTRO,
                        GwEnum.Enuns.AplicativosGw.NUMERO_AVULSO,
                        GwEnum.Enuns.AplicativosGw.CARDAPIO_DIGITAL
                        qrCode.Gravar("", cont, codigoOperador, nomeOperador, "", apps(cmbApps.Text))
                    Case GwEnum.Enuns.AplicativosGw.LINK_DE_PEDIDOS
                        qrCode.Gravar("", cont, codigoOperador, nomeOperador, "", apps(cmbApps.Text))
                    Case Else
                        qrCode.Gravar(localPedido, cont, codigoOperador, nomeOperador, cboCardapio.Text, apps(cmbApps.Text))
                End Select


            Next
            Text = "Gerador de QrCode"
            ' Reloading the combos afterwards makes a location typed in for the first time show up
            ' in the list.
            CarregaListagemLocaisPedidos()
            CarregaLocaisPedidosAgrupado()
            txtInicio.Text = ""
            txtFinal.Text = ""
            Enabled = True
            MessageBox.Show("Operação concluída com sucesso!",
                             "Gw",
                             MessageBoxButtons.OK,
                             MessageBoxIcon.Information
                             )
            cboLocalPedido.Focus()


        Catch ex As Exception
            ' Restores the caption and re-enables the form so it stays usable after a failure
            ' part-way through the range.
            Text = "Gerador de QrCode"
            Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to the records of the current app. The filter arguments per app match those
    ''' used by the delete-all branch of ExcluirTodosLocais, so deleting all removes the same set
    ''' the grid shows. The order-link, pre-registration, loose-number and digital-menu apps list
    ''' without a location or menu filter; EVRAFEN_APP passes the location for both; the others pass
    ''' the location and the menu.
    ''' </summary>
    Public Sub CarregaListagemLocaisPedidos()
        Try
            Select Case appSelecionado
                Case GwEnum.Enuns.AplicativosGw.NUMERO_AVULSO, GwEnum.Enuns.AplicativosGw.CARDAPIO_DIGITAL
                    grdControlQrCode.DataSource = qrCode.CarregaListagemLocaisPedido(appSelecionado, "", "")
                Case GwEnum.Enuns.AplicativosGw.PORTARIA_PRE_CADASTRO
                    grdControlQrCode.DataSource = qrCode.CarregaListagemLocaisPedido(appSelecionado, "", "")
                Case GwEnum.Enuns.AplicativosGw.BALCAO_AUTO_ATENDIMENTO
                    grdControlQrCode.DataSource = qrCode.CarregaListagemLocaisPedido(appSelecionado, cboLocalPedido.Text, cboCardapio.Text)
                Case GwEnum.Enuns.AplicativosGw.EVRAFEN_APP
                    grdControlQrCode.DataSource = qrCode.CarregaListagemLocaisPedido(appSelecionado, cboLocalPedido.Text, cboLocalPedido.Text)
                Case GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO
                    grdControlQrCode.DataSource = qrCode.CarregaListagemLocaisPedido(appSelecionado, cboLocalPedido.Text, cboCardapio.Text)
                Case GwEnum.Enuns.AplicativosGw.LINK_DE_PEDIDOS
                    grdControlQrCode.DataSource = qrCode.CarregaListagemLocaisPedido(appSelecionado, "", "")
                Case Else
                    grdControlQrCode.DataSource = qrCode.CarregaListagemLocaisPedido(appSelecionado, cboLocalPedido.Text, cboCardapio.Text)
            End Select
            grdViewQrCode.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' With itemSelecionado True, deletes the focused grid row by its id; with False, deletes every
    ''' record matching the current app's filter. The confirmation text changes to match.
    ''' </summary>
    Public Sub ExcluirTodosLocais(itemSelecionado As Boolean)

        Try
            Dim msg As String = "Você deseja realmente excluir este local de pedido?"
            Dim rowSelecionada As DataRow
            If itemSelecionado Then
                msg = "Você confirma a exclusão deste item?"
            End If
            ' The four self-service apps need a location picked in the combo. The other apps check
            ' the field localPedido, which an app change sets to the app's spaced name, so that
            ' check passes once an app has been chosen.
            If appSelecionado = GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO _
                Or appSelecionado = GwEnum.Enuns.AplicativosGw.BALCAO_AUTO_ATENDIMENTO _
                Or appSelecionado = GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_CARTAO_INDVIDUAL _
                Or appSelecionado = GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_VIDEO_JOGO Then
                If cboLocalPedido.Text = "" And itemSelecionado = False Then
                    MessageBox.Show("Necessário selecionar o local de pedido!",
                                 "Gw",
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Warning
                                 )
                    Exit Sub
                End If
            Else
                If localPedido = "" And itemSelecionado = False Then
                    MessageBox.Show("Necessário selecionar o local de pedido!",
                                 "Gw",
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Warning
                                 )
                    Exit Sub
                End If
            End If


            ' An empty grid stops here, before any confirmation is shown.
            If Not grdViewQrCode.RowCount > 0 Then
                MessageBox.Show("Nenhum registro neste local de pedido!",
                            "Gw",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning
                            )
                Exit Sub
            End If


            If itemSelecionado Then
                ' Nothing when no data row has focus. rowSelecionada is only assigned and used
                ' when itemSelecionado is True.
                rowSelecionada = grdViewQrCode.GetFocusedDataRow
                If IsNothing(rowSelecionada) Then
                    MessageBox.Show("Necessário selecionar o registro!",
                            "Gw",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning
                            )
                    Exit Sub
                End If
            End If

            ' The default button is No here, unlike the Yes default in Gravar, so pressing Enter
            ' does not delete.
            If MessageBox.Show(msg,
                            "Gw",
                            MessageBoxButtons.YesNo,
                            MessageBoxIcon.Question,
                            MessageBoxDefaultButton.Button2
                            ) = DialogResult.No Then
                Exit Sub
            End If
            Enabled = False
            If itemSelecionado Then
                ' The id is read through its string form and converted with CInt; values outside
                ' the Integer range throw and are logged by the Catch.
                qrCode.Excluir(CInt(rowSelecionada("id").ToString), codigoOperador, nomeOperador)
            Else
                Select Case appSelecionado
                    Case GwEnum.Enuns.AplicativosGw.EVRAFEN_APP
                        qrCode.Excluir(appSelecionado, codigoOperador, nomeOperador, cboLocalPedido.Text, cboLocalPedido.Text)
                    Case GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO,
                         GwEnum.Enuns.AplicativosGw.BALCAO_AUTO_ATENDIMENTO
                        qrCode.Excluir(appSelecionado, codigoOperador, nomeOperador, cboLocalPedido.Text, cboCardapio.Text)
                    Case GwEnum.Enuns.AplicativosGw.LINK_DE_PEDIDOS,
                         GwEnum.Enuns.AplicativosGw.PORTARIA_PRE_CADASTRO,
                         GwEnum.Enuns.AplicativosGw.NUMERO_AVULSO,
                         GwEnum.Enuns.AplicativosGw.CARDAPIO_DIGITAL
                        qrCode.Excluir(appSelecionado, codigoOperador, nomeOperador, "", "")
                    Case Else
                        qrCode.Excluir(appSelecionado, codigoOperador, nomeOperador, cboLocalPedido.Text, cboCardapio.Text)
                End Select
            End If

            ' A single delete only refreshes the grid. Delete-all also clears the form and reloads
            ' the combos, since a location may be gone. The grid is then reloaded with the
            ' location already blanked by LimpaForm.
            If itemSelecionado Then
                CarregaListagemLocaisPedidos()
            Else
                LimpaForm()
                CarregaLocaisPedidosAgrupado()
                CarregaListagemLocaisPedidos()
            End If
            Enabled = True
            MessageBox.Show("Operação concluída com sucesso!",
                           "Gw",
                           MessageBoxButtons.OK,
                           MessageBoxIcon.Information
                           )
            cboLocalPedido.Focus()
        Catch ex As Exception
            Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try

    End Sub

    ''' <summary>
    ''' Validates the choice the same way as the delete, then opens a print preview of
    ''' frm_report_qrcode for the chosen app.
    ''' </summary>
    Public Sub GeraQrCode(itemSelecionado As Boolean, exportar As Boolean)

        Try

            Dim exporta As New CytaRio.Requisicoes.QrCodeEmissao
            Dim rowSelecionada As DataRow

            ' The location check here covers three self-service apps; BALCAO_AUTO_ATENDIMENTO is
            ' not in this list, unlike in the delete.
            If appSelecionado = GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO _
                Or appSelecionado = GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_CARTAO_INDVIDUAL _
                Or appSelecionado = GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_VIDEO_JOGO Then

                If cboLocalPedido.Text = "" And itemSelecionado = False Then
                    MessageBox.Show("Necessário selecionar o local de pedido!",
                                 "Gw",
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Warning
                                 )
                    Exit Sub
                End If

                ' Falls back to the combo text when the field is still empty, for example when no
                ' app change has run yet.
                If String.IsNullOrEmpty(localPedido) Then
                    localPedido = cboLocalPedido.Text
                End If

                If localPedido = "" And itemSelecionado = False Then
                    MessageBox.Show("Necessário selecionar o local de pedido!",
                                 "Gw",
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Warning
                                 )
                    Exit Sub
                End If
            End If

            If Not grdViewQrCode.RowCount > 0 Then
                MessageBox.Show("Nenhum registro neste local de pedido!",
                            "Gw",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning
                            )
                Exit Sub
            End If

            If itemSelecionado Then
                rowSelecionada = grdViewQrCode.GetFocusedDataRow
                If IsNothing(rowSelecionada) Then
                    MessageBox.Show("Necessário selecionar o registro!",
                            "Gw",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Stop
                            )
                    Exit Sub
                End If
            End If

            Enabled = False
            Dim rpt As New frm_report_qrcode
            rpt.AplicativoGw = apps(cmbApps.Text)
            ' EVRAFEN_APP sends the location as both location and menu, as the listing does; the
            ' four self-service apps send the location and the menu combo. Every other app sets
            ' neither property.
            Select Case appSelecionado
                Case GwEnum.Enuns.AplicativosGw.EVRAFEN_APP
                    rpt.localTrabalho = cboLocalPedido.Text
                    rpt.cardapio = cboLocalPedido.Text
                Case GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO,
                     GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_CARTAO_INDVIDUAL,
                     GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_VIDEO_JOGO,
                     GwEnum.Enuns.AplicativosGw.BALCAO_AUTO_ATENDIMENTO
                    rpt.localTrabalho = cboLocalPedido.Text
                    rpt.cardapio = cboCardapio.Text
            End Select

            Dim rptPrint As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)

            ' ShowRibbonPreview does not wait for the preview window to close, so the form is
            ' enabled again as soon as the preview opens.
            rptPrint.ShowRibbonPreview()


            Enabled = True
        Catch ex As Exception
            Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the layout first, hiding the menu, sector and start items and putting back the
    ''' "Final" caption, then shows only what the current app uses. When an app hides the start
    ''' item, Gravar begins at 1 and the final value acts as a count of codes, hence the "Qtd de
    ''' Códigos" caption for the order-link, digital-menu and pre-registration apps.
    ''' </summary>
    Public Sub OcultaExibeCampos()
        Try
            lciCardapio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciSetor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciCardapio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciInicio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciFinal.Text = "Final"
            Select Case appSelecionado
                ' Loose numbers take an explicit start and final, so both items are shown.
                Case GwEnum.Enuns.AplicativosGw.NUMERO_AVULSO
                    lciInicio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Case GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO,
                 GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_CARTAO_INDVIDUAL,
                 GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_VIDEO_JOGO
                    lciCardapio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciSetor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCardapio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciInicio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciFinal.Text = "Final"
                Case GwEnum.Enuns.AplicativosGw.LINK_DE_PEDIDOS,
                     GwEnum.Enuns.AplicativosGw.CARDAPIO_DIGITAL
                    lciFinal.Text = "Qtd de Códigos"
                Case GwEnum.Enuns.AplicativosGw.BALCAO_AUTO_ATENDIMENTO
                    lciCardapio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciSetor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCardapio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciInicio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Case GwEnum.Enuns.AplicativosGw.PORTARIA_PRE_CADASTRO
                    lciFinal.Text = "Qtd de Códigos"
                ' EVRAFEN_APP uses the sector and the start but no menu; this matches Gravar
                ' passing the location text in the menu's place.
                Case GwEnum.Enuns.AplicativosGw.EVRAFEN_APP
                    lciSetor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciInicio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciFinal.Text = "Final"
            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' Some labels differ from the enum names, e.g. "PORTARIA" maps to BALCAO_AUTO_ATENDIMENTO and
    ''' "BALCAO" to AUTO_ATENDIMENTO_VIDEO_JOGO. The logic only tests the enum, so renaming a label
    ''' means changing only its key here. Clear comes first because Add throws on a duplicate key.
    ''' </summary>
    Public Sub CarregaAplicativosGw()

        Try
            apps.Clear()
            apps.Add("LINK DE PEDIDOS", GwEnum.Enuns.AplicativosGw.LINK_DE_PEDIDOS)
            apps.Add("AUTO ATENDIMENTO MESA", GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO)
            apps.Add("AUTO ATENDIMENTO CARTÃO", GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_CARTAO_INDVIDUAL)
            apps.Add("PORTARIA PRÉ-CADASTRO", GwEnum.Enuns.AplicativosGw.PORTARIA_PRE_CADASTRO)
            apps.Add("GARÇOM WEB APP", GwEnum.Enuns.AplicativosGw.EVRAFEN_APP)
            apps.Add("PORTARIA", GwEnum.Enuns.AplicativosGw.BALCAO_AUTO_ATENDIMENTO)
            apps.Add("BALCAO", GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_VIDEO_JOGO)
            apps.Add("NUMERO AVULSO", GwEnum.Enuns.AplicativosGw.NUMERO_AVULSO)
            apps.Add("CARDÁPIO DIGITAL", GwEnum.Enuns.AplicativosGw.CARDAPIO_DIGITAL)
            cmbApps.Properties.Items.Clear()
            For Each item As KeyValuePair(Of String, GwEnum.Enuns.AplicativosGw) In apps
                cmbApps.Properties.Items.Add(item.Key)
            Next
            ' Selecting index 0 gives NovoFormLoad a combo text to look up.
            cmbApps.SelectedIndex = 0
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and focuses the bad field at the first failing check. For
    ''' COMANDA_INDIVIDUAL_INCLUSIVO and BALCAO_AUTO_ATENDIMENTO, the location is trimmed,
    ''' uppercased, stripped of accents and written back to the combo, and then a non-empty location
    ''' and a positive start and final with start ≤ final are required. Every app then needs a
    ''' positive numeric final, and a start is only checked against the final when it parses.
    ''' </summary>
    Public Function ValidaCampos() As Boolean

        Try

            If appSelecionado = GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO _
                Or appSelecionado = GwEnum.Enuns.AplicativosGw.BALCAO_AUTO_ATENDIMENTO Then

                cboLocalPedido.Text = utilitarios.RemoveAcentuacao(UCase(Trim(cboLocalPedido.Text)), False, True, 0, False, False, False, False, False)
                If cboLocalPedido.Text = "" Then
                    MessageBox.Show("Necessário informar o local do pedido!",
                                "Gw",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Stop
                                )
                    cboLocalPedido.Focus()
                    Return False
                End If

                If Not IsNumeric(txtInicio.Text) Then
                    MessageBox.Show("Necessário informar o inicio da geração!",
                                 "Gw",
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Stop
                                 )
                    txtInicio.Focus()
                    Return False
                End If

                If CInt(txtInicio.Text) <= 0 Then
                    MessageBox.Show("Necessário informar o inicio da geração!",
                                  "Gw",
                                  MessageBoxButtons.OK,
                                  MessageBoxIcon.Stop
                                  )
                    txtInicio.Focus()
                    Return False

                End If

                If Not IsNumeric(txtFinal.Text) Then
                    MessageBox.Show("Necessário informar o final da geração!",
                                 "Gw",
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Stop
                                 )
                    txtFinal.Focus()
                    Return False

                End If
                If CInt(txtFinal.Text) <= 0 Then
                    MessageBox.Show("Necessário informar o final da geração!",
                                 "Gw",
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Stop
                                 )
                    txtFinal.Focus()
                    Return False

                End If

                If CInt(txtInicio.Text) > CInt(txtFinal.Text) Then
                    MessageBox.Show("Inicio é superior ao final,operação cancelada!",
                                 "Gw",
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Stop
                                 )
                    txtFinal.Focus()
                    Return False
                End If

            End If

            ' For apps whose start field is hidden this is the only real check: start blank and
            ' final 10 passes, while start 12 and final 10 fails below.
            If Not IsNumeric(txtFinal.Text) Then
                MessageBox.Show("Necessário informar a quantidade de códigos a serem gerados!",
                                "Gw",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Stop
                                )
                txtFinal.Focus()
                Return False
            End If

            ' A final too large for Integer makes CInt throw; the Catch logs it and the method
            ' returns False.
            If CInt(txtFinal.Text) <= 0 Then
                MessageBox.Show("Necessário informar a quantidade de códigos a serem gerados!",
                                "Gw",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Stop
                                )
                txtFinal.Focus()
                Return False

            End If

            Dim inicioInformado As Integer
            If Integer.TryParse(txtInicio.Text, inicioInformado) AndAlso inicioInformado > CInt(txtFinal.Text) Then
                MessageBox.Show("Inicio é superior ao final,operação cancelada!",
                                "Gw",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Stop
                                )
                txtFinal.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, True)
            Return False
        End Try

    End Function

    Private Sub frm_evrafen_app_qrcode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Ignored while the form is disabled, so a running save or delete cannot be started again. F3
    ''' clears, F5 saves and Esc hides the form.
    ''' </summary>
    Private Sub frm_evrafen_app_qrcode_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If Not Enabled Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F3 Then
            LimpaForm()
        End If
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub frm_evrafen_app_qrcode_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        LimpaForm()
    End Sub

    ''' <summary>
    ''' One handler serves both range boxes: the typed character is replaced by what SomenteNumeros
    ''' returns.
    ''' </summary>
    Private Sub txtInicio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInicio.KeyPress, txtFinal.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    ''' <summary>
    ''' Choosing a location reloads the grid, because most apps filter the listing by it.
    ''' </summary>
    Private Sub cboLocalPedido_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLocalPedido.SelectedIndexChanged
        CarregaListagemLocaisPedidos()
    End Sub

    Private Sub btnLimpar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLimpar.ItemClick
        LimpaForm()
    End Sub

    Private Sub btnExcluirTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirTodos.ItemClick
        ExcluirTodosLocais(False)
    End Sub

    Private Sub btnGeraQrCode_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGeraQrCode.ItemClick
        GeraQrCode(False, False)
    End Sub

    ''' <summary>
    ''' Row-level shortcuts: F6 prints with the focused row required, and Delete removes only the
    ''' focused row.
    ''' </summary>
    Private Sub grdViewQrCode_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewQrCode.KeyDown
        If e.KeyCode = Keys.F6 Then
            GeraQrCode(True, False)
        End If
        If e.KeyCode = Keys.Delete Then
            ExcluirTodosLocais(True)
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnExportar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportar.ItemClick
        GeraQrCode(False, True)
    End Sub

    ''' <summary>
    ''' Order matters: appSelecionado and the field localPedido are set before the grid reload and
    ''' the layout update, which both read them. Self-service apps take the cleaned location text;
    ''' the others take the spaced app name, e.g. NUMERO_AVULSO gives "NUMERO AVULSO".
    ''' </summary>
    Private Sub cmbApps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbApps.SelectedIndexChanged
        appSelecionado = apps(cmbApps.Text)
        Select Case appSelecionado
            Case GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_COMANDA_INDIVIDUAL_INCLUSIVO,
                 GwEnum.Enuns.AplicativosGw.BALCAO_AUTO_ATENDIMENTO,
                 GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_CARTAO_INDVIDUAL,
                 GwEnum.Enuns.AplicativosGw.AUTO_ATENDIMENTO_VIDEO_JOGO
                localPedido = utilitarios.RemoveAcentuacao(cboLocalPedido.Text, False, True, 0, False, False, False, False, False)
            Case Else
                localPedido = utilitarios.RemoveAcentuacao(appSelecionado.ToString.Replace("_", " "), False, True, 0, False, False, False, False, False)
        End Select
        CarregaListagemLocaisPedidos()
        OcultaExibeCampos()
    End Sub

    ''' <summary>
    ''' The menu is part of the listing filter for most apps, so changing it reloads the grid.
    ''' </summary>
    Private Sub cboCardapio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCardapio.SelectedIndexChanged
        CarregaListagemLocaisPedidos()
    End Sub

End Class
