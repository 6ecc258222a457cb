Imports Xunit
Imports GwOffice.EnumGw
Imports GwVendas.Relatorios.Tests.AmbienteRelatorios

''' <summary>
''' The report steps whose engine reads the licence file again (TorvaBex.Vendas.CarregarTicketEstacionamento, the till
''' printout cls_impressao_doc_nao_fiscal.ImprimeDocumentoNaoFiscal): on this PC, which has none, they stop with the code's
''' own licence message and leave nothing behind.
''' </summary>
Public Class LicencaRelatoriosTests
    Inherits TestesRelatorios

    Public Sub New(a As AmbienteRelatorios)
        MyBase.New(a)
        ambiente.Banco.Consulta("DELETE FROM gw_impressor WHERE idloja=@p0", Loja)
    End Sub

    ''' <summary>The 40-column printout of a filled report: the report is built, the print stops on the licence, no print job.</summary>
    <Fact>
    Public Sub Impressao40Colunas_ParaNaLicenca()
        ambiente.InsereItem(101, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 2, 45, Date.Today.AddHours(12))
        Using form = ambiente.Relatorio(DescricaoPerfilEnum.TelaRelatorioVendaProduto)
            Assert.Equal(1, form.grdViewRelatorio.RowCount)
            ambiente.MarcaLog()
            AmbienteDelivery.Chama(form, "eventoMenuTile", Tile(form, "IMPRESSAO 40COL"), New DevExpress.XtraEditors.TileItemEventArgs With {.Item = Tile(form, "IMPRESSAO 40COL")})
            Assert.Contains("Arquivo de licença não foi encontrado!", ambiente.ErrosGravados())
        End Using
        Assert.Equal(0L, CLng(ambiente.Banco.Consulta("SELECT COUNT(*) FROM gw_impressor WHERE idloja=@p0", Loja).Rows(0)(0)))
    End Sub

    ''' <summary>The parking tickets list stops on the licence before it reads a ticket: the grid stays empty.</summary>
    <Fact>
    Public Sub Estacionamento_ParaNaLicenca()
        ambiente.MarcaLog()
        Using form = ambiente.Relatorio(DescricaoPerfilEnum.TelaControleEstacionamento)
            Assert.Null(form.grdControlRelatorio.DataSource)
        End Using
        Assert.Contains("Arquivo de licença não foi encontrado!", ambiente.ErrosGravados())
    End Sub
End Class
