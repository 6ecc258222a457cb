Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports GwVendas
Imports Xunit

''' <summary>
''' The sales program as it stands after its licence check (AmbienteGwVendas.CarregaSistema: the module's shared objects and
''' the start steps after ValidacaoLicenca, the licence objects' Cliente lists filled as a valid file would), logged in, with
''' the till open, on the database of AmbienteVendas, for a store of its own; for the delivery, menu, fiscal-menu and report jobs.
''' </summary>
Public NotInheritable Class AmbienteDelivery
    Implements IDisposable

    Public Const Loja As Integer = 9790
    Public Const Caixa As Integer = 1
    Public Const Operador As Integer = 940
    Public ReadOnly Banco As New AmbienteVendas
    Private Const Todos As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static

    ''' <summary>The tables of a delivery order besides the sale's own, cleared for this store.</summary>
    Public Shared ReadOnly TabelasDelivery As String() = {"gw_clientes", "gw_clientes_endereco", "gw_contatos_gerais", "gw_impressor", "gw_vendas", "gw_vendas_acumulado",
                                                           "gw_caixa_detalha", "gw_formas_recebimento", "gw_config_delivery_area"}

    Public Sub New()
        Banco.LimpaLoja(Loja)
        LimpaDelivery()
        Banco.CadastraConfiguracao(Loja, Caixa)
        Banco.InsereOperador(Loja, Operador, "ANA", "ENTREGAS")
        Banco.InsereAbertura(Loja, Caixa, Operador, "ANA ENTREGAS", 50D)
        PreparaPrograma()
        MarcaLog()
    End Sub

    Public Sub LimpaDelivery()
        For Each tabela In TabelasDelivery
            Banco.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", Loja)
        Next
    End Sub

    ''' <summary>The program after its licence check with the delivery module, the operator logged in (as the login loop copies him).</summary>
    Public Sub PreparaPrograma()
        ' The tills run with the Brazilian settings (dates day first, comma decimals); each test's own thread takes them.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        AmbienteGwVendas.CarregaSistema(Banco, Loja, Caixa, delivery:=True)
        With mdl_formularios.vendasFuncoes.Abertura
            .CodigoOperadorAbertura = Operador
            .NomeOperadorAbertura = "ANA"
            .SobreNomeOperadorAbertura = "ENTREGAS"
            .NomeCompletoOperadorAbertura = "ANA ENTREGAS"
        End With
        mdl_formularios.licenca.Cliente(0).DadosFiscais.DddFixo = "21"
    End Sub

    ''' <summary>A customer as frm_cadastro_cliente.GravaCliente leaves it (that save re-reads the licence file first).</summary>
    ''' <param name="jaPediu">False: a customer who never ordered (no last-order dates, as the save leaves a new one).</param>
    Public Function InsereCliente(ddd As String, telefone As String, nome As String, sobrenome As String, taxa As Decimal, Optional jaPediu As Boolean = True) As Integer
        Dim id = CInt(Banco.Consulta("INSERT INTO gw_clientes(nome,sobrenome,nome_completo,numero_caixa,idloja,data_cadastro,data_alteracao,data_aniversario,data_aniversarionew,dddfixo,telefone,valortaxa,tipo_cliente," &
                                     "excluido,desativado,titulo,sexo,onde_conheceu,data_ultimo_pedido,datahora_ultimo_pedido,endereco,numero,bairro,cidade,uf,estado) " &
                                     "VALUES(@p0,@p1,@p2,@p3,@p4,NOW(),NOW(),'1990-05-17','1990-05-17',@p5,@p6,@p7,'FISICA',0,0,'FEMININO','Não Informado','Não Informado',@p8,@p9,'RUA DAS FLORES','10','CENTRO','NITEROI','RJ','RIO DE JANEIRO'); SELECT LAST_INSERT_ID() AS id",
                                     nome, sobrenome, nome & " " & sobrenome, Caixa, Loja, ddd, telefone, taxa,
                                     If(jaPediu, CObj(Date.Today), DBNull.Value), If(jaPediu, CObj(Date.Now), DBNull.Value)).Rows(0)(0))
        Banco.Consulta("INSERT INTO gw_clientes_endereco(codigo_cliente,idloja,cep,endereco,numero,complemento,referencia,bairro,cidade,estado,uf,ativo,valor_taxa,excluido) " &
                       "VALUES(@p0,@p1,'24020000','RUA DAS FLORES','10','','','CENTRO','NITEROI','RJ','RJ',1,@p2,0)", id, Loja, taxa)
        Banco.Consulta("INSERT INTO gw_contatos_gerais(numero_caixa,idloja,codigo_setor,descricao_setor,ddd,telefone) VALUES(@p0,@p1,@p2,'CLIENTES',@p3,@p4)",
                       Caixa, Loja, id, ddd, telefone)
        Return id
    End Function

    ''' <summary>
    ''' The orders screen (frm_delivery_pedido_realizados) as the program holds it after its licence check: its field
    ''' initialisers make two sale engines (TorvaBex.Vendas reads the licence file), so its constructor runs on a blank form up
    ''' to there, and the rest of its construction is done as its source does (the remaining initialisers, then Sub New's body).
    ''' </summary>
    Public Function TelaPedidosRealizados() As frm_delivery_pedido_realizados
        Dim tipo = GetType(frm_delivery_pedido_realizados)
        Dim form = CType(FormatterServices.GetUninitializedObject(tipo), frm_delivery_pedido_realizados)
        Try
            tipo.GetConstructor(Type.EmptyTypes).Invoke(form, Nothing)
            Return form
        Catch ex As TargetInvocationException When ex.InnerException IsNot Nothing AndAlso ex.InnerException.Message.StartsWith("Arquivo de licença não foi encontrado!")
        End Try
        tipo.GetField("vendasPedidos", Todos).SetValue(form, Banco.NovaVendas(Loja, Caixa))
        tipo.GetField("vendasConsulta", Todos).SetValue(form, Banco.NovaVendas(Loja, Caixa))
        form.telefone = ""
        form.dataInicialCalendario = CDate(1 & "/" & Date.Now.Month & "/" & Date.Now.Year)
        form.dataFinalCalendario = CDate(1 & "/" & Date.Now.Month & "/" & Date.Now.Year).AddMonths(1).AddDays("-" & 1)
        Chama(form, "InitializeComponent")
        form.CriaGrid()
        If IsNothing(mdl_formularios.form_recebimento) Then mdl_formularios.form_recebimento = New frm_recebimento_venda
        If IsNothing(mdl_formularios.form_delivery_expedicao) Then mdl_formularios.form_delivery_expedicao = New frm_delivery_expedicao
        mdl_formularios.configuracao.MelhoraPerfomance(form)
        Return form
    End Function

    ''' <summary>The delivery screen as the module selection makes it and shows it (NovoFormLoad), the orders screen made first as above.</summary>
    Public Function TelaDelivery() As frm_delivery
        mdl_formularios.form_delivery_pedidos = TelaPedidosRealizados()
        mdl_formularios.form_delivery = New frm_delivery
        mdl_formularios.form_delivery.NovoFormLoad()
        LicencaDoCliente()
        Return mdl_formularios.form_delivery
    End Function

    ''' <summary>
    ''' NovaVenda gives cadastro a new customer object (cls_clientes), whose own licence object loads the file when first used:
    ''' its Cliente list is filled here as that load fills it from a valid file.
    ''' </summary>
    Public Sub LicencaDoCliente()
        AmbienteVendas.PreencheLicencas(mdl_formularios.cadastro, Loja, Caixa)
        AmbienteVendas.PreencheLicencas(mdl_formularios.vendasFuncoes, Loja, Caixa)
    End Sub

    ''' <summary>An item of a delivery order as the delivery screen records it (gw_vendas), to be delivered at previsao.</summary>
    Public Sub InsereItemDelivery(numeroPedido As Integer, controle As Integer, codigoCliente As Integer, nomeCliente As String, previsao As Date, total As Double)
        Banco.Consulta("INSERT INTO gw_vendas(idloja,numero_caixa,numero_pedido,numero_controle_delivery,codigo_cliente,nome_cliente,telefone,modulo,baixa,excluido," &
                       "previsao_entrega,datahora_pedido,codigo_produto,descricao_produto,quantidade,valor_unitario,subtotal,total,total_com_servico) " &
                       "VALUES(@p0,@p1,@p2,@p3,@p4,@p5,'988887777','DELIVERY',0,0,@p6,NOW(),101,'PIZZA',1,@p7,@p7,@p7,@p7)",
                       Loja, Caixa, numeroPedido, controle, codigoCliente, nomeCliente, previsao, total)
    End Sub

    ''' <summary>
    ''' A finished delivery order of one item as the finish step leaves it (gw_vendas: finalised, its control number, the
    ''' customer's name and address, the delivery forecast), for the orders list, dispatch, labels and write-off.
    ''' </summary>
    Public Sub InserePedidoFinalizado(numeroPedido As Integer, controle As Integer, codigoCliente As Integer, nomeCliente As String, previsao As Date, total As Double,
                                      Optional expedido As Boolean = False, Optional finalizado As Boolean = True)
        Banco.Consulta("INSERT INTO gw_vendas(idloja,numero_caixa,numero_pedido,numero_controle_delivery,codigo_cliente,nome_cliente,nome_completo_cliente,ddd,telefone,modulo,setor_lancamento,baixa,excluido," &
                       "pedido_finalizado,delivery_expedido,previsao_entrega,datahora_pedido,data_base_abertura,codigo_produto,descricao_produto,quantidade,quantidade_texto,valor_unitario,subtotal,total,total_com_servico," &
                       "endereco,endereco_numero,complemento_endereco,bairro,cidade,uf,cep) " &
                       "VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p5,'21','988887777','DELIVERY','DELIVERY',0,0,@p8,@p7,@p6,NOW(),CURDATE(),101,'PIZZA CALABRESA',1,'1',@p9,@p9,@p9,@p9," &
                       "'RUA DAS FLORES','10','APTO 201','CENTRO','NITEROI','RJ','24020000')",
                       Loja, Caixa, numeroPedido, controle, codigoCliente, nomeCliente, previsao, If(expedido, 1, 0), If(finalizado, 1, 0), total)
    End Sub

    ''' <summary>A closed sale line as the till's closing leaves it for the reports (gw_vendas_acumulado: sold, not deleted, today's till).</summary>
    Public Sub InsereVendaFechada(numeroPedido As Integer, codigoProduto As Integer, descricao As String, grupo As String, quantidade As Double, valorUnitario As Double, Optional custo As Double = 0)
        Banco.Consulta("INSERT INTO gw_vendas_acumulado(idloja,numero_caixa,numero_pedido,codigo_produto,descricao_produto,grupo,subgrupo,quantidade,valor_unitario,subtotal,total," &
                       "total_com_servico,custo,lucro_prejuizo,baixa,excluido,modulo,datahora_pedido,data_base_abertura,datahora_base_abertura,numero_pessoas) " &
                       "VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p5,@p6,@p7,@p8,@p8,@p8,@p9,@p8-@p9,1,0,'DELIVERY',NOW(),CURDATE(),NOW(),1)",
                       Loja, Caixa, numeroPedido, codigoProduto, descricao, grupo, quantidade, valorUnitario, quantidade * valorUnitario, custo)
    End Sub

    ''' <summary>A control or field of a form or class, public or not.</summary>
    Public Shared Function Campo(Of T)(obj As Object, nome As String) As T
        Dim tipo = obj.GetType()
        While tipo IsNot Nothing
            Dim p = tipo.GetProperty(nome, Todos Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
            Dim f = tipo.GetField(nome, Todos Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return CType(f.GetValue(obj), T)
            tipo = tipo.BaseType
        End While
        Throw New MissingMemberException(obj.GetType().Name, nome)
    End Function

    ''' <summary>Calls a method of the form or class, public or not (the forms' handlers are Private).</summary>
    Public Shared Function Chama(obj As Object, nome As String, ParamArray argumentos As Object()) As Object
        Dim metodo = obj.GetType().GetMethods(Todos).First(Function(m) m.Name = nome AndAlso m.GetParameters().Length = argumentos.Length)
        Try
            Return metodo.Invoke(obj, argumentos)
        Catch ex As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>A handler of a form as the click calls it.</summary>
    Public Shared Sub Clica(form As Object, handler As String)
        Chama(form, handler, Nothing, EventArgs.Empty)
    End Sub

    Private _inicioLog As Long

    ''' <summary>From here on, ErrosGravados gives what the code logs (its error log, CytaRio.Funcoes.ArquivoLogErros).</summary>
    Public Sub MarcaLog()
        Dim arquivo = CytaRio.Funcoes.ArquivoLogErros
        _inicioLog = If(File.Exists(arquivo), New FileInfo(arquivo).Length, 0)
    End Sub

    ''' <summary>The errors that the code logged since MarcaLog.</summary>
    Public Function ErrosGravados() As String
        Dim arquivo = CytaRio.Funcoes.ArquivoLogErros
        If Not File.Exists(arquivo) Then Return ""
        Dim bytes = File.ReadAllBytes(arquivo)
        Return Text.Encoding.UTF8.GetString(bytes, CInt(_inicioLog), CInt(bytes.Length - _inicioLog))
    End Function

    ''' <summary>Fails with the logged text when the code logged an error since MarcaLog.</summary>
    Public Sub SemErros()
        Dim erros = ErrosGravados()
        Assert.True(erros = "", erros)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AmbienteGwVendas.DescartaFormularios()
        Banco.Dispose()
    End Sub
End Class

''' <summary>
''' A test class on the delivery fixture: every message box of a test is answered (Yes / OK) and its text kept; the program
''' prepared (the delivery tables cleared first where asked) and the error log marked.
''' </summary>
Public MustInherit Class TestesDelivery
    Implements IClassFixture(Of AmbienteDelivery), IDisposable

    Protected Const SemLicenca As String = "Arquivo de licença não foi encontrado!"
    Protected ReadOnly ambiente As AmbienteDelivery
    Protected ReadOnly mensagens As New RespondeMensagens(DialogResult.Yes)

    Protected Sub New(a As AmbienteDelivery, Optional limpaDelivery As Boolean = False)
        ambiente = a
        If limpaDelivery Then ambiente.LimpaDelivery()
        ambiente.PreparaPrograma()
        ambiente.MarcaLog()
    End Sub

    ''' <summary>
    ''' The screen with the customer's open order 7001 (one pizza, control 11) as the phone step leaves it for a customer with
    ''' one pending order: the sale begun for delivery (NovaVenda), the customer loaded, the order's number taken
    ''' (DeliveryObterNumeroPedidoPeloCodigoDoCliente) and the order loaded by the screen's own CarregaPedidoCliente. (The
    ''' phone step itself stops earlier, on DeliveryVerificaQuantosPedidosTemPendente, which re-reads the licence file.)
    ''' </summary>
    Protected Function TelaComPedido() As frm_delivery
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 7.5D)
        ambiente.InsereItemDelivery(7001, 11, id, "MARIA SOUZA", Date.Today.AddHours(20), 45)
        Dim tela = ambiente.TelaDelivery()
        tela.txtTelefone.Text = "988887777"
        mdl_formularios.cadastro.Cliente.CodigoCliente = id
        Assert.True(tela.CarregaDadosCliente(), ambiente.ErrosGravados())
        mdl_formularios.vendasFuncoes.LancamentoDados.NumeroPedido = mdl_formularios.vendasFuncoes.DeliveryObterNumeroPedidoPeloCodigoDoCliente(False)
        Assert.True(tela.CarregaPedidoCliente(), ambiente.ErrosGravados())
        ambiente.MarcaLog()
        Return tela
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mensagens.Dispose()
    End Sub
End Class
