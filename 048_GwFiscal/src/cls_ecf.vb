''' <summary>
''' Wraps a sequence of fiscal operations in methods that each begin with Inicializar, which creates
''' the helper and license objects on demand. Many then call AtivarEcf, which loads the license and
''' fills Configuracao with the store's fiscal settings. Failures never surface as exceptions from
''' the public methods. Instead they return False and leave the exception message in Ocorrencia, so
''' callers must read Ocorrencia after a False result. Several methods call Desativar before
''' returning True, and many catch blocks also call it, so Desativar runs after an error as well.
''' </summary>
Public Class cls_ecf
    Public DadosCupomFiscal As New cls_dados_cupom_fiscal
    Private utilitarios As CytaRio.Funcoes
    Private licenca As GwLicenca.Gw.Licenca
    Private _configuracao As New cls_fiscal_configuracao
    Private _numeroSerie As String
    Private _dataHora As Date
    Private _indiceRelatorioGerencialProduto As String
    Private _indiceRelatorioGerencialTef As String
    Private _ocorrencia As String
    Private _emissorEmContingencia As Boolean
    Private _indiceFormaPagamento As String
    ''' <summary>
    ''' Multi-line prompt that offers to open the system in contingency mode after a printer
    ''' communication error, followed by the regulatory text the user should observe; the class only
    ''' stores it.
    ''' </summary>
    Public msgContingenciaECF As String = "Erro na comunicação com a impressora fiscal: " & vbNewLine & "Você deseja abrir o sistema em modo de Contingência?" & vbNewLine & vbNewLine & "Se caso você escolher SIM observer o texto abaixo da Portaria CAT-55 de 14/07/98:" & vbNewLine & vbNewLine & "Artigo 19 – Na impossibilidade de uso de ECF, por falta de energia elétrica ou em decorrência de" & vbNewLine & "outro motivo que impeça utilização simultânea de todos os equipamentos, os documentos fiscais serão" & vbNewLine & "emitidos por outro meio, inclusive o manual, e deverão ser registrados no ECF, tão logo normalizada" & vbNewLine & "a situação pelo valor total dos documentos emitidos no período, respeitada a situação tributária de " & vbNewLine & "cada operação ou prestação, devendo ainda, a ocorrência ser registrada, pelo usuário do equipamento," & vbNewLine & "no Livro de Utilização de Documentos Fiscais e Termos de Ocorrências (RUDFTO), modelo 6. Portaria CAT-55/98" & vbNewLine & "Fundamento: artigo 19 da Portaria CAT-55/98, na redação da Portaria CAT-58/99 e artigo132-A do RICMS/00."

    Public Property IndiceFormaPagamento() As String
        Get
            Return _indiceFormaPagamento
        End Get
        Set(ByVal value As String)
            _indiceFormaPagamento = value
        End Set
    End Property

    Public Property EmissorEmContingencia() As Boolean
        Get
            Return _emissorEmContingencia
        End Get
        Set(ByVal value As Boolean)
            _emissorEmContingencia = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the message of the last exception caught by any method; each failure overwrites it,
    ''' and no shown method clears it when a later call succeeds.
    ''' </summary>
    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal value As String)
            _ocorrencia = value
        End Set
    End Property

    Public Property IndiceRelatorioGerencialTef() As String
        Get
            Return _indiceRelatorioGerencialTef
        End Get
        Set(ByVal value As String)
            _indiceRelatorioGerencialTef = value
        End Set
    End Property

    Public Property IndiceRelatorioGerencialProduto() As String
        Get
            Return _indiceRelatorioGerencialProduto
        End Get
        Set(ByVal value As String)
            _indiceRelatorioGerencialProduto = value
        End Set
    End Property

    Public Property DataHora() As Date
        Get
            Return _dataHora
        End Get
        Set(ByVal value As Date)
            _dataHora = value
        End Set
    End Property

    Public Property NumeroSerie() As String
        Get
            Return _numeroSerie
        End Get
        Set(ByVal value As String)
            _numeroSerie = value
        End Set
    End Property

    ''' <summary>
    ''' ConfiguraEcf fills this object in place through ObterConfiguracaoSistema, so assigning a
    ''' different instance here changes which object later configuration loads go into.
    ''' </summary>
    Public Property Configuracao() As cls_fiscal_configuracao
        Get
            Return _configuracao
        End Get
        Set(ByVal value As cls_fiscal_configuracao)
            _configuracao = value
        End Set
    End Property

    ''' <summary>
    ''' Creates each object only while it is still Nothing, so the repeated calls from every method
    ''' reuse the same instances; ConfiguraEcf and VendeItem depend on them being set. A constructor
    ''' exception is rethrown to the calling method, whose own catch turns it into Ocorrencia and
    ''' False.
    ''' </summary>
    Public Sub Inicializar()
        Try
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes()
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Declared without a return type, so the Boolean comes back as Object; on success the order is
    ''' Inicializar, AtivarEcf, then Desativar.
    ''' </summary>
    Public Function ReducaoZ()
        Try

            Inicializar()
            ' A False from AtivarEcf stops the sequence and returns False. Only an exception reaches
            ' the catch.
            If Not AtivarEcf() Then Return False
            Desativar()

            Return True
        Catch ex As Exception
            ' The message is stored before Desativar runs; if Desativar also fails, its own catch
            ' overwrites Ocorrencia with the later message.
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Unlike ReducaoZ, the result of AtivarEcf is not tested here, so when it returns False the
    ''' method still reaches Desativar and returns True while Ocorrencia holds the error.
    ''' </summary>
    Public Function RelatorioEspelhoMFD(ByVal dataInicial As Date, dataFinal As Date, caminhoArquivo As String)
        Try
            Inicializar()
            AtivarEcf()

            Desativar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' No AtivarEcf call, so no license or configuration is loaded; the result is True unless
    ''' Inicializar throws.
    ''' </summary>
    Public Function RelatorioArquivoMFD(ByVal dataInicial As Date, dataFinal As Date, caminhoArquivo As String)
        Try
            Inicializar()


            Desativar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' imprimir selects one of two branches; both lead to Desativar and True, and the AtivarEcf
    ''' result is used the same way as in RelatorioEspelhoMFD.
    ''' </summary>
    Public Function RelatorioLMFC(ByVal imprimir As Boolean, ByVal dataInicial As Date, dataFinal As Date, caminhoArquivo As String)
        Try
            Inicializar()
            AtivarEcf()

            If imprimir Then
            Else

            End If

            Desativar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same flow as RelatorioLMFC.
    ''' </summary>
    Public Function RelatorioLMFS(ByVal imprimir As Boolean, ByVal dataInicial As Date, dataFinal As Date, caminhoArquivo As String)
        Try
            Inicializar()
            AtivarEcf()

            If imprimir Then
            Else

            End If

            Desativar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    Public Function CancelaCupomFiscal(ByVal cooCancelamento As Integer)
        Try
            Inicializar()

            ' ObtemDadosCupomFiscal reports its own failures through Ocorrencia and False, and its
            ' catch already calls Desativar; the result is not tested here, so Desativar may run
            ' twice.
            ObtemDadosCupomFiscal()

            Desativar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' An Optional Decimal defaulting to Nothing means descontoAcrescimo is 0 when omitted. On
    ''' success Desativar is not called; only the catch calls it.
    ''' </summary>
    Public Function SubtotalizaCupom(Optional ByVal descontoAcrescimo As Decimal = Nothing, Optional ByVal mensagemRodape As String = "") As Boolean
        Try
            Inicializar()


            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    Public Function ObtemDadosCupomFiscal() As Boolean
        Try
            Inicializar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    Public Function FechaCupom(Optional ByVal observacao As String = "") As Boolean
        Try
            Inicializar()
            ObtemDadosCupomFiscal()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' codigoMeioPagamento defaults to 0 (Nothing for Integer) and imprimeVinculado to False.
    ''' </summary>
    Public Function EfetuaPagamento(ByVal indiceForma As String, valor As Decimal, Optional observacao As String = "", Optional imprimeVinculado As Boolean = False, Optional codigoMeioPagamento As Integer = Nothing) As Boolean
        Try
            Inicializar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    Public Function LocalizaIndiceFormaPagamento(ByVal descricao As String) As Boolean
        Try
            Inicializar()

        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    Public Function DescontoAcrescimoItemAnterior(ByVal valor As Decimal, ByVal opcaoDescAcres As DescontoAcrescimoCupomFiscal, ByVal opcaoOperador As OpcaoOperadorCalculo, ByVal numeroItem As Integer) As Boolean
        Try
            Inicializar()
            ' ACRESCIMO gives "A" and any other value gives "D"; on the next line PORCENTAGEM
            ' gives "%" and any other value gives "$". IIf evaluates both branches and returns
            ' Object, which is converted to String on assignment.
            Dim descontoAcrescimo As String = IIf(opcaoDescAcres = DescontoAcrescimoCupomFiscal.ACRESCIMO, "A", "D")
            Dim operadorCalculo As String = IIf(opcaoOperador = OpcaoOperadorCalculo.PORCENTAGEM, "%", "$")

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Omitted options describe a unit item with a percentage discount: unidade "UN",
    ''' tipoDescontoAcrescimo "%", descontoAcrescimo "D" and descontoPorcentagem 0.
    ''' </summary>
    Public Function VendeItem(ByVal codigoProduto As String, ByVal descricao As String, ByVal aliquota As Decimal, ByVal tributo As String, ByVal quantidade As Decimal, ByVal valorUnitario As Decimal, Optional ByVal descontoPorcentagem As Decimal = Nothing, Optional ByVal unidade As String = "UN", Optional ByVal tipoDescontoAcrescimo As String = "%", Optional ByVal descontoAcrescimo As String = "D") As Boolean
        Try
            Inicializar()


            ' A positive rate replaces the caller's tributo with the rate formatted to two
            ' decimals by utilitarios, which Inicializar must have created. For example, aliquota
            ' 18 overwrites tributo, while aliquota 0 keeps the string that was passed in.
            If aliquota > 0 Then
                tributo = utilitarios.FormataMoedaMysql(aliquota, 2, True)
            Else

            End If

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    Public Function AbreCupomFiscal(Optional ByVal cnpj As String = "", Optional ByVal nome As String = "", Optional ByVal endereco As String = "", Optional ByVal modoPrevenda As Boolean = False) As Boolean
        Try
            Inicializar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Desativar()
            Return False
        End Try
    End Function

    Public Function FechaRelatorioNaoFiscal() As Boolean
        Try
            Inicializar()

            Return True
        Catch ex As Exception
            ' Here Desativar runs before the message is stored, so when both fail Ocorrencia keeps
            ' this method's exception rather than Desativar's; the next two methods follow the
            ' same order.
            Desativar()
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    Public Function ImprimeLinhaDocumentoNaoFiscal(ByVal conteudo As String) As Boolean
        Try
            Inicializar()

            Return True
        Catch ex As Exception
            Desativar()
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    Public Function AbreRelatorioNaoFiscal(ByVal indice As Integer) As Boolean
        Try
            Inicializar()


            Return True
        Catch ex As Exception
            Desativar()
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Calls ConfiguraEcf directly instead of AtivarEcf, which works because Inicializar has just
    ''' run. A False result returns before Desativar, and this catch does not call Desativar.
    ''' </summary>
    Public Function AbreGaveta() As Boolean
        Try
            Inicializar()

            If Not ConfiguraEcf() Then Return False

            Desativar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same configuration and exit path as AbreGaveta; DescricaoTroco defaults to "Troco Extra".
    ''' </summary>
    Public Function TrocoExtra(ByVal troco As Decimal, Optional ByVal DescricaoTroco As String = "Troco Extra") As Boolean
        Try
            Inicializar()
            If Not ConfiguraEcf() Then Return False


            Desativar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    Public Function LeituraX() As Boolean
        Try
            Inicializar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only runs Inicializar, so it can be called before any other method and from catch blocks.
    ''' Its own errors go to Ocorrencia instead of propagating, which keeps the callers' catch
    ''' blocks from throwing.
    ''' </summary>
    Public Function Desativar() As Boolean
        Try
            Inicializar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the license first, then reads the system configuration for the store id of the first
    ''' entry in licenca.Cliente, so licenca must already exist. Any exception from either step,
    ''' including one from indexing Cliente(0), is stored in Ocorrencia and yields False.
    ''' </summary>
    Private Function ConfiguraEcf() As Boolean
        Try
            licenca.ObterDadosLicenca()
            _configuracao.ObterConfiguracaoSistema(licenca.Cliente(0).DadosFiscais.IdLoja)
            ' An empty Porta selects the first branch; any other value selects the second.
            If _configuracao.Porta = "" Then
            Else
            End If

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs Inicializar before ConfiguraEcf, because ConfiguraEcf does not call it itself and would
    ''' raise a NullReferenceException on a Nothing licenca.
    ''' </summary>
    Public Function AtivarEcf() As Boolean
        Try
            Inicializar()

            If Not ConfiguraEcf() Then Return False

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    Public Function ObterNumeroSerie() As Boolean
        Try
            Inicializar()

            If Not AtivarEcf() Then Return False

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    Public Function ObterDataHora() As Boolean
        Try
            Inicializar()

            ' When AtivarEcf fails this returns False without Desativar; otherwise Desativar runs
            ' and then True is returned.
            If Not AtivarEcf() Then Return False

            Desativar()
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    Public Function ProgramaRelatorioGerencial() As Boolean
        Try
            Inicializar()

            If Not AtivarEcf() Then Return False


            ' Each inner Try swallows its own exception without touching Ocorrencia, so a failure
            ' in either still reaches Desativar and True; only errors outside them reach the outer
            ' catch.
            Try

            Catch ex As Exception

            End Try

            Try

            Catch ex As Exception

            End Try

            Desativar()
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    Public Function LocalizaIndiceRelatorioGerencial() As Boolean
        Try
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True directly, without calling Inicializar or AtivarEcf.
    ''' </summary>
    Public Function CorrigeOperacao(ByVal comReducaoz As Boolean) As Boolean
        Try
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    Public Function EstadoOperacao() As Boolean
        Try
            Inicializar()

            If Not AtivarEcf() Then Return False

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Unlike ObterDataHora, this ends without Desativar on success.
    ''' </summary>
    Public Function GravaFormaPagamento() As Boolean
        Try
            Inicializar()

            If Not AtivarEcf() Then Return False

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only ensures the helper and license objects exist; an exception from Inicializar is caught
    ''' here and reported through Ocorrencia and False.
    ''' </summary>
    Public Function RealizaOperacoesIniciais() As Boolean
        Try
            Inicializar()

            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

End Class
