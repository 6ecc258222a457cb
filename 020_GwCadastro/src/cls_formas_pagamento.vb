' Manages the payment methods ("formas de recebimento") of a store and their links to codes from
' an external integration catalogue, holding all state in private fields exposed through
' properties. Callers first set IdLoja and whatever keys an operation needs (id, description,
' type, integration code, operator), then call a load, save, delete, restore or list method. Every
' database call goes through utilitarios.RealizaConecaoMysqlDataTable against the remote
' connection, on the tables gw_formas_recebimento and gw_formas_recebimento_ifood. Writes set
' pendente_exportacao=1, and the two ...GerenciadorWeb methods read those pending rows back.
' Option Compare Text makes every string comparison in this class case-insensitive.
Option Compare Text
Imports CytaRio
Public Class cls_formas_pagamento

    ''' <summary>
    ''' Single helper through which every SELECT, INSERT and UPDATE in this class runs; it also
    ''' supplies the MySQL-formatted timestamp written to datahora.
    ''' </summary>
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Licence reader; only GravarFormasRecebimento uses it, to load store data and read the cash
    ''' register number it writes to numero_caixa.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Enum form of _tipo; CarregaVariaveisFormaRecebimento fills it from _tipo through
    ''' ObtemTipoPagamentoRetornoVariavel, and ObtemTipoPagamentoRetornoTexto converts it back.
    ''' </summary>
    Dim _tipoPagamento As TipoPagamentos
    Dim _idLoja As Integer
    ''' <summary>
    ''' Description and type together act as the natural key: inserts look the new id up by them,
    ''' and the DESCRICAO search and the existence check match on them.
    ''' </summary>
    Dim _descricao, _tipo As String
    Dim _dias As Integer
    Dim _desconto As Double
    ''' <summary>
    ''' Not kept in step with Tipo; setting one does not change the other, so callers that set this
    ''' must also set Tipo before methods that read _tipo.
    ''' </summary>
    Public Property TipoPagamento As TipoPagamentos
        Get
            Return _tipoPagamento
        End Get
        Set(value As TipoPagamentos)
            _tipoPagamento = value
        End Set
    End Property
    Dim _imagem As String
    Dim _portal As Boolean
    ''' <summary>
    ''' Revenue plans map to columns plano1..plano4, and the expense plans declared below map to
    ''' plano1desconto..plano4desconto when a record is loaded.
    ''' </summary>
    Dim _planoReceita1, _planoReceita2, _planoReceita3, _planoReceita4, _banco As String
    Dim _bancoId As Integer
    Dim _planoDespesa1, _planoDespesa2, _planoDespesa3, _planoDespesa4, _observacao As String
    Dim _pagamentoOnline As Boolean
    ''' <summary>
    ''' Filled from the posicao column on load; writes of that column use _ordenacao instead, so the
    ''' value to save must be placed in Ordenacao.
    ''' </summary>
    Dim _posicao As Integer
    Dim _idFormaRecebimento As Integer
    ''' <summary>
    ''' Used in two ways: as the link code (codigo_ifood) in the integration table, and, for the
    ''' CODIGO_APP_EXTERNO search, as the value matched against codigo_integracao. On load it is
    ''' refilled from ifood_codigo.
    ''' </summary>
    Dim _integracaoCodigo As String
    Dim _integracaoDescricao As String
    Dim _naovisualizarPdv As Boolean
    Dim _cadastrarNoEcf As Boolean
    Dim _nomeOperadorLogado As String
    Dim _codigoOperadorLogado As Integer
    ''' <summary>
    ''' Value written to posicao by GravarOrdenacaoFormasRecebimento and GravarFormasRecebimento.
    ''' </summary>
    Dim _ordenacao As Integer
    ''' <summary>
    ''' Chooses the integration catalogue in ListaFormasRecebimentoGatewayIntegracao and appears in
    ''' validation messages; only "IFood" (any letter case) selects a catalogue.
    ''' </summary>
    Dim _gatewayIntegracao As String
    ''' <summary>
    ''' Written to the player column of the link row; GravaFormasRecebimentoGatewayIntegracao puts a
    ''' fixed default here when it is empty, so the field keeps that default afterwards.
    ''' </summary>
    Dim _player As String
    ''' <summary>
    ''' Filled from codigo_integracao on load; no write in this class sends it back.
    ''' </summary>
    Dim _codigoIntegracaoErp As String
    Dim _carteira As String

    Public Property Carteira As String
        Get
            Return _carteira
        End Get
        Set(value As String)
            _carteira = value
        End Set
    End Property

    Public Property CodigoIntegracaoErp As String
        Get
            Return _codigoIntegracaoErp
        End Get
        Set(value As String)
            _codigoIntegracaoErp = value
        End Set
    End Property
    Public Property Player As String
        Get
            Return _player
        End Get
        Set(value As String)
            _player = value
        End Set
    End Property
    Public Property GatewayIntegracao As String
        Get
            Return _gatewayIntegracao
        End Get
        Set(value As String)
            _gatewayIntegracao = value
        End Set
    End Property
    Public Property Ordenacao As Integer
        Get
            Return _ordenacao
        End Get
        Set(value As Integer)
            _ordenacao = value
        End Set
    End Property
    Public Property NomeOperadorLogado As String
        Get
            Return _nomeOperadorLogado
        End Get
        Set(value As String)
            _nomeOperadorLogado = value
        End Set
    End Property
    Public Property CodigoOperadorLogado As Integer
        Get
            Return _codigoOperadorLogado
        End Get
        Set(value As Integer)
            _codigoOperadorLogado = value
        End Set
    End Property
    ''' <summary>
    ''' Maps to gravar_ecf, stored as 1 or 0 by GravarFormasRecebimento.
    ''' </summary>
    Public Property CadastrarNoEcf As Boolean
        Get
            Return _cadastrarNoEcf
        End Get
        Set(value As Boolean)
            _cadastrarNoEcf = value
        End Set
    End Property
    ''' <summary>
    ''' Maps to nao_visualizar_pdv; a true value keeps the record out of the PDV, POS,
    ''' PDV_SEM_ESPECIAIS and PAGAMENTO_RETIRADA lists.
    ''' </summary>
    Public Property NaoVisualizarPdv As Boolean
        Get
            Return _naovisualizarPdv
        End Get
        Set(value As Boolean)
            _naovisualizarPdv = value
        End Set
    End Property

    Public Property IntegracaoDescricao As String
        Get
            Return _integracaoDescricao
        End Get
        Set(value As String)
            _integracaoDescricao = value
        End Set
    End Property
    Public Property IntegracaoCodigo As String
        Get
            Return _integracaoCodigo
        End Get
        Set(value As String)
            _integracaoCodigo = value
        End Set
    End Property
    Public Property IdFormaRecebimento As Integer
        Get
            Return _idFormaRecebimento
        End Get
        Set(value As Integer)
            _idFormaRecebimento = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only in practice: loads fill it, but saves take the position from Ordenacao.
    ''' </summary>
    Public Property Posicao As Integer
        Get
            Return _posicao
        End Get
        Set(value As Integer)
            _posicao = value
        End Set
    End Property
    ''' <summary>
    ''' Loaded from the database, but GravarFormasRecebimento always writes 0 to that column
    ''' whatever this holds.
    ''' </summary>
    Public Property PagamentoOnline As Boolean
        Get
            Return _pagamentoOnline
        End Get
        Set(value As Boolean)
            _pagamentoOnline = value
        End Set
    End Property
    Public Property Observacao As String
        Get
            Return _observacao
        End Get
        Set(value As String)
            _observacao = value
        End Set
    End Property
    Public Property PlanoDespesa4 As String
        Get
            Return _planoDespesa4
        End Get
        Set(value As String)
            _planoDespesa4 = value
        End Set
    End Property
    Public Property PlanoDespesa3 As String
        Get
            Return _planoDespesa3
        End Get
        Set(value As String)
            _planoDespesa3 = value
        End Set
    End Property
    Public Property PlanoDespesa2 As String
        Get
            Return _planoDespesa2
        End Get
        Set(value As String)
            _planoDespesa2 = value
        End Set
    End Property
    Public Property PlanoDespesa1 As String
        Get
            Return _planoDespesa1
        End Get
        Set(value As String)
            _planoDespesa1 = value
        End Set
    End Property
    Public Property BancoId As Integer
        Get
            Return _bancoId
        End Get
        Set(value As Integer)
            _bancoId = value
        End Set
    End Property
    Public Property Banco As String
        Get
            Return _banco
        End Get
        Set(value As String)
            _banco = value
        End Set
    End Property
    Public Property PlanoReceita4 As String
        Get
            Return _planoReceita4
        End Get
        Set(value As String)
            _planoReceita4 = value
        End Set
    End Property
    Public Property PlanoReceita3 As String
        Get
            Return _planoReceita3
        End Get
        Set(value As String)
            _planoReceita3 = value
        End Set
    End Property
    Public Property PlanoReceita2 As String
        Get
            Return _planoReceita2
        End Get
        Set(value As String)
            _planoReceita2 = value
        End Set
    End Property
    Public Property PlanoReceita1 As String
        Get
            Return (_planoReceita1)
        End Get
        Set(value As String)
            _planoReceita1 = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as 1 or 0 in the portal column when saved.
    ''' </summary>
    Public Property Portal As Boolean
        Get
            Return _portal
        End Get
        Set(value As Boolean)
            _portal = value
        End Set
    End Property
    Public Property Imagem As String
        Get
            Return _imagem
        End Get
        Set(value As String)
            _imagem = value
        End Set
    End Property
    ''' <summary>
    ''' Desconto and Dias are filled only by loading; no save in this class writes them.
    ''' </summary>
    Public Property Desconto As Double
        Get
            Return _desconto
        End Get
        Set(value As Double)
            _desconto = value
        End Set
    End Property
    Public Property Dias As Integer
        Get
            Return _dias
        End Get
        Set(value As Integer)
            _dias = value
        End Set
    End Property
    Public Property Tipo As String
        Get
            Return _tipo
        End Get
        Set(value As String)
            _tipo = value
        End Set
    End Property
    Public Property Descricao As String
        Get
            Return _descricao
        End Get
        Set(value As String)
            _descricao = value
        End Set
    End Property
    Public Property IdLoja As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property
    ''' <summary>
    ''' Saves only the display position of one record. Requires IdFormaRecebimento above zero and
    ''' takes the value from Ordenacao, e.g. Ordenacao=3 and IdFormaRecebimento=12 set posicao to 3
    ''' on row 12.
    ''' </summary>
    Public Sub GravarOrdenacaoFormasRecebimento()
        Try
            If _idFormaRecebimento <= 0 Then Throw New Exception("Id do recebimento não informado!")
            ' Does not check IdLoja or the exclusion flag; the row is found by id alone.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_formas_recebimento SET posicao='" & _ordenacao & "' WHERE id='" & _idFormaRecebimento & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Creates or updates the link between a store payment method and one integration code. All
    ''' eight checks must pass before any query runs; the row is then found or inserted, and every
    ''' descriptive column is rewritten on it and marked for export.
    ''' </summary>
    Public Sub GravaFormasRecebimentoGatewayIntegracao()
        Try
            Dim dadosFormaRecebimentoIntegracao As DataTable
            dadosFormaRecebimentoIntegracao = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _nomeOperadorLogado = "" Then Throw New Exception("Nome do operador logado não informado!")
            If _codigoOperadorLogado <= 0 Then Throw New Exception("Código do operador logado não foi informado!")
            If _idFormaRecebimento <= 0 Then Throw New Exception("Id da forma de recebimento não informado!")
            If _integracaoCodigo = "" Then Throw New Exception("Código da froma de pgamento do " & _gatewayIntegracao & " não foi informado!")
            If _integracaoDescricao = "" Then Throw New Exception("Descrição da froma de pagamento do " & _gatewayIntegracao & " não foi informada!")
            If _descricao = "" Then Throw New Exception("Descrição da forma de recebimento do sistema não informada!")
            If _tipo = "" Then Throw New Exception("Tipo da forma de recebimento não foi informada!")
            ' Empty player falls back to a fixed default; Nothing is also caught here because
            ' Option Compare Text treats Nothing as equal to "".
            If _player = "" Then _player = "IFOOD"

            ' Looks for an active link with the same store, integration code and payment method
            ' id, so calling this twice for the same trio updates one row instead of adding
            ' another.
            dadosFormaRecebimentoIntegracao = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,descricao FROM gw_formas_recebimento_ifood WHERE idloja='" & _idLoja & "' AND codigo_ifood='" & TextoSql(_integracaoCodigo) & "' AND id_forma_pagamento='" & _idFormaRecebimento & "' AND excluido=0", TipoConexaoBancoDados.Remoto, "", "evrafen")
            ' When no link exists a minimal row is inserted and read back, because the following
            ' UPDATE needs its generated id.
            If dadosFormaRecebimentoIntegracao.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_formas_recebimento_ifood(idloja,codigo_ifood,id_forma_pagamento)VALUES('" & _idLoja & "','" & TextoSql(_integracaoCodigo) & "','" & _idFormaRecebimento & "')", TipoConexaoBancoDados.Remoto, "", "evrafen")
                dadosFormaRecebimentoIntegracao = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,descricao FROM gw_formas_recebimento_ifood WHERE idloja='" & _idLoja & "' AND codigo_ifood='" & TextoSql(_integracaoCodigo) & "' AND id_forma_pagamento='" & _idFormaRecebimento & "' AND excluido=0", TipoConexaoBancoDados.Remoto, "", "evrafen")
            End If

            ' Rewrites operator, timestamp, both descriptions, type and player on the first
            ' matching row and flags it with pendente_exportacao=1 so the web manager export picks
            ' it up.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_formas_recebimento_ifood SET codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & TextoSql(_nomeOperadorLogado) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',descricao_ifood='" & TextoSql(_integracaoDescricao) & "',descricao='" & TextoSql(_descricao) & "',tipo='" & TextoSql(_tipo) & "',pendente_exportacao=1,player='" & TextoSql(_player) & "' WHERE id='" & dadosFormaRecebimentoIntegracao.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes a link by setting excluido=1 and stamping the operator and time; when no active
    ''' link matches, nothing happens and no error is raised.
    ''' </summary>
    Public Sub ExcluirFormaRecebimentoIntegracao()
        Try
            Dim dadosFormaRecebimentoIntegracao As DataTable
            dadosFormaRecebimentoIntegracao = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoOperadorLogado <= 0 Then Throw New Exception("Código do operador logado não informado!")
            If _nomeOperadorLogado = "" Then Throw New Exception("Nome do operador logado não informado!")
            If _idFormaRecebimento = 0 Then Throw New Exception("Id da forma de recebimento não informado!")
            If _integracaoCodigo = "" Then Throw New Exception("Código da forma de recebimento do " & _gatewayIntegracao & " não informado!")
            If _descricao = "" Then Throw New Exception("Descrição da forma de recebimento do " & _gatewayIntegracao & " não informado!")

            ' Matching uses store, integration code and payment method id; the description checked
            ' above takes no part in the search.
            dadosFormaRecebimentoIntegracao = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_formas_recebimento_ifood WHERE idloja='" & _idLoja & "' AND codigo_ifood='" & TextoSql(_integracaoCodigo) & "' AND id_forma_pagamento='" & _idFormaRecebimento & "' AND excluido=0", TipoConexaoBancoDados.Remoto, "", "evrafen")
            If dadosFormaRecebimentoIntegracao.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_formas_recebimento_ifood SET excluido=1,nome_operador='" & TextoSql(_nomeOperadorLogado) & "',codigo_operador='" & _codigoOperadorLogado & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',pendente_exportacao=1 WHERE id='" & dadosFormaRecebimentoIntegracao.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads one record into every field according to the search option and returns True when
    ''' found, False when not. IdLoja is required for every option.
    ''' </summary>
    Public Function CarregaVariaveisFormaRecebimento(opcaoPesquisa As OpcaoConsultaFormaRecebimentoEnum) As Boolean
        Try
            Dim dado As DataTable
            dado = New DataTable

            If _idLoja <= 0 Then Throw New Exception("Necessário informar o id da empresa!")

            ' The loop exists only for the IFOOD option, which resolves the link first and then
            ' repeats the search as DESCRICAO; every other case reaches Exit Do after one pass.
            Do
                Select Case opcaoPesquisa
                    Case OpcaoConsultaFormaRecebimentoEnum.CODIGO_APP_EXTERNO
                        ' Matches the main table column codigo_integracao against
                        ' IntegracaoCodigo.
                        dado = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & _idLoja & "' and codigo_integracao='" & TextoSql(_integracaoCodigo) & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
                    Case OpcaoConsultaFormaRecebimentoEnum.ID
                        dado = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & _idLoja & "' and id='" & _idFormaRecebimento & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
                    Case OpcaoConsultaFormaRecebimentoEnum.DESCRICAO
                        dado = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & _idLoja & "' and descricao='" & TextoSql(_descricao) & "' and tipo='" & TextoSql(_tipo) & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
                    ' Two-step path: the newest active link for the code (highest id) supplies
                    ' description and type, then the loop runs again to load the payment method
                    ' with that description and type.
                    Case OpcaoConsultaFormaRecebimentoEnum.IFOOD
                        If _integracaoCodigo = "" Then Throw New Exception("Necessário informar o código do ifood!")
                        dado = utilitarios.RealizaConecaoMysqlDataTable("select id_forma_pagamento,descricao,tipo from gw_formas_recebimento_ifood where excluido=0 and idloja='" & _idLoja & "' and codigo_ifood='" & TextoSql(_integracaoCodigo) & "' order by id desc", TipoConexaoBancoDados.Remoto, "", "evrafen")
                        If dado.Rows.Count > 0 Then
                            _descricao = dado.Rows(0).Item("descricao")
                            _tipo = dado.Rows(0).Item("tipo")
                            ' Switching the option and continuing restarts the Select with the
                            ' DESCRICAO query, now using the description and type just read from
                            ' the link.
                            opcaoPesquisa = OpcaoConsultaFormaRecebimentoEnum.DESCRICAO
                            Continue Do
                        Else
                            ' No link for the code gives False immediately, without touching the
                            ' main table.
                            Return False
                        End If
                End Select
                Exit Do
            Loop
            ' Only the first returned row is used; with no rows the function falls through to the
            ' final Return False and the fields keep their previous values.
            If dado.Rows.Count > 0 Then
                Me._idFormaRecebimento = dado.Rows(0).Item("id")
                Me._descricao = dado.Rows(0).Item("descricao")
                Me._tipo = dado.Rows(0).Item("tipo")
                ' Conversion runs here, so a stored type outside the mapped texts makes the whole
                ' load throw "Tipo não homologado!".
                Me._tipoPagamento = ObtemTipoPagamentoRetornoVariavel(_tipo)
                Me._dias = dado.Rows(0).Item("dias")
                Me._desconto = dado.Rows(0).Item("desconto")
                Me._imagem = dado.Rows(0).Item("imagem")
                Me._portal = dado.Rows(0).Item("portal")
                Me._planoReceita1 = dado.Rows(0).Item("plano1")
                Me._planoReceita2 = dado.Rows(0).Item("plano2")
                Me._planoReceita3 = dado.Rows(0).Item("plano3")
                Me._planoReceita4 = dado.Rows(0).Item("plano4")
                Me._banco = dado.Rows(0).Item("banco")
                Me._bancoId = dado.Rows(0).Item("idbanco")
                Me._planoDespesa1 = dado.Rows(0).Item("plano1desconto")
                Me._planoDespesa2 = dado.Rows(0).Item("plano2desconto")
                Me._planoDespesa3 = dado.Rows(0).Item("plano3desconto")
                Me._planoDespesa4 = dado.Rows(0).Item("plano4desconto")
                Me._observacao = dado.Rows(0).Item("observacao")
                Me._pagamentoOnline = dado.Rows(0).Item("pagamento_oline")
                Me._posicao = dado.Rows(0).Item("posicao")
                ' Integration code and description come from the ifood_codigo and ifood_descricao
                ' columns of the main record, replacing whatever the caller used for the search.
                Me._integracaoCodigo = dado.Rows(0).Item("ifood_codigo")
                Me._integracaoDescricao = dado.Rows(0).Item("ifood_descricao")
                Me._naovisualizarPdv = dado.Rows(0).Item("nao_visualizar_pdv")
                Me._cadastrarNoEcf = dado.Rows(0).Item("gravar_ecf")
                Me._codigoIntegracaoErp = dado.Rows(0).Item("codigo_integracao")
                Me._carteira = dado.Rows(0).Item("carteira_nome")
                ' For VOUCHER records the loaded description gets " (PAGO)" appended, e.g. "Vale"
                ' becomes "Vale (PAGO)"; later methods that filter on Descricao will send the
                ' suffixed text.
                Me._descricao = IIf(Me._tipo = "VOUCHER", Me._descricao & " (PAGO)", Me._descricao)
                Return True
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        ' Reached when a DESCRICAO, ID or CODIGO_APP_EXTERNO search returns no rows.
        Return False
    End Function
    ''' <summary>
    ''' Converts a stored type text into the enum. Thanks to Option Compare Text, "pix" or "Pix"
    ''' also map to PIX.
    ''' </summary>
    Public Function ObtemTipoPagamentoRetornoVariavel(tipoTexto As String) As TipoPagamentos
        Try
            Select Case tipoTexto
                Case "PIX" : Return TipoPagamentos.PIX
                Case "PICPAY" : Return TipoPagamentos.PICPAY
                Case "CHEQUE" : Return TipoPagamentos.CHEQUE
                Case "CORTESIA" : Return TipoPagamentos.CORTESIA
                Case "CREDITO" : Return TipoPagamentos.CREDITO
                Case "DEBITO" : Return TipoPagamentos.DEBITO
                Case "ESPECIE" : Return TipoPagamentos.ESPECIE
                Case "PENDURA" : Return TipoPagamentos.PENDURA
                Case "PROMOCIONAL" : Return TipoPagamentos.PROMOCIONAL
                Case "TICKET" : Return TipoPagamentos.TICKET
                Case "BOLETO" : Return TipoPagamentos.BOLETO
                Case "PREPAGO" : Return TipoPagamentos.PREPAGO
                Case "VOUCHER" : Return TipoPagamentos.VOUCHER
                ' Any text not listed, including empty, raises "Tipo não homologado!"; the Catch
                ' rethrows it as a plain Exception with the same message.
                Case Else : Throw New Exception("Tipo não homologado!")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Inverse of ObtemTipoPagamentoRetornoVariavel over the same 13 types, so a text converted to
    ''' the enum and back returns the upper-case spelling.
    ''' </summary>
    Public Function ObtemTipoPagamentoRetornoTexto() As String
        Try
            Select Case _tipoPagamento
                Case TipoPagamentos.PICPAY : Return "PICPAY"
                Case TipoPagamentos.CHEQUE : Return "CHEQUE"
                Case TipoPagamentos.CORTESIA : Return "CORTESIA"
                Case TipoPagamentos.CREDITO : Return "CREDITO"
                Case TipoPagamentos.DEBITO : Return "DEBITO"
                Case TipoPagamentos.ESPECIE : Return "ESPECIE"
                Case TipoPagamentos.PENDURA : Return "PENDURA"
                Case TipoPagamentos.PROMOCIONAL : Return "PROMOCIONAL"
                Case TipoPagamentos.TICKET : Return "TICKET"
                Case TipoPagamentos.PREPAGO : Return "PREPAGO"
                Case TipoPagamentos.PIX : Return "PIX"
                Case TipoPagamentos.BOLETO : Return "BOLETO"
                Case TipoPagamentos.VOUCHER : Return "VOUCHER"
                Case Else : Throw New Exception("Tipo não homologado!")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns every row of the store flagged pendente_exportacao=1, deleted ones included because
    ''' excluido is not filtered, oldest id first.
    ''' </summary>
    Public Function CarregaFormasRecebimentoGerenciadorWeb() As DataTable
        Try
            Dim dadoFormasRecebimento As DataTable
            dadoFormasRecebimento = New DataTable
            dadoFormasRecebimento = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where idloja='" & _idLoja & "' and pendente_exportacao=1 order by id asc", TipoConexaoBancoDados.Remoto, "", "evrafen")
            ' The table name lets the receiver recognise which database table the rows belong to.
            dadoFormasRecebimento.TableName = "gw_formas_recebimento"
            Return dadoFormasRecebimento
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the store's payment methods filtered for one screen or purpose. An option with no
    ''' Case below leaves formasRecebimento as Nothing, which is then returned.
    ''' </summary>
    Public Function CarregaFormasRecebimento(opcao As OpcaoFormasRecebimento) As DataTable
        Try
            Dim formasRecebimento As DataTable

            Select Case opcao
                Case OpcaoFormasRecebimento.ORCAMENTO
                    ' Budget list: active records not hidden from budgets, ordered by posicao.
                    formasRecebimento = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_orcamento=0 order by posicao asc", TipoConexaoBancoDados.Remoto, "", "evrafen")
                Case OpcaoFormasRecebimento.PDV
                    ' MySQL evaluates AND before OR, so the condition is an OR of ten groups, each
                    ' requiring excluido=0, the store, nao_visualizar_pdv=0 and one type: CHEQUE,
                    ' CREDITO, PIX, DEBITO, ESPECIE, PENDURA, CORTESIA, VOUCHER, PROMOCIONAL or
                    ' TICKET. PICPAY, BOLETO and PREPAGO never appear here.
                    formasRecebimento = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 And idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='CHEQUE' or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='CREDITO') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='PIX') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='DEBITO') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='ESPECIE') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='PENDURA') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='CORTESIA') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='VOUCHER') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='PROMOCIONAL') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='TICKET') order by posicao asc", TipoConexaoBancoDados.Remoto, "", "evrafen")
                Case OpcaoFormasRecebimento.TODOS
                    formasRecebimento = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_formas_recebimento WHERE excluido=0 AND idloja='" & _idLoja & "' ORDER BY posicao asc", TipoConexaoBancoDados.Remoto, "", "evrafen")
                Case OpcaoFormasRecebimento.PDV_SEM_ESPECIAIS
                    ' Same pattern as PDV but limited to six types: CHEQUE, CREDITO, PIX, DEBITO,
                    ' ESPECIE and TICKET.
                    formasRecebimento = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='CHEQUE' or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='CREDITO') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='PIX') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='DEBITO') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='ESPECIE') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='TICKET') order by posicao asc", TipoConexaoBancoDados.Remoto, "", "evrafen")
                Case OpcaoFormasRecebimento.EXCLUIDOS
                    ' Deleted records only, most recently changed first.
                    formasRecebimento = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_formas_recebimento WHERE excluido=1 AND idloja='" & _idLoja & "' ORDER BY datahora desc", TipoConexaoBancoDados.Remoto, "", "evrafen")
                Case OpcaoFormasRecebimento.PAGAMENTO_RETIRADA
                    ' Visible cash (ESPECIE) records only, with no ORDER BY, so row order is
                    ' whatever the database returns.
                    formasRecebimento = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='ESPECIE'", TipoConexaoBancoDados.Remoto, "", "evrafen")
                Case OpcaoFormasRecebimento.POS
                    ' Like PDV but without VOUCHER and PROMOCIONAL, leaving eight types.
                    formasRecebimento = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 And idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='CHEQUE' or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='CREDITO') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='PIX') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='DEBITO') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='ESPECIE') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='PENDURA') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='CORTESIA') or (excluido=0 and idloja='" & _idLoja & "' and nao_visualizar_pdv=0 and tipo='TICKET') order by posicao asc", TipoConexaoBancoDados.Remoto, "", "evrafen")
            End Select
            Return formasRecebimento
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fixed list of types offered when creating a record: column 0 is the padded display label,
    ''' column 1 the type text accepted by ObtemTipoPagamentoRetornoVariavel. PIX, PREPAGO and
    ''' VOUCHER are mapped types that this list does not offer.
    ''' </summary>
    Public Function ListaFormasRecebimento() As String(,)
        Try
            Dim formas(,) As String = {
                                {"ESPECIE  RECEBIMENTO À VISTA", "ESPECIE"},
                                {"CHEQUE    RECEBIMENTO À VISTA OU A PRAZO", "CHEQUE"},
                                {"CREDITO   RECEBIMENTO A PRAZO MÉDIA 30 DIAS", "CREDITO"},
                                {"DEBITO    RECEBIMENTO A PRAZO MÉDIA 2 DIAS", "DEBITO"},
                                {"TICKET    RECEBIMENTO A PRAZO MÉDIA 30 DIAS", "TICKET"},
                                {"BOLETO    RECEBIMENTO À VISTA\PRAZO", "BOLETO"},
                                {"PENDURA   RECEBIMENTO À PRAZO", "PENDURA"},
                                {"CORTESIA  CONSUMO INTERNO OU PROMOÇÃO", "CORTESIA"},
                                {"PROMOCIONAL   CUPOM DE DESCONTO DA EMPRESA", "PROMOCIONAL"},
                                {"PICPAY   FINTECH DE PAGAMENTO", "PICPAY"}
                                }
            Return formas
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fixed catalogue of integration payment codes, column 0 the code and column 1 its
    ''' description. Several codes (CHE, RSODEX, TRE, VALECA, VIREST, VIS) appear twice with
    ''' different descriptions, so both rows reach every list built from this array.
    ''' </summary>
    Public Function ListaFormasRecebimentoIntegracaoIFood() As String(,)
        Try
            Dim formasAux(,) As String = {
                {"CHE", "Cheque"},
                {"RAM", "Crédito - Amerian Express Máquina"},
                {"DHREST", "Crédito - Dinners Máquina"},
                {"REC", "Crédito - Elo Máquina"},
                {"RDREST", "Crédito - MarterCard Máquina"},
                {"VSREST", "Crédito - Visa Máquina"},
                {"RED", "Débito - Elo Máquina"},
                {"MEREST", "Débito - MaterCard Máquina"},
                {"VIREST", "Débito - Visa Máquina"},
                {"DIN", "Dinheiro"},
                {"VVREST", "Vale Alelo refeição / Visa Vale Cartão"},
                {"RSODEX", "Vale - Sodexo Cartão"},
                {"TRE", "Vale - Ticket Refeição"},
                {"VALECA", "Vale - Vale Card"},
                {"VR_SMA", "Vale - Smart Cartão"},
                {"AM", "Amex"},
                {"DNR", "Dinners"},
                {"ELO", "Elo"},
                {"MC", "MasterCard"},
                {"VIS", "Visa"},
                {"IFOOD_ONLINE", "iFood Online"},
                {"VOUCHER", "Voucher"},
               {"ALA", "CARTÃO REFEIÇÃO ALELO"},
{"ALR", "VALE - ALELO REFEIÇÃO / VISA VALE (CARTÃO)"},
{"APL_MC", "Apple Pay Master"},
{"APL_VIS", "Apple Pay Visa"},
{"BANRC", "CRÉDITO - BANRICOMPRAS (MÁQUINA)"},
{"BANRD", "DÉBITO - BANRICOMPRAS (MÁQUINA)"},
{"BENVVR", "BEN VISA REFEIÇÃO"},
{"BON", "DESCONTO"},
{"CARNET", "CARNET"},
{"CHE", "CHEQUE"},
{"CHF", "CHEF CARD"},
{"CPRCAR", "VALE - COOPER CARD (CARTÃO)"},
{"CRE", "CREDITO"},
{"DNREST", "CRÉDITO - DINERS (MÁQUINA)"},
{"ELOD", "ELO DÉBITO"},
{"GER_CC", "GER_CC CRÉDITO (MÁQUINA)"},
{"GER_CT", "TERMINAL BANCARIA - PAGO CONTRA ENTREGA"},
{"GER_DC", "DÉBITO (MÁQUINA)"},
{"GOODC", "CRÉDITO - GOODCARD (MÁQUINA)"},
{"GPY_ELO", "Google Pay Elo"},
{"GPY_MC", "Google Pay Master"},
{"GPY_MXMC", "Google Pay Master"},
{"GPY_MXVIS", "Google Pay Visa"},
{"GPY_VIS", "Google Pay Visa"},
{"GRNCAR", "VALE - GREEN CARD (CARTÃO)"},
{"GRNCPL", "VALE - GREEN CARD (PAPEL)"},
{"HIPER", "HIPERCARD ONLINE"},
{"IFE", "IFOOD CORP"},
{"LPCLUB", "LOOP CLUB"},
{"MCMA", "MASTERCARD MAESTRO"},
{"MOVPAY_AM", "Movile Pay Amex"},
{"MOVPAY_DNR", "Movile Pay Diners"},
{"MOVPAY_ELO", "Movile Pay Elo"},
{"MOVPAY_HIPER", "Movile Pay Hipercard"},
{"MOVPAY_MC", "Movile Pay Master"},
{"MOVPAY_VIS", "Movile Pay Visa"},
{"MPAY", "Movile Pay"},
{"MXAM", "American Express"},
{"MXMC", "MASTERCARD"},
{"MXVIS", "VISA"},
{"NUGO", "CRÉDITO - NUGO (MÁQUINA)"},
{"NUTCRD", "NUTRICARD REFEICÃO E ALIMENTAÇÃO"},
{"PAY", "Paypal"},
{"PSE", "PSE"},
{"QRC", "QRC"},
{"RHIP", "CRÉDITO - HIPERCARD (MÁQUINA)"},
{"RSELE", "VALE - REFEISUL (CARTÃO)"},
{"RSODEX", "VALE - SODEXO (CARTÃO)"},
{"SAP", "Sodexo Alimentacao"},
{"SRP", "CARTÃO REFEIÇÃO SODEXO"},
{"TAO", "Ticket Alimentação ONLINE"},
{"TOD", "TODITO CASH"},
{"TRE", "VALE - TICKET RESTAURANTE (CARTÃO)"},
{"TRO", "Ticket Restaurante ONLINE"},
{"TVER", "VALE - VEROCARD (CARTÃO)"},
{"VA_OFF", "VA Offline"},
{"VA_ON", "VA Online"},
{"VALECA", "VALE - VALE CARD"},
{"VERDEC", "CRÉDITO - VERDECARD (MÁQUINA)"},
{"VIREST", "DÉBITO - VISA"},
{"VIS", "VISA"},
{"VISAVR", "VISA REFEIÇÃO"},
{"VISE", "VISA ELECTRON"},
{"VRO", "VR ONLINE"}
            }
            Return formasAux
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a new record when id is zero or negative, otherwise updates the given id, and
    ''' returns the id used. Requires IdLoja and readable licence data, because the cash register
    ''' number is taken from the licence.
    ''' </summary>
    Public Function GravarFormasRecebimento(Optional id As Integer = 0) As Integer
        Try
            Dim dado As DataTable
            dado = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter dados da loja!")

            ' New record: only store, description and type are inserted, then the id is read back
            ' by those three values among active rows; with several matches the first row returned
            ' is used.
            If id <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_formas_recebimento(idloja,descricao,tipo)VALUES('" & _idLoja & "','" & TextoSql(_descricao) & "','" & TextoSql(_tipo) & "')", TipoConexaoBancoDados.Remoto, "", "evrafen")
                dado = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_formas_recebimento WHERE idloja='" & _idLoja & "' AND descricao='" & TextoSql(_descricao) & "' AND tipo='" & TextoSql(_tipo) & "' AND excluido=0", TipoConexaoBancoDados.Remoto, "", "evrafen")
                id = dado.Rows(0).Item("id")
            End If

            ' Sets flags, integration fields, observation, operator, timestamp, cash register and
            ' position, and marks the row for export. Description, type, days, discount, bank and
            ' plan columns are not written here, so on an existing id they keep their stored
            ' values.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_formas_recebimento SET portal='" & IIf(_portal, 1, 0) & "',gravar_ecf='" & IIf(_cadastrarNoEcf, 1, 0) & "',ifood_codigo='" & TextoSql(_integracaoCodigo) & "',ifood_descricao='" & TextoSql(_integracaoDescricao) & "',nao_visualizar_pdv='" & IIf(_naovisualizarPdv, 1, 0) & "',observacao='" & TextoSql(_observacao) & "',nome_operador='" & TextoSql(_nomeOperadorLogado) & "',codigo_operador='" & _codigoOperadorLogado & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "',posicao='" & _ordenacao & "',pendente_exportacao=1,pagamento_oline=0 WHERE id='" & id & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
            Return id
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes one record and marks it for export. Id, description and store must all match an
    ''' active row; otherwise an exception is raised instead of returning False.
    ''' </summary>
    Public Function ExcluirFormaDeRecebimento() As Boolean
        Try
            Dim dado As DataTable
            dado = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _descricao = "" Then Throw New Exception("Descrição não informada!")
            If _idFormaRecebimento <= 0 Then Throw New Exception("Id da forma de recebimento não informado!")

            ' Including the description means that a stale description, such as a VOUCHER text
            ' carrying the " (PAGO)" suffix from a load, finds no row and ends in the exception
            ' below.
            dado = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_formas_recebimento WHERE idloja='" & _idLoja & "' AND descricao='" & TextoSql(_descricao) & "' AND id='" & _idFormaRecebimento & "' AND excluido=0", TipoConexaoBancoDados.Remoto, "", "evrafen")

            If dado.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_formas_recebimento SET excluido=1,pendente_exportacao=1 WHERE id='" & dado.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
                Return True
            End If
            Throw New Exception("Erro na tentatica de excluir o registro! Não foi possível obter ao id do registro.")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reverses a soft delete for a row that matches id, description and type among deleted rows.
    ''' Returns True on success and throws when nothing matches.
    ''' </summary>
    Public Function RestaurarFormaRecebimento(Optional AlterarDescricao As Boolean = False) As Boolean
        Try
            Dim dado As DataTable
            dado = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _idFormaRecebimento <= 0 Then Throw New Exception("Id forma recebimento não informado!")
            If _descricao = "" Then Throw New Exception("Descrição não informada!")
            If _tipo = "" Then Throw New Exception("Tipo não informado!")
            ' Only rows with excluido=1 qualify, so restoring an active record raises the
            ' exception below.
            dado = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_formas_recebimento WHERE idloja='" & _idLoja & "' AND descricao='" & TextoSql(_descricao) & "' AND id='" & _idFormaRecebimento & "' AND tipo='" & TextoSql(_tipo) & "' AND excluido=1", TipoConexaoBancoDados.Remoto, "", "evrafen")

            If dado.Rows.Count > 0 Then
                If AlterarDescricao Then
                    ' With AlterarDescricao the row id is appended to the description, e.g.
                    ' description "Cartao" on row 57 becomes "Cartao57", so the restored record no
                    ' longer carries the exact description it was deleted with.
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_formas_recebimento SET excluido=0,descricao='" & TextoSql(_descricao) & dado.Rows(0).Item("id") & "' WHERE id='" & dado.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
                    Return True
                Else
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_formas_recebimento SET excluido=0 WHERE id='" & dado.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Remoto, "", "evrafen")
                    Return True
                End If
            End If
            Throw New Exception("Erro na tentativa de restaurar Forma de recebimento! Não foi possível obter o id do registro.")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the id of the first record with the same description and type, or 0 when none
    ''' exists, searching active records or, with BuscarEmExcluidos, deleted ones. Both Descricao
    ''' and Tipo must be set.
    ''' </summary>
    Public Function VerificaSeFormaRecebimentoExiste(Optional BuscarEmExcluidos As Boolean = False) As Integer
        Try
            Dim descricao, descPesquisado As String
            Dim dado As DataTable
            descricao = ""
            descPesquisado = ""
            dado = New DataTable
            If _descricao = "" Then Throw New Exception("Descrição não informada!")
            If _tipo = "" Then Throw New Exception("Tipo não informado!")

            ' The list is loaded through CarregaFormasRecebimento, so IdLoja must already be set
            ' or the store filter uses zero.
            If BuscarEmExcluidos Then
                dado = CarregaFormasRecebimento(OpcaoFormasRecebimento.EXCLUIDOS)
            Else
                dado = CarregaFormasRecebimento(OpcaoFormasRecebimento.TODOS)
            End If
            ' Spaces are removed from both sides before comparing, and Option Compare Text ignores
            ' case, so "Cartao Credito" matches a stored "CARTAOCREDITO".
            descricao = Replace(_descricao, " ", "", 1, , vbTextCompare)
            If dado.Rows.Count > 0 Then
                For i As Integer = 0 To dado.Rows.Count - 1
                    descPesquisado = Replace(dado.Rows(i).Item("descricao"), " ", "", 1, , vbTextCompare)
                    ' Both comparisons are evaluated for each row; the type must also match, so
                    ' the same description with another type is not treated as existing.
                    If descricao = descPesquisado And dado.Rows(i).Item("tipo") = _tipo Then
                        Return dado.Rows(i).Item("id")
                    End If
                Next
            End If

            Return 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a two-column table (Código, Descrição) from the catalogue chosen by
    ''' GatewayIntegracao.
    ''' </summary>
    Public Function ListaFormasRecebimentoGatewayIntegracao() As DataTable
        Try
            Dim dadosIntegracao As DataTable
            dadosIntegracao = New DataTable
            ' An empty 0-by-0 array: for any gateway other than "IFood", GetLength(0) is 0, the
            ' loop does not run, and the caller receives a table with columns but no rows.
            Dim formas(,) As String = New String(-1, -1) {}
            dadosIntegracao.Columns.Clear()
            dadosIntegracao.Columns.Add("Código", GetType(String))
            dadosIntegracao.Columns.Add("Descrição", GetType(String))
            ' Option Compare Text makes this Case match "IFood", "IFOOD" or "ifood" alike.
            Select Case _gatewayIntegracao
                Case "IFood" : formas = ListaFormasRecebimentoIntegracaoIFood()
            End Select

            For i As Integer = 0 To formas.GetLength(0) - 1
                dadosIntegracao.Rows.Add(formas(i, 0), formas(i, 1))
            Next
            Return dadosIntegracao
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Export feed for links: every link row of the store flagged pendente_exportacao=1, deleted
    ''' ones included, ordered by id, with the table name set for the receiver.
    ''' </summary>
    Public Function CarregaFormasRecebimentoIntegracaoVinculadasGerenciadorWeb() As DataTable
        Try
            Dim dado As DataTable
            dado = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            dado = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_formas_recebimento_ifood WHERE idloja='" & _idLoja & "' AND pendente_exportacao=1 order by id asc", TipoConexaoBancoDados.Remoto, "", "evrafen")
            dado.TableName = "gw_formas_recebimento_ifood"
            Return dado
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the active links of one payment method, one row per integration code.
    ''' IdFormaRecebimento is required even when the description branch is taken.
    ''' </summary>
    Public Function CarregaFormasRecebimentoIntegracaoVinculadas() As DataTable
        Try
            Dim dado As DataTable
            dado = New DataTable
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _idFormaRecebimento <= 0 Then Throw New Exception("Id da forma de recebimetno não informado!")
            ' When both description and type are set they take precedence and the id is not used,
            ' so links of another record with the same description and type are returned too.
            If _descricao <> "" And _tipo <> "" Then
                ' GROUP BY codigo_ifood collapses duplicate links for the same code into a single
                ' row.
                dado = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_formas_recebimento_ifood WHERE idloja='" & _idLoja & "' AND descricao='" & TextoSql(_descricao) & "' and tipo='" & TextoSql(_tipo) & "' aND excluido=0 GROUP BY codigo_ifood", TipoConexaoBancoDados.Remoto, "", "evrafen")
            Else
                dado = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_formas_recebimento_ifood WHERE idloja='" & _idLoja & "' AND id_forma_pagamento='" & _idFormaRecebimento & "' AND excluido=0 GROUP BY codigo_ifood", TipoConexaoBancoDados.Remoto, "", "evrafen")
            End If
            Return dado
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the catalogue entries that are not yet linked to the current payment method, for
    ''' offering as new links. All four checks must pass even though the operator fields are not
    ''' used in the comparison.
    ''' </summary>
    Public Function ListaFormasRecebimentoGatwayIntegracaoNaoVinculados() As DataTable
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _idFormaRecebimento <= 0 Then Throw New Exception("Id da forma de recebimento não informado!")
            If _nomeOperadorLogado = "" Then Throw New Exception("Nome do operador logado não informado!")
            If _codigoOperadorLogado <= 0 Then Throw New Exception("Código do operador logado não informado!")

            Dim dsVinculados, dsNaoVinculados, dsIntegracao As DataTable
            dsVinculados = New DataTable
            dsNaoVinculados = New DataTable
            dsIntegracao = New DataTable
            Dim vinculado As Integer = 0

            ' Links are loaded by description and type when both are set, otherwise by id,
            ' following the rules of CarregaFormasRecebimentoIntegracaoVinculadas.
            dsVinculados = CarregaFormasRecebimentoIntegracaoVinculadas()
            dsIntegracao = ListaFormasRecebimentoGatewayIntegracao()
            dsNaoVinculados.Columns.Add("Código", GetType(String))
            dsNaoVinculados.Columns.Add("Descrição", GetType(String))
            ' Nested scan: each catalogue row is compared with every link row, so the work grows
            ' with catalogue size times number of links.
            For i As Integer = 0 To dsIntegracao.Rows.Count - 1
                vinculado = 0
                For o As Integer = 0 To dsVinculados.Rows.Count - 1
                    ' Comparison is case-insensitive under Option Compare Text, so a stored link
                    ' "din" counts as linking the catalogue code "DIN".
                    If dsVinculados.Rows(o).Item("codigo_ifood") = dsIntegracao.Rows(i).Item("Código") Then vinculado = vinculado + 1
                Next
                ' Rows with an empty code are skipped; catalogue codes listed twice with different
                ' descriptions are both added when unlinked.
                If vinculado = 0 And dsIntegracao.Rows(i).Item("Código") <> "" Then dsNaoVinculados.Rows.Add(dsIntegracao.Rows(i).Item("Código"), dsIntegracao.Rows(i).Item("Descrição"))
            Next
            Return dsNaoVinculados
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Prepares a value for placement inside a single-quoted MySQL literal: Nothing becomes "",
    ''' each backslash is doubled, then each quote is doubled, e.g. a'b\c becomes a''b\\c.
    ''' </summary>
    Private Shared Function TextoSql(valor As String) As String
        If valor Is Nothing Then Return ""
        ' Backslashes are doubled before quotes so that the backslashes inserted for escaping are
        ' not doubled a second time.
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function
End Class
