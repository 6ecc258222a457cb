' Drives the issuing of a single service invoice (NFS-e) from this form. The operator picks a
' client and a service product by code, their registration data fills the labels, and a value is
' typed in. GerarNFSe then records the note, emits it, emails it and resets the screen. Notes
' still pending are listed in their own grid, where one can be reopened into the emission fields
' or deleted. The three labels lblNumeroControle, lblSerieRps and lblNumeroRps hold which note the
' screen refers to: they are empty after a reset and filled when a pending note is reloaded or a
' note has just been recorded.
Imports GwCadastro
Imports MireVel.DadosCliente
Partial Public Class frm_nfse_emissor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the columns of the issued-notes grid. The four cancellation columns are added only if
    ''' chkExcluidos is checked when this runs, so the check box must be set before the call.
    ''' </summary>
    Public Sub CriaColunasGeradas()
        Try

            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, True, "id", "id", DevExpress.Utils.FormatType.Numeric, , , , True, False, , , , , , False, True, , True, False, , , , , , , , , , , DevExpress.Data.SummaryItemType.Count)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "numero_nfse", "Nº NFSe", DevExpress.Utils.FormatType.Numeric, , , , True, , , , , , , , , , , , , , , , , , , , , , DevExpress.Data.SummaryItemType.Count)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "serie_rps", "Nº Série Rps", DevExpress.Utils.FormatType.Numeric)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "numero_rps", "Nº Rps", DevExpress.Utils.FormatType.Numeric)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "numero_controle", "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, , , , , False)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "data_hora", "Data", DevExpress.Utils.FormatType.Custom)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "tomador_codigo_cliente", "Código", DevExpress.Utils.FormatType.Numeric)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "tomador_fantasia", "Fantasia", DevExpress.Utils.FormatType.None)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "servico_valor_recebido", "Valor", DevExpress.Utils.FormatType.Numeric, , , "{0:c2}", True)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "servico_codigo_servico", "Cód.Interno", DevExpress.Utils.FormatType.None)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "servico_item_servico", "Cód.Serviço", DevExpress.Utils.FormatType.None)
            utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "servico_descricao", "Descrição Serviço", DevExpress.Utils.FormatType.None, , , , , , , True)

            ' Cancellation columns follow the check box state at call time; toggling it later does
            ' not add or remove them until the columns are built again.
            If chkExcluidos.Checked = True Then
                utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "excluidotexto", "Cancelada", DevExpress.Utils.FormatType.None)
                utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "cancelamento_nome_operador", "Operador", DevExpress.Utils.FormatType.None)
                utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "cancelamento_data_hora_texto", "Data Cancelamento", DevExpress.Utils.FormatType.Custom)
                utilitarios.CriaColunaGridGeral(grdViewGeradas, grdControlGeradas, False, "cancelamento_motivo", "Motivo", DevExpress.Utils.FormatType.None)
            End If

            ' CheckBoxRowSelect puts a check box on each row, so several issued notes can be
            ' marked at once instead of only the focused one.
            grdViewGeradas.OptionsSelection.MultiSelect = True
            grdViewGeradas.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Startup sequence: NovoForm resets the fields and loads the pending list, then the filter
    ''' combo is filled, and the search period is set from the first day of the current month to
    ''' now.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            'chama procedimentos para inicilaizar o frm

            NovoForm()
            CarregaCombo()
            CarregaNotasPendentes()
            ' The string is "01/", the month number, "/" and the year, e.g. "01/3/" plus the year
            ' for month 3. CDate reads it with the current culture, so it means day 1 only under a
            ' day-first culture.
            dtInicial.EditValue = CDate("01/" & Date.Now.Month & "/" & Date.Now.Year)
            dtFinal.EditValue = Date.Now()
            dtEmissao.Select()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing first keeps repeated calls from duplicating the six filter options; "DATA EMISSÃO"
    ''' is the default choice.
    ''' </summary>
    Public Sub CarregaCombo()
        Try
            cboOpcaoFiltro.Properties.Items.Clear()
            cboOpcaoFiltro.Properties.Items.Add("DATA EMISSÃO")
            cboOpcaoFiltro.Properties.Items.Add("FANTASIA TOMADOR")
            cboOpcaoFiltro.Properties.Items.Add("RAZÃO SOCIAL TOMADOR")
            cboOpcaoFiltro.Properties.Items.Add("CNPF/CPF TOMADOR")
            cboOpcaoFiltro.Properties.Items.Add("Nº NFSe")
            cboOpcaoFiltro.Properties.Items.Add("OPERADOR")
            cboOpcaoFiltro.Text = "DATA EMISSÃO"

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the pending notes of the store in _idLoja and writes their count into the tab caption.
    ''' For example, 3 rows give "Pendente(3)".
    ''' </summary>
    Public Sub CarregaNotasPendentes()
        Try

            grdControlPendente.DataSource = fiscal.GetNFSeNotas(CInt(_idLoja), False)
            grdViewPendente.BestFitColumns()
            ' OcultaBtns rebuilds this exact caption from the grid's current row count to
            ' recognise the tab, so both formats must stay identical.
            tabPendente.Text = "Pendente(" & grdViewPendente.RowCount & ")"
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the default state of the emission screen. It empties the three identification
    ''' labels later passed to NFSeGravar, clears client and product data, and sets the issue date
    ''' to now.
    ''' </summary>
    Public Sub NovoForm()
        Try

            'Metodo para restaurar os padroes da tela
            grdControlGeradas.DataSource = Nothing
            txtCriterio.Text = ""

            lblSerieRps.Text = ""
            lblNumeroRps.Text = ""
            lblNumeroControle.Text = ""

            dtEmissao.EditValue = Date.Now
            txtCodigoCliente.Text = ""
            LimpaCamposCliente()

            txtCodigoCliente.Text = ""
            LimpaCamposProduto()
            txtDescricao.Text = ""

            CarregaNotasPendentes()

            txtCodigoCliente.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets service data to empty text and the rate and total to "0,00" in Brazilian decimal
    ''' format. txtCodigoProduto itself is left unchanged.
    ''' </summary>
    Public Sub LimpaCamposProduto()
        Try

            lblCodigoServico.Text = ""
            lblNomeServico.Text = ""
            lblAliquota.Text = "0,00"
            lblTotal.Text = "0,00"
            txtValorManual.Text = ""
            txtDescricao.Text = ""

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears every client label, including the IBGE code. txtCodigoCliente is left unchanged.
    ''' </summary>
    Public Sub LimpaCamposCliente()
        Try

            lblEmail.Text = ""
            lblCnpj.Text = ""
            lblCep.Text = ""
            lblFantasia.Text = ""
            lblRazaoSocial.Text = ""
            lblEndereco.Text = ""
            lblNumeroEndereco.Text = ""
            lblComplemento.Text = ""
            lblBairro.Text = ""
            lblCidade.Text = ""
            lblCodigoIbge.Text = ""
            lblEstado.Text = ""

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the old client data before opening the search form, so a cancelled search leaves no
    ''' stale labels. Only a positive code returned by the search is copied into txtCodigoCliente.
    ''' </summary>
    Public Sub PesquisaCliente()
        Try
            LimpaCamposCliente()
            cadastro.Cliente.AbreFormularioProcuraCliente(False)
            If cadastro.Cliente.CodigoCliente > 0 Then
                txtCodigoCliente.Text = cadastro.Cliente.CodigoCliente
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub
    ''' <summary>
    ''' The store id comes from Licenca.Cliente(0), not _idLoja. A positive code returned by the
    ''' product search is copied into txtCodigoProduto.
    ''' </summary>
    Public Sub PesquisaProduto()
        Try
            Dim codigoProduto = cadastro.Produtos.Procura(Licenca.Cliente(0).DadosFiscais.IdLoja, True)
            If codigoProduto > 0 Then
                txtCodigoProduto.Text = codigoProduto
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the service fields from the product whose code is typed. Each of three guards clears
    ''' the fields and exits: a non-numeric code, a product that is not found, and a product that is
    ''' not a service.
    ''' </summary>
    Public Sub CarregaCamposProduto()
        Try
            Dim valorTotal As Decimal
            valorTotal = 0

            If IsNumeric(txtCodigoProduto.Text) = False Then
                LimpaCamposProduto()
                Exit Sub
            End If

            cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigoProduto.Text
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() = False Then
                LimpaCamposProduto()
                Exit Sub
            End If

            If cadastro.Produtos.DadosGerais.ProdutoDeServico = False Then
                LimpaCamposProduto()
                Exit Sub
            End If

            ' The sale price passes through FormataMoedaBrasil and is stored as a Decimal, then
            ' shown in lblTotal at the end.
            valorTotal = utilitarios.FormataMoedaBrasil(CDec(cadastro.Produtos.DadosGerais.PrecoVenda))

            If IsNumeric(lblNumeroControle.Text) Then
                If CInt(lblNumeroControle.Text) > 0 Then
                    Dim dt = fiscal.GetNFSeNotas(_idLoja, CInt(lblNumeroControle.Text), False)
                    If dt.Rows.Count > 0 Then
                    End If
                End If
            End If

            ' Overwrites any description typed earlier with the product's e-commerce text.
            ' txtValorManual is not touched here.
            txtDescricao.Text = cadastro.Produtos.DadosGerais.EcommerceDescritivo

            lblCodigoServico.Text = cadastro.Produtos.DadosFiscal.NfseCodigoServico
            lblNomeServico.Text = cadastro.Produtos.DadosGerais.DescricaoProduto
            lblAliquota.Text = utilitarios.FormataMoedaBrasil(CDec(cadastro.Produtos.DadosFiscal.NfseAliquota))
            lblTotal.Text = utilitarios.FormataMoedaBrasil(valorTotal)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the client whose code is typed into the labels. If the code is non-numeric or the
    ''' client cannot be loaded, the labels are cleared instead.
    ''' </summary>
    Public Sub CarregaCamposCliente()
        Try

            If IsNumeric(txtCodigoCliente.Text) = False Then
                LimpaCamposCliente()
                Exit Sub
            End If

            cadastro.Cliente.CodigoCliente = txtCodigoCliente.Text
            If cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) = False Then
                LimpaCamposCliente()
                Exit Sub
            End If

            lblEmail.Text = cadastro.Cliente.EmailEmpresa
            lblCnpj.Text = cadastro.Cliente.CpfCnpj
            ' Nome fills the trade-name label and Sobrenome the legal-name label.
            lblFantasia.Text = cadastro.Cliente.Nome
            lblRazaoSocial.Text = cadastro.Cliente.Sobrenome
            lblCep.Text = cadastro.Cliente.EnderecoAtivoCep
            lblEndereco.Text = cadastro.Cliente.EnderecoAtivoEndereco
            lblNumeroEndereco.Text = cadastro.Cliente.EnderecoAtivoNumero
            lblComplemento.Text = cadastro.Cliente.EnderecoAtivoComplemento
            lblBairro.Text = cadastro.Cliente.EnderecoAtivoBairro
            lblCidade.Text = cadastro.Cliente.EnderecoAtivoCidade
            lblEstado.Text = cadastro.Cliente.EnderecoAtivoEstado

            ' The IBGE city code is not read from the client record; it comes from a CEP lookup.
            ' It is set only when a CEP exists and the lookup returns a result.
            If String.IsNullOrEmpty(lblCep.Text) = False Then
                Dim r = utilitarios.ConsultaCep(lblCep.Text)
                If Not IsNothing(r) Then lblCodigoIbge.Text = r.ibge
            End If


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Full issue flow: validation, confirmation, NFSeGravar, reading back the series and RPS
    ''' number, emission, e-mail, and then NovaNota. The form stays disabled from the NFSeGravar
    ''' call until the e-mail step. If a step after NFSeGravar fails, the labels keep the recorded
    ''' numbers because NovaNota is not reached; the catch only re-enables the form and logs.
    ''' </summary>
    Public Sub GerarNFSe()
        Try
            If Not Validacao() Then Exit Sub

            If MessageBox.Show("Você confirma a emissão desta nota fiscal?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Enabled = False
            ' The current labels are sent, so a note reopened by CarregaNotaPendenteSelecionada
            ' carries its own control, series and RPS numbers. The returned control number
            ' replaces the label text.
            lblNumeroControle.Text = fiscal.NFSeGravar(_idLoja, _codigoOperador, _nomeOperador, lblNumeroControle.Text, lblSerieRps.Text, lblNumeroRps.Text, dtEmissao.EditValue, txtCodigoCliente.Text, txtCodigoProduto.Text, txtDescricao.Text, txtValorManual.Text, 6, dtEmissao.EditValue)
            ' Series and RPS number are read from fiscal.NFSe only after NFSeGravar returns, so
            ' this order must be kept.
            lblSerieRps.Text = fiscal.NFSe.NumSerie
            lblNumeroRps.Text = fiscal.NFSe.NumerRps
            ' The RPS number and series go into the NFe number and series fields, and the control
            ' number goes into NumeroPedido. The store id again comes from Licenca.Cliente(0).
            fiscal.EmitirCupom(New cls_fiscal_parametro With {.IdLoja = Licenca.Cliente(0).DadosFiscais.IdLoja,
                                                             .CodigoOperador = _codigoOperador,
                                                             .NfeNumero = lblNumeroRps.Text,
                                                             .ModuloFiscal = TipoEmissorSistema.NFS,
                                                             .Modulo = ModuloVenda.NFS,
                                                             .NfeSerie = lblSerieRps.Text,
                                                             .NumeroPedido = lblNumeroControle.Text})
            ' The label text is converted to Integer here, at the call site. A non-numeric value
            ' therefore fails inside GerarNFSe's Try, not inside EnviaEmail's.
            EnviaEmail(lblNumeroControle.Text)

            Enabled = True

            MessageBox.Show("Nota fiscal emitida com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            NovaNota()

        Catch ex As Exception
            Enabled = True
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Errors from the e-mail send are logged and not rethrown, so GerarNFSe still shows its
    ''' success message. Enabled is restored because GerarNFSe disables the form before this call.
    ''' </summary>
    Public Sub EnviaEmail(numeroCtrl As Integer)
        Try
            fiscal.EnviaEmail(_idLoja, numeroCtrl, _codigoOperador, _nomeOperador, False)

        Catch ex As Exception
            Enabled = True
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns to the emission tab with the identification labels, client and product codes, and
    ''' their fields cleared. It refreshes the pending list so the count in the caption is current.
    ''' Unlike NovoForm, it keeps the issue date and the issued-notes grid.
    ''' </summary>
    Public Sub NovaNota()
        Try
            tabGeral.SelectedTabPage = tabEmissao
            lblNumeroControle.Text = ""
            lblNumeroRps.Text = ""
            lblSerieRps.Text = ""
            txtCodigoCliente.Text = ""
            txtCodigoProduto.Text = ""
            LimpaCamposCliente()
            LimpaCamposProduto()
            CarregaNotasPendentes()
            txtCodigoCliente.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused pending note, identified by its control number, series and RPS number,
    ''' and records the operator. The confirmation defaults to the second button, No.
    ''' </summary>
    Public Sub ExcluirNFSePendente()
        Try
            If grdViewPendente.RowCount = 0 Then
                Exit Sub
            End If

            Dim r As DataRow = grdViewPendente.GetFocusedDataRow

            If IsNothing(r) Then Exit Sub
            If MessageBox.Show("Deseja realmente excluir esta nota?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            fiscal.NFSeExcluiNotaPendente(_idLoja, r.Item("numero_controle"), r.Item("serie_rps"), r.Item("numero_rps"), _codigoOperador, _nomeOperador)
            ' NovaNota runs before the success message, so the pending grid and its caption are
            ' already refreshed when the message appears.
            NovaNota()
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused pending note into the emission tab. After the client code is set,
    ''' CarregaCamposCliente is called directly to fill the client labels. The product code is set
    ''' but CarregaCamposProduto is not called here.
    ''' </summary>
    Public Sub CarregaNotaPendenteSelecionada()
        Try
            If grdViewPendente.RowCount = 0 Then
                Exit Sub
            End If

            Dim r As DataRow = grdViewPendente.GetFocusedDataRow

            If IsNothing(r) Then Exit Sub

            lblNumeroControle.Text = r.Item("numero_controle")
            lblNumeroRps.Text = r.Item("numero_rps")
            lblSerieRps.Text = r.Item("serie_rps")
            txtCodigoCliente.Text = r.Item("tomador_codigo_cliente")
            ' A null in any of these columns raises a conversion error, which is logged. The
            ' fields assigned before it keep their new values.
            dtEmissao.EditValue = CDate(r.Item("data_emissao"))
            CarregaCamposCliente()
            txtCodigoProduto.Text = r.Item("servico_codigo_servico")
            txtValorManual.Text = utilitarios.FormataMoedaBrasil(CDec(r.Item("servico_valor_recebido")))
            tabGeral.SelectedTabPage = tabEmissao

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the typed value into the total. For example, "250,00" shows as "250,00", while "abc"
    ''' fails IsNumeric under the current culture and shows "0,00".
    ''' </summary>
    Public Sub CalculaValorNFSe()
        Try
            If IsNumeric(txtValorManual.Text) Then
                lblTotal.Text = txtValorManual.Text
            Else
                lblTotal.Text = "0,00"
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Hide keeps the form instance and its field values for the next time it is shown.
    ''' </summary>
    Public Sub Fechar()
        Hide()
    End Sub
    ''' <summary>
    ''' Hides all five button groups, then shows the groups that belong to the tab whose caption is
    ''' passed. "Emissão" shows new and generate, "Geradas" shows cancel, print and e-mail, and the
    ''' pending tab shows none. A caption that matches no case, including a pending caption with an
    ''' old count, leaves every group hidden.
    ''' </summary>
    Public Sub OcultaBtns(abaSelecionada As String)
        Try
            grpNovo.Visible = False
            grpGerar.Visible = False
            grpCancelarNFSe.Visible = False
            grpImprimirGeradas.Visible = False
            grpEmail.Visible = False

            Select Case abaSelecionada
                Case "Emissão"
                    grpNovo.Visible = True
                    grpGerar.Visible = True

                Case "Pendente(" & grdViewPendente.RowCount & ")"
                Case "Geradas"
                    grpCancelarNFSe.Visible = True
                    grpImprimirGeradas.Visible = True
                    grpEmail.Visible = True

            End Select

        Catch ex As Exception

        End Try
    End Sub
End Class
