' Closes a cash session (fechamento) for one store against a MySQL database, and separately pulls
' closes from a remote provider service into local tables. RealizaFechamentoCaixa stamps the day's
' operational rows, computes the summary totals in ObtemResumoFechamento, copies sales and
' payments into accumulated tables, records pending movement, writes the totals onto
' gw_abertura_caixa and finally deletes the closed rows from the live tables.
' BaixaMovimentoPendente sends one request listing every licensed store, imports each returned
' close table by table through ImportaFechamentoProvedor and acknowledges the imported keys
' through BaixaMovimentoProvedor. The BaixaEstoque overloads feed sale rows to the stock component
' one product at a time. All of these share the _idLoja and _numeroFechamento fields, the
' Aberttura instance and the progress text in Ocorrencia.
Imports GwOffice.Models
Imports GwUtil.Model
Imports Newtonsoft.Json
Imports RestSharp

''' <summary>
''' Instances are stateful: _idLoja and _numeroFechamento select the rows of nearly every query.
''' Several public methods (BaixaEstoqueSat, the BaixaEstoque loops,
''' EditaValoresFechamentoCaixaVersaoAntiga) overwrite those fields as they run, so one instance
''' reused for different closes keeps whatever store and number the last call left behind.
''' </summary>
Public Class cls_fechamento
    ''' <summary>
    ''' Every query, money and date formatting call and error log in the class goes through this
    ''' helper, and each SQL call passes the same connection name as its last argument.
    ''' </summary>
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Loaded lazily by the methods that need it. Cliente(0) supplies the caixa number, trade name
    ''' and company name that the closing routines write into their rows, while the row filters
    ''' mostly use _idLoja.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Public so a caller can preload it. It supplies operator, gerente, base date, opening time
    ''' and period text to the closing inserts, and the BaixaEstoque paths overwrite its date, close
    ''' number and operator fields from the rows they read.
    ''' </summary>
    Public Aberttura As New cls_abertura_caixa
    ''' <summary>
    ''' Kept as a field so the value CalculaCustoProduto leaves in CustoUnidadeVenda can be read
    ''' right after the call in CmvVenda; ImportaFechamentoProvedor re-creates it if it has been set
    ''' to Nothing.
    ''' </summary>
    Dim estoque As New GwEstoque.GwEstoque

    ''' <summary>
    ''' Close number; together with IdLoja it is the key for almost every select, update and delete
    ''' here. RealizaFechamentoCaixa and the Total* functions throw when it is zero or negative.
    ''' </summary>
    Private _numeroFechamento As Integer
    Public Property NumeroFechamento() As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(ByVal value As Integer)
            _numeroFechamento = value
        End Set
    End Property

    ''' <summary>
    ''' Store id used as the filter in the closing queries. BaixaEstoque falls back to the first
    ''' licensed store when it is zero or below; RealizaFechamentoCaixa throws instead.
    ''' </summary>
    Private _idLoja As Integer
    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(ByVal value As Integer)
            _idLoja = value
        End Set
    End Property

    ''' <summary>
    ''' Gross product sales without service, from TotalVendaBrutaSemServico; EditaAberturaCaixa
    ''' writes it to venda_bruta.
    ''' </summary>
    Private _vendaProdutoBruta As Decimal
    Public Property VendaProdutoBruta() As Decimal
        Get
            Return _vendaProdutoBruta
        End Get
        Set(ByVal value As Decimal)
            _vendaProdutoBruta = value
        End Set
    End Property


    ''' <summary>
    ''' Credit received on penduras during the session, from TotalCreditoPendura; written to
    ''' pendura_credito.
    ''' </summary>
    Private _pendurasRecebidas As Decimal
    Public Property PendurasRecebidas() As Decimal
        Get
            Return _pendurasRecebidas
        End Get
        Set(ByVal value As Decimal)
            _pendurasRecebidas = value
        End Set
    End Property


    ''' <summary>
    ''' Service charge of MESA and CARTAO sales, from TotalServico with the Mesa sector.
    ''' </summary>
    Private _servico As Decimal
    Public Property Servico() As Decimal
        Get
            Return _servico
        End Get
        Set(ByVal value As Decimal)
            _servico = value
        End Set
    End Property

    ''' <summary>
    ''' Service charged on DELIVERY sales, from TotalServico with the Delivery sector; written to
    ''' taxa_entrega.
    ''' </summary>
    Private _taxaEntrega As Decimal
    Public Property TaxaEntrega() As Decimal
        Get
            Return _taxaEntrega
        End Get
        Set(ByVal value As Decimal)
            _taxaEntrega = value
        End Set
    End Property

    ''' <summary>
    ''' Repique registered by the system (manual=0 in gw_controle_repique).
    ''' </summary>
    Private _repique As Decimal
    Public Property Repique() As Decimal
        Get
            Return _repique
        End Get
        Set(ByVal value As Decimal)
            _repique = value
        End Set
    End Property

    ''' <summary>
    ''' ObtemResumoFechamento sets it to the same value as VendaProdutoBruta; EditaAberturaCaixa
    ''' does not write it.
    ''' </summary>
    Private _vendaBruta As Decimal
    Public Property VendaBruta() As Decimal
        Get
            Return _vendaBruta
        End Get
        Set(ByVal value As Decimal)
            _vendaBruta = value
        End Set
    End Property


    ''' <summary>
    ''' Sales put on pendura (tipo_operacao VENDA); subtracted when computing FaturamentoLiquido and
    ''' written to pendura_debito.
    ''' </summary>
    Private _pendurasRealizadas As Decimal
    Public Property PendurasRealizadas() As Decimal
        Get
            Return _pendurasRealizadas
        End Get
        Set(ByVal value As Decimal)
            _pendurasRealizadas = value
        End Set
    End Property

    ''' <summary>
    ''' Sum of valor_cortesia for the close; subtracted when computing FaturamentoLiquido.
    ''' </summary>
    Private _cortesias As Decimal
    Public Property Cortesias() As Decimal
        Get
            Return _cortesias
        End Get
        Set(ByVal value As Decimal)
            _cortesias = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by TotalPagamentoRetirada from rows whose setor is PAGAMENTO.
    ''' </summary>
    Private _pagamentos As Decimal
    Public Property Pagamentos() As Decimal
        Get
            Return _pagamentos
        End Get
        Set(ByVal value As Decimal)
            _pagamentos = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by TotalPagamentoRetirada from RETIRADA rows and from rows with any other setor
    ''' label.
    ''' </summary>
    Private _retiradas As Decimal
    Public Property Retiradas() As Decimal
        Get
            Return _retiradas
        End Get
        Set(ByVal value As Decimal)
            _retiradas = value
        End Set
    End Property

    ''' <summary>
    ''' Discounts given in the session; VendaLiquida is VendaProdutoBruta minus this.
    ''' </summary>
    Private _descontos As Decimal
    Public Property Descontos() As Decimal
        Get
            Return _descontos
        End Get
        Set(ByVal value As Decimal)
            _descontos = value
        End Set
    End Property

    ''' <summary>
    ''' VendaProdutoBruta minus Descontos, e.g. 1000 − 50 = 950.
    ''' </summary>
    Private _vendaLiquida As Decimal
    Public Property VendaLiquida() As Decimal
        Get
            Return _vendaLiquida
        End Get
        Set(ByVal value As Decimal)
            _vendaLiquida = value
        End Set
    End Property

    ''' <summary>
    ''' Sum of valor from the caixa detail table for the close; the base of FaturamentoBruto and
    ''' written as total_sistema by BorderoLancado.
    ''' </summary>
    Private _totalSistema As Decimal
    Public Property TotalSistema() As Decimal
        Get
            Return _totalSistema
        End Get
        Set(ByVal value As Decimal)
            _totalSistema = value
        End Set
    End Property


    ''' <summary>
    ''' Sum of the pre-close (bordero) entries; DiferencaCaixa is this minus FaturamentoLiquido.
    ''' </summary>
    Private _totalBordero As Decimal
    Public Property TotalBordero() As Decimal
        Get
            Return _totalBordero
        End Get
        Set(ByVal value As Decimal)
            _totalBordero = value
        End Set
    End Property

    ''' <summary>
    ''' TotalBordero − FaturamentoLiquido: positive when the counted bordero exceeds the system
    ''' figure, negative when short; written to resultado.
    ''' </summary>
    Private _diferencaCaixa As Decimal
    Public Property DiferencaCaixa() As Decimal
        Get
            Return _diferencaCaixa
        End Get
        Set(ByVal value As Decimal)
            _diferencaCaixa = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class computes it, so the caller must set it before RealizaFechamentoCaixa:
    ''' it goes into the gw_troco insert and into the troco, troco_cx and troco_proximo columns of
    ''' every gw_preconciliacao row.
    ''' </summary>
    Private _trocoProximoCaixa As Decimal
    Public Property TrocoProximoCaixa() As Decimal
        Get
            Return _trocoProximoCaixa
        End Get
        Set(ByVal value As Decimal)
            _trocoProximoCaixa = value
        End Set
    End Property

    ''' <summary>
    ''' TotalSistema + RepiqueManual.
    ''' </summary>
    Private _faturamentoBruto As Decimal
    Public Property FaturamentoBruto() As Decimal
        Get
            Return _faturamentoBruto
        End Get
        Set(ByVal value As Decimal)
            _faturamentoBruto = value
        End Set
    End Property

    ''' <summary>
    ''' FaturamentoBruto minus pagamentos, retiradas, penduras realizadas and cortesias.
    ''' </summary>
    Private _faturamentoLiquido As Decimal
    Public Property FaturamentoLiquido() As Decimal
        Get
            Return _faturamentoLiquido
        End Get
        Set(ByVal value As Decimal)
            _faturamentoLiquido = value
        End Set
    End Property

    ''' <summary>
    ''' Servico + TaxaEntrega; written to servico_total.
    ''' </summary>
    Private _totalTaxaServico As Decimal
    Public Property TotalTaxaServico() As Decimal
        Get
            Return _totalTaxaServico
        End Get
        Set(ByVal value As Decimal)
            _totalTaxaServico = value
        End Set
    End Property

    ''' <summary>
    ''' Repique entered manually (manual=1); it is added to FaturamentoBruto on top of TotalSistema.
    ''' </summary>
    Private _repiqueManual As Decimal
    Public Property RepiqueManual() As Decimal
        Get
            Return _repiqueManual
        End Get
        Set(ByVal value As Decimal)
            _repiqueManual = value
        End Set
    End Property

    ''' <summary>
    ''' Repique + RepiqueManual, despite the name; written to repique_total.
    ''' </summary>
    Private _totalRepiqueSistema As Decimal
    Public Property TotalRepiqueSistema() As Decimal
        Get
            Return _totalRepiqueSistema
        End Get
        Set(ByVal value As Decimal)
            _totalRepiqueSistema = value
        End Set
    End Property

    ''' <summary>
    ''' VendaLiquida + PendurasRecebidas + Servico + TaxaEntrega + Repique + RepiqueManual; written
    ''' to vendas_outras_resultado.
    ''' </summary>
    Private _vendasOutras As Decimal
    Public Property VendasOutras() As Decimal
        Get
            Return _vendasOutras
        End Get
        Set(ByVal value As Decimal)
            _vendasOutras = value
        End Set
    End Property


    ''' <summary>
    ''' Progress log. Messages are prepended with vbCrLf so the newest line is on top;
    ''' BaixaMovimentoPendente and EditaValoresFechamentoCaixaVersaoAntiga reset it to an empty
    ''' string when they start.
    ''' </summary>
    Private _ocorrencia As String
    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' FaturamentoLiquido with retiradas and pagamentos added back.
    ''' </summary>
    Private _financeiroBruto As Decimal

    Public Property FinanceiroBruto As Decimal
        Get
            Return _financeiroBruto
        End Get
        Set(value As Decimal)
            _financeiroBruto = value
        End Set
    End Property

    Public Sub Marketplace()
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns how many closes the provider sent back, counted before ImportaFechamentoProvedor
    ''' filters them. Flow: build one request entry per licensed store, POST it to GetFechamento,
    ''' import every returned close, then POST the imported keys to SetBaixaFechamento. Any failure
    ''' is rethrown as a new Exception carrying only the message.
    ''' </summary>
    Public Function BaixaMovimentoPendente() As Long
        Try
            Dim numeroVendas As Long = 0
            Dim fechamentoData As New FechamentoModel
            Dim configuracao As New MireVel.Configuracao.Funcoes
            ' Cleared so the log shows only this run; each later step prepends its line.
            _ocorrencia = ""

            ' A fresh FechamentoModel may come with no list, and the Add calls below need one.
            If IsNothing(fechamentoData.gw_abertura_caixaModel) Then fechamentoData.gw_abertura_caixaModel = New List(Of gw_abertura_caixaModel)

            ' The license is read only when no client is loaded yet, so a license already in
            ' memory is reused.
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()

            ' One request entry per licensed client. Each entry carries only the store id and that
            ' store's three FTP flags; the store's configuration is loaded before its flags are
            ' read.
            For i As Long = 0 To licenca.Cliente.Count - 1
                _ocorrencia = "Gerando solicitação ao provedor loja " & CType(licenca.Cliente(i).DadosFiscais.IdLoja, String) & " " & licenca.Cliente(i).DadosFiscais.Fantasia & vbCrLf & _ocorrencia

                configuracao.ObterConfiguracao(licenca.Cliente(i).DadosFiscais.IdLoja)

                ' The IIf result is an Object, so CInt turns it into the 1/0 the model expects;
                ' e.g. FechamentoFtp1 = True gives ftp1 = 1.
                fechamentoData.gw_abertura_caixaModel.Add(New gw_abertura_caixaModel With {
                                                    .idloja = licenca.Cliente(i).DadosFiscais.IdLoja,
                                                    .ftp1 = CInt(IIf(configuracao.Geral.FechamentoFtp1 = True, 1, 0)),
                                                    .ftp2 = CInt(IIf(configuracao.Geral.FechamentoFtp2 = True, 1, 0)),
                                                    .ftp3 = CInt(IIf(configuracao.Geral.FechamentoFtp3 = True, 1, 0))})
            Next

            ' The whole model, including the empty child lists, is sent as the JSON request body.
            Dim strJson As String = JsonConvert.SerializeObject(fechamentoData, Formatting.Indented)

            Dim request As New RestRequest(Method.POST)

            request.AddParameter("application/json", strJson, ParameterType.RequestBody)

            ' The request goes to the provider base URL from GwEnum.Urls with /api/GetFechamento
            ' appended.
            Dim response As IRestResponse = utilitarios.WebService(GwEnum.Urls.UrlProvedorBase & "/api/GetFechamento", request)

            ' An HTTP 200 can still carry an error: the provider's retorno.status is checked and
            ' its msg is thrown as the exception text.
            If response.StatusCode = Net.HttpStatusCode.OK Then
                fechamentoData = JsonConvert.DeserializeObject(Of FechamentoModel)(response.Content)
                If fechamentoData.retorno.status = GwOffice.EnumGw.TiposRetornos.Erro Then Throw New Exception(fechamentoData.retorno.msg)
                ' The count is taken here because ImportaFechamentoProvedor replaces the list
                ' afterwards.
                numeroVendas = fechamentoData.gw_abertura_caixaModel.Count
            Else
                ' For any non-OK status the transport error message is logged and thrown; nothing
                ' is imported.
                _ocorrencia = response.ErrorMessage & vbCrLf & _ocorrencia
                Throw New Exception(response.ErrorMessage)
            End If

            ' Import runs before acknowledgement because the import replaces the list with only
            ' the closes that were imported or already existed; BaixaMovimentoProvedor then
            ' acknowledges exactly those, and a close whose import rolled back is not
            ' acknowledged.
            ImportaFechamentoProvedor(fechamentoData)

            ' Application.DoEvents processes pending window messages so the form stays responsive
            ' during the long synchronous run; the same call follows each progress line below.
            _ocorrencia = "Baixa fechamento no provedor: " & vbCrLf & _ocorrencia
            Application.DoEvents()


            BaixaMovimentoProvedor(fechamentoData)

            Return numeroVendas
        Catch ex As Exception
            ' Callers receive a new Exception with only the message; the original type and stack
            ' trace are not kept.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes each close returned by the provider into the local tables. A close whose
    ''' gw_abertura_caixa header already exists, or whose numero_fechamento is 0, is not imported
    ''' but is still listed for acknowledgement. Otherwise its leftover child rows are deleted, each
    ''' child list is inserted, the header is inserted, and stock is posted. On return
    ''' fechamento.gw_abertura_caixaModel holds only key-only models for the acknowledged closes.
    ''' </summary>
    Private Sub ImportaFechamentoProvedor(fechamento As FechamentoModel)
        Try

            Dim d As New DataTable
            Dim strInsert As String = ""
            Dim listAbertura As New List(Of gw_abertura_caixaModel)

            ' The stock component is needed further down for FechamentoCaixa.
            If IsNothing(estoque) Then estoque = New GwEstoque.GwEstoque

            For i As Long = 0 To fechamento.gw_abertura_caixaModel.Count - 1
                ' The header row is what marks a close as already present; child tables are not
                ' checked.
                d = utilitarios.RealizaConecaoMySqlDataTable("select id from gw_abertura_caixa where idloja='" & fechamento.gw_abertura_caixaModel(i).idloja & "' and numero_fechamento='" & fechamento.gw_abertura_caixaModel(i).numero_fechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                ' With numero_fechamento 0 the condition fails, so such a close goes to the Else
                ' branch, is logged as already existing and is still acknowledged.
                If d.Rows.Count <= 0 And fechamento.gw_abertura_caixaModel(i).numero_fechamento > 0 Then
                    Try
                        ' Removes child rows left by an earlier attempt that failed before its
                        ' header was written, so the inserts below do not duplicate them.
                        ExcluiDadosBaixaFechamento(fechamento.gw_abertura_caixaModel(i).idloja, fechamento.gw_abertura_caixaModel(i).numero_fechamento)

                        _ocorrencia = "Importando tabela gw_estoque_perdas" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        ' Only the last two lists are null-checked before use. A Nothing list here
                        ' raises an exception that the catch below handles by deleting this
                        ' close's child rows.
                        If fechamento.gw_abertura_caixaModel(i).gw_estoque_perdas.Count > 0 Then
                            ' The insert statement is built by utilitarios.MontaQueryInsercao from
                            ' the model list and runs with the default connection arguments.
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_estoque_perdas), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_caixa_detalha_acumulado" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_caixa_detalha_acumulado.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_caixa_detalha_acumulado), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_vendas_acumulado" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_vendas_acumulado.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_vendas_acumulado), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_controle_repique" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_controle_repique.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_controle_repique), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_desconto_produto" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_desconto_produto.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_desconto_produto), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_pagamento_caixa" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_pagamento_caixa.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_pagamento_caixa), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_cortesia" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_cortesia.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_cortesia), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_penduras" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_penduras.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_penduras), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_preconciliacao" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_preconciliacao.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_preconciliacao), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_prefechamento" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_prefechamento.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_prefechamento), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_trans_mesas" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_trans_mesas.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_trans_mesas), , , "evrafen")

                        End If

                        _ocorrencia = "Importando tabela gw_troco_extra" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_troco_extra.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_troco_extra), , , "evrafen")

                        End If

                        _ocorrencia = "Importando tabela gw_vendas_gerente" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_vendas_gerente.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_vendas_gerente), , , "evrafen")

                        End If

                        _ocorrencia = "Importando tabela gw_vendas_movimento_pendente" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If fechamento.gw_abertura_caixaModel(i).gw_vendas_movimento_pendente.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_vendas_movimento_pendente), , , "evrafen")

                        End If

                        _ocorrencia = "Importando tabela gw_abertura_caixa" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        ' The header is inserted after the fourteen child tables above, so a
                        ' failure in any of them leaves no header and the existence check lets the
                        ' next run retry the close. It is inserted with no Count check, unlike the
                        ' child lists.
                        utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_abertura_caixa), , , "evrafen")

                        _ocorrencia = "Importando tabela gw_produto_alteracao" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        ' Providers may omit this list, so Nothing becomes an empty list and is
                        ' skipped by the Count check.
                        If IsNothing(fechamento.gw_abertura_caixaModel(i).gw_produto_alteracao) Then fechamento.gw_abertura_caixaModel(i).gw_produto_alteracao = New List(Of gw_produto_alteracao)
                        If fechamento.gw_abertura_caixaModel(i).gw_produto_alteracao.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_produto_alteracao), , , "evrafen")
                        End If

                        _ocorrencia = "Importando tabela gw_cartaoagrupado_historico" & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        If IsNothing(fechamento.gw_abertura_caixaModel(i).gw_cartaoagrupado_historico) Then fechamento.gw_abertura_caixaModel(i).gw_cartaoagrupado_historico = New List(Of gw_cartaoagrupado_historico)
                        If fechamento.gw_abertura_caixaModel(i).gw_cartaoagrupado_historico.Count > 0 Then
                            utilitarios.RealizaConecaoMySqlDataTable(utilitarios.MontaQueryInsercao(fechamento.gw_abertura_caixaModel(i).gw_cartaoagrupado_historico), , , "evrafen")
                        End If

                        ' Queued for acknowledgement before stock posting; the stock calls below
                        ' catch their own errors, so a stock failure does not stop
                        ' acknowledgement.
                        listAbertura.Add(New gw_abertura_caixaModel With {
                                         .idloja = fechamento.gw_abertura_caixaModel(i).idloja,
                                         .numero_fechamento = fechamento.gw_abertura_caixaModel(i).numero_fechamento})

                        Try
                            _ocorrencia = "Baixando Estoque" & vbCrLf & _ocorrencia
                            Application.DoEvents()
                            ' Stock posting errors are logged and shown in Ocorrencia but never
                            ' undo the imported rows.
                            estoque.FechamentoCaixa(fechamento.gw_abertura_caixaModel(i).numero_fechamento, fechamento.gw_abertura_caixaModel(i).idloja, True)

                        Catch ex As Exception
                            _ocorrencia = "Erro: " & ex.Message & vbCrLf & _ocorrencia
                            Application.DoEvents()
                            utilitarios.GravaErroGeral(ex)
                        End Try

                        Try
                            ' Losses get a second FechamentoCaixa call with the EstoquePerdas
                            ' version only when the close brought perdas rows.
                            If fechamento.gw_abertura_caixaModel(i).gw_estoque_perdas.Count > 0 Then
                                _ocorrencia = "Baixando Estoque Perdas" & vbCrLf & _ocorrencia
                                Application.DoEvents()
