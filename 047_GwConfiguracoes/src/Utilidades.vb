''' <summary>
''' Declares the shared enumerations: the settings screen to select, the way a delivery fee is
''' figured, and the printer and Bina models on offer.
''' </summary>
Public Enum SelecaoFormulario
    DeliveryConfiguracao = 0
    DeliveryMapa = 1
    DeliveryBina = 2
    DeliveryKm = 3
    FiscalEcf = 4
    ImpressorasProducao = 5
    ImpressoraCaixaBoqueta = 6
    FiscalMensagens = 7
    ControleVendasGeral = 8
    ControleVendasFechamentoCaixa = 9
    ControleVendasVisualizacaoModulos = 10
    ControleVendasMesaCartao = 11
    ControleVendasBalcao = 12
    ControleVendasFinanceiro = 13
    FiscalNfceNfe = 14
    ControleInterno = 15
    Microterminais = 16
    MicroterminaisImpressoras = 17
    ComandaAndroidIos = 18
    ComandaAndroidIosSetores = 19
    Balanca = 20
    Integracao = 21
    Tef = 22
    CheckOut = 23
    ConsultaPreco = 24
    ''' <summary>
    ''' Nenhum is 25, in the middle of the list, and the members after it count on from 26. A
    ''' no-selection check must therefore compare against Nenhum itself, not the highest or lowest
    ''' value.
    ''' </summary>
    Nenhum = 25
    GerenteVirtual = 26
    ConfiguracaoBoqueta = 27
    ConfiguracaoEcommerce = 28
    Financeiro = 29
    Backup = 30
    Estoque = 31
    Kds = 32
End Enum

Public Enum OpcaoTaxaEntrega
    Valor_Fixo = 0
    Porcentagem = 1
    Km = 2
    Zoneamento = 3
End Enum

''' <summary>
''' The numbers do not follow brand order. A new printer model takes 8.
''' </summary>
Public Enum ModeloImpressora
    BEMATECH_MP4000_TH = 0
    EPSON = 1
    ELGIN_I7 = 2
    ELGIN_I9 = 3
    DARUMA_DR800 = 4
    DARUMA_DR700 = 5
    BEMATECH_MP2800TH = 6
    NENHUMA = 7

End Enum

Public Enum ModeloBina
    IDENTECH_ICBOX = 0
End Enum

