Imports GwVendas
Imports Xunit

''' <summary>
''' Transfer items between tables (frm_transferncia). Loading the origin and confirming go through the sale engine's table
''' checks (MesaVerificaMesaCartaoFechada, MesaValidaMesaCartao, MesaTrafereProduto), which read the licence file again:
''' on this PC (no file) the screen stops there with the code's own message and moves nothing. The screen's own rules
''' before that point and its item selection are tested on the screen.
''' </summary>
Public Class TransferenciaTests
    Inherits TestesMesas

    Private ReadOnly tela As New frm_transferncia()

    Public Overrides Sub Dispose()
        tela.Dispose()
        MyBase.Dispose()
    End Sub

    Private Function Texto(nome As String) As DevExpress.XtraEditors.TextEdit
        Return Teclas.Campo(Of GwVendas.GwTextComLinha)(tela, nome).txt
    End Function

    <Fact>
    Public Sub CarregarOrigem_ReleALicencaEParaComAMensagemDoCodigo()
        tela.NovaTransferencia()
        Texto("gwTxtOrigem").Text = "10"
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            tela.CarregaProdutosOrigem(True)
            Assert.Contains(mensagens.Textos, Function(t) t.Contains(SemLicenca))
        End Using
        Assert.Null(Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(tela, "grdControlProdutos").DataSource)
        Assert.True(Teclas.Campo(Of Control)(tela, "gwTxtOrigem").Enabled)
    End Sub

    <Fact>
    Public Sub Confirmar_OrigemIgualAoDestino_Recusa()
        Texto("gwTxtOrigem").Text = "10"
        Texto("gwTxtDestino").Text = "010"
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            tela.ConfirmaTransferencia()
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Origem e Destino iguais!"))
        End Using
    End Sub
End Class
