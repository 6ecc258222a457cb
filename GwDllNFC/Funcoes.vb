Imports MySql.Data.MySqlClient

''' <summary>
''' Reads a prepaid card and finds whose it is (gw_prepago_cartoes).
''' </summary>
Public Class Funcoes

    Private ReadOnly leitor As New NFC
    Private ReadOnly utilitarios As New CytaRio.Funcoes

    ''' <summary>The serial of the card on the reader, or "" when no card is read.</summary>
    Public Function GetNumberCard() As String
        Return leitor.GetNumberCard()
    End Function

    ''' <summary>The card row (customer, blocking data) of a serial; no row when the card is not linked.</summary>
    Public Function ObterDadosPorCartao(serialCartao As String) As DataTable
        Return utilitarios.ExecutaConsulta("SELECT * FROM gw_prepago_cartoes WHERE excluido=0 AND cartao_token=@token ORDER BY id DESC LIMIT 1",
                                           {New MySqlParameter("@token", If(serialCartao, ""))})
    End Function

    ''' <summary>The cards linked to a customer.</summary>
    Public Function ObterCartoesCliente(codigoCliente As Long) As DataTable
        Return utilitarios.ExecutaConsulta("SELECT id, cartao_token, descricao, cartao_bloqueado, motivo_bloqueio, datahora FROM gw_prepago_cartoes " &
                                           "WHERE excluido=0 AND codigo_cliente=@cliente ORDER BY id", {New MySqlParameter("@cliente", codigoCliente)})
    End Function

    ''' <summary>Links a card to a customer; a card can belong to one customer only.</summary>
    Public Sub VincularCartao(idLoja As Long, codigoCliente As Long, serialCartao As String, descricao As String, codigoOperador As Long, nomeOperador As String)
        If String.IsNullOrWhiteSpace(serialCartao) Then Throw New Exception("Informe o cartão!")
        If ObterDadosPorCartao(serialCartao.Trim()).Rows.Count > 0 Then Throw New Exception("Este cartão já está vinculado a um cliente!")
        utilitarios.ExecutaConsulta("INSERT INTO gw_prepago_cartoes (idloja, codigo_cliente, datahora, codigo_operador, nome_operador, cartao_token, cartao_bloqueado, excluido, descricao) " &
                                    "VALUES (@idloja, @cliente, NOW(), @codigo, @nome, @token, 0, 0, @descricao)",
                                    {New MySqlParameter("@idloja", idLoja), New MySqlParameter("@cliente", codigoCliente),
                                     New MySqlParameter("@codigo", codigoOperador), New MySqlParameter("@nome", If(nomeOperador, "")),
                                     New MySqlParameter("@token", serialCartao.Trim()), New MySqlParameter("@descricao", If(descricao, ""))})
    End Sub

    ''' <summary>Blocks a card (with the reason) or unblocks it.</summary>
    Public Sub BloquearCartao(idCartao As Long, bloquear As Boolean, motivo As String, codigoOperador As Long, nomeOperador As String)
        If bloquear AndAlso String.IsNullOrWhiteSpace(motivo) Then Throw New Exception("Informe o motivo do bloqueio!")
        utilitarios.ExecutaConsulta("UPDATE gw_prepago_cartoes SET cartao_bloqueado=@bloqueado, motivo_bloqueio=@motivo, datahora_bloqueio=NOW(), " &
                                    "codigo_operador_bloqueio=@codigo, nome_operador_bloqueio=@nome WHERE id=@id",
                                    {New MySqlParameter("@bloqueado", If(bloquear, 1, 0)), New MySqlParameter("@motivo", If(bloquear, motivo, "")),
                                     New MySqlParameter("@codigo", codigoOperador), New MySqlParameter("@nome", If(nomeOperador, "")),
                                     New MySqlParameter("@id", idCartao)})
    End Sub

End Class
