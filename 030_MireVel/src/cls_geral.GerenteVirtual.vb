' The store's virtual-manager phone list, as Geral.GerenteVirtual (a different class from TorvaBex's order-level cls_gerente_virtual).
Imports MySql.Data.MySqlClient

Partial Public Class cls_geral

    ''' <summary>
    ''' Virtual manager of one store: the phones (gw_vendas_gerente_telefone, not deleted) that get the
    ''' manager's messages.
    ''' </summary>
    Public Class cls_gerente_virtual

        Public Property Idloja As Integer

        ''' <summary>The store's active phones (ddd, telefone, nome...), oldest first.</summary>
        Public Function CarregaListaTelefones() As DataTable
            Dim utilitarios As New CytaRio.Funcoes
            Return utilitarios.ExecutaConsulta("SELECT * FROM gw_vendas_gerente_telefone WHERE excluido=0 AND idloja=@idloja ORDER BY id ASC",
                                               {New MySqlParameter("@idloja", Idloja)})
        End Function

    End Class

End Class
