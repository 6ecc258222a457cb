Imports MySql.Data.MySqlClient

Namespace AppEvraFen

    ''' <summary>A licence of a client as the vendor's provider keeps it.</summary>
    Public Class LicencaGestor
        Public Property id_controle As Long
        Public Property id_revenda As Long
        Public Property id_cliente_web As Long
        Public Property codigo_cliente As Long
    End Class

    ''' <summary>A client as the vendor's provider keeps it.</summary>
    Public Class ClienteGestor
        Public Property id_revenda As Long
        Public Property codigo_cliente As Long
    End Class

    ''' <summary>The licences and clients of one client at the provider.</summary>
    Public Class DadosGestorLicenca
        Public Property Licencas As New List(Of LicencaGestor)
        Public Property Clientes As New List(Of ClienteGestor)
    End Class

    ''' <summary>
    ''' A reseller's clients (gw_sistema_manutencao) and their licences at the vendor's provider.
    ''' </summary>
    Public Class Funcoes

        Private ReadOnly utilitarios As New CytaRio.Funcoes

        Public Property CodigoOperador As Long
        Public Property NomeOperador As String = ""

        ''' <summary>The clients linked to a reseller. The table keeps no deletion flag, so somenteAtivos changes nothing.</summary>
        Public Function GetListgemClientesVinculados(idRevenda As Long, somenteAtivos As Boolean) As DataTable
            Return utilitarios.ExecutaConsulta("SELECT * FROM gw_sistema_manutencao WHERE id_revenda=@revenda ORDER BY id",
                                               {New MySqlParameter("@revenda", idRevenda.ToString())})
        End Function

        ' Stand-in for the vendor's provider (an outside server that is not rebuilt): it holds no licence data here.
        ''' <summary>The licences and clients the provider holds for a client; none are reachable here.</summary>
        Public Function ObterDadosGestroLicencaNoProvedor(codigoCliente As Long) As DadosGestorLicenca
            Return New DadosGestorLicenca
        End Function

        ' Stand-in for the vendor's provider: nothing is sent.
        ''' <summary>Saves the licences and clients at the provider.</summary>
        Public Sub GravaDadosManutencaoProvedor(dados As DadosGestorLicenca, atualizarRevenda As Boolean)
        End Sub

    End Class

End Namespace
