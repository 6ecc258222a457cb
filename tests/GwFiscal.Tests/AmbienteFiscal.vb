Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports Xunit

' The tests share the database and change the working folder: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The shared working folder, Gwconfig.ini, pt-BR culture and schema (tests/Comum/Ambiente.vb), with the SAT stand-in
''' activated there. No licence file is written: the tests begin behind the licence check with the licence object filled in
''' memory as the program holds it after the check; a job that reads the licence file again ends in its refusal.
''' </summary>
Public NotInheritable Class AmbienteFiscal
    Inherits Ambiente

    Public Const Loja As Integer = 9481
    Public Const OutraLoja As Integer = 9482
    Public Const NumeroCaixa As Integer = 4

    Public Sub New()
        MyBase.New("GwFiscal.Tests")
        File.WriteAllText(Path.Combine(Pasta, "sat_estado.ini"), "[SAT]" & vbCrLf & "ATIVADO=1" & vbCrLf & "CODIGO_ATIVACAO=12345678" & vbCrLf & "UF=35" & vbCrLf)
        LimpaLojas()
    End Sub

    Public Sub LimpaLojas()
        For Each tabela In {"gw_fiscal", "gw_nota_evento", "gw_nota_inutilizacao", "gw_vendas", "mirevel", "gw_nfe_cce", "gw_nfe_emitidas_contra", "gw_produto", "gw_caixa_detalha", "gw_produto_imposto"}
            Consulta("DELETE FROM " & tabela & " WHERE idloja IN (@p0, @p1)", Loja, OutraLoja)
        Next
    End Sub

    ''' <summary>A finished balcony sale of one item, order numeroPedido, at the counter (no table), for the customer named.</summary>
    Public Sub GravaVenda(numeroPedido As Integer, Optional cpfCnpj As String = "", Optional nomeCliente As String = "")
        Consulta("INSERT INTO gw_vendas (idloja, numero_pedido, mesa, modulo, codigo_produto, descricao_produto, quantidade, total, excluido, baixa, cpf_cnpj, nome_completo_cliente) " &
                 "VALUES (@p0, @p1, 0, 'BALCAO', 1, 'REFRIGERANTE', 1, 6.5, 0, 0, @p2, @p3)", Loja, numeroPedido, cpfCnpj, nomeCliente)
    End Sub

    ''' <summary>
    ''' The fiscal facade as the program holds it after the licence check: its licence object carries this PC's store
    ''' (CNPJ, state). The shared NFS-e object, which loads the licence file in its constructor, stands as the program
    ''' would have built it.
    ''' </summary>
    Public Function NovoEmissor(Optional cadastroConstruido As Boolean = True) As GwFiscal.Emissor.Funcoes
        Dim emissor As New GwFiscal.Emissor.Funcoes With {.IdLoja = Loja}
        Dim licenca = LicencaAposVerificacao()
        Campo(emissor, "licenca").SetValue(emissor, licenca)
        ' GwCadastro.Operacoes loads the licence file in its products' constructor: it stands as the program built it, or
        ' (cadastroConstruido False) is left for the code to build, which then reads the licence file and refuses.
        If cadastroConstruido Then Campo(emissor, "cadastro").SetValue(emissor, FormatterServices.GetUninitializedObject(GetType(GwCadastro.Operacoes)))
        emissor.NFSe = CType(FormatterServices.GetUninitializedObject(GetType(GwFiscal.cls_nfse)), GwFiscal.cls_nfse)
        Campo(emissor.configuracaoDll, "licenca").SetValue(emissor.configuracaoDll, licenca)
        Return emissor
    End Function

    ''' <summary>A licence object as ObterDadosLicenca leaves it after a valid file: this PC's two stores (CNPJ, state).</summary>
    Public Shared Function LicencaAposVerificacao() As GwLicenca.Gw.Licenca
        Dim licenca As New GwLicenca.Gw.Licenca
        For Each idLoja In {Loja, OutraLoja}
            Dim dados As New GwLicenca.cls_dados_gerais
            dados.DadosFiscais.IdLoja = idLoja
            dados.DadosFiscais.NumeroCaixa = NumeroCaixa
            dados.DadosFiscais.Fantasia = "LOJA " & idLoja
            dados.DadosFiscais.RazaoSocial = "RAZAO " & idLoja
            dados.DadosFiscais.Cnpj = "11222333000181"
            dados.DadosFiscais.InscricaoEstadual = "111111111111"
            dados.Endereco.Endereco = "RUA DAS FLORES"
            dados.Endereco.Numero = "100"
            dados.Endereco.Bairro = "CENTRO"
            dados.Endereco.Cidade = "SAO PAULO"
            dados.Endereco.Cep = "01001000"
            dados.Endereco.Uf = "SP"
            dados.Endereco.Estado = "SP"
            licenca.Cliente.Add(dados)
        Next
        Return licenca
    End Function

    Public Shared Function Campo(objeto As Object, nome As String) As FieldInfo
        Return objeto.GetType().GetField(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
    End Function

    ''' <summary>The NF-e/NFC-e component as the facade holds it after the licence check (DFeAcbr.vb).</summary>
    Public Sub InstalaDFe(emissor As GwFiscal.Emissor.Funcoes)
        Campo(emissor, "DFe").SetValue(emissor, DFeAcbr.Novo(Me, Loja, Campo(emissor, "licenca").GetValue(emissor)))
    End Sub

    ''' <summary>The component that InstalaDFe gave the facade.</summary>
    Public Function DFe(emissor As GwFiscal.Emissor.Funcoes) As GwFiscal.cls_dfe_acbr
        Return CType(Campo(emissor, "DFe").GetValue(emissor), GwFiscal.cls_dfe_acbr)
    End Function

    Public Overrides Sub Dispose()
        LimpaLojas()
        MyBase.Dispose()
    End Sub
End Class
