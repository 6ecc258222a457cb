Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' An app order's payment in the old version (034 Vendas.DeliveryVersaoAntiga.vb DeliveryGravaPagamentoVersaoAntiga, which 040 calls for each
''' imported order) writes the card's holder, number, TID, authorisation code and status as text into gw_pagamento_delivery_local.
''' Its statement, read from the file (ComandosDoCodigoTests.Comando) with those values as its parameters, runs as the code runs it
''' (CytaRio's session mode) on a database that an earlier 043 made with those columns DECIMAL and the product's montagem as text with '' rows, after
''' 043 runs again on it.
''' </summary>
<Collection("BancoGerado")>
Public Class PedidoAppGuardaCartaoTests

    Private ReadOnly _banco As BancoGerado

    Public Sub New(banco As BancoGerado)
        _banco = banco
    End Sub

    <Fact>
    Public Sub DadosDoCartaoFicamNoPagamentoDoPedido()
        BancoGerado.Executa("ALTER TABLE evrafen.gw_pagamento_delivery_local MODIFY cartao_nome DECIMAL(18,4) NOT NULL DEFAULT '0', MODIFY cartao_tid DECIMAL(18,4) NOT NULL DEFAULT '0'")
        BancoGerado.Executa("ALTER TABLE evrafen.gw_produto MODIFY montagem VARCHAR(100) NULL DEFAULT ''")
        BancoGerado.Executa("DELETE FROM evrafen.gw_produto WHERE idloja=@p0", 966)
        BancoGerado.Executa("INSERT INTO evrafen.gw_produto (idloja, codigo) VALUES (@p0, '1')", 966)
        _banco.Gera("")
        Assert.Equal(Of Object)(0, BancoGerado.Executa("SELECT montagem FROM evrafen.gw_produto WHERE idloja=@p0", 966).Rows(0)(0))

        BancoGerado.Executa("DELETE FROM evrafen.gw_pagamento_delivery_local WHERE idloja=@p0", 966)
        BancoGerado.Executa("INSERT INTO evrafen.gw_pagamento_delivery_local (idloja,numero_pedido) VALUES (@p0, 4410)", 966)
        Dim id = BancoGerado.Executa("SELECT id FROM evrafen.gw_pagamento_delivery_local WHERE idloja=@p0", 966).Rows(0)(0).ToString()
        Dim cartao As New Dictionary(Of String, String) From {
            {"id", id},
            {"@cartao_nome", "MARIA D'ÁVILA"},
            {"@cartao_numero", "516292******4417"},
            {"@cartao_Tid", "10069930690009F1A2B3"},
            {"@cartao_AuthorizationCode", "A7C31F"},
            {"@cartao_Status", "Authorized"}}
        Using c As New MySqlConnection(BancoGerado.Conexao & ";database=evrafen")
            c.Open()
            For Each comando In {"SET SESSION sql_mode='NO_ENGINE_SUBSTITUTION'",
                             ComandosDoCodigoTests.Comando("034_TorvaBex/src/Vendas.DeliveryVersaoAntiga.vb", """cartao_Status=@cartao_Status,""", cartao)}
                Using cmd As New MySqlCommand(comando, c)
                    ' The statement's other parameters take a 0, as Comando gives its other operands.
                    For Each nome In Text.RegularExpressions.Regex.Matches(comando, "@\w+").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Value).Distinct()
                        cmd.Parameters.AddWithValue(nome, If(cartao.ContainsKey(nome), cartao(nome), "0"))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using

        Dim linha = BancoGerado.Executa("SELECT cartao_nome, cartao_numero, cartao_tid, cartao_authorizationcode, cartao_status FROM evrafen.gw_pagamento_delivery_local WHERE id=@p0", id).Rows(0)
        Assert.Equal({"MARIA D'ÁVILA", "516292******4417", "10069930690009F1A2B3", "A7C31F", "Authorized"}, linha.ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

End Class
