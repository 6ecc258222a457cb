' Loads and saves internal-control settings spread across two MySQL tables, each addressed by its
' own row id. CarregaConfiguracao fills the private fields, the properties read and change them
' with no logic of their own, and GravaConfiguracao writes them back with one UPDATE per table. A
' change made through a property reaches the database only when GravaConfiguracao runs. Booleans
' travel as quoted '1'/'0' text, free-text values pass through EscapaSql, and the layout enum
' travels by its member name. Both methods rethrow any failure as a plain Exception that carries
' only the original message.
Imports GwEnum

''' <summary>
''' Holds the internal-control settings of one configuration row (mirevel) and one
''' cash-register row (gw_config_cx). BaixarVendaPortal, ChecagemStatusSistema,
''' HabilitarControleCheckOut and LayoutGuardiaoWeb come from gw_config_cx; the other flags come
''' from mirevel.
''' </summary>
Public Class cls_controle_interno
    ''' <summary>
    ''' The order of these fields does not follow the column order in the SQL below, because each
    ''' field is matched to its column by name in both methods.
    ''' </summary>
    Private _naoPermitirCadastros As Boolean
    Private _baixarVendaPortal As Boolean
    Private _exportacaoProdutosDelivery As Boolean
    Private _realizaBaixaFechamentos As Boolean
    Private _envioFechamentos As Boolean
    Private _checagemCompras As Boolean
    Private _checagemStatusSistema As Boolean
    Private _habilitarControleCheckOut As Boolean
    Private _trabalharCheckOutBaixaEstoque As Boolean
    Private _atualizarVendasGwLive As Boolean
    Private _exportaVersaoAnterior As Boolean
    Private _autoAtendimentoMesa As Boolean
    Private _liberarMesaMedianteValidacao As Boolean
    Private _whatsappGerencia As Boolean
    ''' <summary>
    ''' The DDD and phone number are free text with no format check on set, are escaped on write,
    ''' and come back from a NULL column as an empty string because the read uses ToString.
    ''' </summary>
    Private _dddWhatsGerencia As String
    Private _telefoneGerencia As String
    Private _cardapioExterno As Boolean
    Private _linkCardapioExterno As String
    ''' <summary>
    ''' Persisted as the enum member's name, not its number, so renaming a member stops rows saved
    ''' under the old name from parsing back into it.
    ''' </summary>
    Private _layoutGuardiaoWeb As Enuns.LayoutGuardiaoWeb
    ''' <summary>
    ''' This property, like every other here, only swaps the backing field; nothing is validated or
    ''' saved until GravaConfiguracao is called.
    ''' </summary>
    Public Property LayoutGuardiaoWeb As Enuns.LayoutGuardiaoWeb
        Get
            Return _layoutGuardiaoWeb
        End Get
        Set(value As Enuns.LayoutGuardiaoWeb)
            _layoutGuardiaoWeb = value
        End Set
    End Property

    ''' <summary>
    ''' Backs the cardapio_caminho column, which is written escaped inside single quotes and read
    ''' back as text.
    ''' </summary>
    Public Property LinkCardapioEsterno As String
        Get
            Return _linkCardapioExterno
        End Get
        Set(value As String)
            _linkCardapioExterno = value
        End Set
    End Property
    Public Property CardapioExterno As Boolean
        Get
            Return _cardapioExterno
        End Get
        Set(value As Boolean)
            _cardapioExterno = value
        End Set
    End Property

    Public Property TelefoneGerencia As String
        Get
            Return _telefoneGerencia
        End Get
        Set(value As String)
            _telefoneGerencia = value
        End Set
    End Property

    Public Property DddWhatsGerencia As String
        Get
            Return _dddWhatsGerencia
        End Get
        Set(value As String)
            _dddWhatsGerencia = value
        End Set
    End Property

    Public Property WhatsappGerencia As Boolean
        Get
            Return _whatsappGerencia
        End Get
        Set(value As Boolean)
            _whatsappGerencia = value
        End Set
    End Property

    Public Property LiberarMesaMedianteValidacao As Boolean
        Get
            Return _liberarMesaMedianteValidacao
        End Get
        Set(value As Boolean)
            _liberarMesaMedianteValidacao = value
        End Set
    End Property

    Public Property AutoAtendimentoMesa As Boolean
        Get
            Return _autoAtendimentoMesa
        End Get
        Set(value As Boolean)
            _autoAtendimentoMesa = value
        End Set
    End Property

    Public Property ExportaVersaoAnterior As Boolean
        Get
            Return _exportaVersaoAnterior
        End Get
        Set(value As Boolean)
            _exportaVersaoAnterior = value
        End Set
    End Property
    Public Property AtualizarVendasGwLive As Boolean
        Get
            Return _atualizarVendasGwLive
        End Get
        Set(value As Boolean)
            _atualizarVendasGwLive = value
        End Set
    End Property
    Public Property TrabalharCheckOutBaixaEstoque As Boolean
        Get
            Return _trabalharCheckOutBaixaEstoque
        End Get
        Set(value As Boolean)
            _trabalharCheckOutBaixaEstoque = value
        End Set
    End Property
    Public Property HabilitarControleCheckOut As Boolean
        Get
            Return _habilitarControleCheckOut
        End Get
        Set(value As Boolean)
            _habilitarControleCheckOut = value
        End Set
    End Property

    Public Property ChecagemStatusSistema As Boolean
        Get
            Return _checagemStatusSistema
        End Get
        Set(value As Boolean)
            _checagemStatusSistema = value
        End Set
    End Property

    Public Property ChecagemCompras As Boolean
        Get
            Return _checagemCompras
        End Get
        Set(value As Boolean)
            _checagemCompras = value
        End Set
    End Property

    Public Property EnvioFechamentos As Boolean
        Get
            Return _envioFechamentos
        End Get
        Set(value As Boolean)
            _envioFechamentos = value
        End Set
    End Property

    Public Property RealizaBaixaFechamentos As Boolean
        Get
            Return _realizaBaixaFechamentos
        End Get
        Set(value As Boolean)
            _realizaBaixaFechamentos = value
        End Set
    End Property

    Public Property ExportacaoProdutosDelivery As Boolean
        Get
            Return _exportacaoProdutosDelivery
        End Get
        Set(value As Boolean)
            _exportacaoProdutosDelivery = value
        End Set
    End Property

    Public Property BaixarVendaPortal As Boolean
        Get
            Return _baixarVendaPortal
        End Get
        Set(value As Boolean)
            _baixarVendaPortal = value
        End Set
    End Property

    Public Property NaoPermitirCadastros As Boolean
        Get
            Return _naoPermitirCadastros
        End Get
        Set(value As Boolean)
            _naoPermitirCadastros = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing or an empty string as it is, without calling the helper. Any other value is
    ''' escaped by MySqlHelper.EscapeString, so quotes and backslashes in the text stay inside the
    ''' single-quoted SQL literal they are concatenated into.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return valor
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Writes the mirevel settings to row idConfiguracao first and then the cash-register settings
    ''' to row idConfigCx. Both rows are stamped with the current operator's code and name and with
    ''' a timestamp from ObterDataHoraPadraoMysql.
    ''' </summary>
    Public Sub GravaConfiguracao(idConfiguracao As Integer, idConfigCx As Integer)
        Try
            ' Each Boolean flag goes through IIf, which yields the number 1 or 0 that is then
            ' concatenated as quoted text. For example, a True _naoPermitirCadastros produces
            ' nao_permitir_cadastro='1'. exportar_cadastros_versao_antiga is the only exception:
            ' the Boolean is concatenated directly and unquoted, so the SQL holds the literal True
            ' or False, which MySQL reads as 1 or 0. The operator name, DDD, phone and menu link
            ' are the values escaped through EscapaSql.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set" & _
                                                            " nao_permitir_cadastro='" & IIf(Me._naoPermitirCadastros, 1, 0) & "'" & _
                                                            ",exportacao_produto='" & IIf(Me._exportacaoProdutosDelivery, 1, 0) & "'" & _
                                                            ",baixar_fechamentos='" & IIf(Me._realizaBaixaFechamentos, 1, 0) & "'" & _
                                                            ",envio_fechamento_caixa='" & IIf(Me._envioFechamentos, 1, 0) & "'" & _
                                                            ",leitor_checkin='" & IIf(Me._trabalharCheckOutBaixaEstoque, 1, 0) & "'" & _
                                                            ",compras_checagem='" & IIf(Me._checagemCompras, 1, 0) & "'" & _
                                                            ",atualizar_gwlife='" & IIf(Me._atualizarVendasGwLive, 1, 0) & "'" & _
                                                            ",auto_atendimento_mesa='" & IIf(Me._autoAtendimentoMesa, 1, 0) & "'" & _
                                                            ",auto_atendimento_mesa_validacao='" & IIf(Me._liberarMesaMedianteValidacao, 1, 0) & "'" & _
                                                            ",codigo_operador='" & Usuario.Codigo & "'" & _
                                                            ",nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "'" & _
                                                            ",datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "'" & _
                                                            ",exportar_cadastros_versao_antiga=" & Me._exportaVersaoAnterior & "" & _
                                                            ",whatsapp_gerencia='" & IIf(Me._whatsappGerencia, 1, 0) & "'" & _
                                                            ",whatsapp_gerencia_ddd='" & EscapaSql(Me._dddWhatsGerencia) & "'" & _
                                                            ",whatsapp_gerencia_telefone='" & EscapaSql(Me._telefoneGerencia) & "'" & _
                                                            ",cardapio_externo='" & IIf(Me._cardapioExterno, 1, 0) & "'" & _
                                                            ",cardapio_caminho='" & EscapaSql(Me._linkCardapioExterno) & "'" & _
                                                            " where id='" & idConfiguracao & "'")

            ' Sets the three cash-register flags in the same '1'/'0' form and stores the layout
            ' through ToString. For example, an enum value named Padrao would be written as
            ' layout_guardiao_web='Padrao', the exact text that CarregaConfiguracao later parses
            ' back.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set" & _
                                                           " baixa_venda='" & IIf(Me._baixarVendaPortal, 1, 0) & "'" & _
                                                           ",status_sistema='" & IIf(Me._checagemStatusSistema, 1, 0) & "'" & _
                                                           ",habilitar_checkout='" & IIf(Me._habilitarControleCheckOut, 1, 0) & "'" & _
                                                           ",codigo_operador='" & Usuario.Codigo & "'" & _
                                                           ",nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "'" & _
                                                           ",datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "'" & _
                                                           ",layout_guardiao_web='" & Me._layoutGuardiaoWeb.ToString & "'" & _
                                                            " where id='" & idConfigCx & "'")
        Catch ex As Exception
            ' Wrapping the error keeps only the message text, so callers lose the original
            ' exception type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the mirevel row exists and False when it does not. On False, none of the
    ''' fields are touched, so they keep whatever values they held before the call.
    ''' </summary>
    Public Function CarregaConfiguracao(idConfiguracao As Integer, idConfigCx As Integer) As Boolean
        Try
            Dim dt As New DataTable
            dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from mirevel " & _
                                                            "where id='" & idConfiguracao & "'")
            ' The first row is used even if the id somehow matches more than one row.
            If dt.Rows.Count > 0 Then
                ' CBool converts each flag column, and a NULL column throws, which ends up
                ' rethrown by the Catch below instead of leaving the field at a default.
                Me._naoPermitirCadastros = CBool(dt.Rows(0)("nao_permitir_cadastro"))
                Me._exportacaoProdutosDelivery = CBool(dt.Rows(0)("exportacao_produto"))
                Me._realizaBaixaFechamentos = CBool(dt.Rows(0)("baixar_fechamentos"))
                Me._envioFechamentos = CBool(dt.Rows(0)("envio_fechamento_caixa"))
                Me._checagemCompras = CBool(dt.Rows(0)("compras_checagem"))
                Me._atualizarVendasGwLive = CBool(dt.Rows(0)("atualizar_gwlife"))
                Me._trabalharCheckOutBaixaEstoque = CBool(dt.Rows(0)("leitor_checkin"))
                Me._autoAtendimentoMesa = CBool(dt.Rows(0)("auto_atendimento_mesa"))
                Me._liberarMesaMedianteValidacao = CBool(dt.Rows(0)("auto_atendimento_mesa_validacao"))
                Me._exportaVersaoAnterior = CBool(dt.Rows(0)("exportar_cadastros_versao_antiga"))
                Me._whatsappGerencia = CBool(dt.Rows(0)("whatsapp_gerencia"))
                ' ToString turns a NULL text column into an empty string, so these three fields
                ' never come back as Nothing.
                Me._dddWhatsGerencia = dt.Rows(0)("whatsapp_gerencia_ddd").ToString()
                Me._telefoneGerencia = dt.Rows(0)("whatsapp_gerencia_telefone").ToString()
                Me._cardapioExterno = CBool(dt.Rows(0)("cardapio_externo"))
                Me._linkCardapioExterno = dt.Rows(0)("cardapio_caminho").ToString()

                ' The cash-register row is queried only after the mirevel row has been found, so
                ' an id that is missing from mirevel skips this step entirely.
                dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_cx where id='" & idConfigCx & "'")
                ' If there is no gw_config_cx row, the four cash-register fields keep their
                ' earlier values and the method still returns True.
                If dt.Rows.Count > 0 Then
                    Me._baixarVendaPortal = CBool(dt.Rows(0)("baixa_venda"))
                    Me._checagemStatusSistema = CBool(dt.Rows(0)("status_sistema"))
                    Me._habilitarControleCheckOut = CBool(dt.Rows(0)("habilitar_checkout"))
                    ' CStr throws on a NULL column. If the stored text matches no member, TryParse
                    ' still overwrites _layoutGuardiaoWeb with the enum's default value, and
                    ' because its Boolean result is ignored, that fallback happens silently.
                    ' TryParse also accepts a numeric string here.
                    [Enum].TryParse(Of Enuns.LayoutGuardiaoWeb)(CStr(dt.Rows(0)("layout_guardiao_web")), Me._layoutGuardiaoWeb)
                End If

                ' Every setting written by GravaConfiguracao is loaded here, including
                ' ExportaVersaoAnterior, the WhatsApp settings and the external menu settings.
                Return True
            Else
                ' A missing mirevel row is reported through the return value instead of an
                ' exception, so callers must check it before trusting the properties.
                Return False
            End If
        Catch ex As Exception
            ' Uses the same message-only rethrow as GravaConfiguracao, so failed conversions and
            ' failed queries reach the caller in the same form.
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
