' Builds the text of a cash-register closing report for one store and one closing number, as a
' single string laid out in fixed-width columns with inline markup tags. GerarDocumentoFechamento
' validates the store id, licence, closing number and configuration, and fixes the column widths.
' It then appends the header, the summary and the optional sections, in that order, to the shared
' _conteudoFechamento field, and returns that field. Flags in configuracao.Geral, read in
' ObterRelatoriosFechamento, decide which sections appear. Each section method copies the store
' id, and usually the closing number, onto a report object from vendas and loads a DataTable; it
' writes nothing when the table is empty, and otherwise writes a title, headings, lines per row
' and a total. Every method shown rethrows errors as a plain Exception that carries only the
' message.
Imports ACBrLib.NFe
Imports ACBrLib.Core.PosPrinter
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports TorvaBex
Imports GwEnum
Imports GwCadastro
Imports CytaRio
Imports MireVel
Imports GwEstoque
Imports TorvaBex.Vendas
Imports DevExpress.Utils.Commands
Imports System.Data
Imports Newtonsoft.Json

Partial Public Class cls_fechamento_de_caixa

    ''' <summary>
    ''' Helper instances are created once per object and reused by every method. licenca and
    ''' configuracao are loaded by GerarDocumentoFechamento, and vendas carries the store and
    ''' closing numbers into each report query.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca()
    Dim utilitarios As New CytaRio.Funcoes()
    Dim configuracao As New MireVel.Configuracao.Funcoes()
    Dim cadastro As New GwCadastro.Operacoes()
    Dim vendas As New TorvaBex.Vendas()
    Dim estoque As New GwEstoque.GwEstoque()

