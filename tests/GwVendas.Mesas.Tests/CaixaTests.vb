' Drives the till screens' save methods directly, with each message box answered by
' RespondeMensagens, then checks what was said. For the extra-change and missing-reason cases it
' also checks that the database holds no row for the test store. Each screen is built inside
' Using, so it is disposed before the table is queried. Fields are filled by control name through
' Texto or Teclas.Campo before the save method is called.
Imports GwVendas
Imports Xunit

''' <summary>
''' Till movements: extra change (frm_controle_troco), payments and withdrawals (frm_pagamento_retirada) and tips
''' (frm_controle_repique). TrocoGravacao and GravaRepique read the licence file first, PagamentoRetiradaGravacao the
''' till's values (CarregaValoresCaixa, which reads it): on this PC each stops with the code's own message and writes no row.
''' </summary>
Public Class CaixaTests
    Inherits TestesMesas

    <Fact>
    Public Sub TrocoExtra_ReleALicencaENaoGrava()
        Using tela As New frm_controle_troco()
            Texto(tela, "txtValorNew").Text = "20,00"
            Using mensagens As New RespondeMensagens()
                tela.GravaTroco()
                ' A message counts as matching if it contains SemLicenca, so extra text around the
                ' licence message does not fail the test.
                Assert.Contains(mensagens.Textos, Function(t) t.Contains(SemLicenca))
            End Using
            ' Even though the save was stopped, the screen must still be enabled.
            Assert.True(tela.Enabled)
        End Using
        ' Counted after the screen is disposed; zero rows for the store shows the stopped save
        ' wrote nothing.
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_troco_extra WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub TrocoExtraZerado_Recusa()
        Using tela As New frm_controle_troco()
            ' Zero is the edge of the value rule and must be refused with the screen's own
            ' message.
            Texto(tela, "txtValorNew").Text = "0"
            Using mensagens As New RespondeMensagens()
                tela.GravaTroco()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Valor inválido,operação cancelada!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PagamentoSemMotivo_Recusa()
        Using tela As New frm_pagamento_retirada()
            ' GwTextComLinha is a composite control whose text lives in its inner txt box, so the
            ' value goes there.
            Teclas.Campo(Of GwContoles.GwTextComLinha)(tela, "txtValor").txt.Text = "10,00"
            Teclas.Campo(Of GwContoles.GwTextComLinha)(tela, "txtMotivo").txt.Text = ""
            Using mensagens As New RespondeMensagens()
                tela.GravaPagamentoRetirada()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o motivo!"))
            End Using
        End Using
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_pagamento_caixa WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub RepiqueSemAtendente_Recusa()
        Using tela As New frm_controle_repique()
            Texto(tela, "txtValorNew").Text = "15,00"
            ' A valid value with an empty attendant code tests the attendant rule on its own.
            Texto(tela, "txtCodigoNew").Text = ""
            Using mensagens As New RespondeMensagens()
                tela.GravaRepique()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o atendente!"))
            End Using
        End Using
    End Sub
End Class
