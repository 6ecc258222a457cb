Imports Xunit
Imports GwVendas
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' The menu's app screens: self-service activation, order-pad app licences, app notifications, validation codes, POS
''' terminals and menu favourites, each loaded as its Shown handler loads it.
''' </summary>
Public Class MenuAppsTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a)
    End Sub

    ''' <summary>
    ''' Validation codes (the active self-service code and its history) and the order-pad app licences: the engine behind
    ''' each re-reads the licence file when the screen loads, and the screen shows the code's licence message.
    ''' </summary>
    <Theory>
    <InlineData(GetType(frm_gerar_codigo_validacao), "NovoForm")>
    <InlineData(GetType(frm_controle_licenca_app), "NovoFormLoad")>
    Public Sub TelaDoMenu_ParaNaLicenca(tipo As Type, carga As String)
        Using form = CType(Activator.CreateInstance(tipo), Form)
            Chama(form, carga)
        End Using
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Arquivo de licença não foi encontrado!"))
    End Sub

    ''' <summary>The self-service activation and the POS terminals screens load without error.</summary>
    <Theory>
    <InlineData(GetType(frm_auto_atendimento_ativa), "NovoFormload")>
    <InlineData(GetType(frm_controle_de_pos), "NovoFormLoad")>
    Public Sub TelaDoMenu_Carrega(tipo As Type, carga As String)
        Using form = CType(Activator.CreateInstance(tipo), Form)
            Chama(form, carga)
        End Using
        Assert.Empty(mensagens.Textos)
        ambiente.SemErros()
    End Sub
End Class