#Region "PROPRIEDADES"

    ''' <summary>
    ''' Closing number whose movement is reported. GerarDocumentoFechamento rejects zero or negative
    ''' values, and most section methods copy it into their report queries.
    ''' </summary>
    Private _numeroFechamento As Integer
    Public Property NumeroFechamento() As Integer
        Get
            Return _numeroFechamento
        End Get
        Set(value As Integer)
            _numeroFechamento = value
        End Set
    End Property

    ''' <summary>
    ''' Store id. It must be positive, and it is also passed to licenca.AlteraDadosEmpresa before
    ''' any report text is built.
    ''' </summary>
    Private _idLoja As Integer
    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property

    Private _vendaProdutoBruta As Decimal
    Public Property VendaProdutoBruta() As Decimal
        Get
            Return _vendaProdutoBruta
        End Get
        Set(value As Decimal)
            _vendaProdutoBruta = value
        End Set
    End Property

    Private _pendurasRecebidas As Decimal
    Public Property PendurasRecebidas() As Decimal
        Get
            Return _pendurasRecebidas
        End Get
        Set(value As Decimal)
            _pendurasRecebidas = value
        End Set
    End Property

    Private _servico As Decimal
    Public Property Servico() As Decimal
        Get
            Return _servico
        End Get
        Set(value As Decimal)
            _servico = value
        End Set
    End Property

    Private _taxaEntrega As Decimal
    Public Property TaxaEntrega() As Decimal
        Get
            Return _taxaEntrega
        End Get
        Set(value As Decimal)
            _taxaEntrega = value
        End Set
    End Property

    Private _repique As Decimal
    Public Property Repique() As Decimal
        Get
            Return _repique
        End Get
        Set(value As Decimal)
            _repique = value
        End Set
    End Property

    Private _vendaBruta As Decimal
    Public Property VendaBruta() As Decimal
        Get
            Return _vendaBruta
        End Get
        Set(value As Decimal)
            _vendaBruta = value
        End Set
    End Property

    Private _pendurasRealizadas As Decimal
    Public Property PendurasRealizadas() As Decimal
        Get
            Return _pendurasRealizadas
        End Get
        Set(value As Decimal)
            _pendurasRealizadas = value
        End Set
    End Property

    Private _cortesias As Decimal
    Public Property Cortesias() As Decimal
        Get
            Return _cortesias
        End Get
        Set(value As Decimal)
            _cortesias = value
        End Set
    End Property

    Private _pagamentos As Decimal
    Public Property Pagamentos() As Decimal
        Get
            Return _pagamentos
        End Get
        Set(value As Decimal)
            _pagamentos = value
        End Set
    End Property

    Private _retiradas As Decimal
    Public Property Retiradas() As Decimal
        Get
            Return _retiradas
        End Get
        Set(value As Decimal)
            _retiradas = value
        End Set
    End Property

    Private _descontosAutomatico As Decimal
    Public Property DescontosAutomatico() As Decimal
        Get
            Return _descontosAutomatico
        End Get
        Set(value As Decimal)
            _descontosAutomatico = value
        End Set
    End Property

    Private _vendaLiquida As Decimal
    Public Property VendaLiquida() As Decimal
        Get
            Return _vendaLiquida
        End Get
        Set(value As Decimal)
            _vendaLiquida = value
        End Set
    End Property

    Private _totalSistema As Decimal
    Public Property TotalSistema() As Decimal
        Get
            Return _totalSistema
        End Get
        Set(value As Decimal)
            _totalSistema = value
        End Set
    End Property

    Private _totalBordero As Decimal
    Public Property TotalBordero() As Decimal
        Get
            Return _totalBordero
        End Get
        Set(value As Decimal)
            _totalBordero = value
        End Set
    End Property

    Private _diferencaCaixa As Decimal
    Public Property DiferencaCaixa() As Decimal
        Get
            Return _diferencaCaixa
        End Get
        Set(value As Decimal)
            _diferencaCaixa = value
        End Set
    End Property

    Private _trocoProximoCaixa As Decimal
    Public Property TrocoProximoCaixa() As Decimal
        Get
            Return _trocoProximoCaixa
        End Get
        Set(value As Decimal)
            _trocoProximoCaixa = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the report text as it is built. It is reset to empty at the start of
    ''' GerarDocumentoFechamento, and the header, the summary and every section method append to it,
    ''' so it only holds a complete report after that call returns.
    ''' </summary>
    Private _conteudoFechamento As String
    Public Property ConteudoFechamento() As String
        Get
            Return _conteudoFechamento
        End Get
        Set(value As String)
            _conteudoFechamento = value
        End Set
    End Property

    ''' <summary>
    ''' Line width in characters, used for all column arithmetic. GerarDocumentoFechamento
    ''' overwrites any value set through this property with its qtdColuna argument, and falls back
    ''' to 48 when that argument is zero or negative.
    ''' </summary>
    Private _qtdColunasImpressora As Integer
    Public Property QtdColunasImpressora() As Integer
        Get
            Return _qtdColunasImpressora
        End Get
        Set(value As Integer)
            _qtdColunasImpressora = value
        End Set
    End Property

    Private _faturamentoBruto As Decimal
    Public Property FaturamentoBruto() As Decimal
        Get
            Return _faturamentoBruto
        End Get
        Set(value As Decimal)
            _faturamentoBruto = value
        End Set
    End Property

    Private _faturamentoLiquido As Decimal
    Public Property FaturamentoLiquido() As Decimal
        Get
            Return _faturamentoLiquido
        End Get
        Set(value As Decimal)
            _faturamentoLiquido = value
        End Set
    End Property

    Private _descontoManual As Decimal
    Public Property DescontoManual() As Decimal
        Get
            Return _descontoManual
        End Get
        Set(value As Decimal)
            _descontoManual = value
        End Set
    End Property

    Private _codigoOperador As Integer
    Public Property CodigoOperador() As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property

    Private _nomeOperador As String
    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(value As String)
            _nomeOperador = value
        End Set
    End Property

    Private _repiqueManual As Decimal
    Public Property RepiqueManual() As Decimal
        Get
            Return _repiqueManual
        End Get
        Set(value As Decimal)
            _repiqueManual = value
        End Set
    End Property

    Private _totalRepiqueSistema As Decimal
    Public Property TotalRepiqueSistema() As Decimal
        Get
            Return _totalRepiqueSistema
        End Get
        Set(value As Decimal)
            _totalRepiqueSistema = value
        End Set
    End Property

    Private _totalTaxaServico As Decimal
    Public Property TotalTaxaServico() As Decimal
        Get
            Return _totalTaxaServico
        End Get
        Set(value As Decimal)
            _totalTaxaServico = value
        End Set
    End Property

    ''' <summary>
    ''' Width used with the wide-font layout. Like the normal width, it is overwritten on each
    ''' generation, with 24 as the fallback.
    ''' </summary>
    Private _qtdColunaFonteAlta As Integer
    Public Property QtdColunaFonteAlta() As Integer
        Get
            Return _qtdColunaFonteAlta
        End Get
        Set(value As Integer)
            _qtdColunaFonteAlta = value
        End Set
    End Property


