' Forwards column-entry building and query execution to utilitarios unchanged, so the defaults a
' caller gets when omitting arguments are the ones fixed in these signatures.
Imports GwEnum.Enuns

' cls_database: the schema helpers that its table routines call without utilitarios.
Partial Public Class cls_database

    ''' <summary>
    ''' Every argument, defaulted ones included, is passed on explicitly, so a call that omits
    ''' tamanho sends 0 and one that omits valorPadrao sends an empty string.
    ''' </summary>
    Private Function CriaQueryProcedure(tabela As String, campo As String, tipo As TipoCampoTabela, Optional tamanho As Object = 0,
                                        Optional valorPadrao As Object = "", Optional alterarExistente As Boolean = False) As String
        Return utilitarios.CriaQueryProcedure(tabela, campo, tipo, tamanho, valorPadrao, alterarExistente)
    End Function

    ''' <summary>
    ''' Same forwarding for a tipo given as a plain Integer; an enum argument picks the overload
    ''' above as the exact match.
    ''' </summary>
    Private Function CriaQueryProcedure(tabela As String, campo As String, tipo As Integer, Optional tamanho As Object = 0,
                                        Optional valorPadrao As Object = "", Optional alterarExistente As Boolean = False) As String
        Return utilitarios.CriaQueryProcedure(tabela, campo, tipo, tamanho, valorPadrao, alterarExistente)
    End Function

    ''' <summary>
    ''' Omitted arguments resolve here to a LOCAL connection, an empty idLoja and the evrafen
    ''' database, all passed through with the SQL text.
    ''' </summary>
    Private Function RealizaConecaoMysqlDataTable(sql As String, Optional tipoConexao As CytaRio.TipoConexaoBancoDados = CytaRio.TipoConexaoBancoDados.LOCAL,
                                                  Optional idLoja As String = "", Optional banco As String = "evrafen") As DataTable
        Return utilitarios.RealizaConecaoMysqlDataTable(sql, tipoConexao, idLoja, banco)
    End Function

End Class
