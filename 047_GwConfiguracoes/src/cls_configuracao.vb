' Holds one instance of every configuration section, the database connection settings, a
' microterminal IP and the ids of the two configuration rows this store and till use. The section
' objects are created with the instance, and the scalar values are plain properties.
' ObtemIdConfiguracao and ObtemIdConfigCx each look up a row keyed by DadosEmpresa, insert it if
' missing, then read back its id. So DadosEmpresa.IdLoja, and for the till row NumeroCaixa, must
' be set before either is called.
Imports MireVel
Public Class cls_configuracao
    ''' <summary>
    ''' Every section field is created with New at construction, so none is Nothing unless code
    ''' later assigns Nothing to it.
    ''' </summary>
    Public Login As New cls_login
    Public DeliveryConfiguracao As New cls_configuracao_delivery_configuracao
    Public DeliveryBina As New cls_configuracao_delivery_bina
    Public DeliveryKm As New cls_configuracao_delivery_km
    Public FiscalEcf As New cls_configuracao_fiscal_ecf
    Public ImpressoraProducao As New cls_impressoras_producao
    Public ImpressoraCaixaBoqueta As New cls_impressora_caixa_boqueta
    Public FiscalMensagens As New cls_configuracao_fiscal_mensagens
    Public ControleVendasGeral As New cls_controle_vendas_geral
    Public ControleVendasFechamentoCaixa As New cls_controle_vendas_fechamento_caixa
    Public ControleVendasVisualizacaoModulos As New cls_controle_vendas_visualizacao_modulos
    Public ControleVendasMesaCartao As New cls_controle_vendas_mesa_cartao
    Public ControleVendasBalcao As New cls_controle_vendas_balcao
    Public ControleVendasFinanceiro As New cls_controle_vendas_financeiro
    Public FiscalNfceNfe As New cls_fiscal_nfce_nfe
    Public ControleInterno As New cls_controle_interno
    Public Microterminais As New cls_microterminais
    Public MicroterminaisImpressoras As New cls_microterminais_impressoras
    Public ComandaAndroidIos As New cls_comanda_android_ios
    Public Balanca As New cls_balanca
    Public Integracao As New cls_integracao
    Public CheckOut As New cls_checkOut
    Public Tef As New cls_tef
    Public ConsultaPreco As New cls_consulta_preco
    Public ListagemSatOnlineDll As New cls_fiscal_listagem_sat
    Public GerenteVirtual As New cls_controle_vendas_gerente_virtual
    Public ConfiguracaoBoqueta As New cls_configuracao_impressora_boqueta
    Public Fintech As New cls_configuracao_fintech
    Public DeliveryEcommerce As New cls_configuracao_delivery_ecommerce

    Private _bdServidor As String
    Private _bdUsuario As String
    Private _bdSenha As String
    ''' <summary>
    ''' Set by ObtemIdConfiguracao and keyed by store only.
    ''' </summary>
    Private _idConfiguracao As Integer
    ''' <summary>
    ''' Set by ObtemIdConfigCx and keyed by store and till number.
    ''' </summary>
    Private _idConfigCx As Integer
    Private _mtIp As String

    Public Property MtIp() As String
        Get
            Return _mtIp
        End Get
        Set(ByVal Valor As String)
            _mtIp = Valor
        End Set
    End Property
    Public Property BdSenha() As String
        Get
            Return _bdSenha
        End Get
        Set(ByVal Valor As String)
            _bdSenha = Valor
        End Set
    End Property
    Public Property BdUsuario() As String
        Get
            Return _bdUsuario
        End Get
        Set(ByVal Valor As String)
            _bdUsuario = Valor
        End Set
    End Property
    Public Property BdServidor() As String
        Get
            Return _bdServidor
        End Get
        Set(ByVal Valor As String)
            _bdServidor = Valor
        End Set
    End Property
    Public Property IdConfiguracao() As Integer
        Get
            Return _idConfiguracao
        End Get
        Set(ByVal Valor As Integer)
            _idConfiguracao = Valor
        End Set
    End Property
    Public Property IdConfigCx() As Integer
        Get
            Return _idConfigCx
        End Get
        Set(ByVal Valor As Integer)
            _idConfigCx = Valor
        End Set
    End Property


    'METODOS CONFIGURACOES UTIL 

    Public Sub ObtemIdConfiguracao()
        ' On success _idConfiguracao holds the id of the newest mirevel row for
        ' DadosEmpresa.IdLoja; on any failure it keeps its previous value.
        Try
            Dim dtConfiguracoes As New DataTable

            ' This query only tests whether a row exists; its contents are discarded and replaced
            ' by the second select.
            dtConfiguracoes = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from mirevel where idloja='" & DadosEmpresa.IdLoja & "'")

            ' The inserted row also records numero_caixa, although both lookups in this method
            ' match on idloja alone.
            If dtConfiguracoes.Rows.Count = 0 Then
                'Caso ainda não haja um registro, cria um
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into mirevel (idloja,numero_caixa) values ('" & DadosEmpresa.IdLoja & "','" & DadosEmpresa.NumeroCaixa & "')")
            End If

            ' Descending order with limit 0,1 returns the highest id, so if rows with ids 3 and 7
            ' share the idloja, 7 is used.
            dtConfiguracoes = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id,idloja from mirevel where idloja='" & DadosEmpresa.IdLoja & "' order by id desc limit 0,1")

            If dtConfiguracoes.Rows.Count > 0 Then
                ' Item returns Object, so this assignment depends on implicit conversion to
                ' Integer.
                _idConfiguracao = dtConfiguracoes.Rows(0).Item("id")
            Else
                ' Reached only when even after the insert no row matches the idloja.
                Throw New Exception("Não foi possível selecionar o registro!")
            End If

        Catch ex As Exception
            ' Only the message is carried over; callers lose the original exception type and stack
            ' trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same check, insert and reread steps as ObtemIdConfiguracao, but against
    ''' gw_config_cx and keyed by idloja plus numero_caixa. Each till of a store therefore gets its
    ''' own row. On any failure _idConfigCx keeps its previous value.
    ''' </summary>
    Public Sub ObtemIdConfigCx()
        Try
            Dim dtConfigCx As New DataTable

            dtConfigCx = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_cx where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "'")

            If dtConfigCx.Rows.Count = 0 Then
                'Caso ainda não haja um registro, cria um
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_config_cx (idloja,numero_caixa) values ('" & DadosEmpresa.IdLoja & "','" & DadosEmpresa.NumeroCaixa & "')")
            End If

            ' Both key columns are matched again. If duplicates exist for one store and till, the
            ' newest id wins.
            dtConfigCx = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id,idloja,numero_caixa from gw_config_cx where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' order by id desc limit 0,1")

            If dtConfigCx.Rows.Count > 0 Then
                _idConfigCx = dtConfigCx.Rows(0).Item("id")
            Else
                Throw New Exception("Não foi possível selecionar o registro!")
            End If

        Catch ex As Exception
            ' As above, only the message of the inner error survives this rethrow.
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
