' Tests the screen that splits a table's coupon between people. Each test builds the screen
' through the licence-gated helper with a 30,00 bill on table 15, posts parts as CPF and value
' through Gravar, and checks the grid, the labels, the messages and the gw_divisao_cupom rows.
' Setup opens a SAT till in table mode, and both setup and Dispose clear the store's split rows,
' so every test starts with no parts.
Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' Splitting a table's coupon between people (frm_divisao_cupom_fiscal, opened from the receipt with the bill's total and the
''' table). Store 9506, till 9; a bill of 30,00 on table 15.
''' </summary>
Public Class DivisaoCupomTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9506, 9, 26, "HUGO", "PAIVA")

    Public Sub New()
        caixa.DefineEmissor(sat:=True)
        caixa.AbreCaixa(50D)
        caixa.Ambiente.Consulta("DELETE FROM gw_divisao_cupom WHERE idloja=@p0", caixa.Loja)
        caixa.Vendas.LancamentoDados.Modulo = ModuloSistema.MESA
        caixa.Vendas.LancamentoDados.MesaCartao = 15
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Ambiente.Consulta("DELETE FROM gw_divisao_cupom WHERE idloja=@p0", caixa.Loja)
        caixa.Dispose()
    End Sub

    Private Function NovaDivisao() As GwVendas.frm_divisao_cupom_fiscal
        Dim form = caixa.TelaAposLicenca(Of GwVendas.frm_divisao_cupom_fiscal)("vendasCupom")
        ' Set before NovoFormLoad, since the load fills the bill label from these values.
        form.valorContaDivisao = 30D
        form.mesaCartao = 15
        form.NovoFormLoad()
        Return form
    End Function

    ''' <summary>
    ''' Posts one part with the CPF and value the screen would take from the operator; an empty CPF
    ''' is accepted as no document.
    ''' </summary>
    Private Shared Sub Lanca(form As GwVendas.frm_divisao_cupom_fiscal, cpf As String, valor As String)
        form.txtCpf.Text = cpf
        form.txtValor.Text = valor
        form.Gravar()
    End Sub

    <Fact>
    Public Sub TelaDeDivisao_SemLicencaNaoAbre()
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() New GwVendas.frm_divisao_cupom_fiscal)
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
    End Sub

    ''' <summary>One part of 10,00 is kept for the table; with 20,00 still to split the coupons are not issued.</summary>
    <Fact>
    Public Sub DivideEmPartes_EEmiteSoComTudoLancado()
        Using mensagens As New RespondeMensagens()
            Dim form = NovaDivisao()
            Assert.Equal("30,00", form.lblValorConta.Text)
            Lanca(form, "", "10")
            Assert.Equal(1, form.grdViewCupom.RowCount)
            Assert.Equal("10,00", form.lblValorLancado.Text)
            ' Pending is shown negative: 30,00 minus the 10,00 posted leaves -20,00.
            Assert.Equal("-20,00", form.lblValorPendente.Text)
            form.EmitirCupom()
            Assert.True(mensagens.Disse("Pendente de lançamento!"))
            Assert.False(form.emissaoConcluida)
        End Using
        Dim parte = caixa.Ambiente.Consulta("SELECT valor, mesa, desconto FROM gw_divisao_cupom WHERE idloja=@p0", caixa.Loja).Rows(0)
        Assert.Equal(10D, CDec(parte("valor")))
        Assert.Equal(15, CInt(parte("mesa")))
        ' The part's desconto holds the rest of the bill, 30 - 10 = 20.
        Assert.Equal(20D, CDec(parte("desconto")))
    End Sub

    <Fact>
    Public Sub ParteMaiorQueOPendente_ERecusada()
        Using mensagens As New RespondeMensagens()
            Dim form = NovaDivisao()
            Lanca(form, "", "20")
            ' After 20,00 only 10,00 is pending, so 15,00 is refused and the grid keeps one row.
            Lanca(form, "", "15")
            Assert.True(mensagens.Disse("Valor superior ao valor pendente!"))
            Assert.Equal(1, form.grdViewCupom.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub CpfInvalido_ERecusado()
        Using mensagens As New RespondeMensagens()
            Dim form = NovaDivisao()
            ' A CPF that fails validation is refused before any part is kept.
            Lanca(form, "12345678900", "10")
            Assert.True(mensagens.Disse("Cpf/Cnpj inválido!"))
            Assert.Equal(0, form.grdViewCupom.RowCount)
        End Using
    End Sub
End Class
