''' <summary>
''' These module fields are global to the whole program. Each form created with New is built once
''' during module initialization, before Main runs, and that single instance is reused for the life
''' of the process. The forms whose construction reads the licence file are declared without New and made by
''' frm_configuracoes at their first use, after the first form's licence check.
''' </summary>
Module mdl_formulario

    ''' <summary>
    ''' These three are declared without New and stay Nothing until assigned.
    ''' </summary>
    Public formEstoque As frm_estoque
    Public formBackup As frm_backup
    Public formFinanceiro As frm_financeiro

    Public LicencaGw As New GwLicenca.Gw.Licenca

    Public DadosEmpresa As New Empresa.cls_empresa
    Private _dadosBd As cls_configuracao

    ''' <summary>
    ''' Made at its first use: its integration settings build GwCadastro, whose products read the licence file, which the
    ''' first form checks first.
    ''' </summary>
    Public Property DadosBd As cls_configuracao
        Get
            If _dadosBd Is Nothing Then _dadosBd = New cls_configuracao
            Return _dadosBd
        End Get
        Set(value As cls_configuracao)
            _dadosBd = value
        End Set
    End Property

    ''' <summary>
    ''' cls_utilitarios logs mapping failures through this shared instance.
    ''' </summary>
    Public ErroGeral As New cls_erros
    Public UtilitariosGlobal As New cls_utilitarios
    Public Usuario As New cls_usuario

    ''' <summary>
    ''' cls_utilitarios reads NomeServidor from this instance and runs its queries through it, so
    ''' there is one server configuration per process.
    ''' </summary>
    Public UtilitariosDll As New CytaRio.Funcoes
    ''' <summary>Made at its first use (its products read the licence file, which the first form checks first).</summary>
    Public Cadastro As GwCadastro.Operacoes
    Public impressor As New GwDllImpressor.Impressor
    Public configuracaoDll As New MireVel.Configuracao.Funcoes
    Public form_login As frm_login
    Public form_config_servidor As New frm_config_servidor
    Public form_config_opcao As New frm_config_opcao
    Public form_configuracao As New frm_configuracoes
    Public form_delivery As New frm_delivery
    Public form_delivery_mapa As frm_delivery_mapa
    Public form_delivery_bina As New frm_delivery_bina
    Public form_delivery_km As New frm_delivery_km
    Public form_fiscal_ecf As New frm_fiscal_ecf
    Public form_fiscal_mensagens As New frm_fiscal_mensagens
    Public form_impressoras_producao As New frm_impressora_producao
    Public form_impressora_caixa_boqueta As New frm_impressora_caixa_boqueta
    Public form_controle_vendas_geral As New frm_controle_vendas_geral
    Public form_controle_vendas_fechamento_caixa As New frm_controle_vendas_fechamento_caixa
    Public form_controle_vendas_visualizacao_modulos As frm_controle_vendas_visualizacao_modulos
    Public form_fiscal_Nfce_Nfe As New frm_fiscal_nfce_nfe
    Public form_controle_vendas_mesa_cartao As New frm_controle_vendas_mesa_cartao
    Public form_controle_vendas_balcao As New frm_controle_vendas_balcao
    Public form_controle_vendas_financeiro As New frm_controle_vendas_financeiro
    Public form_controle_interno As frm_controle_interno
    Public form_microterminais As New frm_microterminais
    Public form_microterminais_impressoras As New frm_microterminais_impressao
    Public form_comanda_android_ios As New frm_comanda_android_ios
    Public form_comanda_android_ios_setores As New frm_comanda_android_ios_setores
    Public form_balanca As frm_balanca
    Public form_integracao As New frm_integracao
    Public form_tef As New frm_tef
    Public form_checkOut As New frm_checkout
    Public form_consulta_preco As New frm_consulta_preco
    Public form_fiscal_listagem_sat As New frm_fiscal_listagem_sat
    Public form_configuracao_boqueta As frm_impressora_configuracao_boqueta
    Public form_delivery_ecommerce As New frm_delivery_ecommerce
    Public form_codigo_ifood As New frm_codigo_ifood
    Public form_lista_merchants_ifood As New frm_lista_merchants_ifood
    Public form_delivery_mapa_infos_zoneamento As New frm_delivery_mapa_infos_zoneamento
    Public form_kds As frm_kds
    ''' <summary>
    ''' The application exits when form_config_opcao closes, because it is the form passed to
    ''' Application.Run.
    ''' </summary>
    Public Sub Main()
        Application.Run(form_config_opcao)
    End Sub

End Module
