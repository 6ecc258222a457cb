' Reads and writes sales settings and per-sector commission entries in MySQL through
' UtilitariosGlobal.RealizaConecaoMysqlDataTable, building each statement as concatenated SQL
' text. The properties are the shared state. CarregaConfiguracoes fills most of them from a
' mirevel row, a screen can change them, and GravaConfiguracao writes them back to mirevel and
' gw_config_cx. The commission members work on gw_comissao_setor: GravaComissao needs
' DescricaoComissionamento, ValorComissao and SetorBelnonex set beforehand, CarregaGridListagem
' lists the store's entries not flagged as deleted, and ExcluiComissao flags one entry by id.
' Store, terminal and operator are taken from DadosEmpresa and Usuario rather than passed in.
Imports GwUtil

''' <summary>
''' Holds the sales settings of one mirevel row, plus the fields of one
''' commission-per-sector entry. Each property is a plain field wrapper with no checks, so values
''' are only validated, if at all, by the database.
''' </summary>
Public Class cls_controle_vendas_geral
    Public Property FocarTelaVendas As Boolean
        Set(value As Boolean)
            _focarTelaVendas = value
        End Set
        Get
            Return _focarTelaVendas
        End Get
    End Property
    Public Property SelecionarTodosItensLancamento As Boolean
        Set(value As Boolean)
            _selecionarTodosItensLancamento = value
        End Set
        Get
            Return _selecionarTodosItensLancamento
        End Get
    End Property
    Public Property AgruparImpressaoPedido As Boolean
        Set(value As Boolean)
            _agruparImpressaoPedido = value
        End Set
        Get
            Return _agruparImpressaoPedido
        End Get
    End Property
    Public Property NaoPreencherValorBaixa As Boolean
        Set(value As Boolean)
            _naoPreencherValorBaixa = value
        End Set
        Get
            Return _naoPreencherValorBaixa
        End Get
    End Property
    Public Property ReciboResumoVenda As Boolean
        Set(value As Boolean)
            _reciboResumoVenda = value
        End Set
        Get
            Return _reciboResumoVenda
        End Get
    End Property
    Public Property RepetirCabecalho As Boolean
        Set(value As Boolean)
            _repetirCabecalho = value
        End Set
        Get
            Return _repetirCabecalho
        End Get
    End Property
    Public Property RestringirMesaSemServico As Boolean
        Set(value As Boolean)
            _restringirMesaSemServico = value
        End Set
        Get
            Return _restringirMesaSemServico
        End Get
    End Property
    Public Property ServicoEmissaoAcrescimo As Boolean
        Set(value As Boolean)
            _servicoEmissaoAcrescimo = value
        End Set
        Get
            Return _servicoEmissaoAcrescimo
        End Get
    End Property
    ''' <summary>
    ''' The only amount held as Decimal; the other amounts are Double. It is loaded by implicit
    ''' conversion from limite_pendura and saved through the same FormataMoedaMysql call as the
    ''' Double amounts.
    ''' </summary>
    Public Property LimitePenduraGeral As Decimal
        Set(value As Decimal)
            _limitePenduraGeral = value
        End Set
        Get
            Return _limitePenduraGeral
        End Get
    End Property
    Public Property ImprimirComprovanteTransferencia As Boolean
        Set(value As Boolean)
            _imprimirComprovanteTransferencia = value
        End Set
        Get
            Return _imprimirComprovanteTransferencia
        End Get
    End Property
    Public Property RealizaBaixaModuloOrcamento As Boolean
        Set(value As Boolean)
            _realizaBaixaModuloOrcamento = value
        End Set
        Get
            Return _realizaBaixaModuloOrcamento
        End Get
    End Property
    Public Property NaoFecharCaixaMovimentoAberto As Boolean
        Set(value As Boolean)
            _naoFecharCaixaMovimentoAberto = value
        End Set
        Get
            Return _naoFecharCaixaMovimentoAberto
        End Get
    End Property
    ''' <summary>
    ''' ValorComissao, SetorBelnonex, DescricaoComissionamento and IdComissionamento describe one
    ''' gw_comissao_setor entry. GravaConfiguracao never writes them; only GravaComissao reads them.
    ''' </summary>
    Public Property ValorComissao As Double
        Set(value As Double)
            _valorComissao = value
        End Set
        Get
            Return _valorComissao
        End Get
    End Property
    ''' <summary>
    ''' Stored as a plain integer in setor_belnonex. CarregaGridListagem shows 'SIM' only for the
    ''' value 1, so for example a 2 saved here is listed as 'NÃO'.
    ''' </summary>
    Public Property SetorBelnonex As Integer
        Set(value As Integer)
            _setorBelnonex = value
        End Set
        Get
            Return _setorBelnonex
        End Get
    End Property
    Public Property DescricaoComissionamento As String
        Set(value As String)
            _descricaoComissionamento = value
        End Set
        Get
            Return _descricaoComissionamento
        End Get
    End Property
    ''' <summary>
    ''' Overwritten by GravaComissao with the id read back after its insert, so after a save it
    ''' identifies the row that was just written.
    ''' </summary>
    Public Property IdComissionamento As Integer
        Set(value As Integer)
            _idComissionamento = value
        End Set
        Get
            Return _idComissionamento
        End Get
    End Property
    Public Property ValorServico As Double
        Set(value As Double)
            _valorServico = value
        End Set
        Get
            Return _valorServico
        End Get
    End Property
    Public Property TrabalharComImpressoraProducao As Boolean
        Set(value As Boolean)
            _trabalharComImpressoraProducao = value
        End Set
        Get
            Return _trabalharComImpressoraProducao
        End Get
    End Property
    Public Property ImprimirCupomPedidoInvertido As Boolean
        Set(value As Boolean)
            _imprimirCupomPedidoInvertido = value
        End Set
        Get
            Return _imprimirCupomPedidoInvertido
        End Get
    End Property
    Public Property ImprimirComprovanteCancelamento As Boolean
        Set(value As Boolean)
            _imprimirComprovanteCancelamento = value
        End Set
        Get
            Return _imprimirComprovanteCancelamento
        End Get
    End Property
    Public Property ImprimirCancelamentoProducao As Boolean
        Set(value As Boolean)
            _imprimirCancelamentoProducao = value
        End Set
        Get
            Return _imprimirCancelamentoProducao
        End Get
    End Property
    Public Property ImprimirReciboPagamento As Boolean
        Set(value As Boolean)
            _imprimirReciboPagamento = value
        End Set
        Get
            Return _imprimirReciboPagamento
        End Get
    End Property
    Public Property NaoImprimirProdutosPrecoZero As Boolean
        Set(value As Boolean)
            _naoImprimirProdutosPrecoZero = value
        End Set
        Get
            Return _naoImprimirProdutosPrecoZero
        End Get
    End Property
    Public Property NaoImprimirObsExpedicao As Boolean
        Set(value As Boolean)
            _naoImprimirObsExpedicao = value
        End Set
        Get
            Return _naoImprimirObsExpedicao
        End Get
    End Property
    Public Property NaoPedirSenhaDesconto As Boolean
        Set(value As Boolean)
            _naoPedirSenhaDesconto = value
        End Set
        Get
            Return _naoPedirSenhaDesconto
        End Get
    End Property
    Public Property NaoImprimirRepique As Boolean
        Set(value As Boolean)
            _naoImprimirRepique = value
        End Set
        Get
            Return _naoImprimirRepique
        End Get
    End Property
    Public Property AceitarPenduraSaldoNegativo As Boolean
        Set(value As Boolean)
            _aceitarPenduraSaldoNegativo = value
        End Set
        Get
            Return _aceitarPenduraSaldoNegativo
        End Get
    End Property
    Public Property AumentarFonteObs As Boolean
        Set(value As Boolean)
            _aumentarFonteObs = value
        End Set
        Get
            Return _aumentarFonteObs
        End Get
    End Property
    Public Property NaoEmitirLeituraXAbertura As Boolean
        Set(value As Boolean)
            _naoEmitirLeituraXAbertura = value
        End Set
        Get
            Return _naoEmitirLeituraXAbertura
        End Get
    End Property
    Public Property PermitirDivisaoCupomFiscal As Boolean
        Set(value As Boolean)
            _permitirDivisaoCupomFiscal = value
        End Set
        Get
            Return _permitirDivisaoCupomFiscal
        End Get
    End Property
    Public Property EmitirCupomFiscalSemDocumento As Boolean
        Set(value As Boolean)
            _emitirCupomFiscalSemDocumento = value
        End Set
        Get
            Return _emitirCupomFiscalSemDocumento
        End Get
    End Property
    Public Property CobrarServico As Boolean
        Set(value As Boolean)
            _cobrarServico = value
        End Set
        Get
            Return _cobrarServico
        End Get
    End Property
    Public Property ValorAceitavelTroco As Double
        Set(value As Double)
            _valorAceitavelTroco = value
        End Set
        Get
            Return _valorAceitavelTroco
        End Get
    End Property
    Public Property ImprimirLinhaServicoManual As Boolean
        Set(value As Boolean)
            _imprimirLinhaServicoManual = value
        End Set
        Get
            Return _imprimirLinhaServicoManual
        End Get
    End Property
    Public Property SempreExibirServicoRecebimento As Boolean
        Set(value As Boolean)
            _sempreExibirServicoRecebimento = value
        End Set
        Get
            Return _sempreExibirServicoRecebimento
        End Get
    End Property
    Public Property ComissionamentoPorSetor As Boolean
        Set(value As Boolean)
            _comissionamentoPorSetor = value
        End Set
        Get
            Return _comissionamentoPorSetor
        End Get
    End Property
    Public Property NaoExibirMsgServicoObrigatorio As Boolean
        Set(value As Boolean)
            _naoExibirMsgServicoObrigatorio = value
        End Set
        Get
            Return _naoExibirMsgServicoObrigatorio
        End Get
    End Property
    ''' <summary>
    ''' Backing fields for the properties above. Until something assigns them they keep the type
    ''' defaults: False, zero, or Nothing for the description text.
    ''' </summary>
    Private _cobrarServico As Boolean
    Private _valorServico As Double
    Private _naoExibirMsgServicoObrigatorio As Boolean
    Private _valorAceitavelTroco As Double
    Private _imprimirLinhaServicoManual As Boolean
    Private _emitirCupomFiscalSemDocumento As Boolean
    Private _permitirDivisaoCupomFiscal As Boolean
    Private _naoEmitirLeituraXAbertura As Boolean
    Private _aumentarFonteObs As Boolean
    Private _aceitarPenduraSaldoNegativo As Boolean
    Private _naoImprimirRepique As Boolean
    Private _naoPedirSenhaDesconto As Boolean
    Private _naoImprimirObsExpedicao As Boolean
    Private _naoImprimirProdutosPrecoZero As Boolean
    Private _imprimirReciboPagamento As Boolean
    Private _imprimirCancelamentoProducao As Boolean
    Private _imprimirComprovanteCancelamento As Boolean
    Private _imprimirCupomPedidoInvertido As Boolean
    Private _trabalharComImpressoraProducao As Boolean
    Private _sempreExibirServicoRecebimento As Boolean
    Private _comissionamentoPorSetor As Boolean
    Private _idComissionamento As Integer
    Private _descricaoComissionamento As String
    Private _setorBelnonex As Integer
    Private _valorComissao As Double
    Private _naoFecharCaixaMovimentoAberto As Boolean
    Private _realizaBaixaModuloOrcamento As Boolean
    Private _imprimirComprovanteTransferencia As Boolean
    Private _limitePenduraGeral As Decimal
    Private _servicoEmissaoAcrescimo As Boolean
    Private _restringirMesaSemServico As Boolean
    Private _repetirCabecalho As Boolean
    Private _reciboResumoVenda As Boolean
    Private _naoPreencherValorBaixa As Boolean
    Private _agruparImpressaoPedido As Boolean
    Private _selecionarTodosItensLancamento As Boolean
    Private _focarTelaVendas As Boolean
    ''' <summary>
    ''' Doubles each backslash and then each single quote so the text can sit inside a quoted MySQL
    ''' literal. For example a'b\c becomes a''b\\c. It is applied to the description and the
    ''' operator name before they are concatenated.
    ''' </summary>
    Private Shared Function EscapaTextoMysql(ByVal texto As String) As String
        Return Replace(Replace(texto, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Saves one commission entry in three steps: insert a row holding only store and terminal,
    ''' read back the newest id for the store, then update that id with the remaining fields. The
    ''' property values must be set before the call. On success IdComissionamento holds the new
    ''' row's id.
    ''' </summary>
    Public Sub GravaComissao()
        Try
            Dim matriz As New DataTable
            ' Only idloja and numero_caixa are filled here. The other columns stay at their
            ' database defaults until the update below runs.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_comissao_setor (idloja,numero_caixa) values ('" & DadosEmpresa.IdLoja & "','" & DadosEmpresa.NumeroCaixa & "')")
            ' The row taken as the one just inserted is the one with the highest id for the store
            ' (order by id desc limit 0,1). The filter is on idloja only, not on numero_caixa.
            matriz = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id,idloja from gw_comissao_setor where idloja='" & DadosEmpresa.IdLoja & "' order by id desc limit 0,1")
            If matriz.Rows.Count > 0 Then
                ' Assigned from the DataRow value through implicit conversion to Integer. A DBNull
                ' id would make this throw, and the Catch below would rethrow it.
                Me.IdComissionamento = matriz.Rows(0)("id")
                ' Besides the entry fields, the update stamps the operator code, the escaped
                ' operator name and the current date and time from ObterDataHoraPadraoMysql. If
                ' this statement fails, the row from the insert stays with only store and terminal
                ' filled.
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_comissao_setor set descricao='" & EscapaTextoMysql(Me.DescricaoComissionamento) & "',valor='" & UtilitariosDll.FormataMoedaMysql(Me.ValorComissao, 2, True) & "',setor_belnonex='" & Me.SetorBelnonex & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaTextoMysql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "' where id='" & Me.IdComissionamento & "'")
            Else
                ' Reached only when the read-back returns no row for the store. The Catch below
                ' turns this into a new Exception with the same message.
                Throw New Exception("Não foi possível selecionar o registro!")
            End If
        Catch ex As Exception
            ' Rethrows a new plain Exception that carries only the message. The original exception
            ' type and its stack trace do not reach the caller. Every method in this class uses
            ' this same pattern.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Marks the entry as deleted by setting excluido=1 and stamping operator and time, rather than
    ''' deleting the row. An id that matches no row updates nothing and raises no error. After this
    ''' the entry disappears from CarregaGridListagem, which filters on excluido=0.
    ''' </summary>
    Public Sub ExcluiComissao(ByVal idComissao As Integer)
        Try
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_comissao_setor set excluido=1,codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaTextoMysql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "' where id='" & idComissao & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the settings in two statements. The first updates the mirevel row given by
    ''' idConfiguracao. The second updates the gw_config_cx row of the current store and terminal.
    ''' They are not wrapped in a transaction, so if the second fails, the first stays applied.
    ''' </summary>
    Public Sub GravaConfiguracao(ByVal idConfiguracao As Integer)
        Try
            ' The Boolean settings are written in two forms. Most go through IIf as a quoted '1'
            ' or '0'. For example, CobrarServico True gives cobrar_servico='1'. The six properties
            ' from ServicoEmissaoAcrescimo to AgruparImpressaoPedido are concatenated directly, so
            ' VB produces the bare text True or False, which MySQL reads as 1 or 0. Money values
            ' go through FormataMoedaMysql with 2 and True. The statement also stamps the operator
            ' and the current time.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set valor_aceitavel='" & UtilitariosDll.FormataMoedaMysql(Me.ValorAceitavelTroco, 2, True) & "',cobrar_servico='" & IIf(Me.CobrarServico = True, 1, 0) & "',valor_servico='" & UtilitariosDll.FormataMoedaMysql(Me.ValorServico, 2, True) & "',nao_exibir_servico='" & IIf(Me.NaoExibirMsgServicoObrigatorio, 1, 0) & "',servico_manual='" & IIf(Me.ImprimirLinhaServicoManual = True, 1, 0) & "',sempre_exibir_servico='" & IIf(Me.SempreExibirServicoRecebimento = True, 1, 0) & "',comissao_setor='" & IIf(Me.ComissionamentoPorSetor = True, 1, 0) & "',impressora_producao='" & IIf(Me.TrabalharComImpressoraProducao = True, 1, 0) & "',cupom_invertido='" & IIf(Me.ImprimirCupomPedidoInvertido = True, 1, 0) & "',imprimir_cancelamento='" & IIf(Me.ImprimirComprovanteCancelamento = True, 1, 0) & "',imprimir_cancelamentoproducao='" & IIf(Me.ImprimirCancelamentoProducao = True, 1, 0) & "',imprimir_recibo='" & IIf(Me.ImprimirReciboPagamento = True, 1, 0) & "',preco_zero='" & IIf(Me.NaoImprimirProdutosPrecoZero = True, 1, 0) & "',expedicao_naoobs='" & IIf(Me.NaoImprimirObsExpedicao = True, 1, 0) & "',nao_pedirsenha_desconto='" & IIf(Me.NaoPedirSenhaDesconto = True, 1, 0) & "',nao_imprimir_repique='" & IIf(Me.NaoImprimirRepique = True, 1, 0) & "',pendura_aceitasaldo='" & IIf(Me.AceitarPenduraSaldoNegativo = True, 1, 0) & "',aumentarfonteobs='" & IIf(Me.AumentarFonteObs = True, 1, 0) & "',nao_imprimir_leiturax='" & IIf(Me.NaoEmitirLeituraXAbertura = True, 1, 0) & "',dividir_cupom='" & IIf(Me.PermitirDivisaoCupomFiscal = True, 1, 0) & "',cupom_sem_impressao='" & IIf(Me.EmitirCupomFiscalSemDocumento = True, 1, 0) & "',nao_fechar_caixa_pendente='" & IIf(Me.NaoFecharCaixaMovimentoAberto = True, 1, 0) & "',orcamento_baixa_estoque='" & IIf(Me.RealizaBaixaModuloOrcamento = True, 1, 0) & "',imprimir_compravante_transferencia='" & IIf(Me.ImprimirComprovanteTransferencia = True, 1, 0) & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaTextoMysql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',limite_pendura='" & UtilitariosDll.FormataMoedaMysql(Me.LimitePenduraGeral, 2, True) & "',servico_cupom_acrescimo=" & Me.ServicoEmissaoAcrescimo & ",restringir_mesa_sem_servico=" & Me.RestringirMesaSemServico & ",repetir_cabecalho=" & Me.RepetirCabecalho & ",recibo_resumido=" & Me.ReciboResumoVenda & ",nao_preencher_valor_baixa=" & Me.NaoPreencherValorBaixa & ",agruparpedidocartao=" & Me.AgruparImpressaoPedido & ", focar_tela_venda='" & IIf(Me.FocarTelaVendas = True, 1, 0) & "'  where id='" & idConfiguracao & "'")
            ' The first three values come from configuracaoDll.Caixa, not from this object, so
            ' they must be set there before the call. Only SelecionarTodosItensLancamento comes
            ' from this class. The row is chosen by store and terminal. If none matches, nothing
            ' changes and no error is raised.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set balcao_obs_lancamento=" & configuracaoDll.Caixa.FocarBalcao & ",mesa_obs_lancamento=" & configuracaoDll.Caixa.FocarMesaCartao & ",delivery_obs_lancamento=" & configuracaoDll.Caixa.FocarDelivery & ",selecionar_todos_itens_no_lancamento=" & IIf(Me.SelecionarTodosItensLancamento = True, 1, 0) & " where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Function CarregaGridListagem() As DataTable
        Try
            ' setor_belnonex is turned into the text 'SIM' or 'NÃO' for display. Any value other
            ' than 1 shows as 'NÃO'. The id column is returned last so a selected row can be
            ' passed to ExcluiComissao.
            Return UtilitariosGlobal.RealizaConecaoMysqlDataTable("Select If(setor_belnonex = 1,'SIM','NÃO') As setor_belnonex,descricao,valor,id from gw_comissao_setor where idloja='" & DadosEmpresa.IdLoja & "' and excluido=0")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills the properties from the mirevel row with the given id. Returns False when no
    ''' such row exists, and the properties then keep their previous values. Properties not assigned
    ''' in this method also keep whatever value they already had.
    ''' </summary>
    Public Function CarregaConfiguracoes(ByVal idConfiguracao As Integer) As Boolean
        Try
            Dim matriz As New DataTable
            ' Reads every column of the row, then copies only the ones this class maps. Any other
            ' columns in the result are ignored.
            matriz = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from mirevel where id='" & idConfiguracao & "'")
            If matriz.Rows.Count > 0 Then
                ' These four are assigned without CBool and rely on VB's implicit conversion from
                ' the DataRow value. A NULL in any of these columns throws, and the Catch wraps
                ' the error in a new Exception with the same message.
                Me.LimitePenduraGeral = matriz.Rows(0)("limite_pendura")
                Me.CobrarServico = matriz.Rows(0)("cobrar_servico")
                Me.ValorServico = matriz.Rows(0)("valor_servico")
                Me.ValorAceitavelTroco = matriz.Rows(0)("valor_aceitavel")
                ' CBool turns a stored number into False for 0 and True for anything else. For
                ' example, a stored 2 loads as True, and the next GravaConfiguracao writes it back
                ' as '1'. A NULL column throws instead of loading as False.
                Me.NaoExibirMsgServicoObrigatorio = CBool(matriz.Rows(0)("nao_exibir_servico"))
                Me.ImprimirLinhaServicoManual = CBool(matriz.Rows(0)("servico_manual"))
                Me.SempreExibirServicoRecebimento = CBool(matriz.Rows(0)("sempre_exibir_servico"))
                Me.ComissionamentoPorSetor = CBool(matriz.Rows(0)("comissao_setor"))
                Me.TrabalharComImpressoraProducao = CBool(matriz.Rows(0)("impressora_producao"))
                Me.ImprimirCupomPedidoInvertido = CBool(matriz.Rows(0)("cupom_invertido"))
                Me.ImprimirComprovanteCancelamento = CBool(matriz.Rows(0)("imprimir_cancelamento"))
                Me.ImprimirCancelamentoProducao = CBool(matriz.Rows(0)("imprimir_cancelamentoproducao"))
                Me.ImprimirReciboPagamento = CBool(matriz.Rows(0)("imprimir_recibo"))
                Me.NaoImprimirProdutosPrecoZero = CBool(matriz.Rows(0)("preco_zero"))
                Me.NaoImprimirObsExpedicao = CBool(matriz.Rows(0)("expedicao_naoobs"))
                Me.NaoPedirSenhaDesconto = CBool(matriz.Rows(0)("nao_pedirsenha_desconto"))
                Me.NaoImprimirRepique = CBool(matriz.Rows(0)("nao_imprimir_repique"))
                Me.AceitarPenduraSaldoNegativo = CBool(matriz.Rows(0)("pendura_aceitasaldo"))
                Me.AumentarFonteObs = CBool(matriz.Rows(0)("aumentarfonteobs"))
                Me.NaoEmitirLeituraXAbertura = CBool(matriz.Rows(0)("nao_imprimir_leiturax"))
                Me.PermitirDivisaoCupomFiscal = CBool(matriz.Rows(0)("dividir_cupom"))
                Me.EmitirCupomFiscalSemDocumento = CBool(matriz.Rows(0)("cupom_sem_impressao"))
                Me.NaoFecharCaixaMovimentoAberto = CBool(matriz.Rows(0)("nao_fechar_caixa_pendente"))
                Me.RealizaBaixaModuloOrcamento = CBool(matriz.Rows(0)("orcamento_baixa_estoque"))
                Me.ImprimirComprovanteTransferencia = CBool(matriz.Rows(0)("imprimir_compravante_transferencia"))
                Me.FocarTelaVendas = CBool(matriz.Rows(0)("focar_tela_venda"))
                Return True
            End If
            ' Reached only when no mirevel row has this id. Nothing has been assigned in that
            ' case.
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