#Disable Warning BC42016 ' Conversão de 'Long' para 'Integer' pode resultar em perda de dados.
                                estoque.FechamentoCaixa(fechamento.gw_abertura_caixaModel(i).numero_fechamento, fechamento.gw_abertura_caixaModel(i).idloja, True, GwEnum.Enuns.VersaoSistemaEnum.EstoquePerdas)
#Enable Warning BC42016 ' Conversão de 'Long' para 'Integer' pode resultar em perda de dados.
                            End If

                        Catch ex As Exception
                            _ocorrencia = "Erro: " & ex.Message & vbCrLf & _ocorrencia
                            Application.DoEvents()
                            utilitarios.GravaErroGeral(ex)
                        End Try

                    Catch ex As Exception
                        _ocorrencia = "Erro: " & ex.Message & vbCrLf & _ocorrencia
                        Application.DoEvents()
                        ' Rollback of this close's child rows. The loop then moves on to the next
                        ' close, and this close is not queued for acknowledgement.
                        ExcluiDadosBaixaFechamento(fechamento.gw_abertura_caixaModel(i).idloja, fechamento.gw_abertura_caixaModel(i).numero_fechamento)

                        utilitarios.GravaErroGeral(ex)


                    End Try
                Else
                    ' Already-present closes are acknowledged again so they appear in the
                    ' SetBaixaFechamento request.
                    _ocorrencia = "Fechamento já existe: " & fechamento.gw_abertura_caixaModel(i).numero_fechamento & vbCrLf & _ocorrencia
                    Application.DoEvents()
                    listAbertura.Add(New gw_abertura_caixaModel With {
                                     .idloja = fechamento.gw_abertura_caixaModel(i).idloja,
                                     .numero_fechamento = fechamento.gw_abertura_caixaModel(i).numero_fechamento})
                End If

            Next

            ' Only idloja and numero_fechamento survive in the outgoing models;
            ' BaixaMovimentoProvedor adds the FTP flags before sending.
            fechamento.gw_abertura_caixaModel = listAbertura
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every child row of one store and close from the sixteen tables
    ''' ImportaFechamentoProvedor fills, but not the gw_abertura_caixa header. The close column is
    ''' called numero_abertura_caixa, numero_abertura or numero_fechamento depending on the table,
    ''' so any new table must use its own column name here.
    ''' </summary>
    Private Sub ExcluiDadosBaixaFechamento(idlojaBaixa As Long, numeroFechamentoBaixa As Long)
        Try
            ' Each delete is a separate statement with no shared transaction; a failure partway
            ' leaves the earlier tables already cleared, and the exception is rethrown with only
            ' its message.
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_vendas_acumulado where idloja='" & idlojaBaixa & "' and numero_abertura_caixa='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_controle_repique where idloja='" & idlojaBaixa & "' and numero_abertura='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_desconto_produto where idloja='" & idlojaBaixa & "' and numero_abertura='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")


            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_penduras where idloja='" & idlojaBaixa & "' and numero_abertura='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_cortesia where idloja='" & idlojaBaixa & "' and numero_fechamento='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_prefechamento where idloja='" & idlojaBaixa & "' and numero_fechamento='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_trans_mesas where idloja='" & idlojaBaixa & "' and numero_abertura='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_troco_extra where idloja='" & idlojaBaixa & "' and numero_abertura='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_vendas_gerente where idloja='" & idlojaBaixa & "' and numero_abertura_caixa='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")


            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_vendas_movimento_pendente where idloja='" & idlojaBaixa & "' and numero_fechamento='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_preconciliacao where idloja='" & idlojaBaixa & "' and numero_abertura='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_pagamento_caixa where idloja='" & idlojaBaixa & "' and numero_abertura='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_caixa_detalha_acumulado where idloja='" & idlojaBaixa & "' and numero_fechamento='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_estoque_perdas where idloja='" & idlojaBaixa & "' and numero_fechamento='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_produto_alteracao where idloja='" & idlojaBaixa & "' and numero_fechamento='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_produto_alteracao where idloja='" & idlojaBaixa & "' and numero_fechamento='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_cartaoagrupado_historico where idloja='" & idlojaBaixa & "' and numero_fechamento='" & numeroFechamentoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Acknowledges imported closes to the provider. An empty list returns without a request;
    ''' otherwise each entry's FTP flags are refreshed from its store's configuration and the model
    ''' is posted to SetBaixaFechamento.
    ''' </summary>
    Private Sub BaixaMovimentoProvedor(fechamento As FechamentoModel)
        Try
            ' An empty list, e.g. when every close failed to import, sends nothing to the
            ' provider.
            If fechamento.gw_abertura_caixaModel.Count <= 0 Then Exit Sub
            Dim configuracao As New MireVel.Configuracao.Funcoes

            ' The configuration is loaded per entry because consecutive entries can belong to
            ' different stores.
            For i = 0 To fechamento.gw_abertura_caixaModel.Count - 1
                configuracao.ObterConfiguracao(fechamento.gw_abertura_caixaModel(i).idloja)
                fechamento.gw_abertura_caixaModel(i).ftp1 = CInt(IIf(configuracao.Geral.FechamentoFtp1 = True, 1, 0))
                fechamento.gw_abertura_caixaModel(i).ftp2 = CInt(IIf(configuracao.Geral.FechamentoFtp2 = True, 1, 0))
                fechamento.gw_abertura_caixaModel(i).ftp3 = CInt(IIf(configuracao.Geral.FechamentoFtp3 = True, 1, 0))
            Next

            Dim strJson As String = JsonConvert.SerializeObject(fechamento, Formatting.Indented)

            Dim request As New RestRequest(Method.POST)

            request.AddParameter("application/json", strJson, ParameterType.RequestBody)

            ' Same request shape as GetFechamento: the whole model as the JSON body, sent to the
            ' provider base URL.
            Dim response As IRestResponse = utilitarios.WebService(GwEnum.Urls.UrlProvedorBase & "/api/SetBaixaFechamento", request)

            Dim models As FechamentoModel


            ' A 200 response with retorno.status Erro is thrown like a transport failure, so the
            ' caller sees the provider's msg.
            If response.StatusCode = Net.HttpStatusCode.OK Then
                models = JsonConvert.DeserializeObject(Of FechamentoModel)(response.Content)
                If models.retorno.status = GwOffice.EnumGw.TiposRetornos.Erro Then Throw New Exception(models.retorno.msg)
            Else
                Throw New Exception(response.ErrorMessage)
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' First step of RealizaFechamentoCaixa. It stamps the table, mesa and transfer rows of the
    ''' session with base date, period and caixa number and marks them closed. It then inserts the
    ''' next session's change amount from TrocoProximoCaixa into gw_troco and sets fechado=1 on the
    ''' session's pendura, reopened-mesa, payment, discount, extra-change, caixa detail and repique
    ''' rows.
    ''' </summary>
    Private Sub RealizaEdicaoTabelasOperacao()
        Try
            ' FECHAR TODAS AS MESAS COM VALOR ZERADO E FECHADA PARCIAL
            utilitarios.RealizaConecaoMySqlDataTable("update gw_numeropessoas set data_base='" & utilitarios.FormataDataMysql(Aberttura.DataBaseMovimento) & "',periodo='" & Aberttura.ObtemModuloTexto & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',fechado=1 where idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            ' Because of the OR, rows of this store with numero_abertura '0' are finalized too,
            ' along with the rows of the current close.
            utilitarios.RealizaConecaoMySqlDataTable("update gw_fechadas_mesas set data_base='" & utilitarios.FormataDataMysql(Aberttura.DataBaseMovimento) & "',periodo='" & Aberttura.ObtemModuloTexto & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',finalizado=1 where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' or (idloja='" & _idLoja & "' and numero_abertura='0')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            ' Besides finalizing, this also sets numero_abertura to the current close, so rows
            ' that still had '0' are moved into this close.
            utilitarios.RealizaConecaoMySqlDataTable("update gw_trans_mesas set data_base='" & utilitarios.FormataDataMysql(Aberttura.DataBaseMovimento) & "',periodo='" & Aberttura.ObtemModuloTexto & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',finalizado=1,numero_abertura='" & _numeroFechamento & "' where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' or (idloja='" & _idLoja & "' and numero_abertura='0')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            ' LANÇANDO TROCO DE FECHAMENTO COMO TROCO PADRÃO
            utilitarios.RealizaConecaoMySqlDataTable("insert into gw_troco (idloja,numero_caixa,numero_abertura,codigo_operador,nome_operador,datahora,troco) values ('" & _idLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & _numeroFechamento & "','" & Aberttura.CodigoOperadorAbertura & "','" & Aberttura.NomeCompletoOperadorAbertura & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & utilitarios.FormataMoedaMysql(_trocoProximoCaixa, 2, True) & "')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            ' Closes only the rows already tied to this close number; rows with 0 are not touched
            ' here.
            utilitarios.RealizaConecaoMySqlDataTable("update gw_penduras set fechado=1 where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            utilitarios.RealizaConecaoMySqlDataTable("update gw_mesa_reaberta set fechado=1 where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            utilitarios.RealizaConecaoMySqlDataTable("update gw_pagamento_caixa set fechado=1 where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            utilitarios.RealizaConecaoMySqlDataTable("update gw_desconto_produto set fechado=1 where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            utilitarios.RealizaConecaoMySqlDataTable("update gw_troco_extra set fechado=1 where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            ' Only non-excluded caixa detail rows with baixa=1 are closed; the same baixa=1 filter
            ' decides what CaixaDetalha later copies.
            utilitarios.RealizaConecaoMySqlDataTable("update gw_caixa_detalha set fechado=1 where excluido=0 and idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            ' The gw_vendas update that follows gives excluded sales still at close 0 the number
            ' held by Aberttura rather than _numeroFechamento, and the period text from Aberttura.
            utilitarios.RealizaConecaoMySqlDataTable("update gw_controle_repique set fechado=1 where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            '11 - LIBERAÇÃO DO NÚMERO DO FECHAMENTO NAS VENDAS QUE NÃO NUMERO DE FECHAMENTO
            utilitarios.RealizaConecaoMySqlDataTable("update gw_vendas set numero_abertura_caixa='" & Aberttura.NumeroFechamento & "',periodo='" & Aberttura.ObtemPeriodoRetornoTexto & "' where excluido=1 And idloja='" & _idLoja & "' and numero_abertura_caixa='0'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
        Catch ex As Exception
            ' Throw ex rethrows the same exception object but restarts its stack trace here.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Public and parameterized: gerente sales with close number 0 for this store receive
    ''' _numeroFechamento, so IdLoja and NumeroFechamento must be set first.
    ''' </summary>
    Public Sub GerenteVirtual()
        Try
            'ATUALIZANDO OS REGISTROS DO GERENTE VIRTUAL SEM NUMERO DE FECHAMENTO COM O ATUAL
            utilitarios.ExecutaConsulta("update gw_vendas_gerente set numero_abertura_caixa=@fechamento where idloja=@idloja and numero_abertura_caixa=0", {New MySql.Data.MySqlClient.MySqlParameter("@fechamento", _numeroFechamento), New MySql.Data.MySqlClient.MySqlParameter("@idloja", _idLoja)}, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the excluded-products report for the close: it deletes this close's report rows,
    ''' gives excluded gw_vendas rows still at 0 the caixa, close number and company names, then
    ''' copies every excluded gw_vendas row of this caixa and store into gw_produtos_excluidos.
    ''' Because LimpaTabelaGwVendas deletes this close's excluded rows with espera=0 at the end of
    ''' the close, those rows are not copied again by a later close.
    ''' </summary>
    Private Sub ProdutosExcluidos()
        Try
            'APAGANDO TODOS OS PRODUTOS EXCLUIDOS DA TABELA DE RELATORIO
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_produtos_excluidos where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            'ATUALIZANDO TODOS OS NUMERO DE FECHAMENTO ZERADO COM O ATUAL
            utilitarios.RealizaConecaoMySqlDataTable("update gw_vendas set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',numero_abertura_caixa='" & _numeroFechamento & "',fantasia='" & licenca.Cliente(0).DadosFiscais.Fantasia & "',razao='" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "' where excluido=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_abertura_caixa='0'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            'INSERINDO DADOS NA TABELA DE RELATORIO DE PRODUTOS EXCLUIDOS
            utilitarios.RealizaConecaoMySqlDataTable("insert into gw_produtos_excluidos (idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,mesa,dataexcluido,motivo,cod_gerente,nome_gerente,modulo) select idloja,numero_caixa,codigo_produto,descricao_produto,valor_unitario,quantidade,total,numero_pedido,numero_abertura_caixa,codigo_operador,nome_operador,datahora_pedido,data_base_abertura,periodo,mesa,datahora_exclusao,motivo_exclusao,codigo_gerente,nome_gerente,modulo from gw_vendas where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and excluido=1 and idloja='" & _idLoja & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sets finalizado=1 on the non-excluded loss rows of the close through parameterized SQL; the
    ''' stock itself is not touched here.
    ''' </summary>
    Private Sub EstoquePerdas()
        Try
            'AS PERDAS JA BAIXADAS NO ESTOQUE NO LANCAMENTO FICAM FINALIZADAS COM O FECHAMENTO
            utilitarios.ExecutaConsulta("update gw_estoque_perdas set finalizado=1 where excluido=0 and idloja=@idloja and numero_fechamento=@fechamento", {New MySql.Data.MySqlClient.MySqlParameter("@idloja", _idLoja), New MySql.Data.MySqlClient.MySqlParameter("@fechamento", _numeroFechamento)}, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lets a close have its stock posted again: it sets baixa_estoque=0 on the gw_abertura_caixa
    ''' row and writes FECHAMENTO=1 under ESTOQUE in GwConfig.ini.
    ''' </summary>
    Public Sub BaixaEstoqueAtivaManual(idlojaManual As Long, numeroFechamentoManual As Long)
        Try
            Dim d As New DataTable
            ' The lookup is by the table's id column, not numero_fechamento, so the number passed
            ' must be the row id.
            d = utilitarios.RealizaConecaoMySqlDataTable("select id from gw_abertura_caixa where idloja='" & idlojaManual & "' and id='" & numeroFechamentoManual & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            ' An unknown id for the store throws before anything is changed.
            If d.Rows.Count <= 0 Then Throw New Exception("Numero do Fechamento não existe na loja informada!")
            utilitarios.RealizaConecaoMySqlDataTable("update gw_abertura_caixa set baixa_estoque=0 where idloja='" & idlojaManual & "' and id='" & numeroFechamentoManual & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            ' The INI key is written only after the update succeeds.
            utilitarios.GravaArquivoINI("GwConfig.ini", "ESTOQUE", "FECHAMENTO", "1")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Posts stock for every gw_produto_mov group still flagged licenca_interna=1, one call per
    ''' (close, store) pair and oldest data_base first. A pair whose posting succeeds has its flag
    ''' cleared; a pair that fails is logged and keeps the flag, so the next call retries it.
    ''' </summary>
    Public Sub BaixaEstoqueSat()
        Try
            Dim d As New DataTable
            ' Grouping by numero_abertura and idloja yields one row per close and store, e.g. two
            ' stores with the same close number 15 give two rows.
            d = utilitarios.RealizaConecaoMySqlDataTable("select numero_abertura,idloja,data_base from gw_produto_mov where excluido=0 and licenca_interna=1 group by numero_abertura,idloja order by data_base asc", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            For i As Long = 0 To d.Rows.Count - 1
                Try
                    ' Overwrites the shared store id, which BaixaEstoque reads; it stays set after
                    ' this method returns.
                    _idLoja = d.Rows(i)("idloja")
                    ' In the Restaurante branch BaixaEstoque matches its first argument against
                    ' numero_abertura, so a close number is passed here where the parameter name
                    ' says pedido.
                    BaixaEstoque(d.Rows(i)("numero_abertura"), GwEstoque.OperadorEstoqueEnum.Pos, GwEstoque.OperacaoEstoqueEnum.SomenteVenda, GwEnum.Enuns.VersaoSistemaEnum.Restaurante)
                    ' Runs only when BaixaEstoque returned without throwing; product-level errors
                    ' are caught and logged inside BaixaEstoque, so they do not keep the flag set.
                    utilitarios.RealizaConecaoMySqlDataTable("update gw_produto_mov set licenca_interna=0 where numero_abertura='" & d.Rows(i)("numero_abertura") & "' and idloja='" & d.Rows(i)("idloja") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                Catch ex As Exception
                    ' Logged with the Site module and the extra flag, then the loop continues with
                    ' the next pair.
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Site, True)
                End Try
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Re-posts the stock of one old-version close pedido by pedido from gw_vendas_acumulado using
    ''' the Restaurante_VersaoAntiga_Movimento version, which makes BaixaEstoque use the fixed
    ''' sector "ESTOQUE CENTRAL".
    ''' </summary>
    Public Sub BaixaEstoqueVersaoAntiga(idlojaBaixa As Long, numeroFechamentoBaixa As Long)
        Try
            Dim dBaixa As DataTable
            dBaixa = utilitarios.RealizaConecaoMySqlDataTable("select numero_pedido,data_base_abertura,codigo_atendente,nome_atendente from gw_vendas_acumulado where excluido=0 And idloja='" & idlojaBaixa & "' and numero_abertura_caixa='" & numeroFechamentoBaixa & "' group by numero_pedido order by datahora_pedido asc", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            ' One row per pedido of the close, ordered by order time; each becomes one
            ' BaixaEstoque call.
            For i As Long = 0 To dBaixa.Rows.Count - 1

                _idLoja = idlojaBaixa
                ' Base date, operator code and name are read from the first row on every pass, so
                ' every pedido in the loop is posted with the same header values.
                Aberttura.DataBaseMovimento = CDate(dBaixa.Rows(0)("data_base_abertura"))
                Aberttura.NumeroFechamento = numeroFechamentoBaixa
                Aberttura.CodigoOperadorAbertura = CInt(dBaixa.Rows(0)("codigo_atendente"))
                Aberttura.NomeCompletoOperadorAbertura = CType(dBaixa.Rows(0)("nome_atendente"), String)

                ' The pedido number is narrowed with CInt to match the Integer parameter of the
                ' pedido overload.
                BaixaEstoque(CInt(dBaixa.Rows(i)("numero_pedido")), GwEstoque.OperadorEstoqueEnum.Pos, GwEstoque.OperacaoEstoqueEnum.SomenteVenda, GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga_Movimento)
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same loop as BaixaEstoqueVersaoAntiga, but it posts with the Restaurante_VersaoAntiga
    ''' version, so BaixaEstoque takes each item's own setor_estoque instead of the fixed central
    ''' sector.
    ''' </summary>
    Public Sub BaixaEstoque(idlojaBaixa As Long, numeroFechamentoBaixa As Long)
        Try
            Dim dBaixa As DataTable
            dBaixa = utilitarios.RealizaConecaoMySqlDataTable("select numero_pedido,data_base_abertura,codigo_atendente,nome_atendente from gw_vendas_acumulado where excluido=0 And idloja='" & idlojaBaixa & "' and numero_abertura_caixa='" & numeroFechamentoBaixa & "' group by numero_pedido order by datahora_pedido asc", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            For i As Long = 0 To dBaixa.Rows.Count - 1

                _idLoja = idlojaBaixa
                Aberttura.DataBaseMovimento = CDate(dBaixa.Rows(0)("data_base_abertura"))
                Aberttura.NumeroFechamento = numeroFechamentoBaixa
                Aberttura.CodigoOperadorAbertura = CInt(dBaixa.Rows(0)("codigo_atendente"))
                Aberttura.NomeCompletoOperadorAbertura = CType(dBaixa.Rows(0)("nome_atendente"), String)

                ' Four arguments select the pedido overload below rather than this two-argument
                ' one.
                BaixaEstoque(CInt(dBaixa.Rows(i)("numero_pedido")), GwEstoque.OperadorEstoqueEnum.Pos, GwEstoque.OperacaoEstoqueEnum.SomenteVenda, GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga)
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function BaixaEstoqueAsync(numeroPedidoBaixa As Integer, operador As GwEstoque.OperadorEstoqueEnum, operacaoEstoque As GwEstoque.OperacaoEstoqueEnum, Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo)
        Try
            BaixaEstoque(numeroPedidoBaixa, operador, operacaoEstoque, versao)
        Catch ex As Exception
            'QUANDO A FUNÇÃO FOR ASYNC NÃO USAR A ROTINA CATCH ESTÁ ROTINA SERVE SÓ PARA DAR O ERRO NA THREADER
        End Try
    End Function

    ''' <summary>
    ''' Posts one stock movement per row read for a pedido (or, for Restaurante, a close), and
    ''' versao picks the source. The two old-version values read gw_vendas_acumulado item by item,
    ''' VersaoSelecioneNovoAntigo reads gw_vendas grouped by product, and Restaurante reads
    ''' gw_produto_mov by close number. Any other versao leaves the table empty and posts nothing.
    ''' Each product that fails is logged and the rest continue.
    ''' </summary>
    Public Sub BaixaEstoque(numeroPedidoBaixa As Integer, operador As GwEstoque.OperadorEstoqueEnum, operacaoEstoque As GwEstoque.OperacaoEstoqueEnum, Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo)
        Try
            Dim dBaixa As New DataTable
            Dim estoqueConfig As New GwEstoque.cls_estoque_config
            ' Server time is fetched once and written into every movement description.
            utilitarios.ObterDataHoraServidor()
            Dim data As Date = utilitarios.DataHoraServidor

            ' With no store set, the first licensed store is used and stays in _idLoja afterwards.
            If _idLoja <= 0 Then
                If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
                _idLoja = CType(licenca.Cliente(0).DadosFiscais.IdLoja, Integer)
            End If


            ' Only non-excluded rows are read. The three gw_vendas/gw_vendas_acumulado branches
            ' also require baixa=1, pedido_finalizado=1 and observacao=0.
            Select Case versao

                ' Ungrouped: a pedido with two rows of the same product posts two movements.
                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga, GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga_Movimento

                    dBaixa = utilitarios.RealizaConecaoMySqlDataTable("select * from gw_vendas_acumulado where excluido=0 And baixa=1 And pedido_finalizado=1 and observacao=0 And idloja='" & _idLoja & "' and numero_pedido='" & numeroPedidoBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")


                ' Grouped by product, so two rows of product 10 with quantities 1 and 2 become one
                ' movement of quantity 3 with summed total.
                Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo

                    dBaixa = utilitarios.RealizaConecaoMySqlDataTable("select codigo_operador,nome_operador,id,codigo_atendente,codigo_produto,numero_pedido,modulo,nome_atendente,periodo,sum(quantidade) as quantidade,setor_estoque,sum(total) as total from gw_vendas where excluido=0 And baixa=1 And pedido_finalizado=1 And idloja='" & _idLoja & "' and numero_pedido='" & numeroPedidoBaixa & "' and observacao=0 group by codigo_produto", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")


                ' Here numeroPedidoBaixa is compared with numero_abertura, so the whole close is
                ' posted in one call.
                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante

                    dBaixa = utilitarios.RealizaConecaoMySqlDataTable("select id,codigo_atendente,codigo_operador,codigo_produto,modulo,nome_atendente,nome_operador,numero_pedido,periodo,sum(qtd) as quantidade,sum(total_produto) as total,data_base,numero_abertura from gw_produto_mov where excluido=0 And idloja='" & _idLoja & "' and numero_abertura='" & numeroPedidoBaixa & "' group by codigo_produto", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                    ' Aberttura may have been cleared by the caller; it is read below for date,
                    ' close number and operator.
                    If IsNothing(Aberttura) Then Aberttura = New cls_abertura_caixa
                    ' The header comes from the first grouped row; with no rows Aberttura keeps
                    ' its previous values.
                    If dBaixa.Rows.Count > 0 Then
                        Aberttura.DataBaseMovimento = CDate(dBaixa.Rows(0)("data_base"))
                        Aberttura.NumeroFechamento = CInt(dBaixa.Rows(0)("numero_abertura"))
                        Aberttura.CodigoOperadorAbertura = CInt(dBaixa.Rows(0)("codigo_operador"))
                        Aberttura.NomeCompletoOperadorAbertura = CType(dBaixa.Rows(0)("nome_operador"), String)
                    End If


            End Select

            ' One estoqueConfig object is reused for every row; each pass overwrites all fields it
            ' sets, so no value from an earlier product remains in them.
            If dBaixa.Rows.Count > 0 Then
                For i = 0 To dBaixa.Rows.Count - 1

                    ' Restaurante groups take the id of one row in the group; gw_vendas_acumulado
                    ' and grouped gw_vendas rows supply their own id.
                    estoqueConfig.Id = dBaixa.Rows(i)("id")
                    estoqueConfig.IdLoja = _idLoja
                    estoqueConfig.CodigoAtendente = CType(dBaixa.Rows(i)("codigo_atendente"), Integer)
                    estoqueConfig.CodigoOperador = CType(dBaixa.Rows(i)("codigo_operador"), Integer)
                    estoqueConfig.CodigoProduto = CType(dBaixa.Rows(i)("codigo_produto"), Decimal)
                    estoqueConfig.CodigoProdutoPrincipal = CType(dBaixa.Rows(i)("codigo_produto"), Decimal)

                    ' The stock date and NumeroOperacao come from Aberttura, not from the row, so
                    ' the caller or the Restaurante branch must have set them.
                    estoqueConfig.DataEstoque = Aberttura.DataBaseMovimento
                    estoqueConfig.DescricaoOperacao = "BAIXA Nº PEDIDO: " & dBaixa.Rows(i)("numero_pedido") & " Código Operador: " & Aberttura.CodigoOperadorAbertura & " Nome Operador: " & Aberttura.NomeCompletoOperadorAbertura & " Data Operação: " & utilitarios.DataHoraServidor & " Data Base Estoque: " & Aberttura.DataBaseMovimento
                    estoqueConfig.Modulo = dBaixa.Rows(i)("modulo")
                    estoqueConfig.NomeAtendente = dBaixa.Rows(i)("nome_atendente")
                    estoqueConfig.NomeOperadorCompleto = dBaixa.Rows(i)("nome_operador")
                    estoqueConfig.NumeroOperacao = Aberttura.NumeroFechamento
                    estoqueConfig.NumeroPedido = dBaixa.Rows(i)("numero_pedido")
                    estoqueConfig.OperacaoEstoque = operacaoEstoque
                    estoqueConfig.OperadorEstoque = operador
                    estoqueConfig.Periodo = dBaixa.Rows(i)("periodo")
                    estoqueConfig.QtdProdutoPrincipal = dBaixa.Rows(i)("quantidade")
                    estoqueConfig.QuantidadeVenda = dBaixa.Rows(i)("quantidade")
                    ' Only these two sources carry a setor_estoque column; the Restaurante and
                    ' Movimento versions fall back to the fixed central sector.
                    If versao = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo Or versao = GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga Then
                        estoqueConfig.SetorEstoque = dBaixa.Rows(i)("setor_estoque")
                    Else
                        estoqueConfig.SetorEstoque = "ESTOQUE CENTRAL"
                    End If


                    estoqueConfig.TotalProdutoPrincipal = dBaixa.Rows(i)("total")

                    ' Per-product errors are logged and swallowed so one bad product does not stop
                    ' the remaining ones.
                    Try

                        estoque.RealizaOperacaoEstoque(estoqueConfig)
                    Catch ex As Exception
                        utilitarios.GravaErroGeral(ex)
                    End Try


                Next


            End If

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, unlike the Throw ex used elsewhere.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the accumulated receipt rows of the close: the delete and the insert-select run as
    ''' one command text with the same two parameters, so running it twice leaves a single copy. The
    ''' same column list is used on both sides, so source and target columns line up by position.
    ''' </summary>
    Private Sub BaixaRecebimento()
        Try
            Dim campos As String = "idloja,numero_caixa,numero_abertura,numero_pedido,modulo,periodo,data_base,datahora,codigo_operador,nome_operador,codigo_cliente,nome_cliente,cpf,dinheiro,cheque,cartao,ticket,pendura,cortesia,troco,total_produto,total_produto_bruto,desconto,servico,liquido,excluido"

            utilitarios.ExecutaConsulta("delete from gw_recebimento_mov where idloja=@idloja and numero_abertura=@fechamento;" &
                                        "insert into gw_recebimento_mov (" & campos & ") select " & campos & " from gw_recebimento_caixa where idloja=@idloja and numero_abertura=@fechamento", {New MySql.Data.MySqlClient.MySqlParameter("@idloja", _idLoja), New MySql.Data.MySqlClient.MySqlParameter("@fechamento", _numeroFechamento)}, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Copies the close's finished sales from gw_vendas into gw_vendas_acumulado after deleting any
    ''' earlier copy, so a rerun does not duplicate. It runs after CmvVenda in
    ''' RealizaFechamentoCaixa, so the custo and lucro_prejuizo values written there are copied too.
    ''' </summary>
    Private Sub ProdutoMov()
        Try
            ' The column list comes from utilitarios.ObterCamposTabela with "id" as its second
            ' argument and is used both as the insert target and as the select list, so
            ' gw_vendas_acumulado needs the same columns.
            Dim campos As String = "(" & utilitarios.ObterCamposTabela("gw_vendas", "id") & ")"
            ' Strips the parentheses for the select list, e.g. "(a,b,c)" becomes "a,b,c".
            Dim camposInsert As String = Replace(Replace(campos, "(", ""), ")", "")

            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_vendas_acumulado where idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            ' Copies finished, baixa=1, non-excluded sales plus excluded sales with espera=0;
            ' LimpaTabelaGwVendas deletes with the same predicate, so what is copied here is what
            ' is removed there.
            utilitarios.RealizaConecaoMySqlDataTable("insert into gw_vendas_acumulado " & campos & " select " & camposInsert & " from gw_vendas where excluido=0 And pedido_finalizado=1 And baixa=1 And idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' or (excluido=1 and espera=0 And idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Final cleanup of the live tables for the close. It must run after ProdutoMov, CaixaDetalha
    ''' and BorderoLancado, because those copy the rows deleted here.
    ''' </summary>
    Private Sub LimpaTabelaGwVendas()
        Try
            ' Same predicate as the copy in ProdutoMov; sales still pending or on hold stay in
            ' gw_vendas.
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_vendas where excluido=0 And pedido_finalizado=1 And baixa=1 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' or (excluido=1 and espera=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            ' Excluded caixa detail rows are dropped regardless of baixa.
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_caixa_detalha where excluido=1 and idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_caixa_detalha where excluido=0 and baixa=1 and idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            ' The pre-close entries were turned into gw_preconciliacao rows by BorderoLancado
            ' earlier in the sequence.
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_prefechamento where idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Ingressos()
        Try

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the close's caixa detail rows with baixa=1 into gw_caixa_detalha_acumulado after
    ''' deleting any earlier copy; column list handling is the same as in ProdutoMov.
    ''' </summary>
    Private Sub CaixaDetalha()
        Try
            ' The list comes from utilitarios.ObterCamposTabela for gw_caixa_detalha, called with
            ' "id" as the second argument.
            Dim campos As String = "(" & utilitarios.ObterCamposTabela("gw_caixa_detalha", "id") & ")"
            Dim camposInsert As String = Replace(Replace(campos, "(", ""), ")", "")
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_caixa_detalha_acumulado where idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            ' The baixa=1 filter includes excluded rows; LimpaTabelaGwVendas later removes both
            ' those and the non-excluded ones.
            utilitarios.RealizaConecaoMySqlDataTable("insert into gw_caixa_detalha_acumulado " & campos & " select " & camposInsert & " from gw_caixa_detalha where idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Turns each pre-close entry (gw_prefechamento) into a gw_preconciliacao row carrying the
    ''' session header, TrocoProximoCaixa and TotalSistema. With two entries, e.g. cash 100 and card
    ''' 50, two rows are written, each repeating the same troco and total_sistema.
    ''' ObtemResumoFechamento must run first because TotalSistema is read here.
    ''' </summary>
    Private Sub BorderoLancado()
        Try
            Dim dPre As New DataTable
            dPre = utilitarios.RealizaConecaoMySqlDataTable("select * from gw_prefechamento where idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            ' When there are entries, each one gives one row with its own payment id, description,
            ' type and value.
            If dPre.Rows.Count > 0 Then
                For i = 0 To dPre.Rows.Count - 1
                    utilitarios.RealizaConecaoMySqlDataTable("insert into gw_preconciliacao (idloja,numero_caixa,numero_abertura,codigo_operador,nome_operador,data_abertura,data_fechamento,troco,id_pag,descricao_pag,tipo_pag,valor,data_base,troco_cx,troco_proximo,total_sistema,sequencia_cx,codigo_gerente,nome_gerente,periodo) values ('" & _idLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & _numeroFechamento & "','" & Aberttura.CodigoOperadorAbertura & "','" & Aberttura.NomeCompletoOperadorAbertura & "','" & utilitarios.FormataDataHoraMysql(Aberttura.DataHoraAbertura) & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & utilitarios.FormataMoedaMysql(_trocoProximoCaixa, 2, True) & "','" & dPre.Rows(i)("id_pag") & "','" & dPre.Rows(i)("descricao_pag") & "','" & dPre.Rows(i)("tipo_pag") & "','" & utilitarios.FormataMoedaMysql(CDbl(dPre.Rows(i)("Valor")), 2, True) & "','" & utilitarios.FormataDataMysql(Aberttura.DataBaseMovimento) & "','" & utilitarios.FormataMoedaMysql(_trocoProximoCaixa, 2, True) & "','" & utilitarios.FormataMoedaMysql(_trocoProximoCaixa, 2, True) & "','" & utilitarios.FormataMoedaMysql(_totalSistema, 2, True) & "','" & CInt(0) & "','" & CInt(Aberttura.CodigoGerente) & "','" & Aberttura.NomeCompletoGerente & "','" & Aberttura.ObtemPeriodoRetornoTexto & "')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                Next
            Else
                ' With no entries a single placeholder row is written (payment id 0, empty
                ' description and type, value 0), so every close still has at least one
                ' conciliation row with its header data.
                utilitarios.RealizaConecaoMySqlDataTable("insert into gw_preconciliacao (idloja,numero_caixa,numero_abertura,codigo_operador,nome_operador,data_abertura,data_fechamento,troco,id_pag,descricao_pag,tipo_pag,valor,data_base,troco_cx,troco_proximo,total_sistema,sequencia_cx,codigo_gerente,nome_gerente,periodo) values ('" & _idLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & _numeroFechamento & "','" & Aberttura.CodigoOperadorAbertura & "','" & Aberttura.NomeCompletoOperadorAbertura & "','" & utilitarios.FormataDataHoraMysql(Aberttura.DataHoraAbertura) & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & utilitarios.FormataMoedaMysql(_trocoProximoCaixa, 2, True) & "','" & CInt(0) & "','" & "" & "','" & "" & "','" & CInt(0) & "','" & utilitarios.FormataDataMysql(Aberttura.DataBaseMovimento) & "','" & utilitarios.FormataMoedaMysql(_trocoProximoCaixa, 2, True) & "','" & utilitarios.FormataMoedaMysql(_trocoProximoCaixa, 2, True) & "','" & utilitarios.FormataMoedaMysql(_totalSistema, 2, True) & "','" & CInt(0) & "','" & CInt(Aberttura.CodigoGerente) & "','" & Aberttura.NomeCompletoGerente & "','" & Aberttura.ObtemPeriodoRetornoTexto & "')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the pending-movement row of the close: open sales are summed into mesa (MESA plus
    ''' CARTAO), delivery and balcao totals, inserted into gw_vendas_movimento_pendente and copied
    ''' onto the gw_abertura_caixa row. The sums filter by store only, not by close number, so they
    ''' reflect everything still open at the time of the call.
    ''' </summary>
    Private Sub MovimentoPendente(Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo)
        Try
            Dim dMesas As New DataTable
            Dim dPendente As New DataTable
            Dim _totalPendenteMesa As Decimal = 0
            Dim _totalPendenteDelivery As Decimal = 0
            Dim _totalPendenteBalcao As Decimal = 0
            Dim _totalPendente As Decimal = 0

            ' Deleting first makes the method rerunnable for the same close without duplicate
            ' rows.
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_vendas_movimento_pendente where idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            ' Only Restaurante and VersaoSelecioneNovoAntigo are handled; any other versao leaves
            ' all totals at 0, and the rows are still written.
            Select Case versao

                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante

                    ' Each OR branch repeats the store and state filters, so only finished,
                    ' non-excluded, not-yet-posted rows of the three modules are summed, one total
                    ' per module.
                    dMesas = utilitarios.RealizaConecaoMySqlDataTable("select sum(total) as total,modulo from gw_mov_mesas where excluido=0 And finalizado=1 And baixa=0 And idloja='" & _idLoja & "' and modulo='MESA' or (excluido=0 And finalizado=1 And baixa=0 And idloja='" & _idLoja & "' and modulo='CARTAO') or (excluido=0 And finalizado=1 And baixa=0 And idloja='" & _idLoja & "' and modulo='DELIVERY')  group by modulo", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                    ' Restaurante also has delivery orders in gw_pedidodelivery_local; their sum
                    ' is assigned to the delivery total before the module loop adds the DELIVERY
                    ' total from gw_mov_mesas.
                    dPendente = utilitarios.RealizaConecaoMySqlDataTable("select sum(total_produto) as total,modulo from gw_pedidodelivery_local where idloja='" & _idLoja & "' and excluido=0 and baixa=0 and finalizado=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                    If dPendente.Rows.Count > 0 Then
                        If Not IsDBNull(dPendente.Rows(0)("total")) Then
                            ' SUM over no rows returns NULL, so the total stays 0 when nothing is
                            ' pending.
                            _totalPendenteDelivery = dPendente.Rows(0)("total")
                        End If
                    End If

                Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo
                    dMesas = utilitarios.RealizaConecaoMySqlDataTable("select sum(total_com_servico) as total,modulo from gw_vendas where excluido=0 And pedido_finalizado=1 And baixa=0 And idloja='" & _idLoja & "' and modulo='MESA' or (excluido=0 And pedido_finalizado=1 And baixa=0 And idloja='" & _idLoja & "' and modulo='CARTAO') or (excluido=0 And pedido_finalizado=1 And baixa=0 And idloja='" & _idLoja & "' and modulo='DELIVERY')  group by modulo", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            End Select
            ' Worked example: MESA 120, CARTAO 30 and DELIVERY 45, plus 20 of local delivery, give
            ' mesa 150 and delivery 65.
            If dMesas.Rows.Count > 0 Then
                For i = 0 To dMesas.Rows.Count - 1
                    If Not IsDBNull(dMesas.Rows(i)("total")) Then
                        'IDENTIFICANDO AS MESAS/CARTOES INDIVIDUALMENTE
                        Select Case dMesas.Rows(i)("modulo")
                            ' MESA and CARTAO are reported together as mesa pending; any other
                            ' module value is ignored.
                            Case "MESA", "CARTAO"
                                _totalPendenteMesa += dMesas.Rows(i)("total")

                            Case "DELIVERY"
                                _totalPendenteDelivery += dMesas.Rows(i)("total")

                        End Select

                    End If
                Next
            End If

            ' Balcao sales on hold (espera=1) not yet posted form the third bucket.
            Select Case versao

                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante

                    ' Restaurante reads held balcao sales from gw_balcao_temp; the other version
                    ' reads gw_vendas.
                    dMesas = utilitarios.RealizaConecaoMySqlDataTable("select sum(total) as total,modulo from gw_balcao_temp where espera=1 And baixa=0 And idloja='" & _idLoja & "' and modulo='BALCAO'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo
                    dMesas = utilitarios.RealizaConecaoMySqlDataTable("select sum(total_com_servico) as total,modulo from gw_vendas where espera=1 And baixa=0 And idloja='" & _idLoja & "' and modulo='BALCAO'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            End Select

            If dMesas.Rows.Count > 0 Then
                For i = 0 To dMesas.Rows.Count - 1
                    If Not IsDBNull(dMesas.Rows(i)("total")) Then
                        'IDENTIFICANDO AS MESAS/CARTOES INDIVIDUALMENTE
                        Select Case dMesas.Rows(i)("modulo")
                            Case "BALCAO"
                                _totalPendenteBalcao += dMesas.Rows(i)("total")

                        End Select

                    End If
                Next
            End If

            ' Continuing the example, a balcao of 10 gives a total pending of 150 + 65 + 10 = 225.
            _totalPendente = _totalPendenteBalcao + _totalPendenteDelivery + _totalPendenteMesa

            ' Company names, caixa number and the operator come from the license and Aberttura;
            ' all amounts go through FormataMoedaMysql with two decimals.
            utilitarios.RealizaConecaoMySqlDataTable("insert into gw_vendas_movimento_pendente (idloja,fantasia_empresa,razao_empresa,codigo_operador,nome_operador,datahora,numero_caixa,numero_fechamento,valor_mesa,valor_delivery,balcao_pendente,total,data_base) values ('" & _idLoja & "','" & licenca.Cliente(0).DadosFiscais.Fantasia & "','" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "','" & Aberttura.CodigoOperadorAbertura & "','" & Aberttura.NomeCompletoOperadorAbertura & "','" & utilitarios.ObterDataHoraPadraoMysql & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & _numeroFechamento & "','" & utilitarios.FormataMoedaMysql(_totalPendenteMesa, 2, True) & "','" & utilitarios.FormataMoedaMysql(_totalPendenteDelivery, 2, True) & "','" & utilitarios.FormataMoedaMysql(_totalPendenteBalcao, 2, True) & "','" & utilitarios.FormataMoedaMysql(_totalPendente, 2, True) & "','" & utilitarios.FormataDataMysql(Aberttura.DataBaseMovimento) & "')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")


            ' The same four totals are stored on the close header as pendente_mesa,
            ' pendente_delivery, pendente_balcao and pendente_total.
            utilitarios.RealizaConecaoMySqlDataTable("update gw_abertura_caixa set pendente_mesa='" & utilitarios.FormataMoedaMysql(_totalPendenteMesa, 2, True) & "',pendente_delivery='" & utilitarios.FormataMoedaMysql(_totalPendenteDelivery, 2, True) & "',pendente_balcao='" & utilitarios.FormataMoedaMysql(_totalPendenteBalcao, 2, True) & "',pendente_total='" & utilitarios.FormataMoedaMysql(_totalPendente, 2, True) & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Batch recalculation for the old version. For every gw_abertura_caixa row in id order it sets
    ''' numero_fechamento to the row id, recomputes and rewrites the close totals, and, when a
    ''' conciliation row exists without financeiro_fechamentos, links the close id into the four
    ''' financial tables. It then recomputes every caixa detail row.
    ''' </summary>
    Public Sub EditaValoresFechamentoCaixaVersaoAntiga()
        Try
            Dim dAbertura As New DataTable
            Dim dConciliacao As New DataTable

            ' Refuses to run when utilitarios.VerificaVersaoNovaAntiga reports the new version.
            If utilitarios.VerificaVersaoNovaAntiga() = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo Then Throw New Exception("Somente ultilize esta função na versão antiga!")

            _ocorrencia = ""
            ' All stores are processed; there is no store filter.
            dAbertura = utilitarios.RealizaConecaoMySqlDataTable("select id,idloja from gw_abertura_caixa order by id asc", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            For i As Long = 0 To dAbertura.Rows.Count - 1
                Try
                    Application.DoEvents()

                    ' From here on numero_fechamento equals id for every row, which
                    ' EditaAberturaCaixa relies on since it updates by id.
                    utilitarios.RealizaConecaoMySqlDataTable("update gw_abertura_caixa set numero_fechamento='" & dAbertura.Rows(i)("id") & "' where id='" & dAbertura.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                    ' Overwrites _idLoja and _numeroFechamento on each pass; after the loop they
                    ' hold the last row's values.
                    EditaValoresFechamentoCaixaVersaoAntiga(dAbertura.Rows(i)("idloja"), dAbertura.Rows(i)("id"))

                    ' Only the first non-excluded conciliation row is checked.
                    dConciliacao = utilitarios.RealizaConecaoMySqlDataTable("select * from gw_financeiro_conciliacao where excluido=0 and idloja='" & dAbertura.Rows(i)("idloja") & "' and numero_fechamento='" & dAbertura.Rows(i)("id") & "' limit 1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                    If dConciliacao.Rows.Count > 0 Then
                        ' A close already linked (financeiro_fechamentos set) is left alone, so a
                        ' rerun does not relink it.
                        If IsDBNull(dConciliacao.Rows(0)("financeiro_fechamentos")) Then
                            utilitarios.RealizaConecaoMySqlDataTable("update gw_abertura_caixa set financeiro_fechamentos='" & dAbertura.Rows(i)("id") & "',conciliado=1 where id='" & dAbertura.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                            utilitarios.RealizaConecaoMySqlDataTable("update gw_financeiro_conciliacao set financeiro_fechamentos='" & dAbertura.Rows(i)("id") & "' where excluido=0 and idloja='" & dAbertura.Rows(i)("idloja") & "' and numero_fechamento='" & dAbertura.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                            utilitarios.RealizaConecaoMySqlDataTable("update gw_preconciliacao set financeiro_fechamentos='" & dAbertura.Rows(i)("id") & "' where idloja='" & dAbertura.Rows(i)("idloja") & "' and numero_abertura='" & dAbertura.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                            utilitarios.RealizaConecaoMySqlDataTable("update gw_financeiro_preconciliacao set financeiro_fechamentos='" & dAbertura.Rows(i)("id") & "' where excluido=0 and idloja='" & dAbertura.Rows(i)("idloja") & "' and numero_fechamento='" & dAbertura.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                        End If
                    Else
                        _ocorrencia = ""
                    End If
                Catch ex As Exception
                    ' A failing close is logged with += and the loop continues with the next
                    ' close.
                    _ocorrencia &= ex.Message & vbCrLf
                End Try
            Next

            ' Runs once after the loop with no arguments, so it covers every store and close.
            EditarCaixaDetalheVersaoAntiga()


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes one old-version close: it loads the header by id, takes the gerente from it,
    ''' recalculates the totals with the Restaurante version, rewrites the header and rebuilds the
    ''' pending movement. IdLoja and NumeroFechamento are replaced by the arguments and stay set
    ''' after return.
    ''' </summary>
    Public Sub EditaValoresFechamentoCaixaVersaoAntiga(idlojaFechamento As Long, numeroFechamentoEdicao As Long)
        Try
            Dim dAbrtura As New DataTable

            _idLoja = idlojaFechamento
            _numeroFechamento = numeroFechamentoEdicao

            ' The header is looked up by id only, with no store filter.
            dAbrtura = utilitarios.RealizaConecaoMySqlDataTable("select * from gw_abertura_caixa where id='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            If dAbrtura.Rows.Count <= 0 Then Throw New Exception("Numero do fechamento invalido!")

            ' The gerente fields are read by EditaAberturaCaixa when it writes codigo_gerente and
            ' nome_gerente.
            If IsNothing(Aberttura) Then Aberttura = New cls_abertura_caixa
            Aberttura.CodigoGerente = CInt(dAbrtura.Rows(0)("codigo_gerente"))
            Aberttura.NomeCompletoGerente = CType(dAbrtura.Rows(0)("nome_gerente"), String)

            ' With the Restaurante version TotalRecebimentoSistema matches no case and returns 0,
            ' so in this path FaturamentoBruto equals RepiqueManual.
            ObtemResumoFechamento(GwEnum.Enuns.VersaoSistemaEnum.Restaurante)

            ' Must follow ObtemResumoFechamento, since it writes the totals just computed.
            EditaAberturaCaixa()

            ' Uses the Restaurante sources (gw_mov_mesas, gw_pedidodelivery_local, gw_balcao_temp)
            ' for the pending totals.
            MovimentoPendente(GwEnum.Enuns.VersaoSistemaEnum.Restaurante)




        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes sale totals on caixa detail rows from gw_recebimento_mov, one (store, pedido,
    ''' close) triple at a time. Both arguments above zero limit it to one close of one store;
    ''' otherwise every non-excluded baixa=1 row of every store is processed.
    ''' </summary>
    <Obsolete("NAO USAR, SOMENTE AJUSTE TODOS OS FECHAMENTOS")>
    Public Sub EditarCaixaDetalheVersaoAntiga(Optional numeroFechamentoEdicao As Long = 0, Optional idLojaEdicao As Long = 0)
        Try
            Dim dRows As New DataTable

            ' Both must be positive; a close number with store 0 falls to the full scan.
            If numeroFechamentoEdicao > 0 And idLojaEdicao > 0 Then
                dRows = utilitarios.RealizaConecaoMySqlDataTable("select idloja,numero_pedido,numero_fechamento from gw_caixa_detalha where excluido=0 And baixa=1 and numero_fechamento='" & numeroFechamentoEdicao & "' and idloja='" & idLojaEdicao & "' group by idloja,numero_pedido,numero_fechamento", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            Else
                dRows = utilitarios.RealizaConecaoMySqlDataTable("select idloja,numero_pedido,numero_fechamento from gw_caixa_detalha where excluido=0 And baixa=1 group by idloja,numero_pedido,numero_fechamento", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            End If


            ' Each distinct triple is recomputed separately.
            For i As Long = 0 To dRows.Rows.Count - 1
                Application.DoEvents()
                ' Three arguments pick the private overload, whose order is pedido, close, store,
                ' unlike this method's close, store.
                EditarCaixaDetalheVersaoAntiga(dRows.Rows(i)("numero_pedido"), dRows.Rows(i)("numero_fechamento"), dRows.Rows(i)("idloja"))
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the summed receipt values of one pedido onto that pedido's lowest-id caixa detail
    ''' row. Example: total_produto 100, desconto 10, servico 9, liquido 99 gives subtotal 90,
    ''' desconto 10, total 100, servico_bruto and servico_liquido 9, and total_com_servico 99.
    ''' </summary>
    <Obsolete("NAO USAR, SOMENTE AJUSTE")>
    Private Sub EditarCaixaDetalheVersaoAntiga(numeroPedidoEdicao As Long, numeroFechamentoEdicao As Long, idlojaEdicao As Long)
        Try
            Dim dRecebimento As New DataTable
            Dim dCaixaDetalha As New DataTable

            ' An aggregate select always returns one row; subtotal is NULL when the pedido has no
            ' receipts, which the next check skips.
            dRecebimento = utilitarios.RealizaConecaoMySqlDataTable("select sum(total_produto - desconto) as subtotal,sum(desconto) as desconto,sum(total_produto) as total,sum(servico) as servico,sum(liquido) as total_com_servico from gw_recebimento_mov where excluido=0 And idloja='" & idlojaEdicao & "' and numero_pedido='" & numeroPedidoEdicao & "' and numero_abertura='" & numeroFechamentoEdicao & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            If dRecebimento.Rows.Count > 0 Then
                If Not IsDBNull(dRecebimento.Rows(0)("subtotal")) Then
                    ' Only the first row by id receives the totals; other rows of the same pedido
                    ' are not changed.
                    dCaixaDetalha = utilitarios.RealizaConecaoMySqlDataTable("select id from gw_caixa_detalha where excluido=0 And baixa=1 and idloja='" & idlojaEdicao & "' and numero_pedido='" & numeroPedidoEdicao & "' and numero_fechamento='" & numeroFechamentoEdicao & "' order by id asc limit 0,1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                    If dCaixaDetalha.Rows.Count > 0 Then
                        ' The same servico sum goes into both servico_bruto and servico_liquido.
                        utilitarios.RealizaConecaoMySqlDataTable("update gw_caixa_detalha set subtotal_venda='" & utilitarios.FormataMoedaMysql(dRecebimento.Rows(0)("subtotal"), 2, True) & "',desconto_venda='" & utilitarios.FormataMoedaMysql(dRecebimento.Rows(0)("desconto"), 2, True) & "',total_venda='" & utilitarios.FormataMoedaMysql(dRecebimento.Rows(0)("total"), 2, True) & "',servico_bruto='" & utilitarios.FormataMoedaMysql(dRecebimento.Rows(0)("servico"), 2, True) & "',servico_liquido='" & utilitarios.FormataMoedaMysql(dRecebimento.Rows(0)("servico"), 2, True) & "',total_com_servico='" & utilitarios.FormataMoedaMysql(dRecebimento.Rows(0)("total_com_servico"), 2, True) & "' where id='" & dCaixaDetalha.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                    End If

                End If

            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the pending-movement row(s) of the current close for the first licensed store. The
    ''' license is reloaded on every call, and a failed load throws.
    ''' </summary>
    Public Function MovimentoPendenteListagem() As DataTable
        Try
            Dim d As New DataTable
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            ' The store comes from the license, not from IdLoja; only NumeroFechamento must be
            ' set.
            d = utilitarios.RealizaConecaoMySqlDataTable("select * from gw_vendas_movimento_pendente where numero_fechamento='" & _numeroFechamento & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            d.TableName = "gw_vendas_movimento_pendente"
            Return d
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the grouped-card history rows of the current close not yet exported, for the first
    ''' licensed store; pairs with EditarAgrupadorDesagrupadoExportado.
    ''' </summary>
    Public Function GetAgruparDesagruparPendente() As DataTable
        Try
            Dim d As New DataTable
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")

            ' numero_fechamento is compared unquoted here, unlike the other queries.
            d = utilitarios.RealizaConecaoMySqlDataTable("select * from gw_cartaoagrupado_historico where exportado=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND numero_fechamento=" & _numeroFechamento, CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            d.TableName = "gw_cartaoagrupado_historico"
            Return d
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Marks each row of the given table as exported by its id, e.g. the table returned by
    ''' GetAgruparDesagruparPendente after its rows are sent. An empty table returns False without
    ''' touching the database; the table must have an id column.
    ''' </summary>
    Public Function EditarAgrupadorDesagrupadoExportado(dtDados As DataTable) As Boolean
        Try
            ' A Nothing table throws here and is rethrown with only its message.
            If dtDados.Rows.Count <= 0 Then Return False

            For Each item In dtDados.Rows
                ' One update per row, with no transaction; a failure midway leaves the earlier
                ' rows already marked.
                utilitarios.RealizaConecaoMySqlDataTable("update gw_cartaoagrupado_historico set exportado=1 where id='" & item("id") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            Next
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes the cash session of IdLoja and NumeroFechamento; both must be set and
    ''' TrocoProximoCaixa filled first. Each step issues its own statements with no shared
    ''' transaction, so an exception stops the sequence with earlier steps already written, and the
    ''' caller receives it. Returns True when every step completed.
    ''' </summary>
    Public Function RealizaFechamentoCaixa(Optional numeroCaixa As Long = 0) As Boolean
        Try
            ' Store is checked before the license load, close number after it and after the
            ' company data change.
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            ' A positive numeroCaixa replaces the license's caixa number, which every later insert
            ' writes as numero_caixa.
            If numeroCaixa > 0 Then licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroCaixa
            ' licenca.AlteraDadosEmpresa must succeed for the store before anything is written.
            If Not licenca.AlteraDadosEmpresa(_idLoja) Then Throw New Exception("Não foi possível alterar os dados da empresa!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")


            ' Order matters below. VerificaCaixaAberto fills Aberttura, which later inserts read.
            ' The table stamping runs before the totals are computed, and ObtemResumoFechamento
            ' must precede BorderoLancado and EditaAberturaCaixa because they write its totals.
            ' CmvVenda runs before ProdutoMov, so cost and profit are copied into
            ' gw_vendas_acumulado.
            Dim dRows As New DataTable
            ' OBTEM OS DADOS DA ABERTURA DO CAIXA
            If Not Aberttura.VerificaCaixaAberto(numeroCaixa) Then Throw New Exception("Não foi possível obter os dados da abertura de caixa!")
            ' FIM DA OBTENÇÃO DOS DADOS DE ABERTURA DO CAIXA

            ' REALIZA EDICAO DE TODAS AS TABELAS QUE TEM OS DADOS DO DIA
            RealizaEdicaoTabelasOperacao()
            ' FIM DAS EDICOES 

            ObtemResumoFechamento()

            ' The steps from here through MovimentoPendente only copy, stamp or sum rows; nothing
            ' is deleted from the live sales tables until LimpaTabelaGwVendas.
            GerenteVirtual()

            ' QUANTIDADE DE VENDAS QUE O BELNONEX EXCLUIU
            ProdutosExcluidos()

            'GERENCIAMENTO DO ESTOQUE DE PERDAS DO OPERADOR DO PONTO DE VENDA
            EstoquePerdas()

            'CALCULO DO CUSTO E DO LUCRO DAS VENDAS
            CmvVenda()

            'BAIXA  DE RECEBIMENTO CONTROLA AS VENDAS ACUMULADA
            BaixaRecebimento()

            'BAIXA  DE PROD MOV CONTROLA AS VENDAS ACUMULADA
            ProdutoMov()

            'INSERINDO DADOS DOS INGRESSOS DE UM REGISTRO NOVO NA TABELA DE INGRESSOS
            Ingressos()

            'INSERINDO DADOS NA TABELA DE CONTROLE SOBREO CAIXA DETALHA
            CaixaDetalha()

            'BORDERO LANÇADO
            BorderoLancado()

            'MOVIMENTO PENDENTE COM TODOS OS PEDIDOS ATIVOS DAQUELA CHAVE DE CAIXA
            MovimentoPendente()

            ' Writes the computed totals and the change figures onto gw_abertura_caixa and sets
            ' fechado=1.
            EditaAberturaCaixa()

            ' Runs after every copy step because it deletes the source rows those steps read.
            LimpaTabelaGwVendas()

            ' Errors inside ErpGravaRegistro are only logged, so the close still returns True when
            ' ERP registration fails.
            ErpGravaRegistro(Aberttura.DataBaseMovimento)

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Queues a movement date for ERP export when integration is enabled: one unexported
    ''' gw_integracao row per store and date. If such a row already exists, nothing changes, so only
    ''' the first close of the date writes its caixa, close number and software name.
    ''' </summary>
    Public Sub ErpGravaRegistro(dataBaseErp As Date)
        Try
            Dim dErp As DataTable
            Dim configuracao As New MireVel.Configuracao.Funcoes
            ' Configuration is read with 0 as the store argument; ErpIntegracao and ErpSoftware
            ' come from it.
            configuracao.ObterConfiguracao(0)
            ' Integration off: nothing is written.
            If Not configuracao.Geral.ErpIntegracao Then Exit Sub
            ' Dates are compared after FormataDataMysql, so closes on the same calendar date share
            ' one pending row.
            dErp = utilitarios.RealizaConecaoMySqlDataTable("select id from gw_integracao where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and data_movimento='" & utilitarios.FormataDataMysql(dataBaseErp) & "' and exportado=0", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            ' The row is inserted with only store and date, read back for its id and then
            ' completed by the update.
            If dErp.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMySqlDataTable("insert into gw_integracao (idloja,data_movimento) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & utilitarios.FormataDataMysql(dataBaseErp) & "')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                dErp = utilitarios.RealizaConecaoMySqlDataTable("select id from gw_integracao where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and data_movimento='" & utilitarios.FormataDataMysql(dataBaseErp) & "' and exportado=0", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                utilitarios.RealizaConecaoMySqlDataTable("update gw_integracao set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',numero_fechamento='" & Aberttura.NumeroFechamento & "',nome_software='" & configuracao.Geral.ErpSoftware.ToString & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where id='" & dErp.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            End If
        Catch ex As Exception
            ' Errors are logged under the TorvaBex module and not rethrown.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.TorvaBex)
        End Try
    End Sub

    Private Function BaixaEstoqueFechamento() As Boolean
        Try
            BaixaEstoque(_numeroFechamento, GwEstoque.OperadorEstoqueEnum.Pos, GwEstoque.OperacaoEstoqueEnum.SomenteVenda)
        Catch ex As Exception
            Call utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Site)
            Return False
        End Try
    End Function

    Private Function GravaLogFechamentoCaixaGuardiaoWeb() As Boolean
        Try

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes the close header: it sets fechado and the close time, stores the gerente, the three
    ''' change figures from Aberttura and every total from ObtemResumoFechamento. Column names
    ''' differ from the fields, e.g. pendura_credito ← PendurasRecebidas, pendura_debito ←
    ''' PendurasRealizadas, bordero ← TotalBordero, resultado ← DiferencaCaixa.
    ''' </summary>
    Private Function EditaAberturaCaixa() As Boolean
        Try
            Aberttura.NumeroFechamento = _numeroFechamento
            ' Troco, TrocoAnterior and DiferencaTroco are read from Aberttura after this call,
            ' which runs with the close number just assigned.
            Aberttura.ResumoTrocoAberturaFechamento()

            ' The row is selected by id equal to the close number, so this assumes
            ' gw_abertura_caixa ids and close numbers match.
            utilitarios.RealizaConecaoMySqlDataTable("update gw_abertura_caixa set fechado=1,datahorafechamento='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_gerente='" & Aberttura.CodigoGerente & "',nome_gerente='" & Aberttura.NomeCompletoGerente & "',troco_abertura='" & utilitarios.FormataMoedaMysql(Aberttura.Troco, 2, True) & "',troco_fechamento='" & utilitarios.FormataMoedaMysql(Aberttura.TrocoAnterior, 2, True) & "',troco_diferenca='" & utilitarios.FormataMoedaMysql(Aberttura.DiferencaTroco, 2, True) & "',venda_bruta='" & utilitarios.FormataMoedaMysql(_vendaProdutoBruta, 2, True) & "',venda_desconto='" & utilitarios.FormataMoedaMysql(_descontos, 2, True) & "',venda_liquida='" & utilitarios.FormataMoedaMysql(_vendaLiquida, 2, True) & "',pendura_credito='" & utilitarios.FormataMoedaMysql(_pendurasRecebidas, 2, True) & "',servico='" & utilitarios.FormataMoedaMysql(_servico, 2, True) & "',taxa_entrega='" & utilitarios.FormataMoedaMysql(_taxaEntrega, 2, True) & "',servico_total='" & utilitarios.FormataMoedaMysql(_totalTaxaServico, 2, True) & "',repique='" & utilitarios.FormataMoedaMysql(_repique, 2, True) & "',repique_manual='" & utilitarios.FormataMoedaMysql(_repiqueManual, 2, True) & "',repique_total='" & utilitarios.FormataMoedaMysql(_totalRepiqueSistema, 2, True) & "',vendas_outras_resultado='" & utilitarios.FormataMoedaMysql(_vendasOutras, 2, True) & "',faturamento_bruto='" & utilitarios.FormataMoedaMysql(_faturamentoBruto, 2, True) & "',pendura_debito='" & utilitarios.FormataMoedaMysql(_pendurasRealizadas, 2, True) & "',cortesia='" & utilitarios.FormataMoedaMysql(_cortesias, 2, True) & "',pagamentos='" & utilitarios.FormataMoedaMysql(_pagamentos, 2, True) & "',retiradas='" & utilitarios.FormataMoedaMysql(_retiradas, 2, True) & "',faturamento_liquido='" & utilitarios.FormataMoedaMysql(_faturamentoLiquido, 2, True) & "',bordero='" & utilitarios.FormataMoedaMysql(_totalBordero, 2, True) & "',resultado='" & utilitarios.FormataMoedaMysql(_diferencaCaixa, 2, True) & "',financeiro_bruto='" & utilitarios.FormataMoedaMysql(_financeiroBruto, 2, True) & "' where id='" & Aberttura.NumeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Stores cost and profit on every finished, non-excluded, baixa=1 sale of the close. For each
    ''' sale the stock component computes the cost of the sold quantity and lucro_prejuizo = total −
    ''' cost; e.g. total 30 and cost 12 give 18, and a cost above the total gives a negative value.
    ''' </summary>
    Private Function CmvVenda() As Boolean
        Try
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")

            Dim d As New DataTable
            Dim custo As Decimal = 0
            Dim estoqueConfig As New GwEstoque.cls_estoque_config

            ' Rows are individual sale lines, not grouped, so the same product appears once per
            ' line.
            d = utilitarios.RealizaConecaoMySqlDataTable("select id,codigo_produto,descricao_produto,valor_unitario,quantidade,subtotal,desconto,acrescimo,total from gw_vendas where excluido=0 And pedido_finalizado=1 And baixa=1 And idloja='" & IdLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            If d.Rows.Count > 0 Then
                For i As Integer = 0 To d.Rows.Count - 1
                    estoqueConfig.IdLoja = _idLoja
                    estoqueConfig.CodigoProduto = d.Rows(i)("codigo_produto")
                    estoqueConfig.QuantidadeVenda = CDec(d.Rows(i)("quantidade"))
                    ' The result is read from estoque.CustoUnidadeVenda, which must be taken
                    ' before the next call overwrites it.
                    estoque.CalculaCustoProduto(estoqueConfig)

                    ' Despite its name, this variable holds the profit, not the cost.
                    custo = CDec(d.Rows(i)("total")) - estoque.CustoUnidadeVenda

                    utilitarios.RealizaConecaoMySqlDataTable("update gw_vendas set custo='" & utilitarios.FormataMoedaMysql(estoque.CustoUnidadeVenda, 2, True) & "',lucro_prejuizo='" & utilitarios.FormataMoedaMysql(custo, 2, True) & "' where id='" & d.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                Next
            End If

            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Computes every summary total of the close into the private fields; versao picks the source
    ''' tables of the helpers that take it. Example: gross 1000, discounts 50, credit 100, service
    ''' 95, delivery fee 20, repique 30 and manual 10 give vendasOutras 1205. System 1150 gives
    ''' faturamento bruto 1160. Pagamentos 40, retiradas 60, penduras 80 and cortesias 20 leave
    ''' liquido 960 and financeiro bruto 1060, and a bordero of 970 gives a difference of +10.
    ''' </summary>
    Public Function ObtemResumoFechamento(Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo) As Boolean
        Try
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            ' The license is loaded only when empty; the bordero total reads Cliente(0).
            If licenca.Cliente.Count = 0 Then
                If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            ' VendaBruta is kept equal to this value.
            _vendaProdutoBruta = TotalVendaBrutaSemServico(versao)
            _vendaBruta = _vendaProdutoBruta
            _descontos = TotalDescontoRealizado(versao)
            ' Discounts come from the same source table as the gross for each versao.
            _vendaLiquida = _vendaProdutoBruta - _descontos
            _pendurasRecebidas = TotalCreditoPendura(versao)
            _servico = TotalServico(GwEnum.Enuns.SetorComissaEnum.Mesa, versao)
            _taxaEntrega = TotalServico(GwEnum.Enuns.SetorComissaEnum.Delivery, versao)
            _totalTaxaServico = _servico + _taxaEntrega
            _repique = TotalRepique(GwEnum.Enuns.SetorRepiqueEnum.Sistema)
            _repiqueManual = TotalRepique(GwEnum.Enuns.SetorRepiqueEnum.Manual)
            _totalRepiqueSistema = _repique + _repiqueManual

            ' Sums the income side only; pagamentos, retiradas and cortesias are not included.
            _vendasOutras = _vendaLiquida + _pendurasRecebidas + _servico + _taxaEntrega + _repique + _repiqueManual
            _pendurasRealizadas = TotalPenduraRealizada()
            _cortesias = TotalCortesia()
            ' Must run before the faturamento line because it fills _pagamentos and _retiradas,
            ' resetting both to 0 first.
            TotalPagamentoRetirada() 'preenchendo automaticamente as retiradas e pagamentos
            ' TotalRecebimentoSistema handles only two versions; others give 0.
            _totalSistema = TotalRecebimentoSistema(versao)

            ' Manual repique is added on top of the system total; system repique is not.
            _faturamentoBruto = _totalSistema + _repiqueManual
            ' Worked: 1160 − (40 + 60 + 80 + 20) = 960.
            _faturamentoLiquido = _faturamentoBruto - (_pagamentos + _retiradas + _pendurasRealizadas + _cortesias)
            ' Worked: 960 + 60 + 40 = 1060.
            _financeiroBruto = _faturamentoLiquido + _retiradas + _pagamentos
            _totalBordero = TotalRecebimentoBordero(versao)
            ' Worked: 970 − 960 = +10, bordero above system; 950 would give −10.
            _diferencaCaixa = _totalBordero - _faturamentoLiquido
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sums the valor column of the pre-close entries returned by
    ''' FechamentoCarregaListagemPreLancamento for the current close; e.g. entries of 100 and 50
    ''' give 150, and no entries give 0.
    ''' </summary>
    Public Function TotalRecebimentoBordero(Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo) As Decimal
        Try
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")

            Dim d As New DataTable
            Dim _total As Decimal = 0

            ' The default version reads gw_prefechamento; Restaurante and the old version read
            ' gw_preconciliacao.
            d = FechamentoCarregaListagemPreLancamento(_numeroFechamento, licenca.Cliente(0).DadosFiscais.NumeroCaixa, versao)
            If d.Rows.Count > 0 Then
                For i As Integer = 0 To d.Rows.Count - 1
                    _total += CDec(d.Rows(i)("valor"))
                Next
            End If

            Return _total
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Sums the valor column of non-excluded baixa=1 caixa detail rows of the close: the
    ''' accumulated table for Restaurante_VersaoAntiga, the live one for VersaoSelecioneNovoAntigo.
    ''' </summary>
    Public Function TotalRecebimentoSistema(Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo) As Decimal
        Try
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")

            Dim d As New DataTable
            Dim _valor As Decimal = 0

            ' Any other versao, Restaurante included, leaves the table empty and returns 0.
            Select Case versao

                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga

                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(valor) as total from gw_caixa_detalha_acumulado where excluido=0 And idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(valor) as total from gw_caixa_detalha where excluido=0 And idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            End Select
            If d.Rows.Count > 0 Then
                If Not IsDBNull(d.Rows(0)("total")) Then
                    _valor = d.Rows(0)("total")
                Else
                    _valor = 0
                End If

            Else
                _valor = 0
            End If

            Return _valor

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills _pagamentos and _retiradas from the close's payment rows grouped by setor. Example:
    ''' PAGAMENTO 40, RETIRADA 25 and a third label 35 give pagamentos 40 and retiradas 60. Returns
    ''' True when any rows exist and False when none.
    ''' </summary>
    Public Function TotalPagamentoRetirada() As Boolean
        Try
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")
            ' Reset so repeated calls do not accumulate.
            _pagamentos = 0
            _retiradas = 0

            Dim d As New DataTable
            ' Grouping gives one sum per setor label.
            d = utilitarios.RealizaConecaoMySqlDataTable("select sum(valor) as valor,setor from gw_pagamento_caixa where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' group by setor", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            If d.Rows.Count > 0 Then
                For i As Integer = 0 To d.Rows.Count - 1
                    If Not IsDBNull(d.Rows(0)("valor")) Then
                        ' Labels other than PAGAMENTO are all counted as retiradas.
                        Select Case d.Rows(i)("setor")
                            Case "RETIRADA"
                                _retiradas += CDec(d.Rows(i)("valor"))
                            Case "PAGAMENTO"
                                _pagamentos += CDec(d.Rows(i)("valor"))
                            Case Else
                                _retiradas += CDec(d.Rows(i)("valor"))
                        End Select
                    End If
                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sum of valor_cortesia for the close's non-excluded rows; 0 when there are none. Throws when
    ''' store or close number is missing.
    ''' </summary>
    Public Function TotalCortesia() As Decimal
        Try
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")

            Dim d As New DataTable
            ' The close column in gw_cortesia is numero_fechamento, not numero_abertura.
            d = utilitarios.RealizaConecaoMySqlDataTable("select sum(valor_cortesia) as valor from gw_cortesia where excluido=0 and idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            If d.Rows.Count > 0 Then
                If Not IsDBNull(d.Rows(0)("valor")) Then
                    Return d.Rows(0)("valor")
                Else
                    Return 0
                End If

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sum of the close's penduras with tipo_operacao VENDA (sales put on account), in contrast
    ''' with CREDITO rows read by TotalCreditoPendura.
    ''' </summary>
    Public Function TotalPenduraRealizada() As Decimal
        Try
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")

            Dim d As New DataTable
            ' SUM over no rows is NULL, which the checks below turn into 0.
            d = utilitarios.RealizaConecaoMySqlDataTable("select sum(valor_pendura) as valor from gw_penduras where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and tipo_operacao='VENDA'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            If d.Rows.Count > 0 Then
                If Not IsDBNull(d.Rows(0)("valor")) Then
                    Return d.Rows(0)("valor")
                Else
                    Return 0
                End If

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    Public Function TotalRepique(Optional setor As GwEnum.Enuns.SetorRepiqueEnum = GwEnum.Enuns.SetorRepiqueEnum.Todos) As Decimal
        Try

            Dim d As New DataTable

            ' Unlike the other totals, repique has no versao variant; every version reads
            ' gw_controle_repique.
            Select Case setor

                Case GwEnum.Enuns.SetorRepiqueEnum.Sistema
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(valor) as total from gw_controle_repique where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and manual=0", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                Case GwEnum.Enuns.SetorRepiqueEnum.Manual
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(valor) as total from gw_controle_repique where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and manual=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                Case GwEnum.Enuns.SetorRepiqueEnum.Todos
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(valor) as total from gw_controle_repique where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            End Select


            If d.Rows.Count > 0 Then
                If Not IsDBNull(d.Rows(0)("total")) Then
                    Return d.Rows(0)("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function TotalServico(Optional setor As GwEnum.Enuns.SetorComissaEnum = GwEnum.Enuns.SetorComissaEnum.Todos, Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo) As Decimal
        Try
            Dim d As New DataTable

            Select Case setor

                Case GwEnum.Enuns.SetorComissaEnum.Delivery
                    Select Case versao

                        Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga
                            d = utilitarios.RealizaConecaoMySqlDataTable("select sum(servico) as total from gw_vendas_acumulado where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1 and modulo='DELIVERY'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                        Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante
                            d = utilitarios.RealizaConecaoMySqlDataTable("select sum(servico) as total from gw_recebimento_mov where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and modulo='DELIVERY'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                        Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo
                            d = utilitarios.RealizaConecaoMySqlDataTable("select sum(servico) as total from gw_vendas where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1 and modulo='DELIVERY'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                    End Select


                ' Each OR branch repeats the store, close and baixa filters so only the two
                ' modules are summed.
                Case GwEnum.Enuns.SetorComissaEnum.Mesa
                    Select Case versao

                        Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga
                            d = utilitarios.RealizaConecaoMySqlDataTable("select sum(servico) as total from gw_vendas_acumulado where excluido=0 And idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1 and modulo='MESA' or (excluido=0 And idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1 and modulo='CARTAO')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                        Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante
                            d = utilitarios.RealizaConecaoMySqlDataTable("select sum(servico) as total from gw_produto_mov where excluido=0 And idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and baixa=1 and modulo='MESA' or (excluido=0 And idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and baixa=1 and modulo='CARTAO')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                        Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo
                            d = utilitarios.RealizaConecaoMySqlDataTable("select sum(servico) as total from gw_vendas where excluido=0 And idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1 and modulo='MESA' or (excluido=0 And idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1 and modulo='CARTAO')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                    End Select

                Case GwEnum.Enuns.SetorComissaEnum.Todos
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(servico) as total from gw_vendas where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            End Select

            If d.Rows.Count > 0 Then
                If Not IsDBNull(d.Rows(0)("total")) Then
                    Return d.Rows(0)("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Credit received on penduras in the session: the default version sums CREDITO rows of
    ''' gw_penduras, the Restaurante versions sum gw_penduras_credito.credito. Any other versao
    ''' returns 0.
    ''' </summary>
    Public Function TotalCreditoPendura(Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo) As Decimal
        Try
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")

            Dim d As New DataTable

            ' Restaurante_VersaoAntiga_Movimento is not listed and so returns 0.
            Select Case versao

                Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(valor_pendura) as valor from gw_penduras where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and tipo_operacao='CREDITO'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                ' gw_penduras_credito is filtered by store and close only, without an excluido
                ' flag.
                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga, GwEnum.Enuns.VersaoSistemaEnum.Restaurante
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(credito) as valor from gw_penduras_credito where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            End Select

            If d.Rows.Count > 0 Then
                If Not IsDBNull(d.Rows(0)("valor")) Then
                    Return d.Rows(0)("valor")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sums the discount column of the close's non-excluded baixa=1 rows from the table matching
    ''' versao; unlisted versions return 0.
    ''' </summary>
    Public Function TotalDescontoRealizado(Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo) As Decimal
        Try
            If _idLoja <= 0 Then Throw New Exception("Informe o id da loja!")
            If _numeroFechamento <= 0 Then Throw New Exception("Informe o numero do fechamento!")

            Dim d As New DataTable

            ' Restaurante reads gw_produto_mov by numero_abertura; the other two read
            ' numero_abertura_caixa.
            Select Case versao

                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(desconto) as valor from gw_vendas_acumulado where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(desconto) as valor from gw_produto_mov where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(desconto) as valor from gw_vendas where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            End Select


            If d.Rows.Count > 0 Then
                If Not IsDBNull(d.Rows(0)("valor")) Then
                    Return d.Rows(0)("valor")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gross product sales without service for the close. The gw_vendas and gw_vendas_acumulado
    ''' versions use subtotal + acrescimo; Restaurante uses total_produto + acrescimo + desconto. If
    ''' either SUM is NULL the expression is NULL, which returns 0.
    ''' </summary>
    Public Function TotalVendaBrutaSemServico(Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo) As Decimal
        Try
            Dim d As New DataTable
            Select Case versao

                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(subtotal) + sum(acrescimo) as total from gw_vendas_acumulado where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante
                    ' Example: total_produto 90, acrescimo 5, desconto 10 give 105.
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(total_produto) + sum(acrescimo) + sum(desconto)  as total from gw_produto_mov where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

                Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo
                    d = utilitarios.RealizaConecaoMySqlDataTable("select sum(subtotal) + sum(acrescimo) as total from gw_vendas where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            End Select

            If d.Rows.Count > 0 Then
                If Not IsDBNull(d.Rows(0)("total")) Then
                    Return d.Rows(0)("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the pre-close entries of a close for IdLoja: the default version reads the live
    ''' gw_prefechamento, Restaurante and the old version read gw_preconciliacao, as written by
    ''' BorderoLancado. TableName is set to the source table's name; any other versao returns an
    ''' empty, unnamed table.
    ''' </summary>
    Public Function FechamentoCarregaListagemPreLancamento(numeroFechamento As Integer, Optional numeroCaixa As Integer = 0, Optional versao As GwEnum.Enuns.VersaoSistemaEnum = GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo) As DataTable
        Try
            Dim d As New DataTable
            If _idLoja <= 0 Then Throw New Exception("Numero da Empresa inválida!")
            If numeroFechamento <= 0 Then Throw New Exception("Numero do fechamento inválido!")

            ' The close number here is the argument, not NumeroFechamento.
            Select Case versao

                Case GwEnum.Enuns.VersaoSistemaEnum.VersaoSelecioneNovoAntigo
                    d = utilitarios.RealizaConecaoMySqlDataTable("select * from gw_prefechamento where idloja='" & _idLoja & "' and numero_fechamento='" & numeroFechamento & "' order by id asc", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                    d.TableName = "gw_prefechamento"

                ' In gw_preconciliacao the close column is numero_abertura.
                Case GwEnum.Enuns.VersaoSistemaEnum.Restaurante_VersaoAntiga, GwEnum.Enuns.VersaoSistemaEnum.Restaurante
                    d = utilitarios.RealizaConecaoMySqlDataTable("select * from gw_preconciliacao where idloja='" & _idLoja & "' and numero_abertura='" & numeroFechamento & "' order by id asc", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                    d.TableName = "gw_preconciliacao"

            End Select
            Return d
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes one pre-close entry by its id alone, without a store or close check; ids of zero or
    ''' below throw.
    ''' </summary>
    Public Function FechamentoPreExcluirPreFechamento(idLancamento As Integer) As Boolean
        Try
            If idLancamento <= 0 Then Throw New Exception("Id informado é inválido!")
            utilitarios.RealizaConecaoMySqlDataTable("delete from gw_prefechamento where id='" & idLancamento & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds an amount to the pre-close entry of one store, close, payment type and caixa, creating
    ''' the entry on first use. Example: 50 then 30 for the same payment id leaves one row with
    ''' valor 80. Description, type and operator are overwritten by each call. Amounts of zero or
    ''' below and empty texts are rejected before any query.
    ''' </summary>
    Public Function FechamentoPreLancamento(numeroCaixa As Integer, idPagamento As Integer, descricaoPag As String, tipo As String, valor As Double, codigoOperador As Integer, nomeOperador As String, numeroFechamento As Integer) As Boolean
        Try
            If _idLoja <= 0 Then Throw New Exception("Necessário informar o id da loja!")
            If valor <= 0 Then Throw New Exception("Valor do pagamento inválido!")
            If idPagamento <= 0 Then Throw New Exception("Id do pagamento inválido!")
            If descricaoPag = "" Then Throw New Exception("Descrição do pagamento inválida!")
            If tipo = "" Then Throw New Exception("Tipo do pagamento inválida!")
            If codigoOperador <= 0 Then Throw New Exception("Código do operador inválido!")
            If nomeOperador = "" Then Throw New Exception("Nome do operador inválido!")


            Dim dPag As New DataTable
            Dim valorBase As Decimal = 0
            Dim idBaixa As Integer = 0

            ' The four-part key (store, close, payment id, caixa) decides whether an existing row
            ' is topped up.
            dPag = utilitarios.RealizaConecaoMySqlDataTable("select id,valor from gw_prefechamento where idloja='" & IdLoja & "' and numero_fechamento='" & numeroFechamento & "' and id_pag='" & idPagamento & "' and numero_caixa='" & numeroCaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
            If dPag.Rows.Count > 0 Then
                idBaixa = CType(dPag.Rows(0)("id"), Integer)
                valorBase = dPag.Rows(0)("valor")
            Else
                ' A new row is inserted with only its key and read back for its id; the update
                ' below fills the rest.
                utilitarios.RealizaConecaoMySqlDataTable("insert into gw_prefechamento (idloja,numero_fechamento,id_pag,numero_caixa) values ('" & IdLoja & "','" & numeroFechamento & "','" & idPagamento & "','" & numeroCaixa & "')", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                dPag = utilitarios.RealizaConecaoMySqlDataTable("select id from gw_prefechamento where idloja='" & IdLoja & "' and numero_fechamento='" & numeroFechamento & "' and id_pag='" & idPagamento & "' and numero_caixa='" & numeroCaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")
                If dPag.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar o valor lançado no pré-fechamento!")
                idBaixa = CType(dPag.Rows(0)("id"), Integer)
            End If

            ' Double plus Decimal gives a Double here, which FormataMoedaMysql formats with two
            ' decimals.
            valor += valorBase

            ' The whole accumulated amount is written, not the increment, so valor always holds
            ' the running total of the entry.
            utilitarios.RealizaConecaoMySqlDataTable("update gw_prefechamento set descricao_pag='" & descricaoPag & "',tipo_pag='" & tipo & "',valor='" & utilitarios.FormataMoedaMysql(valor, 2, True) & "',codigo_operador='" & codigoOperador & "',nome_operador='" & nomeOperador & "' where id='" & idBaixa & "'", CytaRio.TipoConexaoBancoDados.ConGeral, , "evrafen")

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
