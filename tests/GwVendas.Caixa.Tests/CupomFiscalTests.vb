Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' Issuing the fiscal coupon from the receipt (frm_recebimento_venda.EmissaoCupomFiscal -> GwFiscal.Emissor.Funcoes.EmitirCupom,
''' 048) with the SAT or the NFC-e as the till's emitter. Store 9509, till 12; a sale of 20,00 (counter, table 15 or delivery).
''' </summary>
Public Class CupomFiscalTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9509, 12, 29, "KARINA", "ROCHA")

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 709, "ESFIHA", 4D)
        caixa.AbreCaixa(50D)
        caixa.VendaNoBalcao(709, 5)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Ambiente.Consulta("DELETE FROM mivilio_municipio WHERE codigo='3304557'")
        caixa.Dispose()
    End Sub

    ''' <summary>
    ''' The coupon goes into 048's issue as the sale's own module (the counter's, the table's or the delivery's: 048 loads the
    ''' sale's rows by it), where the issue re-reads the licence file: no coupon, the screen says why.
    ''' </summary>
    <Theory>
    <InlineData(True, "BALCAO")>
    <InlineData(False, "BALCAO")>
    <InlineData(True, "MESA")>
    <InlineData(True, "DELIVERY")>
    Public Sub EmissaoDoCupom_ParaNaLicencaDentroDoEmissor(sat As Boolean, modulo As String)
        caixa.DefineEmissor(sat:=sat, nfce:=Not sat)
        caixa.Ambiente.Consulta("UPDATE gw_vendas SET modulo=@p1, mesa=@p2, numero_mesa=@p2 WHERE idloja=@p0", caixa.Loja, modulo, If(modulo = "MESA", 15, 0))
        caixa.Vendas.LancamentoDados.Modulo = CType([Enum].Parse(GetType(ModuloSistema), modulo), ModuloSistema)
        ' The till issues locally (not through the SAT manager), and 048's facade holds what the program built after the
        ' licence check: the registrations (their products' constructor reads the licence file) and the NFS-e object (likewise).
        caixa.Ambiente.Consulta("UPDATE gw_config_cx SET nao_trabalhar_gerenciador=1 WHERE idloja=@p0", caixa.Loja)
        Dim fiscal = caixa.Vendas.fiscal
        Dim campos = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        fiscal.GetType().GetField("cadastro", campos).SetValue(fiscal, AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), caixa.Loja))
        fiscal.NFSe = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(GwFiscal.cls_nfse)), GwFiscal.cls_nfse)
        AmbienteVendas.PreencheLicencas(fiscal, caixa.Loja, caixa.NumeroCaixa)
        ' The store's town as a valid licence file carries it, and its IBGE code as 043's post-update loads it (the NFC-e's issuer).
        With CType(fiscal.GetType().GetField("licenca", campos).GetValue(fiscal), GwLicenca.Gw.Licenca).Cliente(0).Endereco
            .Cidade = "RIO DE JANEIRO"
            .Estado = "RJ"
        End With
        caixa.Ambiente.Consulta("DELETE FROM mivilio_municipio WHERE codigo='3304557'")
        caixa.Ambiente.Consulta("INSERT INTO mivilio_municipio (uf, codigo, municipio) VALUES ('RJ', '3304557', 'Rio de Janeiro')")
        Dim pedido = caixa.Vendas.LancamentoDados.NumeroPedido
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            ' The counter's screen shows its order; a table's and a delivery's are chosen on the screen (not here).
            If modulo = "BALCAO" Then Assert.Equal("20,00", form.lblTotal.Text)
            caixa.Vendas.LancamentoDados.MesaCartao = If(modulo = "MESA", 15, 0)
            caixa.Vendas.LancamentoDados.NumeroPedido = pedido
            Assert.False(form.EmissaoCupomFiscal())
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString())
        End Using
        Assert.Equal(modulo, fiscal.Sat.Modulo.ToString())
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_fiscal WHERE idloja=@p0", caixa.Loja).Rows(0)(0)))
    End Sub
End Class
