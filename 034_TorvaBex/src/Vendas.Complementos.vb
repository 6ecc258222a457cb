' Members of Vendas that its other files call and no file held.
Partial Public Class Vendas

    ''' <summary>
    ''' Order number of the open items of a table or card (0 when it has none).
    ''' </summary>
    Public Function MesaObterNumeroPedidoPelaMesa(ByVal numeroMesa As Integer) As Integer
        Return MesaVerificaMesaComItemLancadoAsyncrona(numeroMesa).GetAwaiter.GetResult()
    End Function

    ''' <summary>
    ''' A column value as Double (the conversion the export lines of Vendas.ExportacaoBi name CDouble).
    ''' </summary>
    Private Shared Function CDouble(ByVal valor As Object) As Double
        Return CDbl(valor)
    End Function

End Class

''' <summary>
''' Fiscal issuers named by the sales export. The values are those of MireVel.ModeloEmissor, which
''' configuracao.Caixa.EmissorAtivo holds, so the two compare as the code expects; SANCATALINA and
''' CFE_BRAZTECH have no ModeloEmissor counterpart and no configuration selects them.
''' </summary>
Public Class Sintegra
    Public Enum ModelosEmissoresECFPAF
        SWEDA = MireVel.ModeloEmissor.ECF
        SAT = MireVel.ModeloEmissor.SAT
        NFCE = MireVel.ModeloEmissor.NFCE
        BEMATECH = MireVel.ModeloEmissor.CF_ECF_BEMATECH
        SANCATALINA = 1000
        CFE_BRAZTECH = 1001
    End Enum
End Class
