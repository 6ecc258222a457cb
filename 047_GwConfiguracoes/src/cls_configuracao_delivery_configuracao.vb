' Holds one store's delivery settings and this till's delivery printer settings, loading them from
' MySQL and writing them back. CarregaConfiguracao fills the private fields from the store's
' mirevel row and from the gw_config_impressor row whose setor is CENTRAL DELIVERY. The properties
' expose those fields to callers, and GravaDeliveryConfiguracao writes them back to the same two
' tables. Communication types and printer paths are held in one form in memory and another in the
' database, and the load and save methods convert between the two forms. ValidaMapa separately
' reports whether the store has any non-deleted delivery area.
Imports MireVel
Imports MySql.Data.MySqlClient

Public Class cls_configuracao_delivery_configuracao


    ''' <summary>
    ''' Fee and timing values kept in the mirevel row. TempoEntrega is stored in tempo_entrega and
    ''' TempoLimiteAviso in tempo_limite_pedido.
    ''' </summary>
    Private _valorTaxa As Double
    Private _tempoEntrega As Integer
    Private _tempoLimiteAviso As Integer
    Private _opcaoTaxaEntrega As OpcaoTaxaEntrega

    ''' <summary>
    ''' After loading, these hold the labels "DLL (PADRÃO)" or "SPOOL (WINDOWS)".
    ''' GravaDeliveryConfiguracao rewrites them in place to "DLL" or "SPOOL" before storing, so
    ''' after a save they hold the short codes. Any other value is stored unchanged.
    ''' </summary>
    Private _tipoComunicacaoExpedicao As String
    Private _tipoComunicacaoCopia As String

    ''' <summary>
    ''' Main expedition printer, stored in the *_master columns of gw_config_impressor. The model
    ''' becomes -1 on load when modelo_master is empty.
    ''' </summary>
    Private _modeloImpressoraExpedicao As ModeloImpressora
    Private _viasImpressoraExpedicao As Integer
    ''' <summary>
    ''' Kept with backslashes in memory. It is saved with forward slashes, and the backslashes are
    ''' restored on load.
    ''' </summary>
    Private _enderecoIpImpressoraExpedicao As String
    Private _bipImpressoraExpedicao As String
    Private _espacamentoImpressoraExpedicao As Integer
    ''' <summary>
    ''' Copy printer settings, stored in the copia flag and the *_copia columns.
    ''' </summary>
    Private _ativarImpressoraCopiaExpedicao As Boolean
    Private _modeloImpressoraCopiaExpedicao As ModeloImpressora
    Private _viasImpressoraCopiaExpedicao As Integer
    Private _enderecoIpImpressoraCopiaExpedicao As String
    Private _bipImpressoraCopiaExpedicao As String
    Private _espacamentoImpressoraCopiaExpedicao As Integer
    ''' <summary>
    ''' Option flags saved to mirevel as 1 or 0. Most of them are exposed through Integer properties
    ''' below.
    ''' </summary>
    Private _cobrarPizzaPelaMaior As Boolean
    Private _naoExibirObsNoLancamento As Boolean
    Private _imprimirComprovanteMotoboy As Boolean
    Private _imprimirExpedicaoNaFinalizacao As Boolean
    Private _naoImprimirExpedicaoNaExpedicao As Boolean
    Private _imprimirExpedicaoNaBaixa As Boolean
    Private _trabalharComTabelaPreco As Boolean
    Private _manterTabelaSelecionada As Boolean
    Private _deliveryLayoutPedido As String
    Private _deliveryLayoutExpedicao As String


    ''' <summary>
    ''' Stored in taxa_cupom_acrescimo. Unlike the other flags, it is written as the Boolean's own
    ''' text rather than through IIf.
    ''' </summary>
    Private _taxaEmissaoCupomAcrescimo As Boolean
    Private _naoDespacharNoMktplace As Boolean

    ''' <summary>
    ''' Printer line width, stored in impressora_colunas of the printer row.
    ''' </summary>
    Private _colunas As Integer

    Public Property Colunas() As Integer
        Get
            Return _colunas
        End Get
        Set(ByVal value As Integer)
            _colunas = value
        End Set
    End Property

    Public Property NaoDespacharNoMktplace As Boolean
        Get
            Return _naoDespacharNoMktplace
        End Get
        Set(value As Boolean)
            _naoDespacharNoMktplace = value
        End Set
    End Property


    Public Property TaxaEmissaoCupomAcrescimo As Boolean
        Get
            Return _taxaEmissaoCupomAcrescimo
        End Get
        Set(value As Boolean)
            _taxaEmissaoCupomAcrescimo = value
        End Set
    End Property

    Public Property DeliveryLayoutExpedicao As String
        Get
            Return _deliveryLayoutExpedicao
        End Get
        Set(value As String)
            _deliveryLayoutExpedicao = value
        End Set
    End Property

    Public Property DeliveryLayoutPedido As String
        Get
            Return _deliveryLayoutPedido
        End Get
        Set(value As String)
            _deliveryLayoutPedido = value
        End Set
    End Property


    Public Property BipImpressoraExpedicao() As String
        Get
            Return _bipImpressoraExpedicao
        End Get
        Set(ByVal value As String)
            _bipImpressoraExpedicao = value
        End Set
    End Property

    Public Property BipImpressoraCopiaExpedicao() As String
        Get
            Return _bipImpressoraCopiaExpedicao
        End Get
        Set(ByVal value As String)
            _bipImpressoraCopiaExpedicao = value
        End Set
    End Property

    ''' <summary>
    ''' Declared As Integer over a Boolean field. By VB conversion the getter returns -1 for True
    ''' and 0 for False, and any nonzero value that is set becomes True. The same holds for every
    ''' Integer property from here down to CobrarPizzaPelaMaior.
    ''' </summary>
    Public Property ManterTabelaSelecionada As Integer
        Get
            Return _manterTabelaSelecionada
        End Get
        Set(value As Integer)
            _manterTabelaSelecionada = value
        End Set
    End Property

    Public Property TrabalharComTabelaPreco As Integer
        Get
            Return _trabalharComTabelaPreco
        End Get
        Set(value As Integer)
            _trabalharComTabelaPreco = value
        End Set
    End Property

    Public Property ImprimirExpedicaoNaBaixa As Integer
        Get
            Return _imprimirExpedicaoNaBaixa
        End Get
        Set(value As Integer)
            _imprimirExpedicaoNaBaixa = value
        End Set
    End Property

    Public Property NaoImprimirExpedicaoNaExpedicao As Integer
        Get
            Return _naoImprimirExpedicaoNaExpedicao
        End Get
        Set(value As Integer)
            _naoImprimirExpedicaoNaExpedicao = value
        End Set
    End Property

    Public Property ImprimirExpedicaoNaFinalizacao As Integer
        Get
            Return _imprimirExpedicaoNaFinalizacao
        End Get
        Set(value As Integer)
            _imprimirExpedicaoNaFinalizacao = value
        End Set
    End Property

    Public Property ImprimirComprovanteMotoboy As Integer
        Get
            Return _imprimirComprovanteMotoboy
        End Get
        Set(value As Integer)
            _imprimirComprovanteMotoboy = value
        End Set
    End Property

    Public Property NaoExibirObsNoLancamento As Integer
        Get
            Return _naoExibirObsNoLancamento
        End Get
        Set(value As Integer)
            _naoExibirObsNoLancamento = value
        End Set
    End Property

    Public Property CobrarPizzaPelaMaior As Integer
        Get
            Return _cobrarPizzaPelaMaior
        End Get
        Set(value As Integer)
            _cobrarPizzaPelaMaior = value
        End Set
    End Property

    Public Property EspacamentoImpressoraCopiaExpedicao() As Integer
        Get
            Return _espacamentoImpressoraCopiaExpedicao
        End Get
        Set(ByVal value As Integer)
            _espacamentoImpressoraCopiaExpedicao = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes _enderecoIpImpressoraCopiaExpedicao, which is held with backslashes in
    ''' memory.
    ''' </summary>
    Public Property EnderecoIpPortaComImpressoraCopiaExpedicao() As String
        Get
            Return _enderecoIpImpressoraCopiaExpedicao
        End Get
        Set(ByVal value As String)
            _enderecoIpImpressoraCopiaExpedicao = value
        End Set
    End Property

    Public Property ViasImpressoraCopiaExpedicao() As Integer
        Get
            Return _viasImpressoraCopiaExpedicao
        End Get
        Set(ByVal value As Integer)
            _viasImpressoraCopiaExpedicao = value
        End Set
    End Property

    Public Property ModeloImpressoraCopiaExpedicao() As ModeloImpressora
        Get
            Return _modeloImpressoraCopiaExpedicao
        End Get
        Set(ByVal value As ModeloImpressora)
            _modeloImpressoraCopiaExpedicao = value
        End Set
    End Property

    ''' <summary>
    ''' Also an Integer over a Boolean field, so it reads as -1 when enabled and 0 when not.
    ''' </summary>
    Public Property AtivarImpressoraCopiaExpedicao() As Integer
        Get
            Return _ativarImpressoraCopiaExpedicao
        End Get
        Set(ByVal value As Integer)
            _ativarImpressoraCopiaExpedicao = value
        End Set
    End Property

    Public Property EspacamentoImpressoraExpedicao() As Integer
        Get
            Return _espacamentoImpressoraExpedicao
        End Get
        Set(ByVal value As Integer)
            _espacamentoImpressoraExpedicao = value
        End Set
    End Property

    Public Property EnderecoIpImpressoraExpedicao() As String
        Get
            Return _enderecoIpImpressoraExpedicao
        End Get
        Set(ByVal value As String)
            _enderecoIpImpressoraExpedicao = value
        End Set
    End Property


    Public Property ViasImpressoraExpedicao() As Integer
        Get
            Return _viasImpressoraExpedicao
        End Get
        Set(ByVal value As Integer)
            _viasImpressoraExpedicao = value
        End Set
    End Property

    Public Property TipoComunicacaoExpedicao() As String
        Get
            Return _tipoComunicacaoExpedicao
        End Get
        Set(ByVal value As String)
            _tipoComunicacaoExpedicao = value
        End Set
    End Property
    Public Property TipoComunicacaoCopia() As String
        Get
            Return _tipoComunicacaoCopia
        End Get
        Set(ByVal value As String)
            _tipoComunicacaoCopia = value
        End Set
    End Property

    Public Property ModeloImpressoraExpedicao() As ModeloImpressora
        Get
            Return _modeloImpressoraExpedicao
        End Get
        Set(ByVal value As ModeloImpressora)
            _modeloImpressoraExpedicao = value
        End Set
    End Property

    Public Property TempoLimiteAviso() As Integer
        Get
            Return _tempoLimiteAviso
        End Get
        Set(ByVal value As Integer)
            _tempoLimiteAviso = value
        End Set
    End Property

    Public Property TempoEntrega() As Integer
        Get
            Return _tempoEntrega
        End Get
        Set(ByVal value As Integer)
            _tempoEntrega = value
        End Set
    End Property

    Public Property ValorTaxa() As Double
        Get
            Return _valorTaxa
        End Get
        Set(ByVal value As Double)
            _valorTaxa = value
        End Set
    End Property

    Public Property OpcaoTaxaEntrega() As OpcaoTaxaEntrega
        Get
            Return _opcaoTaxaEntrega
        End Get
        Set(ByVal value As OpcaoTaxaEntrega)
            _opcaoTaxaEntrega = value
        End Set
    End Property

    ''' <summary>
    ''' Turns Nothing or DBNull into an empty string so the save queries always receive text.
    ''' Otherwise MySqlHelper.EscapeString escapes quote and backslash characters so the value fits
    ''' inside the single-quoted SQL literals. Only text fields pass through here; numbers and flags
    ''' are concatenated directly.
    ''' </summary>
    Private Shared Function EscaparTextoSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return MySqlHelper.EscapeString(valor.ToString())
    End Function


    ''' <summary>
    ''' Writes the delivery settings to the mirevel row matching this store and
    ''' idConfiguracao. It then writes the printer settings to this till's CENTRAL DELIVERY row in
    ''' gw_config_impressor. It also records the current user and the time of the change in both
    ''' rows.
    ''' </summary>
    Public Sub GravaDeliveryConfiguracao(idConfiguracao As Integer)
        ' The catch rethrows a new Exception that carries only the message, so callers get a plain
        ' Exception without the original type or stack trace.
        Try

            Dim tbl As New DataTable

            ' Only the row matching both this store and idConfiguracao is changed; if none
            ' matches, MySQL updates no rows. Flags become 1 or 0 via IIf, and minuto_texto is
            ' always written as "Minutos". taxa_cupom_acrescimo is appended unquoted as True or
            ' False, which MySQL reads as 1 or 0. The operator code, the operator name and the
            ' current time are recorded as well.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set tipo_taxa='" & UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(True, _opcaoTaxaEntrega, "") & "',valor_taxa='" & UtilitariosDll.FormataMoedaMysql(_valorTaxa, 2, True) & _
                         "',tempo_entrega='" & _tempoEntrega & "',minuto_texto='" & "Minutos" & "',tempo_limite_pedido='" & _tempoLimiteAviso & "',pizza_maiorpreco='" & IIf(_cobrarPizzaPelaMaior = True, 1, 0) & "',delivery_nao_obs='" & IIf(_naoExibirObsNoLancamento = True, 1, 0) & "',imprimir_motoboy='" & IIf(_imprimirComprovanteMotoboy, 1, 0) & _
                         "',imprimir_expedicao='" & IIf(_imprimirExpedicaoNaFinalizacao, 1, 0) & "',nao_expedicao_cupom='" & IIf(_naoImprimirExpedicaoNaExpedicao, 1, 0) & "',expedicao_baixa='" & IIf(_imprimirExpedicaoNaBaixa, 1, 0) & "',delivery_tabela_preco='" & IIf(_trabalharComTabelaPreco, 1, 0) & "',delivery_tabela_manter='" & IIf(_manterTabelaSelecionada, 1, 0) & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscaparTextoSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',delivery_layout_pedido='" & EscaparTextoSql(_deliveryLayoutPedido) & "',delivery_layout_expedicao='" & EscaparTextoSql(_deliveryLayoutExpedicao) & "',taxa_cupom_acrescimo=" & _taxaEmissaoCupomAcrescimo & ",delivery_nao_despachar_mktplace=" & IIf(_naoDespacharNoMktplace, 1, 0) & " where idloja='" & DadosEmpresa.IdLoja & "' and id='" & idConfiguracao & "'")

            ' Finds this till's printer row, keyed by store, till number and the sector CENTRAL
            ' DELIVERY.
            tbl = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and setor='CENTRAL DELIVERY'")

            ' When the row is missing, it is created with only its key columns so the update below
            ' has a row to write. The other columns keep the table defaults until then.
            If tbl.Rows.Count = 0 Then
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_config_impressor (idloja,numero_caixa,setor) values ('" & DadosEmpresa.IdLoja & "', '" & DadosEmpresa.NumeroCaixa & "', '" & "CENTRAL DELIVERY" & "')")

            End If

            ' Re-reads the row after a possible insert. By this point the mirevel update has
            ' already run, so a failure here leaves the delivery settings saved but not the
            ' printer settings.
            tbl = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and setor='CENTRAL DELIVERY'")

            If tbl.Rows.Count > 0 Then

                ' Maps the labels to the codes stored in comunicacao_*, and CarregaConfiguracao
                ' maps them back. Because the fields change in place, running this again on
                ' already-mapped values changes nothing.
                If _tipoComunicacaoCopia = "DLL (PADRÃO)" Then _tipoComunicacaoCopia = "DLL"
                If _tipoComunicacaoExpedicao = "DLL (PADRÃO)" Then _tipoComunicacaoExpedicao = "DLL"

                If _tipoComunicacaoCopia = "SPOOL (WINDOWS)" Then _tipoComunicacaoCopia = "SPOOL"
                If _tipoComunicacaoExpedicao = "SPOOL (WINDOWS)" Then _tipoComunicacaoExpedicao = "SPOOL"

                ' Backslashes become forward slashes for storage. For example, "\\pc\imp" is
                ' stored as "//pc/imp", and CarregaConfiguracao turns it back into "\\pc\imp".
                _enderecoIpImpressoraExpedicao = Replace(_enderecoIpImpressoraExpedicao, "\", "/")
                _enderecoIpImpressoraCopiaExpedicao = Replace(_enderecoIpImpressoraCopiaExpedicao, "\", "/")

                ' Each model enum is turned into its stored name by ObterNomeModeloImpressora with
                ' True, the inverse of the False call used on load. The copy flag is written as 1
                ' or 0. The WHERE clause uses the same three keys as the lookup, so only this
                ' till's CENTRAL DELIVERY row changes.
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_impressor set modelo_master='" & configuracaoDll.ObterNomeModeloImpressora(True, _modeloImpressoraExpedicao, "") & "',comunicacao_master='" & EscaparTextoSql(_tipoComunicacaoExpedicao) & "',comunicacao_copia='" & EscaparTextoSql(_tipoComunicacaoCopia) & "',vias_master='" & _
                                                                   _viasImpressoraExpedicao & "',ip_master='" & EscaparTextoSql(_enderecoIpImpressoraExpedicao) & "',bip_master='" & EscaparTextoSql(_bipImpressoraExpedicao) & "',espaco_master='" & _espacamentoImpressoraExpedicao & "',copia='" & IIf(_ativarImpressoraCopiaExpedicao, 1, 0) & "',modelo_copia='" & configuracaoDll.ObterNomeModeloImpressora(True, _modeloImpressoraCopiaExpedicao, "") & "',vias_copia='" & _viasImpressoraCopiaExpedicao & "',ip_copia='" & EscaparTextoSql(_enderecoIpImpressoraCopiaExpedicao) & "',bip_copia='" & EscaparTextoSql(_bipImpressoraCopiaExpedicao) & "',espaco_copia='" & _espacamentoImpressoraCopiaExpedicao & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscaparTextoSql(Usuario.NomeCompleto) & "',impressora_colunas='" & _colunas & "' where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and setor='CENTRAL DELIVERY'")

            Else

                ' Reached only if the row is still absent after the insert.
                Throw New Exception("Não foi possível selecionar a impressora de expedição!")

            End If

        Catch ex As Exception
            ' Only the message survives, so a database error and the message above look the same
            ' to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the store has a mirevel row and False when it has none. Without a mirevel
    ''' row, no field is touched. The query filters on idloja only and reads the first row returned,
    ''' unlike the save, which also filters on id. Errors are rethrown as plain Exceptions.
    ''' </summary>
    Public Function CarregaConfiguracao() As Boolean
        Try

            Dim tbl As New DataTable


            tbl = UtilitariosGlobal.RealizaConecaoMysqlDataTable("Select idloja, tipo_taxa, valor_taxa, tempo_entrega, minuto_texto, tempo_limite_pedido, pizza_maiorpreco," & _
                      "delivery_nao_obs, imprimir_motoboy, imprimir_expedicao, nao_expedicao_cupom, expedicao_baixa, delivery_tabela_preco, delivery_tabela_manter,delivery_layout_pedido,delivery_layout_expedicao,taxa_cupom_acrescimo,delivery_nao_despachar_mktplace " & _
                      "From mirevel where idloja='" & DadosEmpresa.IdLoja & "'")

            If tbl.Rows.Count > 0 Then

                ' An empty tipo_taxa leaves _opcaoTaxaEntrega at its current value. Otherwise the
                ' stored text is parsed back into the enum by calling the converter with False.
                If tbl.Rows(0).Item("tipo_taxa") <> "" Then
                    _opcaoTaxaEntrega = UtilitariosGlobal.ObterOpcaoTaxaEntregaTexto(False, OpcaoTaxaEntrega.Valor_Fixo, tbl.Rows(0).Item("tipo_taxa"))
                End If

                ' These assignments rely on implicit conversion from the column values; flag
                ' columns holding 1 or 0 become True or False.
                _deliveryLayoutPedido = tbl.Rows(0).Item("delivery_layout_pedido")
                _deliveryLayoutExpedicao = tbl.Rows(0).Item("delivery_layout_expedicao")

                _valorTaxa = tbl.Rows(0).Item("valor_taxa")
                _tempoEntrega = tbl.Rows(0).Item("tempo_entrega")
                _tempoLimiteAviso = tbl.Rows(0).Item("tempo_limite_pedido")
                _cobrarPizzaPelaMaior = tbl.Rows(0).Item("pizza_maiorpreco")
                _naoExibirObsNoLancamento = tbl.Rows(0).Item("delivery_nao_obs")
                _imprimirComprovanteMotoboy = tbl.Rows(0).Item("imprimir_motoboy")
                _imprimirExpedicaoNaFinalizacao = tbl.Rows(0).Item("imprimir_expedicao")
                _naoImprimirExpedicaoNaExpedicao = tbl.Rows(0).Item("nao_expedicao_cupom")
                _imprimirExpedicaoNaBaixa = tbl.Rows(0).Item("expedicao_baixa")
                _trabalharComTabelaPreco = tbl.Rows(0).Item("delivery_tabela_preco")
                _manterTabelaSelecionada = tbl.Rows(0).Item("delivery_tabela_manter")
                _taxaEmissaoCupomAcrescimo = tbl.Rows(0).Item("taxa_cupom_acrescimo")
                _naoDespacharNoMktplace = tbl.Rows(0).Item("delivery_nao_despachar_mktplace")

                'Impressora

                tbl = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and setor='CENTRAL DELIVERY'")

                ' When the till has no printer row, every printer field keeps its previous value
                ' and the method still returns True.
                If tbl.Rows.Count > 0 Then

                    ' Read before the other printer values, from impressora_colunas.
                    _colunas = tbl.Rows(0).Item("impressora_colunas")

                    ' Only "DLL" and "SPOOL" are translated into labels. Any other stored value
                    ' leaves _tipoComunicacaoExpedicao as it was before the call.
                    If tbl.Rows(0).Item("comunicacao_master") = "DLL" Then _tipoComunicacaoExpedicao = "DLL (PADRÃO)"
                    If tbl.Rows(0).Item("comunicacao_master") = "SPOOL" Then _tipoComunicacaoExpedicao = "SPOOL (WINDOWS)"

                    ' An empty modelo_master sets the model to -1 directly instead of calling the
                    ' conversion.
                    If tbl.Rows(0).Item("modelo_master") <> "" Then
                        _modeloImpressoraExpedicao = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, tbl.Rows(0).Item("modelo_master"))
                    Else
                        _modeloImpressoraExpedicao = -1
                    End If

                    _viasImpressoraExpedicao = tbl.Rows(0).Item("vias_master")
                    ' Reverses the save's slash conversion: "//pc/imp" is loaded as "\\pc\imp".
                    _enderecoIpImpressoraExpedicao = Replace(tbl.Rows(0).Item("ip_master"), "/", "\")
                    _bipImpressoraExpedicao = tbl.Rows(0).Item("bip_master")
                    _espacamentoImpressoraExpedicao = tbl.Rows(0).Item("espaco_master")
                    _ativarImpressoraCopiaExpedicao = tbl.Rows(0).Item("copia")

                    ' Same translation as for the master printer. Other values leave
                    ' _tipoComunicacaoCopia unchanged.
                    If tbl.Rows(0).Item("comunicacao_copia") = "DLL" Then _tipoComunicacaoCopia = "DLL (PADRÃO)"
                    If tbl.Rows(0).Item("comunicacao_copia") = "SPOOL" Then _tipoComunicacaoCopia = "SPOOL (WINDOWS)"

                    ' The copy model follows the same rule, with an empty modelo_copia giving -1.
                    If tbl.Rows(0).Item("modelo_copia") <> "" Then
                        _modeloImpressoraCopiaExpedicao = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, tbl.Rows(0).Item("modelo_copia"))
                    Else
                        _modeloImpressoraCopiaExpedicao = -1
                    End If

                    _viasImpressoraCopiaExpedicao = tbl.Rows(0).Item("vias_copia")
                    _enderecoIpImpressoraCopiaExpedicao = Replace(tbl.Rows(0).Item("ip_copia"), "/", "\")
                    _bipImpressoraCopiaExpedicao = tbl.Rows(0).Item("bip_copia")
                    _espacamentoImpressoraCopiaExpedicao = tbl.Rows(0).Item("espaco_copia")

                End If


                ' Reached whether or not a printer row was found.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Returns True when at least one delivery area with excluido=0 exists for this store.
    ''' </summary>
    Public Function ValidaMapa() As Boolean
        Try

            ' This query goes through UtilitariosDll's helper, with extra arguments, rather than
            ' UtilitariosGlobal's.
            Dim tbl As DataTable = UtilitariosDll.RealizaConecaoMysqlDataTable("Select * From gw_config_delivery_area Where excluido=0 And idloja='" & DadosEmpresa.IdLoja & "'", Nothing, "", "evrafen")

            If tbl.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            ' The error is logged and False is returned, so a failed query looks the same to
            ' callers as a store with no areas.
            ErroGeral.GravaErro(ex)
            Return False
        End Try
    End Function

End Class
