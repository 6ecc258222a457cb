' Forwards menu catalogue operations to a platform-specific handler chosen by a PlayerAppEnum
' value: editing, saving and loading items, categories and option groups, linking them, and
' syncing the menu. Only the IFOOD value has a case, and it always uses the shared ifood instance.
' The constructor first loads configuration and then licence data, blocking until both finish, so
' every method runs after that setup. The Boolean methods await the handler's result, and on False
' copy the handler's Ocorrencia into this class's Ocorrencia so callers can read the failure text.
' Any exception is re-raised as a plain Exception that carries only the original message.
Imports TorvaBex
Imports GwCadastro
Imports CytaRio
Imports GwEnum
Imports MireVel
Public Class cls_cadastro_geral
    Private vendas As New TorvaBex.Vendas
    ''' <summary>
    ''' Public, so callers can reach the iFood handler directly. Every method here delegates to this
    ''' same instance, and its Ocorrencia is the source of this class's failure text.
    ''' </summary>
    Public ifood As New FuncoesPedidosIFOOD
    Private configuracao As New Configuracao.Funcoes
    Private licenca As New GwLicenca.Gw.Licenca


    ''' <summary>
    ''' Holds the last failure text copied from the handler. It is only written on failure and never
    ''' cleared, so after a successful call it still shows the text from an earlier failure.
    ''' </summary>
    Private _ocorrencia As String
    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' GetAwaiter().GetResult() blocks the constructor until each async load completes. An
    ''' exception from either load propagates out of New, and no instance is created.
    ''' </summary>
    Public Sub New()
        configuracao.ObterConfiguracaoAsync().GetAwaiter().GetResult()
        licenca.ObterDadosLicencaAsync().GetAwaiter().GetResult()
    End Sub

    ''' <summary>
    ''' Example: player IFOOD with the handler returning False sets Ocorrencia to ifood.Ocorrencia
    ''' and returns False. Disponibilidade and template default to AVAILABLE and PADRAO when they
    ''' are omitted.
    ''' </summary>
    Public Async Function EditaItemCardapioAsync(ByVal player As PlayerAppEnum, ByVal nomeCategoria As String, ByVal descricaoCategoria As String, ByVal codigoPDV As String,
                                                 ByVal ordem As Integer, ByVal promocao As Boolean, ByVal preco As Decimal, ByVal precoPromocional As Decimal,
                                                 Optional ByVal disponibilidade As DisponibilidadeEnum = DisponibilidadeEnum.AVAILABLE,
                                                 Optional ByVal template As TemplateEnum = TemplateEnum.PADRAO) As Task(Of Boolean)

        Dim r As Boolean
        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try
            r = False
            rPlayer = player

            ' Any player value other than IFOOD matches no case, so r keeps the False set just
            ' above.
            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    r = Await Me.ifood.EditaItemAsync(nomeCategoria, descricaoCategoria, codigoPDV, ordem, promocao, preco, precoPromocional, disponibilidade, template)

            End Select
            ' This check sits after the Select, so it runs for every player. An unmatched player
            ' also returns False and copies ifood.Ocorrencia, which may be text from an unrelated
            ' earlier call.
            If r = False Then Me._ocorrencia = Me.ifood.Ocorrencia

            Return r
        Catch ex As Exception
            msgExecao = ex
            ' The new exception carries only the message. The original exception type, stack trace
            ' and inner exception are not attached, so callers can only inspect the text.
            Throw New Exception(msgExecao.Message)

        End Try

    End Function

    ''' <summary>
    ''' Returns the handler's sync result for IFOOD and False for any other player. The Ocorrencia
    ''' copy below follows the same rule as in EditaItemCardapioAsync.
    ''' </summary>
    Public Async Function SincronizarCardapioAsync(ByVal player As PlayerAppEnum) As Task(Of Boolean)

        Dim r As Boolean
        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try
            r = False
            rPlayer = player

            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    r = Await Me.ifood.SincronizarCardapio()

            End Select
            If r = False Then Me._ocorrencia = Me.ifood.Ocorrencia

            Return r
        Catch ex As Exception
            msgExecao = ex
            Throw New Exception(msgExecao.Message)

        End Try

    End Function


    ''' <summary>
    ''' Passes maximo and minimo to the handler unchanged; no range check is done here. The linkar
    ''' flag is also passed straight through.
    ''' </summary>
    Public Async Function LinkaGrupoOptionAoItemAsync(ByVal player As PlayerAppEnum, ByVal codigoPDVGrupoOption As String, ByVal codigoPDVItem As String, ByVal ordem As Integer,
                                                      ByVal linkar As Boolean, ByVal maximo As Integer, ByVal minimo As Integer) As Task(Of Boolean)

        Dim r As Boolean
        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try
            r = False
            rPlayer = player

            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    r = Await Me.ifood.LinkaGrupoOptionAoItemAsync(codigoPDVGrupoOption, codigoPDVItem, ordem, linkar, maximo, minimo)

            End Select
            ' As in the edit method, this copy runs after the Select and so also applies to an
            ' unmatched player.
            If r = False Then Me._ocorrencia = Me.ifood.Ocorrencia

            Return r
        Catch ex As Exception
            msgExecao = ex
            Throw New Exception(msgExecao.Message)

        End Try

    End Function

    ''' <summary>
    ''' This direction of the link takes no maximo or minimo, unlike LinkaGrupoOptionAoItemAsync.
    ''' </summary>
    Public Async Function LinkaItemAoGrupoOptionAsync(ByVal player As PlayerAppEnum, ByVal codigoPDVGrupoOption As String, ByVal codigoPDVItem As String, ByVal ordem As Integer,
                                                      ByVal linkar As Boolean) As Task(Of Boolean)

        Dim r As Boolean
        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try
            r = False
            rPlayer = player

            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    r = Await Me.ifood.LinkaItemAoGrupoOptionAsync(codigoPDVGrupoOption, codigoPDVItem, ordem, linkar)

            End Select
            If r = False Then Me._ocorrencia = Me.ifood.Ocorrencia

            Return r
        Catch ex As Exception
            msgExecao = ex
            Throw New Exception(msgExecao.Message)

        End Try

    End Function


    ''' <summary>
    ''' Forwards the category code, item code, order and link flag to the handler as they are. The
    ''' result and Ocorrencia handling match the other link methods.
    ''' </summary>
    Public Async Function LinkaCategoriaAoItemAsync(ByVal player As PlayerAppEnum, ByVal codigoPDVCategoria As String, ByVal codigoPDVItem As String, ByVal ordem As Integer,
                                                      ByVal linkar As Boolean) As Task(Of Boolean)

        Dim r As Boolean
        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try
            r = False
            rPlayer = player

            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    r = Await Me.ifood.LinkaCategoriaAoItemAsync(codigoPDVCategoria, codigoPDVItem, ordem, linkar)

            End Select
            If r = False Then Me._ocorrencia = Me.ifood.Ocorrencia

            Return r
        Catch ex As Exception
            msgExecao = ex
            Throw New Exception(msgExecao.Message)

        End Try

    End Function

    Public Async Function GravaGrupoOptionsAsync(ByVal player As PlayerAppEnum, ByVal nomeGrupoOption As String, ByVal codigoPDV As String, ByVal ordem As Integer,
                                                 ByVal maximo As Integer, ByVal minimo As Integer) As Task(Of Boolean)

        Dim r As Boolean
        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try
            r = False
            rPlayer = player

            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    r = Await Me.ifood.GravaGrupoOpcaoAsync(nomeGrupoOption, codigoPDV, ordem, maximo, minimo)
                    ' Here the copy is inside the IFOOD case, so an unmatched player returns False
                    ' and leaves Ocorrencia unchanged.
                    If r = False Then Me._ocorrencia = Me.ifood.Ocorrencia

            End Select

            Return r

        Catch ex As Exception
            msgExecao = ex
            Throw New Exception(msgExecao.Message)

        End Try

    End Function

    ''' <summary>
    ''' Takes the same item arguments as EditaItemCardapioAsync but calls the handler's save method.
    ''' The Ocorrencia copy happens only inside the IFOOD case.
    ''' </summary>
    Public Async Function GravaItemAsync(ByVal player As PlayerAppEnum, ByVal nomeItem As String, ByVal descricaoItem As String, ByVal codigoPDV As String, ByVal ordem As Integer,
                                         ByVal promocao As Boolean, ByVal preco As Decimal, ByVal precoPromocional As Decimal,
                                         Optional ByVal disponibilidade As DisponibilidadeEnum = DisponibilidadeEnum.AVAILABLE,
                                         Optional ByVal template As TemplateEnum = TemplateEnum.PADRAO) As Task(Of Boolean)

        Dim r As Boolean
        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try
            r = False
            rPlayer = player

            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    r = Await Me.ifood.GravaItemAsync(nomeItem, descricaoItem, codigoPDV, ordem, promocao, preco, precoPromocional, disponibilidade, template)
                    ' Ocorrencia is copied only when the IFOOD call returns False.
                    If r = False Then Me._ocorrencia = Me.ifood.Ocorrencia

            End Select

            Return r
        Catch ex As Exception
            msgExecao = ex
            Throw New Exception(msgExecao.Message)

        End Try

    End Function

    ''' <summary>
    ''' For IFOOD, returns whatever the handler loads for idCategoria. Any other player leaves the
    ''' Select and reaches the Return Nothing at the end.
    ''' </summary>
    Public Async Function CarregaItensCategoriaAsync(ByVal player As PlayerAppEnum, ByVal idCategoria As String) As Task(Of cls_cadastro_produto_geral)

        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try

            rPlayer = player

            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    Return Await Me.ifood.CarregaItensCategoriaAsync(idCategoria)

            End Select

        Catch ex As Exception
            msgExecao = ex
            Throw New Exception(msgExecao.Message)

        End Try

        ' Reached only when no case matched, so callers must handle Nothing for unsupported
        ' players.
        Return Nothing

    End Function


    ''' <summary>
    ''' One method covers save, alter and delete. Operacao is passed unchanged to the handler, which
    ''' decides the action from it.
    ''' </summary>
    Public Async Function GravaAlteraExcluiCategoriaAsync(ByVal operacao As OperacaoMetodoEnum, ByVal player As PlayerAppEnum, ByVal nomeCategoria As String, ByVal descricaoCategoria As String, ByVal codigoPDV As String, ByVal ordem As Integer,
                                                         Optional ByVal disponibilidade As DisponibilidadeEnum = DisponibilidadeEnum.AVAILABLE,
                                                      Optional ByVal template As TemplateEnum = TemplateEnum.PADRAO) As Task(Of Boolean)


        Dim r As Boolean
        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try
            r = False
            rPlayer = player

            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    r = Await Me.ifood.GravaAlteraExcluirCategoria(operacao, nomeCategoria, descricaoCategoria, codigoPDV, ordem, disponibilidade, template)
                    ' As in the other save methods, the copy applies only inside the IFOOD case.
                    If r = False Then Me._ocorrencia = Me.ifood.Ocorrencia

            End Select

            Return r
        Catch ex As Exception
            msgExecao = ex
            Throw New Exception(msgExecao.Message)

        End Try

    End Function

    ''' <summary>
    ''' Returns the handler's category list for IFOOD, or Nothing for any other player. An empty
    ''' list and Nothing are therefore different outcomes.
    ''' </summary>
    Public Async Function CarregaListagemCategoriasAsync(ByVal player As PlayerAppEnum) As Task(Of List(Of cls_cadastro_produto_geral))

        Dim rPlayer As PlayerAppEnum
        Dim msgExecao As Exception
        Try

            rPlayer = player

            Select Case rPlayer

                Case PlayerAppEnum.IFOOD
                    Return Await Me.ifood.CadastroCarregaListagemCategorias()

            End Select

        Catch ex As Exception
            msgExecao = ex
            Throw New Exception(msgExecao.Message)

        End Try

        ' Same fallback as in CarregaItensCategoriaAsync: reaching this line means the player
        ' value had no case.
        Return Nothing

    End Function


End Class
