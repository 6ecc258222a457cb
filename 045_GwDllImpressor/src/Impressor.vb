Imports MySql.Data.MySqlClient
Imports MireVel
Imports GwEnum.Enuns

''' <summary>
''' The print queue: callers write a request into gw_impressor (GravaSolicitacaoImpressor), and the
''' print service reads the pending requests of this till (VerificaPendenciaImpressor), builds each
''' document's text and prints it on the printer that the configuration names for its sector. A request
''' leaves the queue once handled; a document that no printer took goes to the spool of pending prints
''' (gw_impressor_ocorrencia, impresso=0).
''' </summary>
Partial Public Class Impressor

    Dim licenca As New GwLicenca.Gw.Licenca()
    Dim utilitarios As New CytaRio.Funcoes()
    Dim configuracao As New MireVel.Configuracao.Funcoes()

    Private Const ArquivoAcionamento As String = "GwImpressor.ini"

    ''' <summary>
    ''' The closing report builder; callers set IdLoja and NumeroFechamento on it. Made on first use, since
    ''' building it loads the registration and sales modules (which read the licence file).
    ''' </summary>
    Private _fechamento As cls_fechamento_de_caixa
    Public Property Fechamento As cls_fechamento_de_caixa
        Get
            If IsNothing(_fechamento) Then _fechamento = New cls_fechamento_de_caixa
            Return _fechamento
        End Get
        Set(value As cls_fechamento_de_caixa)
            _fechamento = value
        End Set
    End Property

    ''' <summary>Column count that the report screens use for their own printed lists.</summary>
    Public Property QtdColunasBase As Integer

    ''' <summary>The request being handled (or about to be written).</summary>
    Public Property DadosPesquisa As cls_dados_consulta_impressora

    ''' <summary>The printer set up by ConfigurarImpressora for DadosPesquisa.</summary>
    Public Property dadosImpressora As cls_dados_impressora

    ''' <summary>Text of the last document built (PreConta, ResumoSalao and every printed request).</summary>
    Public Property ConteudoImpressao As String

    ''' <summary>id in gw_impressor of the request being handled (0 when it did not come from the queue).</summary>
    Public Property IdIdentificacaoTb As Long

    ''' <summary>When the service hands its grid over, each handled request is listed in it.</summary>
    Public Property grdControlListagem As DevExpress.XtraGrid.GridControl
    Public Property grdViewListagem As DevExpress.XtraGrid.Views.Grid.GridView

#Region "LICENCA E BANCO"

    Private Sub CarregaLicenca()
        If licenca.Cliente.Count <= 0 AndAlso Not licenca.ObterDadosLicenca() Then
            Throw New Exception("Não foi possível obter os dados da licença!")
        End If
    End Sub

    Private ReadOnly Property IdLojaLicenca As String
        Get
            Return CStr(licenca.Cliente(0).DadosFiscais.IdLoja)
        End Get
    End Property

    Private ReadOnly Property NumeroCaixaLicenca As String
        Get
            Return CStr(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
        End Get
    End Property

    ''' <summary>Runs sql on evrafen with its values as parameters (@p0, @p1...).</summary>
    Private Function Consulta(sql As String, ParamArray valores As Object()) As DataTable
        Dim parametros As New List(Of MySqlParameter)
        For i As Integer = 0 To valores.Length - 1
            parametros.Add(New MySqlParameter("@p" & i, If(valores(i), DBNull.Value)))
        Next
        Return utilitarios.ExecutaConsulta(sql, parametros, "", "evrafen")
    End Function

#End Region

