' The delivery counterpart of MesaObterNumeroPedidoPelaMesa, which the receipt screen (019) calls for a delivery order.
Imports System.Data
Imports MySql.Data.MySqlClient

Partial Public Class Vendas

    ''' <summary>
    ''' Order number of the open delivery order whose control number is numeroControle (0 when it has none). A delivery
    ''' order's lines carry that number in numero_controle_delivery; their table number (mesa) stays 0.
    ''' </summary>
    Public Function DeliveryObterNumeroPedidoPeloControle(ByVal numeroControle As Integer) As Integer
        Try
            Inicializar()
            ' The licence file is read when no client is loaded yet; data already in memory is reused.
            If licenca.Cliente.Count <= 0 AndAlso licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível selecionar os dados da licença!")
            If numeroControle <= 0 Then Return 0
            Dim dt As DataTable = utilitarios.ExecutaConsulta("select numero_pedido from gw_vendas where excluido=0 and baixa=0 and idloja=@idloja and numero_controle_delivery=@controle limit 0,1",
                                                              {New MySqlParameter("@idloja", CLng(licenca.Cliente(0).DadosFiscais.IdLoja)),
                                                               New MySqlParameter("@controle", numeroControle)}, "", "evrafen")
            If dt.Rows.Count > 0 Then Return CInt(dt.Rows(0)("numero_pedido"))
            Return 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
