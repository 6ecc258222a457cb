''' <summary>
''' Mutable record of public fields with no behaviour: the selecionada Boolean holds per-object
''' state, while excluido and visualizar are stored as Integer flags.
''' </summary>
Public Class gw_perfil_empresas
    Public id As Long
    Public numero_caixa As Long
    Public datahora As Date
    Public codigo_operador As Long
    Public nome_operador As String
    Public excluido As Integer
    Public idloja As Long
    Public fantasia As String
    Public razao As String
    Public visualizar As Integer
    Public perfil As String
    Public idloja_config As Integer
    Public selecionada As Boolean
End Class
