' Checks that a table or card entry uses the same module as the sale already open for it,
' returning True or throwing with the module already started.
Imports System.Data.SqlClient
Imports GwCadastro.DMPrincipal
Imports MireVel.MireVel
Imports CytaRio.GwUtil
Imports GwTef
Imports GwCadastro.ClasseCaixa
Imports System.Net.NetworkInformation
Imports GwEstoque
Imports GwKds
Imports GwCadastro.ClasseSat

Imports GwCadastro.ClasseClientesCOn
Imports GwEnum
Imports GwValet

Partial Public Class Vendas

    Public Async Function MesaValidaModuloLancamentoAsyncronoma() As Task(Of Boolean)
        Try
            Inicializar()

            ' With this setting on, the module check is skipped.
            If configuracao.Geral.IgnorarSetorLancamento Then
                Return True
            End If

            Dim dtVenda As New DataTable

            ' Other modules pass without any check.
            If LancamentoDados.Modulo = ModuloSistema.MESA Or
                LancamentoDados.Modulo = ModuloSistema.CARTAO Then

                ' Zero or negative means no table or card to compare against.
                If LancamentoDados.MesaCartao <= 0 Then
                    Return True
                End If

                dtVenda = CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, True, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)

                If dtVenda.Rows.Count > 0 Then

                    ' Only the first row's module text is compared with the enum name; e.g. a row
                    ' holding CARTAO while entering MESA throws.
                    If dtVenda.Rows(0)("modulo") <> LancamentoDados.Modulo.ToString Then

                        Throw New Exception("Módulo de lançamento diferente do já iniciado!" & vbNewLine &
                "Iniciado: " & dtVenda.Rows(0)("modulo"))
                    End If

                    Return True
                End If

                Return True 'Não existem vendas no caixa

            End If

            Return True

        Catch ex As Exception

            ' Callers receive only the message, including the mismatch text above.
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
