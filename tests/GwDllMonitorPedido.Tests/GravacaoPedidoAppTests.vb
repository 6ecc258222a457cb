Imports System.Reflection
Imports System.Runtime.Serialization
Imports GwDllMonitorPedido
Imports Xunit

''' <summary>
''' An iFood order (new version) recorded by 040's importer (FuncoesPedidosIFOOD.GravaProduto, GravaProdutoVersaoNova) through the sales
''' engine (034 Vendas.GravaProdutoVenda): the engine takes the order's launch sector by name (setor_lancamento). Store 9522,
''' till 3. The engine and the registrations are built as the monitor holds them after its licence check (no licence file).
''' </summary>
Public Class GravacaoPedidoAppTests

    Private Const Loja As Integer = 9522
    Private Const Caixa As Integer = 3
    Private Const Produto As Integer = 522
    Private Shared ReadOnly Tabelas As String() = {"gw_vendas", "gw_abertura_caixa", "gw_produto", "mirevel", "gw_config_cx"}

    <Fact>
    Public Sub PedidoIfood_ItemGravadoComOSetorIfood()
        Using ambiente As New AmbienteMarketplace()
            ambiente.LimpaLoja(Loja, Tabelas)
            Try
                Cadastra(ambiente)
                Dim importador = NovoImportador()
                importador.listaPedidos = New cls_produto_ifood
                importador.listaPedidos.items.Add(New cls_ItensPedido With {.name = "X-BURGER", .externalCode = CStr(Produto), .quantity = 2, .observations = ""})

                ' The import (GravaPedido) points the registrations at the store before it records the items.
                Dim cadastros = CType(GetType(FuncoesPedidosIFOOD).GetField("cadastros", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(importador), GwCadastro.Operacoes)
                cadastros.Cliente.IdLoja = Loja
                cadastros.Produtos.IdLoja = Loja

                Dim gravou = GetType(FuncoesPedidosIFOOD).GetMethod("GravaProduto", BindingFlags.NonPublic Or BindingFlags.Instance).
                    Invoke(importador, New Object() {"enums2-pedido"})

                Assert.True(CBool(gravou))
                Dim linhas = ambiente.Consulta("SELECT setor_lancamento, quantidade FROM gw_vendas WHERE idloja=@p0 AND codigo_produto=@p1 AND excluido=0", Loja, Produto)
                Assert.Equal(1, linhas.Rows.Count)
                Assert.Equal("IFOOD", CStr(linhas.Rows(0)("setor_lancamento")))
                Assert.Equal(2D, CDec(linhas.Rows(0)("quantidade")))
            Finally
                ambiente.LimpaLoja(Loja, Tabelas)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A marketplace order's payment (040 FuncoesApp.InserePagamento, a direct-delivery order) recorded through the engine's
    ''' GravaRecebimentoCaixa: the payment row takes the order's module by name (modulo), which the app's later steps read as
    ''' DELIVERY.
    ''' </summary>
    <Fact>
    Public Sub PagamentoDePedidoDeApp_GravadoNoModuloDelivery()
        Using ambiente As New AmbienteMarketplace()
            ambiente.LimpaLoja(Loja, Tabelas)
            ambiente.LimpaLoja(Loja, "gw_caixa_detalha", "gw_formas_recebimento")
            Try
                Cadastra(ambiente)
                ' A receipt form as the registration screen saves it (its flags as 0), linked to the app's payment code 77.
                ambiente.Consulta("INSERT INTO gw_formas_recebimento (idloja, descricao, tipo, codigo_integracao, gravar_ecf, pagamento_oline, portal, posicao, excluido) " &
                                  "VALUES (@p0, 'DINHEIRO', 'ESPECIE', '77', '0', '0', '0', '0', 0)", Loja)
                Dim tipo = GetType(FuncoesApp.Funcoes)
                Dim app = AposLicenca(tipo)
                PreencheLicencas(app, New HashSet(Of Object))
                Dim vendas = CType(tipo.GetField("vendas", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), TorvaBex.Vendas)
                CType(GetType(TorvaBex.Vendas).GetField("configuracao", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(vendas), MireVel.Configuracao.Funcoes).ObterConfiguracao(0)
                ' The order's items were launched before its payment, which left its order number.
                vendas.LancamentoDados.NumeroPedido = 8801
                Dim pedido As New cls_pedido_geral With {.playerApp = GwEnum.PlayerAppEnum.DELIVERY_DIRETO, .numeroGuid = "enums2-app", .numeroLocalizador = "1234"}
                pedido.FormaPagamento.Add(New cls_forma_pagamento With {.descricao = "DINHEIRO", .tipo = "ESPECIE", .valor = 35D, .integracao_codigo_pagamento = "77", .transacaoCartao = ""})

                tipo.GetMethod("InserePagamento", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, New Object() {pedido})

                Dim linhas = ambiente.Consulta("SELECT modulo, valor FROM gw_caixa_detalha WHERE idloja=@p0 AND numero_pedido=8801 AND excluido=0", Loja)
                Assert.Equal(1, linhas.Rows.Count)
                Assert.Equal("DELIVERY", CStr(linhas.Rows(0)("modulo")))
                Assert.Equal(35D, CDec(linhas.Rows(0)("valor")))
            Finally
                ambiente.LimpaLoja(Loja, Tabelas)
                ambiente.LimpaLoja(Loja, "gw_caixa_detalha", "gw_formas_recebimento")
            End Try
        End Using
    End Sub

    ''' <summary>The store's settings rows (as the configuration program creates them), the product and an open till.</summary>
    Private Shared Sub Cadastra(ambiente As AmbienteMarketplace)
        Dim configuracao As New MireVel.Configuracao.Funcoes
        PreencheLicencas(configuracao, New HashSet(Of Object))
        configuracao.VerificaConfiguracaoCxCadastrada(Loja, Caixa)
        configuracao.VerificaConfiguracaoCadastrada(Loja)
        ambiente.Consulta("UPDATE gw_config_cx SET porta_serial_balanca='1', porta_wamp='80' WHERE idloja=@p0", Loja)
        For Each tabela In {"gw_config_cx", "mirevel"}
            For Each coluna As DataRow In ambiente.Consulta("SELECT column_name FROM information_schema.columns WHERE table_schema='evrafen' AND table_name=@p0 " &
                                                            "AND data_type IN ('varchar','char','text')", tabela).Rows
                ' The flags and counts that the settings screen saves as 0 (a blank one stops the settings load).
                ambiente.Consulta("UPDATE " & tabela & " SET `" & CStr(coluna(0)) & "`='0' WHERE idloja=@p0 AND `" & CStr(coluna(0)) & "`=''", Loja)
            Next
        Next
        ambiente.Consulta("UPDATE mirevel SET tipo_taxa='Sem Cobrança', base_calculo='ARREDONDAR', clube_empresa='', balanca_modelo_etiqueta='Por Código/Qtd Fração', " &
                          "layout_impressao_pedido='LAYOUT1' WHERE idloja=@p0", Loja)
        ambiente.Consulta("INSERT INTO gw_produto(codigo,idloja,descricao,valor_venda,excluido,desativado,tempo,datahora,ecf_iptt,pizza,montagem,loja_virtual,dias_vencimento) " &
                          "VALUES(@p0,@p1,'X-BURGER',15,0,0,'0',NOW(),'T','0','0','0','0')", Produto, Loja)
        Dim id = ambiente.Consulta("INSERT INTO gw_abertura_caixa(numero_caixa,idloja,codigo_operador,nome_operador,datahoraabertura,data_base,troco,periodo,sequencia_cx,codigo_gerente,nome_gerente,fechado) " &
                                   "VALUES(@p0,@p1,1,'OPERADOR',NOW(),CURDATE(),0,'MANHA',1,1,'OPERADOR',0); SELECT LAST_INSERT_ID()", Caixa, Loja).Rows(0)(0)
        ambiente.Consulta("UPDATE gw_abertura_caixa SET numero_fechamento=id WHERE id=@p0", id)
    End Sub

    ''' <summary>The importer as the monitor holds it after the licence check: its engine, registrations and licences hold this store.</summary>
    Private Shared Function NovoImportador() As FuncoesPedidosIFOOD
        Dim importador = CType(AposLicenca(GetType(FuncoesPedidosIFOOD)), FuncoesPedidosIFOOD)
        PreencheLicencas(importador, New HashSet(Of Object))
        Dim configuracao = CType(GetType(TorvaBex.Vendas).GetField("configuracao", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(importador.vendas), MireVel.Configuracao.Funcoes)
        configuracao.ObterConfiguracao(0)
        Assert.True(importador.vendas.Abertura.VerificaCaixaAberto(0))
        Return importador
    End Function

    ''' <summary>
    ''' An object of tipo as its construction leaves it after a valid licence: the constructor runs on a blank object up to the
    ''' point where it reads the licence file (absent here), and the members it leaves unset are made the same way.
    ''' </summary>
    Friend Shared Function AposLicenca(tipo As Type, Optional nivel As Integer = 0) As Object
        Dim obj = FormatterServices.GetUninitializedObject(tipo)
        Try
            tipo.GetConstructor(Type.EmptyTypes).Invoke(obj, Nothing)
            Return obj
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing AndAlso ex.InnerException.Message.StartsWith("Arquivo de licença não foi encontrado!")
        End Try
        For Each campo In tipo.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If campo.GetValue(obj) IsNot Nothing Then Continue For
            If campo.FieldType Is GetType(String) Then
                campo.SetValue(obj, "")
            ElseIf nivel < 6 AndAlso DoProjeto(campo.FieldType) AndAlso campo.FieldType.IsClass AndAlso Not campo.FieldType.IsAbstract AndAlso campo.FieldType.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                campo.SetValue(obj, AposLicenca(campo.FieldType, nivel + 1))
            End If
        Next
        If tipo Is GetType(GwCadastro.cls_produtos) Then CType(obj, GwCadastro.cls_produtos).HappyHour = New GwCadastro.cls_happy_hour(Loja)
        Return obj
    End Function

    ''' <summary>Fills the Cliente list of every licence object reachable from obj with this store and till.</summary>
    Friend Shared Sub PreencheLicencas(obj As Object, vistos As HashSet(Of Object))
        If obj Is Nothing OrElse Not DoProjeto(obj.GetType()) OrElse vistos.Contains(obj) Then Return
        vistos.Add(obj)
        Dim licenca = TryCast(obj, GwLicenca.Gw.Licenca)
        If licenca IsNot Nothing AndAlso licenca.Cliente.Count = 0 Then licenca.Cliente.Add(Ambiente.DadosLicenca(Loja, Caixa))
        Dim tipo = obj.GetType()
        While tipo IsNot Nothing AndAlso DoProjeto(tipo)
            For Each campo In tipo.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                If Not campo.FieldType.IsValueType Then PreencheLicencas(campo.GetValue(obj), vistos)
            Next
            tipo = tipo.BaseType
        End While
    End Sub

    Private Shared Function DoProjeto(tipo As Type) As Boolean
        Return {"TorvaBex", "GwLicencaGw", "GwCadastro", "MireVel", "GwFiscal", "GwEstoque", "GwTef", "CytaRio", "GwDllMonitorPedido"}.Contains(tipo.Assembly.GetName().Name)
    End Function
End Class
