Imports GwFiscal
Imports Xunit

''' <summary>
''' 048's fiscal facade (GwFiscal.Emissor.Funcoes) on stores 9481/9482: its searches of gw_fiscal. Rows are cleared first
''' and last by AmbienteFiscal.
''' </summary>
Public Class EmissorCalculoTests
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteFiscal()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub PesquisaFiscal_DataCaixaDoEmissor_CuponsDoDia()
        ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, emissor, status, data_base) VALUES " &
                          "(@p0, 601, 'NFCE', 'EMITIDO', CURDATE()), (@p0, 602, 'NFCE', 'EMITIDO', DATE_SUB(CURDATE(), INTERVAL 3 DAY)), (@p0, 603, 'SAT', 'EMITIDO', CURDATE())",
                          AmbienteFiscal.Loja)
        Dim fiscal = ambiente.NovoEmissor()

        Dim dados = fiscal.PesquisaFiscal(FiltroFiscalEnum.dataCaixa, {CStr(AmbienteFiscal.Loja)}, Today, Today, TipoEmissorSistema.NFCE, StatusOperacao.TODOS, New List(Of Long))

        Assert.Equal({601L}, Pedidos(dados))
    End Sub

    ''' <summary>The listing by emitter for two stores with both emitted and cancelled asked for.</summary>
    <Fact>
    Public Sub PesquisaFiscal_EmissorDeDuasLojasEmitidosECancelados_SoEssesDoPeriodo()
        ambiente.Consulta("INSERT INTO gw_fiscal (idloja, numero_pedido, emissor, status, data_emissor) VALUES " &
                          "(@p0, 611, 'NFCE', 'EMITIDO', CURDATE()), (@p0, 612, 'NFCE', 'INUTILIZADO', CURDATE()), " &
                          "(@p0, 613, 'NFCE', 'CANCELADO', DATE_SUB(CURDATE(), INTERVAL 3 DAY)), (@p1, 614, 'NFCE', 'CANCELADO', CURDATE())",
                          AmbienteFiscal.Loja, AmbienteFiscal.OutraLoja)
        Dim fiscal = ambiente.NovoEmissor()

        Dim dados = fiscal.PesquisaFiscal(FiltroFiscalEnum.dataFiscalTipo, {CStr(AmbienteFiscal.Loja), CStr(AmbienteFiscal.OutraLoja)}, "NFCE", Today, Today, True, True)

        Assert.Equal({611L, 614L}, Pedidos(dados))
    End Sub

    Private Shared Function Pedidos(dados As DataTable) As Long()
        Return dados.Rows.Cast(Of DataRow)().Select(Function(l) CLng(l("numero_pedido"))).OrderBy(Function(n) n).ToArray()
    End Function
End Class
