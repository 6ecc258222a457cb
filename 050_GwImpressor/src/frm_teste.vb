' A test form whose buttons each run one fixed printing scenario through GwDllImpressor.Impressor.
' Most routines fill a new cls_dados_consulta_impressora with a sector, a request source, an
' operation, a master/copy flag and a location or control number. They assign it to DadosPesquisa
' and then call RealizaOperacao. A few call GravaSolicitacaoImpressor, VerificaPendenciaImpressor,
' Fechamento.GerarDocumentoFechamento or ImprimeEtiqueta instead. Each routine creates its own
' Impressor, the click handlers only call their routine, and any exception raised inside a Try is
' shown in a critical message box with its message text.
Imports System.Collections.Generic
Imports MireVel.cls_dados_consulta_impressora
Imports DevExpress.XtraBars
Imports CytaRio
Imports System.Windows.Forms
Imports GwEnum.Model
Imports GwEnum
Imports GwEnum.Enuns

Public Class frm_teste

    Private configuracao As New MireVel.Configuracao.Funcoes

    ''' <summary>
    ''' Sends two test-page requests in sequence, both from InternoVenda as Master. The first uses
    ''' sector CAIXA at location "CAIXA" and the second uses sector TABLET at location "BOQUETA".
    ''' The success box appears only after both RealizaOperacao calls return, and if the first call
    ''' throws, the second is never attempted.
    ''' </summary>
    Sub ImprimirPaginaTeste()

        ' Declared before the Try so the Catch can clear it whichever of the two requests failed.
        Dim meuimpressor As GwDllImpressor.Impressor = Nothing
        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            meuimpressor = New GwDllImpressor.Impressor

            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.CAIXA
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.PaginaTeste
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
            pesquisa.LocalImpressao = "CAIXA"
            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()

            ' A fresh Impressor is made for the second request, but pesquisa is the same object
            ' changed in place. Any field set for the first call and not reassigned below would
            ' carry into the second. All five fields set above are reassigned here.
            meuimpressor = New GwDllImpressor.Impressor

            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.TABLET
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.PaginaTeste
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
            pesquisa.LocalImpressao = "BOQUETA"
            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()
            meuimpressor = Nothing

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")

        Catch ex As Exception
            meuimpressor = Nothing
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Single test page for sector PRODUCAO at location "CHURRASQUEIRA". Unlike ImprimirPaginaTeste
    ''' it shows nothing on success, so only a failure produces a message box.
    ''' </summary>
    Sub TesteProducaoCaixa()

        Dim meuimpressor As GwDllImpressor.Impressor = Nothing
        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            meuimpressor = New GwDllImpressor.Impressor

            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.PRODUCAO
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.PaginaTeste
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
            pesquisa.LocalImpressao = "CHURRASQUEIRA"
            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()
            meuimpressor = Nothing
        Catch ex As Exception
            meuimpressor = Nothing
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Same request as the first one in ImprimirPaginaTeste (CAIXA, PaginaTeste, Master, location
    ''' "CAIXA"), except that SetorSolicitacao is Etiquetadora instead of InternoVenda.
    ''' </summary>
    Sub MtTesteCaixa()

        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim meuimpressor As GwDllImpressor.Impressor = Nothing
            meuimpressor = New GwDllImpressor.Impressor

            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.CAIXA
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.Etiquetadora
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.PaginaTeste
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
            pesquisa.LocalImpressao = "CAIXA"
            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()

            meuimpressor = Nothing


        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub


    ''' <summary>
    ''' The only routine in this form that asks for Copia rather than Master and the only one that
    ''' sets NumeroTerminal, here 1. It prints a test page for sector PRODUCAO from source
    ''' Etiquetadora at location "BAR".
    ''' </summary>
    Sub MTProducaoTeste()

        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim meuimpressor As GwDllImpressor.Impressor = Nothing
            meuimpressor = New GwDllImpressor.Impressor

            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.PRODUCAO
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.Etiquetadora
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.PaginaTeste
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Copia
            pesquisa.NumeroTerminal = 1
            pesquisa.LocalImpressao = "BAR"
            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()

            meuimpressor = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Tablet-sourced test page for sector CAIXA. Besides LocalImpressao "BAR" it sets
    ''' LocalTrabalho "SALAO", a field that only the two tablet routines fill in.
    ''' </summary>
    Sub TabletCaixaTeste()

        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim meuimpressor As GwDllImpressor.Impressor = Nothing
            meuimpressor = New GwDllImpressor.Impressor

            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.CAIXA
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.TABLET
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.PaginaTeste
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
            pesquisa.LocalTrabalho = "SALAO"
            pesquisa.LocalImpressao = "BAR"
            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()

            meuimpressor = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Matches TabletCaixaTeste field for field, except that SetorOperacaoImpressao is PRODUCAO
    ''' instead of CAIXA.
    ''' </summary>
    Sub TabletProducaoTeste()

        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim meuimpressor As GwDllImpressor.Impressor = Nothing
            meuimpressor = New GwDllImpressor.Impressor

            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.PRODUCAO
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.TABLET
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.PaginaTeste
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
            pesquisa.LocalTrabalho = "SALAO"
            pesquisa.LocalImpressao = "BAR"
            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()
            meuimpressor = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Requests IMPRESSAO_SOLICITADA rather than a test page. Unlike the test-page routines it
    ''' leaves LocalImpressao unset and supplies NumeroControle 6526 instead.
    ''' </summary>
    Sub ImpressaoGeral()

        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim meuimpressor As GwDllImpressor.Impressor = Nothing
            meuimpressor = New GwDllImpressor.Impressor

            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.CAIXA
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.IMPRESSAO_SOLICITADA
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
            pesquisa.NumeroControle = 6526
            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()
            meuimpressor = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Order print: IMPRIME_PEDIDO for module Pedido with control number 21355, sector PRODUCAO and
    ''' location "COZINHA".
    ''' </summary>
    Sub PedidoBalcao()

        Dim meuimpressor As GwDllImpressor.Impressor = Nothing
        Try
            ' The button is disabled for the duration of the call and re-enabled both after
            ' success and inside the Catch, so an exception never leaves it disabled.
            btnPedidoBalcao.Enabled = False
            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim pesquisaImpressao As New MireVel.cls_dados_consulta_impressora
            meuimpressor = New GwDllImpressor.Impressor
            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.PRODUCAO
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.IMPRIME_PEDIDO
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
            pesquisa.NumeroControle = 21355
            pesquisa.LocalImpressao = "COZINHA"
            pesquisa.ModuloVenda = CytaRio.ModuloVendaEnum.Pedido
            ' IdTabelaImpressor on the query and IdIdentificacaoTb on the Impressor are both 1.
            ' The second is set directly on the Impressor, not through DadosPesquisa, and before
            ' DadosPesquisa is assigned.
            pesquisa.IdTabelaImpressor = 1
            meuimpressor.IdIdentificacaoTb = 1

            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()
            meuimpressor = Nothing
            btnPedidoBalcao.Enabled = True
        Catch ex As Exception
            meuimpressor = Nothing
            btnPedidoBalcao.Enabled = True
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Runs a query built entirely by the caller: this routine only wraps dadosPesquisa in a new
    ''' Impressor and calls RealizaOperacao. It shows the success box only if that call returns
    ''' without throwing, and otherwise shows the exception message.
    ''' </summary>
    Sub RealizaImpressao2(ByVal dadosPesquisa As MireVel.cls_dados_consulta_impressora)

        Dim impressora As GwDllImpressor.Impressor = Nothing

        Try

            impressora = New GwDllImpressor.Impressor
            impressora.DadosPesquisa = dadosPesquisa
            impressora.RealizaOperacao()
            impressora = Nothing
            MsgBox("Operação concluida com sucesso!", vbInformation, "Cydarel")

        Catch ex As Exception
            impressora = Nothing
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as RealizaImpressao2: a new Impressor, the caller's query, RealizaOperacao, then
    ''' a success or error box.
    ''' </summary>
    Sub RealizaImpressao(ByVal dadosPesquisa As MireVel.cls_dados_consulta_impressora)

        Dim impressora As GwDllImpressor.Impressor = Nothing

        Try

            impressora = New GwDllImpressor.Impressor
            impressora.DadosPesquisa = dadosPesquisa
            impressora.RealizaOperacao()
            impressora = Nothing
            MsgBox("Operação concluida com sucesso!", vbInformation, "Cydarel")

        Catch ex As Exception
            impressora = Nothing
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Passes the order query straight to GravaSolicitacaoImpressor with True. It never assigns
    ''' DadosPesquisa or calls RealizaOperacao, so this button exercises only that one call. It
    ''' reuses control number 21355 from PedidoBalcao but sets no location and no
    ''' MasterCopiaOuContingencia.
    ''' </summary>
    Sub GravaGerenciador()

        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim imp As New GwDllImpressor.Impressor

            pesquisa.ModuloVenda = CytaRio.ModuloVendaEnum.Pedido
            pesquisa.NumeroControle = 21355
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.IMPRIME_PEDIDO
            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.PRODUCAO
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda

            imp.GravaSolicitacaoImpressor(pesquisa, True)
            imp = Nothing

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Calls VerificaPendenciaImpressor with no query object at all.
    ''' </summary>
    Sub VerificaPendenciaPendido()

        ' Constructed before the Try, so an exception from the Impressor constructor is not caught
        ' here and goes up to the click handler.
        Dim impressor As New GwDllImpressor.Impressor
        Try

            impressor.VerificaPendenciaImpressor()
            impressor = Nothing

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")

        Catch ex As Exception
            impressor = Nothing
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Works in two ordered steps. First it fills the Impressor's Fechamento object and calls
    ''' GerarDocumentoFechamento. Then it runs an IMPRESSAO_FECHAMENTO_PERIODO query. The query
    ''' repeats the Fechamento values: IdLoja 2 on both, and NumeroControle 405 matching
    ''' NumeroFechamento 405. No success box is shown.
    ''' </summary>
    Sub GeraFechamento()

        Dim pesquisa As New MireVel.cls_dados_consulta_impressora
        ' Like the query object, the Impressor is created outside the Try, so a constructor
        ' failure here is not reported by the Catch below.
        Dim impressora As New GwDllImpressor.Impressor

        Try
            ' IdLoja and NumeroFechamento must be set before GerarDocumentoFechamento is called,
            ' because that call reads from the same Fechamento object.
            impressora.Fechamento.IdLoja = 2
            impressora.Fechamento.NumeroFechamento = 405
            impressora.Fechamento.GerarDocumentoFechamento(48, 24)

            pesquisa.IdTabelaImpressor = 123
            pesquisa.ModuloVenda = CytaRio.ModuloVendaEnum.Pedido
            pesquisa.NumeroControle = 405
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.IMPRESSAO_FECHAMENTO_PERIODO
            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.CAIXA
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.IdLoja = 2

            impressora.DadosPesquisa = pesquisa
            impressora.RealizaOperacao()

            impressora = Nothing

        Catch ex As Exception
            impressora = Nothing
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' ABERTURA_GAVETA request with NumeroControle 0 and Fechamento.NumeroFechamento 0. The
    ''' Fechamento fields are filled, but unlike GeraFechamento this routine never calls
    ''' GerarDocumentoFechamento.
    ''' </summary>
    Sub GavetaDinheiro()

        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim impressora As New GwDllImpressor.Impressor

            impressora.Fechamento.IdLoja = 2
            impressora.Fechamento.NumeroFechamento = 0

            pesquisa.IdTabelaImpressor = 123
            pesquisa.ModuloVenda = CytaRio.ModuloVendaEnum.Pedido
            pesquisa.NumeroControle = 0
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.ABERTURA_GAVETA
            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.CAIXA
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.IdLoja = 2

            impressora.DadosPesquisa = pesquisa
            impressora.RealizaOperacao()

            impressora = Nothing

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' GERA_NFCe for control number 21884 in store 2 as Master. No location is set and no success
    ''' box is shown.
    ''' </summary>
    Sub EmitirNFCe()

        Try

            Dim meuimpressor As GwDllImpressor.Impressor = Nothing
            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            meuimpressor = New GwDllImpressor.Impressor
            pesquisa.IdLoja = 2
            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.CAIXA
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.GERA_NFCe
            pesquisa.MasterCopiaOuContingencia = MireVel.MasterCopiaContingenciaEnum.Master
            pesquisa.NumeroControle = 21884
            meuimpressor.DadosPesquisa = pesquisa
            meuimpressor.RealizaOperacao()
            meuimpressor = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' IMPRESSAO_PRE_CONTA for module Mesa with NumeroControle 1. ContaSemServico is set explicitly
    ''' to False, and IdTabelaImpressor and Fechamento.NumeroFechamento are both 0.
    ''' </summary>
    Sub PreConta()

        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim impressora As New GwDllImpressor.Impressor

            impressora.Fechamento.IdLoja = 2
            impressora.Fechamento.NumeroFechamento = 0

            pesquisa.IdTabelaImpressor = 0
            pesquisa.ModuloVenda = CytaRio.ModuloVendaEnum.Mesa
            pesquisa.NumeroControle = 1
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.IMPRESSAO_PRE_CONTA
            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.CAIXA
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.IdLoja = 2
            pesquisa.ContaSemServico = False

            impressora.DadosPesquisa = pesquisa
            impressora.RealizaOperacao()

            impressora = Nothing

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Delivery order 86751 runs in three steps. The query is assigned to DadosPesquisa, then
    ''' passed to GravaSolicitacaoImpressor with True, and RealizaOperacao runs only after that call
    ''' returns. If GravaSolicitacaoImpressor throws, RealizaOperacao is skipped and the error box
    ''' appears.
    ''' </summary>
    Sub DeliveryExpedicao()

        Try

            Dim pesquisa As New MireVel.cls_dados_consulta_impressora
            Dim impressora As New GwDllImpressor.Impressor

            impressora.Fechamento.IdLoja = 2
            impressora.Fechamento.NumeroFechamento = 0

            pesquisa.IdTabelaImpressor = 0
            pesquisa.ModuloVenda = CytaRio.ModuloVendaEnum.Delivery
            pesquisa.NumeroControle = 86751
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.IMPRESSAO_EXPEDICAO
            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.CAIXA
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.IdLoja = 2
            pesquisa.ContaSemServico = False

            impressora.DadosPesquisa = pesquisa
            impressora.GravaSolicitacaoImpressor(pesquisa, True)
            impressora.RealizaOperacao()

            impressora = Nothing

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Same three-step sequence and order number 86751 as DeliveryExpedicao. The difference is
    ''' IMPRIME_PEDIDO with sector PRODUCAO instead of IMPRESSAO_EXPEDICAO with sector CAIXA.
    ''' </summary>
    Sub DeliveryPedido()

        Try

            Dim impressora As New GwDllImpressor.Impressor
            Dim pesquisa As New MireVel.cls_dados_consulta_impressora

            impressora.Fechamento.IdLoja = 2
            impressora.Fechamento.NumeroFechamento = 0

            pesquisa.IdTabelaImpressor = 0
            pesquisa.ModuloVenda = CytaRio.ModuloVendaEnum.Delivery
            pesquisa.NumeroControle = 86751
            pesquisa.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.IMPRIME_PEDIDO
            pesquisa.SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.PRODUCAO
            pesquisa.SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.InternoVenda
            pesquisa.IdLoja = 2
            pesquisa.ContaSemServico = False

            impressora.DadosPesquisa = pesquisa
            impressora.GravaSolicitacaoImpressor(pesquisa, True)
            impressora.RealizaOperacao()

            impressora = Nothing

            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Builds a list of one ProdutoEtiquetasModel with qtd 1, whose Cliente holds placeholder
    ''' address data. It then calls ImprimeEtiqueta with that list, a ModeloEtiquetadora value, a
    ''' printer name as text and ModeloImpressaoEtiqueta.Muleki. No cls_dados_consulta_impressora is
    ''' involved.
    ''' </summary>
    Sub ImprimirEtiqueta()

        Try
            Dim impressora As New GwDllImpressor.Impressor

            Dim lista As New List(Of ProdutoEtiquetasModel)
            lista.Add(New ProdutoEtiquetasModel With {
                .Cliente = New ClienteEtiquetaModel With {
                    .nome_completo = "CLIENTE TESTE FICTICIO",
                    .endereco = "RUA EXEMPLO 100",
                    .numero = "100",
                    .complemento = "CASA TERREO",
                    .bairro = "CENTRO",
                    .cidade = "SAO PAULO",
                    .uf = "SP",
                    .cep = "00000000",
                    .estado = "SP",
                    .numero_pedido = "123456"
                },
                .qtd = 1
            })

            ' The name string spells out the same model as the ModeloEtiquetadora member passed
            ' just before it.
            impressora.ImprimeEtiqueta(lista, ModeloEtiquetadora.Argox_OS_214_plus_series_PPLA, "Argox OS-214 plus series PPLA", ModeloImpressaoEtiqueta.Muleki)
            impressora = Nothing
            MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")

        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Cydarel")
        End Try


    End Sub


    ''' <summary>
    ''' Hooked to btnImprimiPaginaTeste through the Handles clause, not through its own name. Like
    ''' every click handler below, it only calls its routine, so all error handling lives in the
    ''' routines.
    ''' </summary>
    Private Sub btnImprimirDocGeral_Click(sender As Object, e As EventArgs) Handles btnImprimiPaginaTeste.Click

        ImprimirPaginaTeste()

    End Sub

    Private Sub btnTesteProducaoCaixa_Click(sender As Object, e As EventArgs) Handles btnTesteProducaoCaixa.Click

        TesteProducaoCaixa()

    End Sub

    Private Sub btnMtCaixaTeste_Click(sender As Object, e As EventArgs) Handles btnMtCaixaTeste.Click
        MtTesteCaixa()
    End Sub

    Private Sub btnMTProducaoTeste_Click(sender As Object, e As EventArgs) Handles btnMTProducaoTeste.Click

        MTProducaoTeste()

    End Sub

    Private Sub btnTabletCaixaTeste_Click(sender As Object, e As EventArgs) Handles btnTabletCaixaTeste.Click

        TabletCaixaTeste()

    End Sub

    Private Sub btnTabletProducaoTeste_Click(sender As Object, e As EventArgs) Handles btnTabletProducaoTeste.Click

        TabletProducaoTeste()

    End Sub

    Private Sub btnImpressaoGeral_Click(sender As Object, e As EventArgs) Handles btnImpressaoGeral.Click

        ImpressaoGeral()

    End Sub

    Private Sub btnPedidoBalcao_Click(sender As Object, e As EventArgs) Handles btnPedidoBalcao.Click

        PedidoBalcao()

    End Sub

    Private Sub btnGravaGerenciador_Click(sender As Object, e As EventArgs) Handles btnGravaGerenciador.Click
        GravaGerenciador()
    End Sub

    Private Sub btnVerificaPendenciaPendido_Click(sender As Object, e As EventArgs) Handles btnVerificaPendenciaPendido.Click
        VerificaPendenciaPendido()
    End Sub

    Private Sub btnGeraFechamento_Click(sender As Object, e As EventArgs) Handles btnGeraFechamento.Click
        GeraFechamento()
    End Sub

    Private Sub btnGavetaDinheiro_Click(sender As Object, e As EventArgs) Handles btnGavetaDinheiro.Click
        GavetaDinheiro()
    End Sub

    Private Sub btnEmitirNFCe_Click(sender As Object, e As EventArgs) Handles btnEmitirNFCe.Click
        EmitirNFCe()
    End Sub

    Private Sub btnPreConta_Click(sender As Object, e As EventArgs) Handles btnPreConta.Click

        PreConta()

    End Sub

    Private Sub btnDeliveryExpedicao_Click(sender As Object, e As EventArgs) Handles btnDeliveryExpedicao.Click

        DeliveryExpedicao()

    End Sub

    Private Sub btnDeliveryPedido_Click(sender As Object, e As EventArgs) Handles btnDeliveryPedido.Click
        DeliveryPedido()
    End Sub

    Private Sub btnImprimirEtiqueta_Click(sender As Object, e As EventArgs) Handles btnImprimirEtiqueta.Click
        ImprimirEtiqueta()
    End Sub

End Class
