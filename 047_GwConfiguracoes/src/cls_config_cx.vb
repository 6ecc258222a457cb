' Two settings classes load configuration rows from MySQL into private fields and write them back
' with UPDATE statements, both through UtilitariosGlobal.RealizaConecaoMysqlDataTable.
' cls_controle_vendas_mesa_cartao reads a mirevel row and then a gw_config_cx row, while
' cls_controle_vendas_visualizacao_modulos reads and writes only gw_config_cx. The expected order
' is CarregaConfiguracao, then property changes, then GravaConfiguracao. GravaConfiguracao writes
' every field of its class at once, not just the changed ones. Each save builds its SQL by
' concatenation, passes text through EscaparSql and stamps the row with the current Usuario code,
' name and timestamp. Failures inside these methods are rethrown as a new Exception that keeps
' only the message.
Imports GwEnum.Enuns
Imports MySql.Data.MySqlClient

''' <summary>
''' Bilheteria
''' GarçomCX
''' </summary>
Public Class cls_controle_vendas_mesa_cartao
#Region "Regra Geral"
    ''' <summary>
    ''' Settings that span two rows: the mirevel row with idConfiguracao and the
    ''' gw_config_cx row with idConfigCx. Both ids are passed to load and save, and each field
    ''' belongs to exactly one of those tables.
    ''' </summary>
    Private _limiteConsumo As Double
    ''' <summary>
    ''' Stored in mirevel.pedir_senha_atendente. GravaConfiguracao reads it through the
    ''' PedirSenhaAtendente property rather than the field, which gives the same value because the
    ''' getter has no logic.
    ''' </summary>
    Private _pedirSenhaAtendente As Boolean
    ''' <summary>
    ''' Stored in mirevel.cartao_entregar_mesa and loaded first among the mirevel columns.
    ''' </summary>
    Private _entregarMesa As Boolean

    ''' <summary>
    ''' Se não atingir o limite de consumento, entregar mesa
    ''' </summary>
    Public Property EntregarMesa As Boolean
        Get
            Return _entregarMesa
        End Get
        Set(value As Boolean)
            _entregarMesa = value
        End Set
    End Property
    ''' <summary>
    ''' Usuário precisa ser atendente, para efetuar o cadastro
    ''' </summary>
    Public Property PedirSenhaAtendente As Boolean
        Get
            Return _pedirSenhaAtendente
        End Get
        Set(value As Boolean)
            _pedirSenhaAtendente = value
        End Set
    End Property
#End Region

#Region "CartaoCX"
    ''' <summary>
    ''' Every field in this region is saved to mirevel except four: _ocultarValoresMapa,
    ''' _habilitarEstacaoConsultaPOS, _abrirSomenteCadastroPortaria and _ativarBiometria. Those four
    ''' go to gw_config_cx. Moving a field between tables means changing both the load and the save
    ''' queries.
    ''' </summary>
    Private _pedirAtendenteModuloCartao As Boolean
    Private _agruparPedidoPelaMesa As Boolean
    Private _pedirBelnonexFechamentoConta As Boolean
    ''' <summary>
    ''' Maps to gw_config_cx.nao_visualizar_total_mapa, so its value does not change when only the
    ''' mirevel row is found.
    ''' </summary>
    Private _ocultarValoresMapa As Boolean
    ''' <summary>
    ''' Maps to gw_config_cx.controle_poswifi.
    ''' </summary>
    Private _habilitarEstacaoConsultaPOS As Boolean
    Private _imprimirFreePass As Boolean
    ''' <summary>
    ''' Saved to mirevel.freepass_chave through EscaparSql, so a Nothing value is written as empty
    ''' text and reads back as an empty string, not Nothing.
    ''' </summary>
    Private _palavraChave As String
    ''' <summary>
    ''' Saved to mirevel.titulo_show_fast, escaped the same way as the other text fields.
    ''' </summary>
    Private _tituloGwFast As String
    Private _habilitarCadastroPortaria As Boolean
    Private _semGeracaoCartao As Boolean
    ''' <summary>
    ''' Maps to gw_config_cx.portaria_tela_inicial.
    ''' </summary>
    Private _abrirSomenteCadastroPortaria As Boolean
    Private _gerarJaValidados As Boolean

    ''' <summary>
    ''' Saved to mirevel.portaria_documento as escaped text.
    ''' </summary>
    Private _documento As String
    ''' <summary>
    ''' Maps to gw_config_cx.biometria_ativa.
    ''' </summary>
    Private _ativarBiometria As Boolean
    Private _recalcularServicoDesconto As Boolean
    Private _pedirPosicaoMesa As Boolean
    Private _portariaPreCadastro As Boolean
    Private _portariaVincularMesa As Boolean
    Private _portariaVincularDependente As Boolean

    Public Property PortariaVincularDependente As Boolean
        Get
            Return _portariaVincularDependente
        End Get
        Set(value As Boolean)
            _portariaVincularDependente = value
        End Set
    End Property

    Public Property PortariaVincularMesa As Boolean
        Get
            Return _portariaVincularMesa
        End Get
        Set(value As Boolean)
            _portariaVincularMesa = value
        End Set
    End Property

    Public Property PortariaPreCadastro As Boolean
        Get
            Return _portariaPreCadastro
        End Get
        Set(value As Boolean)
            _portariaPreCadastro = value
        End Set
    End Property

    Public Property PedirPosicaoMesa As Boolean
        Get
            Return _pedirPosicaoMesa
        End Get
        Set(value As Boolean)
            _pedirPosicaoMesa = value
        End Set
    End Property

    Public Property RecalcularServicoDesconto As Boolean
        Get
            Return _recalcularServicoDesconto
        End Get
        Set(value As Boolean)
            _recalcularServicoDesconto = value
        End Set
    End Property

    Public Property AtivarBiometria As Boolean
        Get
            Return _ativarBiometria
        End Get
        Set(value As Boolean)
            _ativarBiometria = value
        End Set
    End Property

    Public Property Documento As String
        Get
            Return _documento
        End Get
        Set(value As String)
            _documento = value
        End Set
    End Property

    Public Property GerarJaValidados As Boolean
        Get
            Return _gerarJaValidados
        End Get
        Set(value As Boolean)
            _gerarJaValidados = value
        End Set
    End Property

    Public Property AbrirSomenteCadastroPortaria As Boolean
        Get
            Return _abrirSomenteCadastroPortaria
        End Get
        Set(value As Boolean)
            _abrirSomenteCadastroPortaria = value
        End Set
    End Property

    Public Property SemGeracaoCartao As Boolean
        Get
            Return _semGeracaoCartao
        End Get
        Set(value As Boolean)
            _semGeracaoCartao = value
        End Set
    End Property

    Public Property HabilitarCadastroPortaria As Boolean
        Get
            Return _habilitarCadastroPortaria
        End Get
        Set(value As Boolean)
            _habilitarCadastroPortaria = value
        End Set
    End Property

    Public Property TituloGwFast As String
        Get
            Return _tituloGwFast
        End Get
        Set(value As String)
            _tituloGwFast = value
        End Set
    End Property

    Public Property PalavraChave As String
        Get
            Return _palavraChave
        End Get
        Set(value As String)
            _palavraChave = value
        End Set
    End Property

    Public Property ImprimirFreePass As Boolean
        Get
            Return _imprimirFreePass
        End Get
        Set(value As Boolean)
            _imprimirFreePass = value
        End Set
    End Property

    Public Property HabilitarEstacaoConsultaPOS As Boolean
        Get
            Return _habilitarEstacaoConsultaPOS
        End Get
        Set(value As Boolean)
            _habilitarEstacaoConsultaPOS = value
        End Set
    End Property

    Public Property OcultarValoresMapa As Boolean
        Get
            Return _ocultarValoresMapa
        End Get
        Set(value As Boolean)
            _ocultarValoresMapa = value
        End Set
    End Property

    Public Property PedirBelnonexFechamentoConta As Boolean
        Get
            Return _pedirBelnonexFechamentoConta
        End Get
        Set(value As Boolean)
            _pedirBelnonexFechamentoConta = value
        End Set
    End Property

    Public Property AgruparPedidoPelaMesa As Boolean
        Get
            Return _agruparPedidoPelaMesa
        End Get
        Set(value As Boolean)
            _agruparPedidoPelaMesa = value
        End Set
    End Property

    Public Property PedirAtendenteModuloCartao As Boolean
        Get
            Return _pedirAtendenteModuloCartao
        End Get
        Set(value As Boolean)
            _pedirAtendenteModuloCartao = value
        End Set
    End Property


    ''' <summary>
    ''' Saved to cartao_valor_minimo with two decimals and a point (UtilitariosDll.FormataMoedaMysql), whatever the culture.
    ''' </summary>
    Public Property LimiteConsumo As Double
        Get
            Return _limiteConsumo
        End Get
        Set(value As Double)
            _limiteConsumo = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Keeps text values inside the single-quoted SQL literals built by both save methods. Nothing
    ''' becomes empty text, and any other string goes through MySqlHelper.EscapeString, so a name
    ''' like O'Neil is written with its quote escaped instead of ending the literal.
    ''' </summary>
    Private Shared Function EscaparSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Writes the fields as they are now. If it is called without a prior CarregaConfiguracao or
    ''' without every property being set, unset booleans are saved as 0, the limit as zero and unset
    ''' text as empty.
    ''' </summary>
    Public Sub GravaConfiguracao(idConfiguracao As Integer, idConfigCx As Integer)
        Try

            ' The two updates are separate calls with no shared transaction, so if the
            ' gw_config_cx update fails, the mirevel row already holds the new values.
            ' Each boolean is written as the quoted text '1' or '0'. Both tables get the current
            ' user's code, name and timestamp on every save.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set cartao_valor_minimo='" & UtilitariosDll.FormataMoedaMysql(_limiteConsumo, 2, True) & "',atendente_cartao='" & IIf(_pedirAtendenteModuloCartao = True, 1, 0) & "',agruparpedidocartao='" & IIf(_agruparPedidoPelaMesa = True, 1, 0) & "',pedir_garcomfechamento='" & IIf(_pedirBelnonexFechamentoConta = True, 1, 0) & "',imprimir_freepass='" & IIf(_imprimirFreePass = True, 1, 0) & "',freepass_chave='" & EscaparSql(_palavraChave) & "',titulo_show_fast='" & EscaparSql(_tituloGwFast) & "',cadastro_portaria='" & IIf(_habilitarCadastroPortaria = True, 1, 0) & "',portaria_sem_geracao='" & IIf(_semGeracaoCartao = True, 1, 0) & "',portaria_javalidado='" & IIf(_gerarJaValidados = True, 1, 0) & "',portaria_documento='" & EscaparSql(_documento) & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscaparSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',recalcular_servico_desconto='" & IIf(_recalcularServicoDesconto = True, 1, 0) & "',mesa_pedir_posicao='" & IIf(_pedirPosicaoMesa = True, 1, 0) & "',pedir_senha_atendente='" & IIf(PedirSenhaAtendente = True, 1, 0) & "'" & ",cartao_entregar_mesa='" & IIf(_entregarMesa = True, 1, 0) & "',portaria_pre_cadastro='" & IIf(_portariaPreCadastro = True, 1, 0) & "',portaria_vincular_mesa='" & IIf(_portariaVincularMesa = True, 1, 0) & "',portaria_vincular_dependente='" & IIf(_portariaVincularDependente = True, 1, 0) & "' where id='" & idConfiguracao & "'")
            ' Saves only the four gw_config_cx settings plus the operator and timestamp columns,
            ' using the same '1'/'0' encoding as the mirevel update.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set nao_visualizar_total_mapa='" & IIf(_ocultarValoresMapa = True, 1, 0) & "',controle_poswifi='" & IIf(_habilitarEstacaoConsultaPOS = True, 1, 0) & "',portaria_tela_inicial='" & IIf(_abrirSomenteCadastroPortaria = True, 1, 0) & "',biometria_ativa='" & IIf(_ativarBiometria = True, 1, 0) & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscaparSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "' where id='" & idConfigCx & "'")

        Catch ex As Exception
            ' Callers receive a plain Exception holding only the original message. The original
            ' exception type and inner exception are not kept, so callers cannot catch MySQL
            ' errors by type.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and leaves every field unchanged when no mirevel row has this id.
    ''' Returns True otherwise, even when the gw_config_cx row is missing.
    ''' </summary>
    Public Function CarregaConfiguracao(idConfiguracao As Integer, idConfigCx As Integer) As Boolean
        Try

            Dim dt As New DataTable
            ' The id is concatenated into the query as a quoted value, and only the first returned
            ' row is read.
            dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from mirevel where id='" & idConfiguracao & "'")
            If dt.Rows.Count > 0 Then
                ' Each column value is converted implicitly to the field type, so a stored 1
                ' becomes True and 0 becomes False. cartao_valor_minimo becomes a Double.
                _entregarMesa = dt.Rows(0).Item("cartao_entregar_mesa")
                _limiteConsumo = dt.Rows(0).Item("cartao_valor_minimo")
                _pedirAtendenteModuloCartao = dt.Rows(0).Item("atendente_cartao")
                _agruparPedidoPelaMesa = dt.Rows(0).Item("agruparpedidocartao")
                _pedirBelnonexFechamentoConta = dt.Rows(0).Item("pedir_garcomfechamento")
                _imprimirFreePass = dt.Rows(0).Item("imprimir_freepass")
                ' Text columns are assigned straight to the string fields. An empty string saved
                ' earlier from Nothing comes back as empty text.
                _palavraChave = dt.Rows(0).Item("freepass_chave")
                _tituloGwFast = dt.Rows(0).Item("titulo_show_fast")
                _habilitarCadastroPortaria = dt.Rows(0).Item("cadastro_portaria")
                _semGeracaoCartao = dt.Rows(0).Item("portaria_sem_geracao")
                _gerarJaValidados = dt.Rows(0).Item("portaria_javalidado")
                _documento = dt.Rows(0).Item("portaria_documento")
                _pedirPosicaoMesa = dt.Rows(0).Item("mesa_pedir_posicao")
                _recalcularServicoDesconto = dt.Rows(0)("recalcular_servico_desconto")
                _pedirSenhaAtendente = dt.Rows(0)("pedir_senha_atendente")
                _portariaPreCadastro = dt.Rows(0)("portaria_pre_cadastro")
                _portariaVincularMesa = dt.Rows(0)("portaria_vincular_mesa")
                _portariaVincularDependente = dt.Rows(0)("portaria_vincular_dependente")

                ' This is read only after the mirevel row is found. If no gw_config_cx row
                ' matches, the four fields below keep whatever values they held before the call.
                dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_cx where id='" & idConfigCx & "'")
                ' A missing gw_config_cx row is not reported. The caller still gets True, as the
                ' summary states.
                If dt.Rows.Count > 0 Then
                    _ocultarValoresMapa = dt.Rows(0).Item("nao_visualizar_total_mapa")
                    _habilitarEstacaoConsultaPOS = dt.Rows(0).Item("controle_poswifi")
                    _abrirSomenteCadastroPortaria = dt.Rows(0).Item("portaria_tela_inicial")
                    _ativarBiometria = dt.Rows(0).Item("biometria_ativa")
                End If

                Return True
            Else

                Return False

            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
''' <summary>
''' Bilheteria
''' GarçomCX
''' </summary>
Public Class cls_controle_vendas_visualizacao_modulos

#Region "Visualizar Modulos"
    ''' <summary>
    ''' Each flag in this region maps to one gw_config_cx column, written as '1' or '0' and read
    ''' back by implicit conversion to Boolean.
    ''' </summary>
    Private _mesaTeclado As Boolean
    ''' <summary>
    ''' Paired with the column balcao_teclador, as are _mesaTeclado with mesa_teclador and
    ''' _cartaoTeclado with cartao_teclador. _deliveryTeclado instead uses delivery_teclado.
    ''' </summary>
    Private _balcaoTelado As Boolean
    Private _cartaoTeclado As Boolean
    Private _deliveryTeclado As Boolean

    Private _mesaTouch As Boolean
    Private _balcaoTouch As Boolean
    Private _cartaoTouch As Boolean

    ''' <summary>
    ''' Stored in bilheteiro_ingresso, next to _bilheteiroServico in bilheteiro_servico.
    ''' </summary>
    Private _bilheteiroIngresso As Boolean
    Private _bilheteiroServico As Boolean

    ''' <summary>
    ''' Stored in terminal_lancamento. GravaConfiguracao writes it after the operator columns, and
    ''' CarregaConfiguracao reads it right after the panel settings.
    ''' </summary>
    Private _terminalLancamento As Boolean

    Public Property TerminalLancamento As Boolean
        Get
            Return _terminalLancamento
        End Get
        Set(value As Boolean)
            _terminalLancamento = value
        End Set
    End Property

    Public Property BilheteiroServico As Boolean
        Get
            Return _bilheteiroServico
        End Get
        Set(value As Boolean)
            _bilheteiroServico = value
        End Set
    End Property

    Public Property BilheteiroIngresso As Boolean
        Get
            Return _bilheteiroIngresso
        End Get
        Set(value As Boolean)
            _bilheteiroIngresso = value
        End Set
    End Property

    Public Property CartaoTouch As Boolean
        Get
            Return _cartaoTouch
        End Get
        Set(value As Boolean)
            _cartaoTouch = value
        End Set
    End Property

    Public Property BalcaoTouch As Boolean
        Get
            Return _balcaoTouch
        End Get
        Set(value As Boolean)
            _balcaoTouch = value
        End Set
    End Property

    Public Property MesaTouch As Boolean
        Get
            Return _mesaTouch
        End Get
        Set(value As Boolean)
            _mesaTouch = value
        End Set
    End Property

    Public Property DeliveryTeclado As Boolean
        Get
            Return _deliveryTeclado
        End Get
        Set(value As Boolean)
            _deliveryTeclado = value
        End Set
    End Property

    Public Property CartaoTeclado As Boolean
        Get
            Return _cartaoTeclado
        End Get
        Set(value As Boolean)
            _cartaoTeclado = value
        End Set
    End Property

    Public Property BalcaoTelado As Boolean
        Get
            Return _balcaoTelado
        End Get
        Set(value As Boolean)
            _balcaoTelado = value
        End Set
    End Property

    Public Property MesaTeclado As Boolean
        Get
            Return _mesaTeclado
        End Get
        Set(value As Boolean)
            _mesaTeclado = value
        End Set
    End Property