#Region "FILA"

    ''' <summary>
    ''' Writes one request into gw_impressor for this till and, when acionarImpressor is True, raises the
    ''' flag that makes the print service look at the queue.
    ''' </summary>
    Public Function GravaSolicitacaoImpressor(ByVal dados As cls_dados_consulta_impressora, Optional ByVal acionarImpressor As Boolean = True) As Boolean
        Try
            If IsNothing(dados) Then Throw New Exception("Nenhuma solicitação de impressão informada!")
            CarregaLicenca()

            Dim idLoja As String = IdLojaLicenca
            If IsNumeric(dados.IdLoja) AndAlso CLng(dados.IdLoja) > 0 Then idLoja = dados.IdLoja
            Dim numeroPedido As Long = 0
            If IsNumeric(dados.NumeroControle) Then numeroPedido = CLng(dados.NumeroControle)

            Consulta("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,servico,numero_pedido,setor_comanda,periferico,numero_terminal,local_impressao,posicao_mesa) " &
                     "values (@p0,@p1,@p2,@p3,0,@p4,0,'',@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)",
                     NumeroCaixaLicenca, idLoja, dados.SetorOperacaoImpressao.ToString, dados.ModuloVenda.ToString,
                     utilitarios.ObterDataHoraPadraoMysql(), dados.OperacaoSolicitada.ToString, If(dados.ContaSemServico, 1, 0),
                     numeroPedido, If(dados.LocalTrabalho, ""), dados.SetorSolicitacao.ToString, dados.NumeroTerminal,
                     If(dados.LocalImpressao, ""), CInt(dados.PosicaoMesa))

            If acionarImpressor Then
                utilitarios.GravaArquivoINI(ArquivoAcionamento, "Operacoes", "status", "1")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Handles every pending request of this till in the order written: builds and prints its document,
    ''' then removes it from the queue. A request whose document cannot be built is logged in the grid (when
    ''' one was handed over) and removed too, so that one bad request does not block the queue.
    ''' </summary>
    Public Function VerificaPendenciaImpressor() As Boolean
        Try
            CarregaLicenca()
            Dim dt As DataTable = Consulta("select * from gw_impressor where idloja=@p0 and numero_caixa=@p1 order by id", IdLojaLicenca, NumeroCaixaLicenca)

            For Each linha As DataRow In dt.Rows
                Dim id As Long = CLng(linha("id"))
                Dim resposta As String = "OK"
                Try
                    DadosPesquisa = SolicitacaoDaLinha(linha)
                    IdIdentificacaoTb = id
                    RealizaOperacao()
                Catch ex As Exception
                    resposta = ex.Message
                End Try
                Consulta("delete from gw_impressor where id=@p0", id)
                GravaListagem(linha("solicitacao").ToString & " " & linha("numero_pedido").ToString & " " & linha("local_impressao").ToString, resposta)
            Next
            IdIdentificacaoTb = 0
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>True when requests of this till are still waiting (written while the last pass ran).</summary>
    Public Function VerificaPendenciaImpressorGerenciador() As Boolean
        Try
            CarregaLicenca()
            Dim dt As DataTable = Consulta("select count(*) as qtd from gw_impressor where idloja=@p0 and numero_caixa=@p1", IdLojaLicenca, NumeroCaixaLicenca)
            Return CLng(dt.Rows(0)("qtd")) > 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>Clears the queue of this till: every pending request is dropped without printing.</summary>
    Public Function ZeraSpool() As Boolean
        Try
            CarregaLicenca()
            Consulta("delete from gw_impressor where idloja=@p0 and numero_caixa=@p1", IdLojaLicenca, NumeroCaixaLicenca)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>Documents of this till that no printer took (impresso=0), oldest first.</summary>
    Public Function SpoolImpressorCarregaListagem() As DataTable
        Try
            CarregaLicenca()
            Return Consulta("select id,numero_pedido,modulo,datahora,documento from gw_impressor_ocorrencia where impresso=0 and idloja=@p0 and numero_caixa=@p1 order by id", IdLojaLicenca, NumeroCaixaLicenca)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>Marks one pending document as printed, with the operator who printed it.</summary>
    Public Function SpoolBaixaImpressaoPendente(ByVal id As Long, ByVal codigoOperador As Long, ByVal nomeOperador As String) As Boolean
        Try
            Consulta("update gw_impressor_ocorrencia set impresso=1,impresso_codigo_operador=@p1,impresso_nome_operador=@p2,impresso_datahora=@p3 where id=@p0",
                     id, codigoOperador, If(nomeOperador, ""), utilitarios.ObterDataHoraPadraoMysql())
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>A queue row turned back into the request that wrote it (names as stored, see GravaSolicitacaoImpressor).</summary>
    Private Function SolicitacaoDaLinha(linha As DataRow) As cls_dados_consulta_impressora
        Dim dados As New cls_dados_consulta_impressora
        Dim modulo As CytaRio.ModuloVendaEnum
        Dim setor As SetorOperacaoImpressaoEnum
        Dim periferico As SetorSolicitacaoImpressaoEnum
        dados.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA
        dados.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.CAIXA
        dados.OperacaoSolicitada = dados.obterVariavelOperacaoSolicitada(linha("solicitacao").ToString)
        If [Enum].TryParse(linha("setor").ToString.Replace(" ", "_"), True, setor) Then dados.SetorOperacaoImpressao = setor
        If [Enum].TryParse(linha("periferico").ToString, True, periferico) Then dados.SetorSolicitacao = periferico
        If [Enum].TryParse(linha("modulo").ToString, True, modulo) Then dados.ModuloVenda = modulo
        dados.NumeroControle = linha("numero_pedido").ToString
        dados.IdLoja = linha("idloja").ToString
        dados.LocalTrabalho = linha("setor_comanda").ToString
        dados.LocalImpressao = linha("local_impressao").ToString
        If IsNumeric(linha("numero_terminal")) Then dados.NumeroTerminal = CInt(linha("numero_terminal"))
        If IsNumeric(linha("posicao_mesa")) Then dados.PosicaoMesa = CDec(linha("posicao_mesa"))
        dados.ContaSemServico = IsNumeric(linha("servico")) AndAlso CDec(linha("servico")) <> 0
        dados.MasterCopiaOuContingencia = MasterCopiaContingenciaEnum.Master
        dados.IdTabelaImpressor = CInt(linha("id"))
        Return dados
    End Function

    Private Sub GravaListagem(solicitacao As String, resposta As String)
        Try
            If IsNothing(grdControlListagem) Then Exit Sub
            Dim dt As DataTable = TryCast(grdControlListagem.DataSource, DataTable)
            If IsNothing(dt) OrElse Not dt.Columns.Contains("solicitacao") Then Exit Sub
            dt.Rows.Add(solicitacao, resposta, Date.Now)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "CONFIGURACAO DA IMPRESSORA"

    ''' <summary>
    ''' Reads the printer of DadosPesquisa's sector into dadosImpressora. The configuration keeps printers
    ''' for the till (CAIXA), the tablets (TABLET) and the micro-terminals (MT); every other requesting
    ''' sector prints through the till's. Production copies and contingency fall back to their sector.
    ''' </summary>
    Public Function ConfigurarImpressora(Optional ByVal masterCopiaContingencia As MasterCopiaContingenciaEnum = MasterCopiaContingenciaEnum.Master) As Boolean
        Try
            If IsNothing(DadosPesquisa) Then DadosPesquisa = New cls_dados_consulta_impressora
            Dim pesquisa As New cls_dados_consulta_impressora
            With pesquisa
                .LocalImpressao = If(DadosPesquisa.LocalImpressao, "")
                .LocalTrabalho = If(DadosPesquisa.LocalTrabalho, "")
                .NumeroTerminal = DadosPesquisa.NumeroTerminal
                .BoquetaModulo = If(DadosPesquisa.BoquetaModulo, "")
                .MasterCopiaOuContingencia = masterCopiaContingencia
                Select Case DadosPesquisa.SetorSolicitacao
                    Case SetorSolicitacaoImpressaoEnum.TABLET, SetorSolicitacaoImpressaoEnum.FINALIZACAO_TABLET
                        .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.TABLET
                    Case SetorSolicitacaoImpressaoEnum.MT
                        .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.MT
                    Case Else
                        .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA
                End Select
                Select Case DadosPesquisa.SetorOperacaoImpressao
                    Case SetorOperacaoImpressaoEnum.PRODUCAO, SetorOperacaoImpressaoEnum.PRODUCAO_COPIA, SetorOperacaoImpressaoEnum.PRODUCAO_CONTINGENCIA,
                         SetorOperacaoImpressaoEnum.COZINHA, SetorOperacaoImpressaoEnum.Copia, SetorOperacaoImpressaoEnum.Contingencia
                        .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.PRODUCAO
                    Case SetorOperacaoImpressaoEnum.EXPEDICAO, SetorOperacaoImpressaoEnum.EXPEDICAO_COPIA, SetorOperacaoImpressaoEnum.DESPACHO
                        .SetorOperacaoImpressao = If(.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA, SetorOperacaoImpressaoEnum.EXPEDICAO, SetorOperacaoImpressaoEnum.CAIXA)
                    Case SetorOperacaoImpressaoEnum.BOQUETA
                        .SetorOperacaoImpressao = If(.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA, SetorOperacaoImpressaoEnum.BOQUETA, SetorOperacaoImpressaoEnum.CAIXA)
                    Case Else
                        .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.CAIXA
                End Select
                If .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.PRODUCAO AndAlso .LocalImpressao = "" Then
                    Throw New Exception("Local de impressão não informado para a produção!")
                End If
            End With

            dadosImpressora = configuracao.ObterConfiguracaoImpressorPorSetor(pesquisa, False)
            If dadosImpressora.QtdColunasFonteAlta <= 0 Then dadosImpressora.QtdColunasFonteAlta = CInt(dadosImpressora.QtdColunas / 2)
            If Not IsNothing(_fechamento) Then _fechamento.QtdColunasImpressora = dadosImpressora.QtdColunas
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
