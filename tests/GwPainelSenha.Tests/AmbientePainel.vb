Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports MySql.Data.MySqlClient

''' <summary>
''' The panels' working folder (under Mono the code's C:\EvraFen\Gwconfig.ini is a file of that name in it), pointing the
''' database at 127.0.0.1; the schema is made once by 043's own code. The objects that the panel programs hold after their
''' licence check are made here as tests/TorvaBex.Tests makes them: no licence file is written.
''' </summary>
Public NotInheritable Class AmbientePainel
    Implements IDisposable

    Private Shared _esquemaCriado As Boolean
    Public ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "GwPainel.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly _pastaAnterior As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Pasta)
        Environment.CurrentDirectory = Pasta
        Dim utilitarios As New CytaRio.Funcoes
        utilitarios.GravaArquivoINI("", "SERVIDOR", "SERVER", "127.0.0.1")
        utilitarios.GravaArquivoINI("", "SERVIDOR", "PORTA", "3306")
        utilitarios.ObterConfigServidor()
        If Not _esquemaCriado Then
            Dim banco As New GwGeradorBd.cls_database()
            banco.CriaBancoDados()
            _esquemaCriado = True
        End If
    End Sub

    ''' <summary>Runs sql on evrafen with its values as parameters (@p0, @p1...).</summary>
    Public Function Consulta(sql As String, ParamArray valores As Object()) As DataTable
        Dim parametros As New List(Of MySqlParameter)
        For i As Integer = 0 To valores.Length - 1
            parametros.Add(New MySqlParameter("@p" & i, valores(i)))
        Next
        Return New CytaRio.Funcoes().ExecutaConsulta(sql, parametros)
    End Function

    ''' <summary>A finished counter order of the store with its ticket number, as the sale leaves it (ready or not yet).</summary>
    Public Sub InserePedidoBalcao(loja As Integer, numeroPedido As Long, senha As Integer, pronto As Boolean)
        Consulta("INSERT INTO gw_vendas(idloja,numero_pedido,senha_pedido,modulo,baixa,pedido_finalizado,excluido,painel_pronto,painel_novo,datahora_pedido,painel_datahora) " &
                 "VALUES(@p0,@p1,@p2,'BALCAO',1,1,0,@p3,@p3,NOW(),NOW())", loja, numeroPedido, senha.ToString(), If(pronto, 1, 0))
    End Sub

    ''' <summary>The store's licence data as ObterDadosLicenca fills it from a valid file.</summary>
    Public Shared Function DadosLicenca(loja As Integer) As GwLicenca.cls_dados_gerais
        Dim dados As New GwLicenca.cls_dados_gerais
        dados.DadosFiscais.IdLoja = loja
        dados.DadosFiscais.NumeroCaixa = 1
        dados.DadosFiscais.Fantasia = "LOJA " & loja
        dados.DadosFiscais.RazaoSocial = "RAZAO " & loja
        dados.Endereco.Uf = "RJ"
        Return dados
    End Function

    ''' <summary>
    ''' The sales engine as a panel holds it after its licence check, its settings as the store's till row gives them
    ''' (store area, not the kitchen).
    ''' </summary>
    Public Shared Function NovaVendas(loja As Integer) As TorvaBex.Vendas
        Dim vendas = CType(AposLicenca(GetType(TorvaBex.Vendas), loja), TorvaBex.Vendas)
        Percorre(vendas, loja, New List(Of Object))
        CType(GetType(TorvaBex.Vendas).GetField("configuracao", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(vendas), MireVel.Configuracao.Funcoes).Caixa.PainelAreaControle = GwEnum.Enuns.PainelAreaControle.Loja
        Return vendas
    End Function

    ''' <summary>The members that a class's construction sets after the point where it stops on the missing licence file.</summary>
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

    ''' <summary>An object of tipo as the program holds it after its licence check (see tests/TorvaBex.Tests AmbienteVendas).</summary>
    Private Shared Function AposLicenca(tipo As Type, loja As Integer) As Object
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

    ''' <summary>Fills the Cliente list of every licence object reachable from obj (creating the ones still unset).</summary>
    Private Shared Sub Percorre(obj As Object, loja As Integer, vistos As List(Of Object))
        If obj Is Nothing OrElse vistos.Any(Function(v) Object.ReferenceEquals(v, obj)) Then Return
        vistos.Add(obj)
        If TypeOf obj Is GwLicenca.Gw.Licenca AndAlso CType(obj, GwLicenca.Gw.Licenca).Cliente.Count = 0 Then CType(obj, GwLicenca.Gw.Licenca).Cliente.Add(DadosLicenca(loja))
        Dim tipo = obj.GetType()
        While tipo IsNot Nothing AndAlso DoProjeto(tipo)
            For Each campo In tipo.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                If Not DoProjeto(campo.FieldType) Then Continue For
                Dim valor = campo.GetValue(obj)
                If valor Is Nothing AndAlso (campo.FieldType Is GetType(GwLicenca.Gw.Licenca) OrElse campo.FieldType Is GetType(MireVel.Configuracao.Funcoes)) Then
                    valor = Activator.CreateInstance(campo.FieldType)
                    campo.SetValue(obj, valor)
                End If
                Percorre(valor, loja, vistos)
            Next
            tipo = tipo.BaseType
        End While
    End Sub

    Private Shared Function DoProjeto(tipo As Type) As Boolean
        Return {"TorvaBex", "GwLicencaGw", "GwCadastro", "MireVel", "GwFiscal", "GwEstoque", "GwTef", "CytaRio"}.Contains(tipo.Assembly.GetName().Name)
    End Function

    ''' <summary>Runs the message loop until pronto holds or segundos pass (the forms' timers tick inside it).</summary>
    Public Shared Function Aguarda(pronto As Func(Of Boolean), segundos As Integer) As Boolean
        Dim limite = DateTime.Now.AddSeconds(segundos)
        While Not pronto() AndAlso DateTime.Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Return pronto()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _pastaAnterior
        Try
            Directory.Delete(Pasta, True)
        Catch
        End Try
    End Sub
End Class
