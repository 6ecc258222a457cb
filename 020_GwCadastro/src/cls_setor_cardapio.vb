' Reads and changes menu sectors (cardapio) for devices registered in gw_android_aut. The class
' lists the distinct cardapio values of gw_produto_fast, sets the cardapio on one gw_android_aut
' row, and loads the authenticated or excluded device lists for the store in IdLoja.
Imports CytaRio
Public Class cls_setor_cardapio

    Dim utilitarios As Funcoes
    Private _idLoja As Int64
    Private _descricao As String

    Public Property IdLoja() As Int64
        Get
            Return _idLoja
        End Get
        Set(ByVal value As Int64)
            _idLoja = value
        End Set
    End Property
    Public Property Descricao() As String
        Get
            Return _descricao
        End Get
        Set(ByVal value As String)
            _descricao = value
        End Set
    End Property


    ''' <summary>
    ''' Every method uses this helper, and the field is always empty at this point, so it is created
    ''' here.
    ''' </summary>
    Public Sub New()

        If IsNothing(utilitarios) Then utilitarios = New Funcoes

    End Sub

    Private Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Function AppListagemSetoresCardapio() As String()

        Dim dt As DataTable
        Dim lstSetores() As String

        Try

            ' There is no store filter: values come from every store's active products, and GROUP
            ' BY leaves one entry per cardapio.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT cardapio FROM gw_produto_fast WHERE excluido=0 GROUP BY cardapio", TipoConexaoBancoDados.DADOS, "", "evrafen")
            lstSetores = {}
            If dt.Rows.Count > 0 Then lstSetores = (From dr In dt.Select Select CStr(dr("cardapio"))).ToArray()

            Return lstSetores

        Catch ex As Exception

            Throw

        End Try

    End Function

    Public Sub AppAlteraSetorCardapio(ByVal idRegistroTrabela As Long)

        Try

            ' Writes the Descricao property, not a parameter. An unset Descricao is written as an
            ' empty string through EscapaSql.
            utilitarios.RealizaConecaoMysqlDataTable($"UPDATE gw_android_aut SET cardapio='{EscapaSql(Descricao)}' WHERE id={idRegistroTrabela}", TipoConexaoBancoDados.DADOS, "", "evrafen")

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    Public Function AppCarregaListaComandasAutenticadasPdv(Optional ByVal excluidas As Boolean = False) As DataTable

        Dim dt As DataTable

        Try

            ' The active list is sorted by pc ascending. The excluded list comes from a separate
            ' table, newest datahora first.
            If Not excluidas Then dt = utilitarios.RealizaConecaoMysqlDataTable($"SELECT * FROM gw_android_aut WHERE idloja='{_idLoja}' ORDER BY pc ASC", TipoConexaoBancoDados.DADOS, "", "evrafen") Else dt = utilitarios.RealizaConecaoMysqlDataTable($"SELECT * FROM gw_android_aut_excluidos WHERE idloja='{_idLoja}' ORDER BY datahora desc", TipoConexaoBancoDados.DADOS, "", "evrafen")
            Return dt

        Catch ex As Exception

            Throw ex

        End Try

    End Function

End Class