#End Region

#Region "FECHAMENTO"

    ''' <summary>
    ''' Runs the whole report: validation, width setup, and then header, summary and sections
    ''' appended in that order to _conteudoFechamento. Both widths are optional; passing 0 or less
    ''' gives the same defaults as omitting them.
    ''' </summary>
    Public Function GerarDocumentoFechamento(Optional qtdColuna As Integer = 48, Optional qtdFonteAlta As Integer = 24) As String
        Try
            Dim textoTemp As String = ""
            _conteudoFechamento = ""

            'Valida parametros
            If _idLoja <= 0 Then
                ' The checks run in a fixed order. The store id is checked before the licence is
                ' switched to that store, and the closing number is checked only after both
                ' licence calls succeed, so a licence failure is reported before a bad closing
                ' number.
                Throw New Exception("Necessário informar o id da empresa!")
            End If

            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            If Not licenca.AlteraDadosEmpresa(_idLoja) Then
                Throw New Exception("Não foi possível alterar os dados da licença!")
            End If

            If _numeroFechamento <= 0 Then
                Throw New Exception("Informe o numero do fechamento!")
            End If

            ' Loads configuration 0. Its Geral flags later decide which sections are written and
            ' whether the captured header text is placed in front again.
            If Not configuracao.ObterConfiguracao(0) Then
                Throw New Exception("Não foi possível obter os dados de configuração do sistema!")
            End If

            _qtdColunasImpressora = qtdColuna
            _qtdColunaFonteAlta = qtdFonteAlta

            ' For example, GerarDocumentoFechamento(0, -1) ends with widths 48 and 24, the same
            ' result as calling it with no arguments.
            If _qtdColunasImpressora <= 0 Then
                _qtdColunasImpressora = 48
            End If

            If _qtdColunaFonteAlta <= 0 Then
                _qtdColunaFonteAlta = 24
            End If

            ' Both calls run before any text is written. The footer in ObterRelatoriosFechamento
            ' reads utilitarios.VersaoSistemaCompleto from this same instance.
            utilitarios.ObterDataHoraServidor(False)
            utilitarios.ObterVersaoSistema()

            Dim dt As New DataTable
            CabecalhoFechamento()

            ' Captures the text exactly as it stands right after CabecalhoFechamento, before the
            ' summary and the sections are appended.
            textoTemp = _conteudoFechamento

            ObtemResumoFechamento()
            ObterRelatoriosFechamento()

            ' With FechamentoSomenteBordero set, the captured text is placed in front of whatever
            ' _conteudoFechamento holds after the summary and the signature block. The returned
            ' string therefore starts with that header text once more.
            If configuracao.Geral.FechamentoSomenteBordero Then
                _conteudoFechamento = textoTemp & _conteudoFechamento
            End If

            Return _conteudoFechamento

        Catch ex As Exception
            ' Only the message survives here: callers receive a plain Exception without the
            ' original exception type or stack trace. Every method below follows the same pattern.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends the body after the summary, then the fixed footer. Either only a signature block is
    ''' written, or each enabled configuration flag adds its section. The If blocks run in a fixed
    ''' sequence, so that sequence is the printed order of the sections, whatever combination of
    ''' flags is set.
    ''' </summary>
    Private Function ObterRelatoriosFechamento() As Boolean
        Try
            If configuracao.Geral.FechamentoSomenteBordero Then
                _conteudoFechamento += vbNewLine
                _conteudoFechamento += vbNewLine
                _conteudoFechamento += "ass: _________________________________" & vbNewLine
                _conteudoFechamento += vbNewLine
                _conteudoFechamento += vbNewLine
            Else

                If configuracao.Geral.FechamentoProdutosVendidosAbc Then
                    ResumoProdutosVendidosAbc()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosGrupoSubGrupoListagem Then
                    ResumoProdutosVendidosGrupoSubGrupoListagem()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosGrupoSubgrupoAgrupado Then
                    ResumoProdutosVendidosGrupoSubGrupoAgrupado()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosSubGrupoListagem Then
                    ResumoProdutosVendidosSubGrupoListagem()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosSubGrupoAgrupado Then
                    ResumoProdutosVendidosSubGrupoAgrupado()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosPorHoraListagem Then
                    ResumoProdutosVendidosPorHoraListagem()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosPorHoraAgrupado Then
                    ResumoProdutosVendidosPorHoraAgrupado()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosModuloListagem Then
                    ResumoProdutosVendidosModuloListagem()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosModuloAgrupado Then
                    ResumoProdutosVendidosModuloAgrupado()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosPeriodoListagem Then
                    ResumoProdutosVendidosPeriodoListagem()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosPeriodoAgrupado Then
                    ResumoProdutosVendidosPeriodoAgrupado()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosAtendenteListagem Then
                    ResumoProdutosVendidosPorAtendenteListagem()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosAtendenteAgrupado Then
                    ResumoProdutosVendidosAtendenteAgrupado()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosCMV Then
                    ResumoProdutosVendidosCMV()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosInsumosListagem Then
                    ResumoProdutosVendidosInsumosListagem()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosInsumosFornecedorListagem Then
                    ResumoProdutosVendidosFornecedorListagem()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosInsumosFornecedorAgrupado Then
                    ResumoProdutosVendidosFornecedorAgrupado()
                End If

                If configuracao.Geral.FechamentoPosicaoEstoque Then
                    PosicaoEstoqueProdutosVendidos()
                End If

                If configuracao.Geral.FechamentoProdutosVendidosProdutosFracionados Then
                    ResumoProdutosVendidosProdutosFracionados()
                End If

                If configuracao.Geral.FechamentoProdutosExcluidos Then
                    ResumoProdutosExcluidosManual()
                End If

                If configuracao.Geral.FechamentoDesistenciaBalcao Then
                    ResumoProdutosDesistenciaBalcao()
                End If

                If configuracao.Geral.FechamentoCuponsExcluidos Then
                    ResumoCuponsExcluidos()
                End If

                If configuracao.Geral.FechamentoDescontosRealizados Then
                    ResumoDescontosManuais()
                End If

                If configuracao.Geral.FechamentoAcertoSaldoPendura Then
                    ResumoAlteracaoSaldoPendura()
                End If

                If configuracao.Geral.FechamentoPagamentos Then
                    ' One method serves both flags: True selects payments and False selects
                    ' withdrawals. When both flags are enabled, payments are printed before
                    ' withdrawals.
                    ResumoPagamentoRetiradas(True)
                End If

                If configuracao.Geral.FechamentoRetiradas Then
                    ResumoPagamentoRetiradas(False)
                End If

                If configuracao.Geral.FechamentoTrocoExtra Then
                    ResumoTrocoExtra()
                End If

                If configuracao.Geral.FechamentoEsperaBalcao Then
                    ResumoEsperaBalcao()
                End If

                If configuracao.Geral.FechamentoMovimentoPendente Then
                    ResumoMovimentoPendente()
                End If

                If configuracao.Geral.FechamentoProdutosPerdas Then
                    ResumoProdutosPerdas()
                End If

            End If
            ' The footer is written in both branches and after all sections, so the text always
            ' ends with the version line, the end-of-tape text and a double-line tag.
            _conteudoFechamento += "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

            _conteudoFechamento += "FINAL DA FITA" & vbNewLine
            _conteudoFechamento += "</linha_dupla>" & vbNewLine

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes the pending movement for the closing. For each returned row it writes a block with
    ''' the table/card, delivery, counter-waiting and total amounts, each label paired with the
    ''' value from its matching column.
    ''' </summary>
    Private Function ResumoMovimentoPendente() As Boolean
        Try

            Dim dt As New DataTable
            Dim qtdColunaEspaco As Integer = 1
            Dim qtdColunaDescricao As Integer = 1
            Dim descricao As String
            Dim valor As Decimal
            Dim codigo As Integer = 0
            Dim tituloPagar As Boolean = False
            Dim qtdLinha As Integer = 0
            descricao = ""
            valor = 0

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            dt = vendas.Relatorios.VendasProdutos.CarregaMovimentoPendente()

            If dt.Rows.Count > 0 Then


                _conteudoFechamento += "<e>Movimento Pendente</e></ce>" & vbNewLine


                ' The heading reserves the right 12 columns for the value. At width 48,
                ' qtdColunaEspaco is 12 - 5 = 7 and qtdColunaDescricao is 48 - 12 - 6 = 30, so
                ' "Modulo", 37 spaces and "Valor" fill exactly 48 characters.
                qtdColunaEspaco = 12 - Len("Valor")
                qtdColunaDescricao = _qtdColunasImpressora - 12 - Len("Modulo")

                _conteudoFechamento += "Modulo" & Space(qtdColunaDescricao + qtdColunaEspaco) & "Valor" & vbNewLine

                ' Each row yields its own four-line block ending in a double-line tag. The Total
                ' line prints the row's total column as returned; it is not a sum computed here.
                For i As Integer = 0 To dt.Rows.Count - 1

                    ' Values in this block are wrapped in <e> tags and spaced with
                    ' ObterEspacamentoEsquerdaCaixaAlta, which receives both the label and the
                    ' formatted value. The heading above uses the 12-column arithmetic instead.
                    qtdColunaEspaco = ObterEspacamentoEsquerdaCaixaAlta("Mesa/Cartao", utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor_mesa"), True, 2), True, False)

                    _conteudoFechamento += "Mesa/Cartao" & Space(qtdColunaEspaco) & "<e>" & utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor_mesa"), True, 2) & "</e>" & vbNewLine

                    qtdColunaEspaco = ObterEspacamentoEsquerdaCaixaAlta("Delivery", utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor_delivery"), True, 2), True, False)

                    _conteudoFechamento += "Delivery" & Space(qtdColunaEspaco) & "<e>" & utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor_delivery"), True, 2) & "</e>" & vbNewLine

                    qtdColunaEspaco = ObterEspacamentoEsquerdaCaixaAlta("Balcao em Espera", utilitarios.FormataMoedaBrasil(dt.Rows(i)("balcao_pendente"), True, 2), True, False)

                    _conteudoFechamento += "Balcao em Espera" & Space(qtdColunaEspaco) & "<e>" & utilitarios.FormataMoedaBrasil(dt.Rows(i)("balcao_pendente"), True, 2) & "</e>" & vbNewLine

                    qtdColunaEspaco = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(dt.Rows(i)("total"), True, 2), True, False)

                    _conteudoFechamento += "Total" & Space(qtdColunaEspaco) & "<e>" & utilitarios.FormataMoedaBrasil(dt.Rows(i)("total"), True, 2) & "</e>" & vbNewLine

                    _conteudoFechamento += "</linha_dupla>" & vbNewLine

                Next

            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists counter orders on hold, one line per entry with its identification and its total
    ''' including service, followed by a summed total. Unlike ResumoMovimentoPendente, only IdLoja
    ''' is assigned to the report object before this query.
    ''' </summary>
    Private Function ResumoEsperaBalcao() As Boolean
        Try

            Dim dt As New DataTable
            Dim qtdColunaEspaco As Integer = 1
            Dim qtdColunaDescricao As Integer = 1
            Dim descricao As String
            Dim valor As Decimal
            Dim total As Decimal
            Dim codigo As Integer = 0
            Dim tituloPagar As Boolean = False
            Dim qtdLinha As Integer = 0
            total = 0
            descricao = ""
            valor = 0

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            dt = vendas.Relatorios.VendasProdutos.CarregaTitulosEspera()

            If dt.Rows.Count > 0 Then

                _conteudoFechamento += "<e>Balcao em Espera</e></ce>" & vbNewLine


                qtdColunaEspaco = 12 - Len("Valor")
                ' At width 48 the heading gap is (48 - 12 - 13) + (12 - 5) = 30 spaces, so
                ' "Identificação", the gap and "Valor" take exactly 48 characters.
                qtdColunaDescricao = _qtdColunasImpressora - 12 - Len("Identificação")

                _conteudoFechamento += "Identificação" & Space(qtdColunaDescricao + qtdColunaEspaco) & "Valor" & vbNewLine

                For i As Integer = 0 To dt.Rows.Count - 1

                    ' The identification is cut to width - 12 characters, leaving 12 for the
                    ' value. At width 48, an 8-character identification and an 8-character
                    ' formatted value give gaps of 28 and 4, so the line is 8 + 32 + 8 = 48
                    ' characters.
                    qtdColunaDescricao = _qtdColunasImpressora - 12 - Len(Mid(dt.Rows(i)("espera_identificacao"), 1, _qtdColunasImpressora - 12))
                    qtdColunaEspaco = 12 - Len(utilitarios.FormataMoedaBrasil(dt.Rows(i)("total_com_servico"), True, 2))

                    ' The value's gap is kept at least 1 so text and value never touch; a value
                    ' longer than 12 characters therefore makes the line wider than the printer width.
                    If qtdColunaEspaco <= 0 Then
                        qtdColunaEspaco = 1
                    End If

                    ' The text is already cut to width - 12, so this gap is never below zero and
                    ' reaches zero only when the identification fills its whole field.
                    If qtdColunaDescricao <= 0 Then
                        qtdColunaDescricao = 0
                    End If

                    _conteudoFechamento += Mid(dt.Rows(i)("espera_identificacao"), 1, _qtdColunasImpressora - 12) & Space(qtdColunaDescricao + qtdColunaEspaco) & utilitarios.FormataMoedaBrasil(dt.Rows(i)("total_com_servico"), True, 2) & vbNewLine

                    ' The total adds the raw column value converted with CDec, not the formatted
                    ' text, so each row keeps its full precision.
                    total = total + CDec(dt.Rows(i)("total_com_servico"))

                Next

                qtdColunaEspaco = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(total, True, 2), True, False)

                _conteudoFechamento += "Total" & Space(qtdColunaEspaco) & "<e>" & utilitarios.FormataMoedaBrasil(total, True, 2) & "</e>" & vbNewLine

                _conteudoFechamento += "</linha_dupla>" & vbNewLine

            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the extra change entries for the closing as right-aligned values under a heading, then
    ''' their sum. The query asks for an unaggregated listing filtered by closing number.
    ''' </summary>
    Private Function ResumoTrocoExtra() As Boolean
        Try

            Dim dt As New DataTable
            Dim qtdColunaEspaco As Integer = 1
            Dim qtdColunaDescricao As Integer = 1
            Dim descricao As String
            Dim valor As Decimal
            Dim total As Decimal
            Dim codigo As Integer = 0
            Dim tituloPagar As Boolean = False
            Dim qtdLinha As Integer = 0
            total = 0
            descricao = ""
            valor = 0

            vendas.Relatorios.Troco.IdLoja = _idLoja
            vendas.Relatorios.Troco.NumeroFechamento = _numeroFechamento

            vendas.Relatorios.PagamentosRetiradas.IdLoja = _idLoja
            vendas.Relatorios.PagamentosRetiradas.NumeroFechamento = _numeroFechamento

            dt = vendas.Relatorios.Troco.CarregaTrocoExtra(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO, False)


            If dt.Rows.Count > 0 Then

                _conteudoFechamento += "<e>Troco Extra</e></ce>" & vbNewLine


                ' The heading puts "Valor" flush right; at width 48 it is preceded by 43 spaces.
                qtdColunaEspaco = _qtdColunasImpressora - Len("Valor")

                _conteudoFechamento += Space(qtdColunaEspaco) & "Valor" & vbNewLine

                For i As Integer = 0 To dt.Rows.Count - 1


                    ' Each value is right-aligned across the full width rather than within a
                    ' 12-column field. The Mid cut only limits the length used in the arithmetic,
                    ' while the line prints the full formatted value.
                    qtdColunaEspaco = _qtdColunasImpressora - Len(Mid(utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor"), True, 2), 1, _qtdColunasImpressora))

                    ' A value as wide as the line would leave no gap. The gap is then forced to 1,
                    ' so such a line runs at least one character past the width.
                    If qtdColunaEspaco <= 0 Then
                        qtdColunaEspaco = 1
                    End If

                    _conteudoFechamento += Space(qtdColunaEspaco) & utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor"), True, 2) & vbNewLine

                    total = total + CDec(dt.Rows(i)("valor"))

                Next

                qtdColunaEspaco = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(total, True, 2), True, False)

                _conteudoFechamento += "Total" & Space(qtdColunaEspaco) & "<e>" & utilitarios.FormataMoedaBrasil(total, True, 2) & "</e>" & vbNewLine

                _conteudoFechamento += "</linha_dupla>" & vbNewLine

            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes either payments (ePagamento True) or withdrawals (False) for the closing. The flag
    ''' picks the query option, the listing grouping and the title, while both cases share the same
    ''' layout.
    ''' </summary>
    Private Function ResumoPagamentoRetiradas(ePagamento As Boolean) As Boolean
        Try

            Dim dt As New DataTable
            Dim qtdColunaEspaco As Integer = 1
            Dim qtdColunaDescricao As Integer = 1
            Dim descricao As String
            Dim valor As Decimal
            Dim total As Decimal
            Dim codigo As Integer = 0
            Dim tituloPagar As Boolean = False
            Dim qtdLinha As Integer = 0
            total = 0
            descricao = ""
            valor = 0

            vendas.Relatorios.PagamentosRetiradas.IdLoja = _idLoja
            vendas.Relatorios.PagamentosRetiradas.NumeroFechamento = _numeroFechamento

            If ePagamento Then
                ' Both branches filter by closing number and request a listing rather than grouped
                ' totals.
                dt = vendas.Relatorios.PagamentosRetiradas.CarregaPagamentosRetiradas(PagamentoRetiradaOpcao.Pagamento, OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, OpcaoAgrupamentoPagamentoRetiradaEnum.PAGAMENTO_LISTAGEM, False)
            Else
                dt = vendas.Relatorios.PagamentosRetiradas.CarregaPagamentosRetiradas(PagamentoRetiradaOpcao.Retirada, OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, OpcaoAgrupamentoPagamentoRetiradaEnum.RETIRADA_LISTAGEM, False)
            End If

            ' An empty result writes nothing at all, not even the title.
            If dt.Rows.Count > 0 Then

                If ePagamento Then
                    _conteudoFechamento += "<e>Pagamentos Realizados</e></ce>" & vbNewLine
                Else
                    _conteudoFechamento += "<e>Retiradas Realizadas</e></ce>" & vbNewLine
                End If

                ' At width 48 the heading has (48 - 12 - 7) + (12 - 5) = 36 spaces between
                ' "Especie" and "Valor", 48 characters in all.
                qtdColunaDescricao = _qtdColunasImpressora - 12 - Len("Especie")
                qtdColunaEspaco = 12 - Len("Valor")

                _conteudoFechamento += "Especie" & Space(qtdColunaDescricao + qtdColunaEspaco) & "Valor" & vbNewLine

                For i As Integer = 0 To dt.Rows.Count - 1

                    qtdColunaEspaco = 12 - Len(utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor"), True, 2))
                    qtdColunaDescricao = _qtdColunasImpressora - 12 - Len(Mid(dt.Rows(i)("forma_pagamento"), 1, _qtdColunasImpressora - 12))

                    ' The value's gap is clamped to 1 so a long species name or value still keeps a
                    ' single space between them.
                    If qtdColunaEspaco <= 0 Then
                        qtdColunaEspaco = 1
                    End If

                    If qtdColunaDescricao <= 0 Then
                        qtdColunaDescricao = 0
                    End If

                    ' Each entry takes three lines: the payment form with its value, the
                    ' description cut to width - 1 characters, and a single-line separator tag.
                    _conteudoFechamento += Mid(dt.Rows(i)("forma_pagamento"), 1, _qtdColunasImpressora - 12) & Space(qtdColunaDescricao + qtdColunaEspaco) & utilitarios.FormataMoedaBrasil(dt.Rows(i)("valor"), True, 2) & vbNewLine
                    _conteudoFechamento += Mid(dt.Rows(i)("descricao"), 1, _qtdColunasImpressora - 1) & vbNewLine
                    _conteudoFechamento += "</linha_simples>" & vbNewLine

                    ' Sums the raw values for the Total line that is printed after the loop.
                    total = total + CDec(dt.Rows(i)("valor"))

                Next

                qtdColunaEspaco = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(total, True, 2), True, False)

                _conteudoFechamento += "Total" & Space(qtdColunaEspaco) & "<e>" & utilitarios.FormataMoedaBrasil(total, True, 2) & "</e>" & vbNewLine

                _conteudoFechamento += "</linha_dupla>" & vbNewLine

            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function



#End Region

End Class
