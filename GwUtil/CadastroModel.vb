' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Global.GwUtil

    Public Class CadastroModel
        Public Property gw_perfil_novo As List(Of GwOffice.Models.gw_perfil_novo)
        Public Property setores As List(Of Exportacao)
        Public Property retorno As Model.RetornoModel
    End Class

End Namespace
