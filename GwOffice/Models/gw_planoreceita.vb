' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_planoreceita
        Public Property id As Long
        Public Property idloja As Long
        Public Property plano1 As String
        Public Property plano2 As String
        Public Property plano3 As String
        Public Property plano4 As String
        Public Property plano_chave As String
        Public Property setor_financeiro As String
    End Class

End Namespace
