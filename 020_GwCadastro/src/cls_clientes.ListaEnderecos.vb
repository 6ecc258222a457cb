Option Compare Text

Partial Public Class cls_clientes

    ''' <summary>
    ''' The customer's addresses (rows of gw_clientes_endereco, as CarregaDadosEnderecoAsync selects them) as the Endereco
    ''' list holds them; an empty column reads as an empty text or zero (distancia is text, with a point as GravaEndereco writes it).
    ''' </summary>
    Private Shared Function ListaEnderecos(tabela As DataTable) As List(Of cls_cliente_endereco)
        Dim lista As New List(Of cls_cliente_endereco)
        For Each linha As DataRow In tabela.Rows
            lista.Add(New cls_cliente_endereco With {
                .IdEndereco = CInt(linha("id")),
                .Cep = TextoDaColuna(linha, "cep"),
                .Endereco = TextoDaColuna(linha, "endereco"),
                .Numero = TextoDaColuna(linha, "numero"),
                .Complemento = TextoDaColuna(linha, "complemento"),
                .Referencia = TextoDaColuna(linha, "referencia"),
                .Bairro = TextoDaColuna(linha, "bairro"),
                .Cidade = TextoDaColuna(linha, "cidade"),
                .Estado = TextoDaColuna(linha, "estado"),
                .Uf = TextoDaColuna(linha, "uf"),
                .CodigoMunicipio = TextoDaColuna(linha, "codigo_municipio"),
                .ValorTaxaEntrega = If(IsDBNull(linha("valor_taxa")), 0, CDbl(linha("valor_taxa"))),
                .Latitude = TextoDaColuna(linha, "latitude"),
                .Longitude = TextoDaColuna(linha, "longitude"),
                .Distancia = Val(TextoDaColuna(linha, "distancia")),
                .DistanciaTexto = TextoDaColuna(linha, "distancia_texto"),
                .Ativo = Not IsDBNull(linha("ativo")) AndAlso CBool(linha("ativo"))})
        Next
        Return lista
    End Function

    Private Shared Function TextoDaColuna(linha As DataRow, coluna As String) As String
        Return If(IsDBNull(linha(coluna)), "", CStr(linha(coluna)))
    End Function

End Class
