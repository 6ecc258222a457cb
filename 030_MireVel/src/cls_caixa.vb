' The per-PC (till) settings of the configuration library: one gw_config_cx row, filled by Configuracao.Funcoes.ObterConfiguracao.
Imports GwEnum.Enuns

''' <summary>
''' Settings of one till (store id and till number): sales modules, fiscal issuer, scale, ECF, SAT,
''' TEF, label printer, micro terminals, panel, KDS and the second NFC-e issuer (the *Mult fields).
''' </summary>
Public Class cls_caixa

    '*** Second NFC-e issuer (multi-store)
    Public Property NfceHabilitaMult As Boolean
    ''' <summary>
    ''' The *Mult group holds the identity, address, CSC and certificate of the second NFC-e issuer.
    ''' These fields are used only when NfceHabilitaMult is on. String fields stay Nothing until
    ''' they are filled.
    ''' </summary>
    Public Property NfceChaveLicencaMult As String
    ''' <summary>
    ''' Store id of the second issuer, kept apart from the licensed store's id. It stays 0 until
    ''' filled.
    ''' </summary>
    Public Property NFCeIdLojaMult As Long
    Public Property NFCeFantasiaMult As String
    Public Property NFCeRazaoSocialMult As String
    Public Property NFCeRazaoMult As String
    Public Property NFCeCnpjMult As String
    Public Property NFCeIeMult As String
    Public Property NfceImMult As String
    Public Property NFCeIdCscMult As String
    Public Property NFCeCodigoSegurancaMult As String
    Public Property NFCeCertificadoMult As String
    Public Property NFCeSenhaCertificadoMult As String
    Public Property NFCeEmitenteCepMult As String
    Public Property NFCeCrtMult As String
    ''' <summary>
    ''' Integer state code of the second issuer; it stays 0 until set. The text field NfceUfMult is
    ''' kept separately.
    ''' </summary>
    Public Property NFCeCUFMult As Integer
    Public Property NFCeFoneMult As String
    Public Property NfceNroMult As String
    Public Property NfceUfMult As String
    Public Property NfceBairroMult As String
    Public Property NfceComplementeMult As String
    Public Property NfceMunicipoMult As String
    Public Property NfceEnderecoMult As String
    Public Property NfceEmailMult As String
    Public Property NfceDadosMult As String

    '*** Micro terminal
    Public Property MicroTerminalProtocolo As MicroTerminalProtocolo
    ''' <summary>
    ''' Port and IP are kept as separate fields; which of them is used depends on
    ''' MicroTerminalProtocolo.
    ''' </summary>
    Public Property MicroTerminalPorta As String
    Public Property MicroTerminalIp As String

    '*** Scale
    Public Property Balanca As Boolean
    Public Property BalancaModelo As String
    Public Property BalancaPorta As String
    ''' <summary>
    ''' Serial speed of the scale; it stays 0 until configured.
    ''' </summary>
    Public Property BalancaVelocidade As Integer
    Public Property BalancaSelecaoProduto As Boolean
    ''' <summary>
    ''' Product codes for the scale are kept as Long values; 0 means not yet set.
    ''' </summary>
    Public Property BalancaCodigoProdutoAVontade As Long
    Public Property BalancaExibirPeso As Boolean
    Public Property BalancaExibirUnitario As Boolean
    Public Property BalancaExibirTotal As Boolean
    Public Property BalancaNumeracaoAutomatica As Boolean
    Public Property BalancaImprimirComanda As Boolean
    Public Property BalancaNumeroComanda As Long
    Public Property BalancaExibirTotaisPedido As Boolean
    Public Property BalancaCodigoProduto As Long
    Public Property BalancaDescricaoProduto As String
    ''' <summary>
    ''' Type-named property, like the other panel and label settings that follow.
    ''' </summary>
    Public Property BalancaAutomatica As BalancaAutomatica

    '*** Label printer
    Public Property Etiquetadora As Boolean
    Public Property EtiquetadoraModelo As ModeloEtiquetadora
    ''' <summary>
    ''' Number of label copies; 0 until set.
    ''' </summary>
    Public Property EtiquetadoraVias As Integer
    Public Property EtiquetadoraImpressora As String

    '*** Operation
    Public Property NfceOffLine As Boolean
    Public Property IgnorarProdutosEspeciais As Boolean
    Public Property FocarBalcao As Boolean
    Public Property FocarDelivery As Boolean
    Public Property FocarMesaCartao As Boolean
    Public Property PainelAreaControle As PainelAreaControle
    Public Property LayoutGuardiaoWeb As LayoutGuardiaoWeb
    Public Property PainelControle As PainelControle
    Public Property PainelTela As PainelTela
    Public Property painelModulo As PainelSenha
    Public Property TerminalLancamento As Boolean
    Public Property BiometriaAtiva As Boolean
    Public Property OcultarValoresMapa As Boolean
    Public Property SelecionarTodosItensLancamento As Boolean
    Public Property CheckOutHabilitado As Boolean
    Public Property HabilitarPosWifi As Boolean

    '*** Sales modules of this till
    Public Property ModuloMesaTeclado As Boolean
    Public Property ModuloMesaTouch As Boolean
    Public Property ModuloCartaoTeclado As Boolean
    Public Property ModuloCartaoTouch As Boolean
    Public Property ModuloBalcaoTeclado As Boolean
    Public Property ModuloBalcaoTouch As Boolean
    Public Property ModuloDeliveryTeclado As Boolean
    Public Property ModuloBilheteiro As Boolean
    Public Property ModuloBilheteiroServico As Boolean

    '*** Fiscal issuer
    Public Property CupomEletronico As Boolean
    Public Property HabilitarNFCe As Boolean
    Public Property HabilitarSat As Boolean
    ''' <summary>
    ''' A new instance starts at ModeloEmissor 0, which is NENHUM (also named INDEFINIDO), until a
    ''' till row sets it.
    ''' </summary>
    Public Property EmissorAtivo As ModeloEmissor
    Public Property NfceCodigoSeguranca As String
    Public Property NfceCsc As String

    '*** ECF
    Public Property EcfBitDeParada As Double
    Public Property EcfBitPorDados As Integer
    Public Property EcfControleFluxo As String
    Public Property EcfCorteManual As Boolean
    Public Property EcfGravarFormaRecebimento As Boolean
    Public Property EcfModelo As String
    Public Property EcfParidade As String
    Public Property EcfPorta As String
    Public Property EcfVelocidade As Integer
    Public Property EcfNumeroSerie As String

    '*** SAT
    Public Property NaoUsarGerenciadorSat As Boolean
    Public Property PortaWampSat As String
    ''' <summary>
    ''' Integer limit that stays 0 until the till row sets it.
    ''' </summary>
    Public Property SatMaximoTerminal As Integer
    Public Property SatCodigoAtivacao As String
    Public Property SatCodigoVinculacao As String
    Public Property SatFabricante As String
    Public Property SatServidor As String
    Public Property CaminhoCompletoServidorSat As String
    ''' <summary>
    ''' Turns on the extra SAT issuer whose license key, company data and store id follow.
    ''' IdlojaMultiSat stays 0 until set.
    ''' </summary>
    Public Property HabilitarMultiSat As Boolean
    Public Property ChaveLicencaGwMultiSat As String
    Public Property RazaoSocialMultiSat As String
    Public Property CnpjMultiSat As String
    Public Property IeMultiSat As String
    Public Property ImMultiSat As String
    Public Property IdlojaMultiSat As Long

    '*** TEF
    Public Property TefAvulso As Boolean
    Public Property TefHabilitado As Boolean
    Public Property TefModelo As String
    Public Property TefPastaReq As String
    Public Property TefPastaResp As String
    Public Property TefAtivarParcelamento As Boolean
    Public Property TefTipoParcelamento As String
    ''' <summary>
    ''' Highest instalment count allowed for TEF; it takes part only when TefAtivarParcelamento is
    ''' on.
    ''' </summary>
    Public Property TefQtdMaxParcelas As Integer
    Public Property TefPagamentoPix As String

    '*** KDS: the till's settings and its sectors
    Public Property Kds As New cls_kds
    ''' <summary>
    ''' Starts as an empty list and holds one cls_kds per KDS sector. Loops over it run zero times
    ''' until sectors are added.
    ''' </summary>
    Public Property KdsSetores As New List(Of cls_kds)

End Class
