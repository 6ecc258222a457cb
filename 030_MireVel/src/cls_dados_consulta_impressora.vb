' Carries the fields of one print request, such as location, sector, terminal, requested
' operation, sale module and sequence number, and turns text back into the enum values those
' fields use. All three converters use the same search: walk the integers from zero to the member
' count minus one, cast each to the enum and compare its name with the input.
Imports GwEnum.Enuns

Public Class cls_dados_consulta_impressora

    Public Property LocalImpressao As String

    Public Property SetorSolicitacao As SetorSolicitacaoImpressaoEnum

    Public Property NumeroTerminal As Integer

    Public Property LocalTrabalho As String

    Public Property SetorOperacaoImpressao As SetorOperacaoImpressaoEnum

    Public Property OperacaoSolicitada As OperacaoSolicitadaImpressaoEnum

    Public Property MasterCopiaOuContingencia As MasterCopiaContingenciaEnum

    Public Property NumeroControle As String

    Public Property ModuloVenda As CytaRio.ModuloVendaEnum

    Public Property IdTabelaImpressor As Integer

    Public Property IdLoja As String

    Public Property ContaSemServico As Boolean

    Public Property PosicaoMesa As Decimal

    Public Property BoquetaModulo As String

    Public Property LayoutImpressaoPedido As GwEnum.Enuns.ModeloImpressaoPedido

    Public Property NumeroSequencia As Long 'número de controle, para a utilização com o módulo da comanda


    Public Function obterVariavelPerifericoPedido(ByVal operacao As String) As SetorSolicitacaoImpressaoEnum

        Try
            ' Only members whose underlying values run from 0 to count-1 can be found; members
            ' valued 0, 1 and 5 give count 3, so the member valued 5 is never tried.
            Dim QtdAtributos = [Enum].GetValues(GetType(SetorSolicitacaoImpressaoEnum)).Length - 1

            For index = 0 To QtdAtributos
                Dim setorEstoqueItem = CType(index, SetorSolicitacaoImpressaoEnum)
                ' The comparison is exact and case-sensitive; when nothing matches, the loop ends
                ' without a Return and the function yields the enum's default value 0.
                If setorEstoqueItem.ToString() = operacao Then
                    Return setorEstoqueItem
                End If
            Next

        Catch ex As Exception
            ' Callers receive a plain Exception holding only the original message, not the
            ' original type or stack trace.
            Throw New Exception(ex.Message)
        End Try

    End Function

    Public Function obterVariavelSetorOperacaoCaixaMtTablet(ByVal operacao As String) As SetorOperacaoImpressaoEnum

        Try
            Dim QtdAtributos = [Enum].GetValues(GetType(SetorOperacaoImpressaoEnum)).Length - 1

            For index = 0 To QtdAtributos
                Dim setorEstoqueItem = CType(index, SetorOperacaoImpressaoEnum)
                If setorEstoqueItem.ToString() = operacao Then
                    Return setorEstoqueItem
                End If
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    Public Function obterVariavelOperacaoSolicitada(ByVal operacao As String) As OperacaoSolicitadaImpressaoEnum

        Try
            Dim QtdAtributos = [Enum].GetValues(GetType(OperacaoSolicitadaImpressaoEnum)).Length - 1

            For index = 0 To QtdAtributos
                Dim setorEstoqueItem = CType(index, OperacaoSolicitadaImpressaoEnum)
                ' Unlike the two converters above, both sides pass through UCase, so input that
                ' differs only in letter case still matches.
                If UCase(setorEstoqueItem.ToString()) = UCase(operacao) Then
                    Return setorEstoqueItem
                End If
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