#End Region

#Region "Painel de Senhas"
    ''' <summary>
    ''' Saved to painel_senha_modulo through EscaparSql, so Nothing is written as empty text.
    ''' </summary>
    Private _painelModulo As String

    Public Property painelModulo As String
        Get
            Return _painelModulo
        End Get
        Set(value As String)
            _painelModulo = value
        End Set
    End Property

    ''' <summary>
    ''' GravaConfiguracao stores this enum as its member name via ToString. CarregaConfiguracao
    ''' turns the stored text back into a value by comparing it with FULL.
    ''' </summary>
    Private _painelTela As PainelTela

    Public Property PainelTela As PainelTela
        Get
            Return _painelTela
        End Get
        Set(value As PainelTela)
            _painelTela = value
        End Set
    End Property


    ''' <summary>
    ''' Stored as a label rather than a number: Controle is written as Nº CONTROLE and any other
    ''' value as Nº PORTAL. On load only Nº CONTROLE maps back to Controle, so a round trip keeps
    ''' the same value.
    ''' </summary>
    Private _painelControle As PainelControle

    Public Property PainelControle As PainelControle
        Get
            Return _painelControle
        End Get
        Set(value As PainelControle)
            _painelControle = value
        End Set
    End Property


    ''' <summary>
    ''' Saved to area_controle_painel through EscaparSql and read back as plain text.
    ''' </summary>
    Private _areaAtendimentoPainel As String

    Public Property AreaAtendimentoPainel As String
        Get
            Return _areaAtendimentoPainel
        End Get
        Set(value As String)
            _areaAtendimentoPainel = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Same escaping as the helper in cls_controle_vendas_mesa_cartao: Nothing gives empty text,
    ''' and anything else goes through MySqlHelper.EscapeString before it is placed between single
    ''' quotes.
    ''' </summary>
    Private Shared Function EscaparSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Saves all module flags and panel settings of this class into a single gw_config_cx row, with
    ''' the current operator code, name and timestamp. If there is no prior load, unset flags are
    ''' saved as 0 and unset text as empty.
    ''' </summary>
    Public Sub GravaConfiguracao(idConfiguracao As Integer)
        Try
            ' Booleans use the same IIf encoding to '1' or '0'. painel_tela gets the enum name,
            ' and painel_controle gets one of two fixed labels chosen by comparing with
            ' PainelControle.Controle.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set balcao_teclador='" & IIf(_balcaoTelado = True, 1, 0) & "',balcao_touch='" & IIf(_balcaoTouch = True, 1, 0) & "',mesa_teclador='" & IIf(_mesaTeclado = True, 1, 0) & "',mesa_touch='" & IIf(_mesaTouch = True, 1, 0) & "',cartao_teclador='" & IIf(_cartaoTeclado = True, 1, 0) & "',cartao_touch='" & IIf(_cartaoTouch = True, 1, 0) & "',delivery_teclado='" & IIf(_deliveryTeclado = True, 1, 0) & "',bilheteiro_ingresso='" & IIf(_bilheteiroIngresso = True, 1, 0) & "',bilheteiro_servico='" & IIf(_bilheteiroServico = True, 1, 0) & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscaparSql(Usuario.NomeCompleto) & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "',terminal_lancamento='" & IIf(_terminalLancamento = True, 1, 0) & "',painel_senha_modulo='" & EscaparSql(_painelModulo) & "',painel_tela='" & _painelTela.ToString & "',painel_controle='" & IIf(_painelControle = PainelControle.Controle, "Nº CONTROLE", "Nº PORTAL") & "',area_controle_painel='" & EscaparSql(_areaAtendimentoPainel) & "' where id='" & idConfiguracao & "'")
        Catch ex As Exception
            ' Only the message survives here, as in the other class, so the MySQL exception type
            ' and stack are lost to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Declared without a return type, so callers receive True or False boxed as Object. False
    ''' means no gw_config_cx row has this id, and every field then keeps its previous value.
    ''' </summary>
    Public Function CarregaConfiguracao(idConfiguracao As Integer)
        Try

            Dim dt As New DataTable
            dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_cx where id='" & idConfiguracao & "'")
            If dt.Rows.Count > 0 Then
                ' Only stored text equal to FULL gives fullscreen. Any other value, including
                ' empty text, gives windowed.
                _painelTela = IIf(dt.Rows(0).Item("painel_tela") = "FULL", PainelTela.fullscreen, PainelTela.windowed)
                ' Nº CONTROLE gives Controle, and any other stored text gives Portal, mirroring
                ' how GravaConfiguracao writes the label.
                _painelControle = IIf(dt.Rows(0).Item("painel_controle") = "Nº CONTROLE", PainelControle.Controle, PainelControle.Portal)
                ' Both text columns are assigned directly, so they come back exactly as saved,
                ' with empty text where Nothing was saved.
                _areaAtendimentoPainel = dt.Rows(0).Item("area_controle_painel")
                _painelModulo = dt.Rows(0).Item("painel_senha_modulo")
                _terminalLancamento = dt.Rows(0).Item("terminal_lancamento")

                _balcaoTelado = dt.Rows(0).Item("balcao_teclador")
                _balcaoTouch = dt.Rows(0).Item("balcao_touch")

                _mesaTeclado = dt.Rows(0).Item("mesa_teclador")
                _mesaTouch = dt.Rows(0).Item("mesa_touch")

                _cartaoTeclado = dt.Rows(0).Item("cartao_teclador")
                _cartaoTouch = dt.Rows(0).Item("cartao_touch")

                _deliveryTeclado = dt.Rows(0).Item("delivery_teclado")

                _bilheteiroIngresso = dt.Rows(0).Item("bilheteiro_ingresso")
                _bilheteiroServico = dt.Rows(0).Item("bilheteiro_servico")


                ' Returned once all fourteen settings have been copied from the first row.
                Return True
            Else

                Return False

            End If
        Catch ex As Exception
            ' Failures while reading or converting a column end up here and are rethrown with only
            ' their message.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
