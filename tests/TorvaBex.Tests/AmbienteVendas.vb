Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports MySql.Data.MySqlClient
Imports Xunit

' The tests share the database and the working folder: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The sales tests' set-up: the shared working folder and database of tests/Comum/Ambiente.vb, with the sale tables each test
''' class clears for its own store id and the rows a sale starts from.
''' </summary>
Public NotInheritable Class AmbienteVendas
    Inherits Ambiente

    ''' <summary>The tables of a sale that the tests clear per store.</summary>
    Public Shared ReadOnly TabelasVenda As String() = {"gw_vendas", "gw_caixa_detalha", "gw_abertura_caixa", "gw_abertura_sequencia", "gw_troco",
                                                        "gw_troco_extra", "gw_produto", "gw_usuarios", "mirevel", "gw_config_cx", "gw_cartaoagrupado",
                                                        "gw_vendas_gerente"}

    Public Sub New()
        MyBase.New("TorvaBex.Tests")
    End Sub

    Public Overloads Sub LimpaLoja(loja As Integer)
        LimpaLoja(loja, TabelasVenda)
    End Sub

    ''' <summary>The store's general and till settings rows, as the configuration program creates them.</summary>
    Public Sub CadastraConfiguracao(loja As Integer, numeroCaixa As Integer)
        Dim configuracao As New MireVel.Configuracao.Funcoes
        PreencheLicencas(configuracao, loja, numeroCaixa)
        configuracao.VerificaConfiguracaoCxCadastrada(loja, numeroCaixa)
        configuracao.VerificaConfiguracaoCadastrada(loja)
        ' The settings that the configuration screen fills (the new rows leave them blank, which the settings load refuses).
        Consulta("UPDATE gw_config_cx SET porta_serial_balanca='1', porta_wamp='80' WHERE idloja=@p0 AND numero_caixa=@p1", loja, numeroCaixa)
        ' The flags and counts that the screen saves as 0 (043 now gives some of them a blank text default).
        For Each campo In {"bilheteiro_ingresso", "bilheteiro_servico", "ecf_bit_de_parada", "ecf_bit_por_dados", "ecf_bit_por_segundo", "maximo_terminal",
                           "tef_valoravulso", "velocidade_balanca_cx"}
            Consulta("UPDATE gw_config_cx SET " & campo & "='0' WHERE idloja=@p0 AND " & campo & "=''", loja)
        Next
        For Each campo In {"atendente_cartao", "atualizar_gwlife", "baixar_fechamentos", "balanca_modelo_etiqueta_digito", "balcao_identificacao",
                           "cadastro_portaria", "controle_clube", "cupom_sem_impressao", "delivery_nao_obs", "delivery_tabela_manter", "delivery_tabela_preco",
                           "dividir_cupom", "envio_fechamento_caixa", "expedicao_baixa", "expedicao_naoobs", "exportacao_produto", "ifood_importacao_automatica",
                           "impressora_producao", "integracao", "integracao_catraca", "listacupons_cancelados", "listaprodutos_cancelados",
                           "listaprodutos_tranferidos", "mesa_pedir_posicao", "nfce_homologacao", "orcamento_baixa_estoque", "pessoas_balcao",
                           "pizza_maiorpreco", "portaria_javalidado", "portaria_obrigar_entrada", "portaria_sem_geracao", "recalcular_servico_desconto",
                           "sempre_exibir_servico", "senha_balcao", "tempo_limite_pedido", "tempo_tentativa"}
            Consulta("UPDATE mirevel SET " & campo & "='0' WHERE idloja=@p0 AND " & campo & "=''", loja)
        Next
        Consulta("UPDATE mirevel SET tipo_taxa='Sem Cobrança', base_calculo='ARREDONDAR', clube_empresa='', balanca_modelo_etiqueta='Por Código/Qtd Fração', layout_impressao_pedido='LAYOUT1' WHERE idloja=@p0", loja)
    End Sub

    Public Sub InsereOperador(loja As Integer, codigo As Integer, nome As String, sobrenome As String)
        Consulta("INSERT INTO gw_usuarios(codigo,idloja,senha,perfil,nome,sobrenome,excluido,desabilitado,pontos,salario,admissao,dispensa,data_nascimento) " &
                 "VALUES(@p0,@p1,'1','CAIXA',@p2,@p3,0,0,'0','0',CURDATE(),'2000-01-01','1990-01-01')",
                 codigo, loja, nome, sobrenome)
    End Sub

    Public Sub InsereProduto(loja As Integer, codigo As Integer, descricao As String, preco As Decimal)
        Consulta("INSERT INTO gw_produto(codigo,idloja,descricao,valor_venda,excluido,desativado,tempo,datahora,ecf_iptt,pizza,montagem,loja_virtual,dias_vencimento) VALUES(@p0,@p1,@p2,@p3,0,0,'0',NOW(),'T','0','0','0','0')",
                 codigo, loja, descricao, preco)
    End Sub

    ''' <summary>A till opening row as GravaAberturaCaixa leaves it (the opening itself reads the licence file first).</summary>
    Public Function InsereAbertura(loja As Integer, numeroCaixa As Integer, codigoOperador As Integer, nomeOperador As String, troco As Decimal) As Long
        Dim id = Consulta("INSERT INTO gw_abertura_caixa(numero_caixa,idloja,codigo_operador,nome_operador,datahoraabertura,data_base,troco,periodo,sequencia_cx,codigo_gerente,nome_gerente,fechado) " &
                          "VALUES(@p0,@p1,@p2,@p3,NOW(),CURDATE(),@p4,'MANHA',1,@p2,@p3,0); SELECT LAST_INSERT_ID() AS id", numeroCaixa, loja, codigoOperador, nomeOperador, troco).Rows(0)(0)
        Consulta("UPDATE gw_abertura_caixa SET numero_fechamento=id WHERE id=@p0", id)
        Return CLng(id)
    End Function

    ''' <summary>
    ''' A sale engine as the sales program holds it after its licence check: every licence object it carries (and the
    ''' configuration object that Inicializar would make) holds this PC's store and till.
    ''' </summary>
    Public Function NovaVendas(loja As Integer, numeroCaixa As Integer) As TorvaBex.Vendas
        Dim vendas = CType(AposLicenca(GetType(TorvaBex.Vendas), loja), TorvaBex.Vendas)
        PreencheLicencas(vendas, loja, numeroCaixa)
        ' The settings object made above is loaded as Vendas.Inicializar loads the one it makes.
        CType(GetType(TorvaBex.Vendas).GetField("configuracao", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(vendas), MireVel.Configuracao.Funcoes).ObterConfiguracao(0)
        Return vendas
    End Function

    ''' <summary>
    ''' The members that a class's construction sets after the point where it stops on the missing licence file (field
    ''' initialisers and constructor statements, in the order of its source), per class.
    ''' </summary>
    Private Shared ReadOnly RestoDaConstrucao As New Dictionary(Of Type, String()) From {
        {GetType(TorvaBex.Vendas), {"Abertura", "cadastro", "utilitarios", "Impressao", "LancamentoDados", "Recebimento", "Pendura", "Cortesia",
                                    "Movimento", "FechamentoCaixa", "Relatorios", "CardapioFavorito", "AutoAtendimento", "_dtVendaRealizada",
                                    "_dtVendaRealizadaAgrupada", "textoProdutoEspecial"}},
        {GetType(TorvaBex.cls_abertura_caixa), {"cadastro"}},
        {GetType(TorvaBex.cls_fechamento), {"Aberttura", "estoque"}},
        {GetType(TorvaBex.cls_impressao_doc_nao_fiscal), {"Abertura"}},
        {GetType(GwCadastro.Operacoes), {"Produtos", "FormasRecebimento", "Cliente", "Fornecedor", "Log", "Financeiro", "TabelaHora", "Tabela",
                                         "SetorCardapio", "MotivoCancelamento", "TabletMesa"}},
        {GetType(GwCadastro.cls_produtos), {}}}

    ''' <summary>
    ''' An object of tipo as the program holds it after its licence check. The classes that read the licence file while they
    ''' are made stop there on this PC (no file is written); for those the constructor runs on a blank object up to that
    ''' point, and the rest of their construction is done here: the members left unset get what their source gives them,
    ''' and cls_produtos, which stops at its first statement, gets the store's happy hour as its constructor's next line makes it.
    ''' </summary>
    Public Shared Function AposLicenca(tipo As Type, loja As Integer) As Object
        If Not RestoDaConstrucao.ContainsKey(tipo) Then Return Activator.CreateInstance(tipo)
        Dim obj = FormatterServices.GetUninitializedObject(tipo)
        Try
            tipo.GetConstructor(Type.EmptyTypes).Invoke(obj, Nothing)
            Return obj
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing AndAlso ex.InnerException.Message.StartsWith("Arquivo de licença não foi encontrado!")
        End Try
        For Each nome In RestoDaConstrucao(tipo)
            Dim campo = tipo.GetField(nome, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If campo.GetValue(obj) IsNot Nothing Then Continue For
            campo.SetValue(obj, If(campo.FieldType Is GetType(String), "", AposLicenca(campo.FieldType, loja)))
        Next
        If tipo Is GetType(GwCadastro.cls_produtos) Then CType(obj, GwCadastro.cls_produtos).HappyHour = New GwCadastro.cls_happy_hour(loja)
        Return obj
    End Function

    ''' <summary>Fills the Cliente list of every licence object reachable from raiz (creating the ones still unset).</summary>
    Public Shared Sub PreencheLicencas(raiz As Object, loja As Integer, numeroCaixa As Integer)
        Percorre(raiz, loja, numeroCaixa, New HashSet(Of Object)(ReferenceEqualityComparer.Instancia))
    End Sub

    Private Shared Sub Percorre(obj As Object, loja As Integer, numeroCaixa As Integer, vistos As HashSet(Of Object))
        If obj Is Nothing OrElse Not vistos.Add(obj) Then Return
        If TypeOf obj Is GwLicenca.Gw.Licenca Then
            Dim licenca = CType(obj, GwLicenca.Gw.Licenca)
            If licenca.Cliente.Count = 0 Then
                Dim dados As New GwLicenca.cls_dados_gerais
                dados.DadosFiscais.IdLoja = loja
                dados.DadosFiscais.NumeroCaixa = numeroCaixa
                dados.DadosFiscais.Fantasia = "LOJA " & loja
                dados.DadosFiscais.RazaoSocial = "RAZAO " & loja
                dados.Endereco.Uf = "RJ"
                licenca.Cliente.Add(dados)
            End If
        End If
        Dim tipo = obj.GetType()
        While tipo IsNot Nothing AndAlso tipo IsNot GetType(Object)
            If Not DoProjeto(tipo) Then Exit While
            For Each campo In tipo.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                If Not DoProjeto(campo.FieldType) Then Continue For
                Dim valor = campo.GetValue(obj)
                If valor Is Nothing AndAlso (campo.FieldType Is GetType(GwLicenca.Gw.Licenca) OrElse campo.FieldType Is GetType(MireVel.Configuracao.Funcoes)) Then
                    valor = Activator.CreateInstance(campo.FieldType)
                    campo.SetValue(obj, valor)
                End If
                Percorre(valor, loja, numeroCaixa, vistos)
            Next
            tipo = tipo.BaseType
        End While
    End Sub

    Private Shared Function DoProjeto(tipo As Type) As Boolean
        Dim nome = tipo.Assembly.GetName().Name
        Return {"TorvaBex", "GwLicencaGw", "GwCadastro", "MireVel", "GwFiscal", "GwEstoque", "GwTef", "CytaRio"}.Contains(nome)
    End Function

    Private NotInheritable Class ReferenceEqualityComparer
        Implements IEqualityComparer(Of Object)
        Public Shared ReadOnly Instancia As New ReferenceEqualityComparer
        Public Shadows Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
            Return Object.ReferenceEquals(x, y)
        End Function
        Public Shadows Function GetHashCode(obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
            Return Runtime.CompilerServices.RuntimeHelpers.GetHashCode(obj)
        End Function
    End Class

End Class
