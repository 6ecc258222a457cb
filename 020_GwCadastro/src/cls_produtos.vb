' Option Compare Text makes every string "=" in this class case-insensitive, so the table-name
' tests and the "VIDEO" test in DownLoadImgProvedor also match other letter cases.
Option Compare Text

Imports System.IO

Partial Public Class cls_produtos
    ''' <summary>
    ''' Product record made of sub-objects, DataTables and operator fields, plus methods that keep
    ''' related MySQL tables in step with a product. Most methods load the license object and act on
    ''' its first client's store id. AlteraExcluirVinculacoes either copies a product's description
    ''' into every table that links to it or soft-deletes those links. In edit mode it first loads
    ''' the product into DadosGerais. DownLoadImgProvedor fetches product and digital-menu images
    ''' from the provider into the TempImg folder and records each one. Other methods open the
    ''' product search and happy-hour forms, set add-on ordering and remove a product's digital-menu
    ''' highlights.
    ''' </summary>
    Public UnidadeCadastro As New cls_produtos_unidades
    Public Observacao As New cls_observacao_produto
    Public DadosGerais As New cls_produtos_dados_gerais
    Public DadosFiscal As New cls_produtos_dados_fiscais
    Public Desconto As New cls_desconto_cadastro
    Public FichaTecnica As New cls_ficha_tecnica
    Public Ncm As New cls_ncm_ipbt
    Public CodigoMunicipio As New cls_codigos_municipios

    Public GrupoFiscal As New cls_grupo_fiscal
    Public SetorImpressao As New cls_cadastro_setor_impressao
    Public GrupoSubgrupo As New cls_cadastro_grupo_subgrupo
    Public Cfop As New cls_imposto_codigo_cfop
    ''' <summary>
    ''' Not created here: Sub New builds it with the store id taken from the license.
    ''' </summary>
    Public HappyHour As cls_happy_hour
    Public Tabela As New TabelaDePreco
    ''' <summary>
    ''' Every SQL statement in this class goes through RealizaConecaoMysqlDataTable on this helper,
    ''' against the SERVIDOR connection.
    ''' </summary>
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Each method calls ObterDadosLicenca before reading Cliente(0). AlteraDadosEmpresa switches
    ''' which store that entry describes.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    Public PlanoVersaoAntiga As cls_plano_conta
    ''' <summary>
    ''' Written directly by AlteraExcluirVinculacoes and by the image loop in DownLoadImgProvedor
    ''' before they call other methods of the class.
    ''' </summary>
    Private _idLoja As Integer

    Private _dtSubGrupoPorOrdem As DataTable
    ''' <summary>
    ''' DownLoadImgProvedor reads the columns codigo, idloja and caminho_img from this table after
    ''' CarregaCadastroProdutosVendas runs.
    ''' </summary>
    Private _dtProdutos As DataTable
    Private ProdutoApp As ProdutoModelApp
    Private _dtProdutosPesquisa As DataTable
    Private _dtProdutosMontagem As DataTable
    Private _dtProdutosObrigatorios As DataTable
    Private _dtProdutosAdicionais As DataTable

    'campos para logs
    Private _nomeOperadorLogado As String
    ''' <summary>
    ''' The operator code and name are written into the exclusion columns by
    ''' ExcluirProdutosTabletMesa and handed to the happy-hour form by AbreFormHappyHour.
    ''' </summary>
    Private _codigoOperadorLogado As Integer
    Private _nomeOperadorQueAlterouORegistro As String
    Private _dataAlteracao As DateTime
    Private _setorOperacaoLog As String

    Private _listaDeGruposAdicionais As List(Of String)
    Private _listaDeObrigatorios As List(Of String)
    Private _listaDeTitulosProdutosObrigatorios As List(Of String)
    Private _listaDeTitulosPizzaMontagem As List(Of String)
    Private _listaDeTitulosComboMontagem As List(Of String)
    Private _listaDeCategoriaComboMontagem As List(Of String)
    Private _ocorrencia As String
    Private _setorCardapio As String
    Public Property SetorCardapio() As String
        Get
            Return _setorCardapio
        End Get
        Set(ByVal Value As String)
            _setorCardapio = Value
        End Set
    End Property
    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal Value As String)
            _ocorrencia = Value
        End Set
    End Property

    Public Property ListaDeCategoriaComboMontagem() As List(Of String)
        Get
            Return _listaDeCategoriaComboMontagem
        End Get
        Set(ByVal Value As List(Of String))
            _listaDeCategoriaComboMontagem = Value
        End Set
    End Property

    Public Property ListaDeTitulosComboMontagem() As List(Of String)
        Get
            Return _listaDeTitulosComboMontagem
        End Get
        Set(ByVal Value As List(Of String))
            _listaDeTitulosComboMontagem = Value
        End Set
    End Property

    Public Property ListaDeTiTuloPizzaMontagem() As List(Of String)
        Get
            Return _listaDeTitulosPizzaMontagem
        End Get
        Set(ByVal Value As List(Of String))
            _listaDeTitulosPizzaMontagem = Value
        End Set
    End Property

    Public Property ListaDeTitulosProdutosObrigatorios() As List(Of String)
        Get
            Return _listaDeTitulosProdutosObrigatorios
        End Get
        Set(ByVal Value As List(Of String))
            _listaDeTitulosProdutosObrigatorios = Value
        End Set
    End Property

    Public Property ListaDeObrigatorios() As List(Of String)
        Get
            Return _listaDeObrigatorios
        End Get
        Set(ByVal Value As List(Of String))
            _listaDeObrigatorios = Value
        End Set
    End Property

    Public Property ListaDeGruposAdicionais() As List(Of String)
        Get
            Return _listaDeGruposAdicionais
        End Get
        Set(ByVal Value As List(Of String))
            _listaDeGruposAdicionais = Value
        End Set
    End Property

    Public Property SetorOperacaoLog() As String
        Get
            Return _setorOperacaoLog
        End Get
        Set(ByVal Value As String)
            _setorOperacaoLog = Value
        End Set
    End Property

    Public Property DataAlteracao() As DateTime
        Get
            Return _dataAlteracao
        End Get
        Set(ByVal Value As DateTime)
            _dataAlteracao = Value
        End Set
    End Property

    Public Property NomeOperdaorQueAlterouORegistro() As String
        Get
            Return _nomeOperadorQueAlterouORegistro
        End Get
        Set(ByVal Value As String)
            _nomeOperadorQueAlterouORegistro = Value
        End Set
    End Property

    Public Property CodigoOperadorLogado() As Integer
        Get
            Return _codigoOperadorLogado
        End Get
        Set(ByVal Value As Integer)
            _codigoOperadorLogado = Value
        End Set
    End Property

    Public Property NomeOperadorLogado() As String
        Get
            Return _nomeOperadorLogado
        End Get
        Set(ByVal Value As String)
            _nomeOperadorLogado = Value
        End Set
    End Property

    Public Property DtProdutosAdicionais() As DataTable
        Get
            Return _dtProdutosAdicionais
        End Get
        Set(ByVal Value As DataTable)
            _dtProdutosAdicionais = Value
        End Set
    End Property

    Public Property DtProdutosObrigatorios() As DataTable
        Get
            Return _dtProdutosObrigatorios
        End Get
        Set(ByVal Value As DataTable)
            _dtProdutosObrigatorios = Value
        End Set
    End Property

    Public Property DtProdutosMontagem() As DataTable
        Get
            Return _dtProdutosMontagem
        End Get
        Set(ByVal Value As DataTable)
            _dtProdutosMontagem = Value
        End Set
    End Property

    Public Property DtProdutosPesquisa() As DataTable
        Get
            Return _dtProdutosPesquisa
        End Get
        Set(ByVal Value As DataTable)
            _dtProdutosPesquisa = Value
        End Set
    End Property

    Public Property DtProdutos() As DataTable
        Get
            Return _dtProdutos
        End Get
        Set(ByVal Value As DataTable)
            _dtProdutos = Value
        End Set
    End Property

    Public Property DtSubGrupoPorOrdem() As DataTable
        Get
            Return _dtSubGrupoPorOrdem
        End Get
        Set(ByVal Value As DataTable)
            _dtSubGrupoPorOrdem = Value
        End Set
    End Property

    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(ByVal Value As Integer)
            _idLoja = Value
        End Set
    End Property

    ''' <summary>
    ''' Points the license at the given store, then shows the search form modally with empty search
    ''' text. The return value is whatever codigoSelecionado holds once the dialog closes.
    ''' aceitarServico is passed through so the form can decide whether service items are allowed.
    ''' </summary>
    Public Function Procura(idLoja As Long, Optional aceitarServico As Boolean = False) As Long
        Try

            Dim pesquisaProdutos As New frm_pesquisa_produtos
            licenca.ObterDadosLicenca()
            licenca.AlteraDadosEmpresa(idLoja)
            pesquisaProdutos.textoPesquisa = ""
            pesquisaProdutos.aceitarServico = aceitarServico
            pesquisaProdutos.ShowDialog()
            Procura = pesquisaProdutos.codigoSelecionado

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The constructor needs license data with at least one client, because HappyHour is bound to
    ''' Cliente(0)'s store id.
    ''' </summary>
    Public Sub New()
        licenca.ObterDadosLicenca()
        HappyHour = New cls_happy_hour(licenca.Cliente(0).DadosFiscais.IdLoja)
    End Sub
    ''' <summary>
    ''' Soft-deletes the product's digital-menu highlight rows for one store and stamps them with
    ''' the logged-in operator. Only rows with excluido=0 match, so calling it again leaves the
    ''' first exclusion time and operator unchanged.
    ''' </summary>
    Public Sub ExcluirProdutosTabletMesa(idloja As Long, codProduto As Integer)
        Try
            licenca.ObterDadosLicenca()
            ' The store is switched only when it differs. After that, the store id in the WHERE
            ' clause equals idloja.
            If Not licenca.Cliente(0).DadosFiscais.IdLoja = idloja Then
                licenca.AlteraDadosEmpresa(idloja)
            End If


            utilitarios.RealizaConecaoMysqlDataTable(("UPDATE gw_cardapio_digital_destaque SET excluido=1, datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql & "', codigo_operador_exclusao='" & CodigoOperadorLogado & "', nome_operador_exclusao='" & EscaparTextoSql(NomeOperadorLogado) & "' WHERE excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND codigo_produto='" & codProduto & "'"), CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' isEdit=True refreshes the operator stamp and description on every table that links to the
    ''' product. isEdit=False soft-deletes those links. Invalid ids throw before any UPDATE is run.
    ''' </summary>
    Public Sub AlteraExcluirVinculacoes(isEdit As Boolean, idLoja As Integer, codigoProduto As Long, codigoOperador As Integer, nomeOperador As String)
        Try

            ' Store 0 or a negative store, or product 0 or a negative product, is rejected here in
            ' both modes.
            If idLoja <= 0 Then
                Throw New Exception("id da loja inválido!")
            Else
                If codigoProduto <= 0 Then
                    Throw New Exception("código do produto inválido!")
                Else
                    If isEdit = True Then
                        ' The store and product code are set on this instance so the lookup below
                        ' searches for that product in that store.
                        _idLoja = idLoja
                        DadosGerais.CodigoDeReferencia = "0"
                        DadosGerais.CodigoProduto = codigoProduto
                        ' The lookup must succeed so that DadosGerais.DescricaoProduto holds the
                        ' description that each UPDATE below writes.
                        If PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SERVIDOR, True, False, True, False, "", False) = False Then
                            Throw New Exception("Produto não foi encontrado!")
                        End If
                    End If
                End If
            End If

            ' Both modes stamp the operator code, the name and the MySQL timestamp; delete mode
            ' also sets excluido=1. For example, operator 7 in edit mode gives
            ' "codigo_operador='7',nome_operador='…',datahora='…'". The UPDATEs that follow append
            ' a table-specific description column only when editing. Each one filters by
            ' excluido=0, store and the column holding this product, and gw_produto_mult is hit
            ' twice so that both the principal and the mult side are matched. The digital-menu
            ' highlight is always soft-deleted, even in edit mode.
            Dim complement_query As String = IIf(isEdit = True, "codigo_operador='" & codigoOperador & "',nome_operador='" & EscaparTextoSql(nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'", "excluido=1,codigo_operador='" & codigoOperador & "',nome_operador='" & EscaparTextoSql(nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'")

            'PRODUTO MULT PRINCIPAL
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_mult set " & complement_query & IIf(isEdit = True, ",descricao_principal='" & EscaparTextoSql(DadosGerais.DescricaoProduto) & "'", "") & " where excluido=0 and idloja='" & idLoja & "' and codigo_principal='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            'PRODUTO MULT SECUNDARIO
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_mult set " & complement_query & IIf(isEdit = True, ",descricao_mult='" & EscaparTextoSql(DadosGerais.DescricaoProduto) & "'", "") & " where excluido=0 and idloja='" & idLoja & "' and codigo_mult='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            'PIZZA MONTAGEM
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_pizza_subgrupo set " & complement_query & IIf(isEdit = True, ",descricao_produto='" & EscaparTextoSql(DadosGerais.DescricaoProduto) & "'", "") & " where excluido=0 and idloja='" & idLoja & "' and codigo_produto='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            'COMBO MONTAGEM
            utilitarios.RealizaConecaoMysqlDataTable("update gw_combo set " & complement_query & IIf(isEdit = True, ",descricao_produto='" & EscaparTextoSql(DadosGerais.DescricaoProduto) & "'", "") & " where excluido=0 and idloja='" & idLoja & "' and codigo_master='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            'ADICIONAIS
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_adicionais_ecommerce set " & complement_query & IIf(isEdit = True, ",descricao_produto='" & EscaparTextoSql(DadosGerais.DescricaoProduto) & "'", "") & " where excluido=0 and idloja='" & idLoja & "' and codigo_produto_adicional='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            'MONTAGEM PERSONALIZADA
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_selecao_app set " & complement_query & IIf(isEdit = True, ",descricao_sub='" & EscaparTextoSql(DadosGerais.DescricaoProduto) & "'", "") & " where excluido=0 and idloja='" & idLoja & "' and codigo_sub='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            'FAST KITCHEN
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_fast set " & complement_query & IIf(isEdit = True, ",descricao_produto='" & EscaparTextoSql(DadosGerais.DescricaoProduto) & "'", "") & " where excluido=0 and idloja='" & idLoja & "' and codigo_produto='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")

            'INVENTARIO
            utilitarios.RealizaConecaoMysqlDataTable("update gw_estoque_inventario_favorito set " & complement_query & IIf(isEdit = True, ",descricao_produto='" & EscaparTextoSql(DadosGerais.DescricaoProduto) & "'", "") & " where excluido=0 and idloja='" & idLoja & "' and codigo_produto='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")

            'produto cardapio
            utilitarios.RealizaConecaoMysqlDataTable("update gw_cardapio_digital_destaque set excluido=1, codigo_operador_exclusao='" & codigoOperador & "', nome_operador_exclusao='" & EscaparTextoSql(nomeOperador) & "', datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & idLoja & "' and codigo_produto='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Phase one downloads every product image listed by CarregaCadastroProdutosVendas and stores
    ''' it through GravaFotoProduto. Phase two downloads the logo, submenu and highlight media of
    ''' the digital menu and records each file with GravarMediaTabletMesa. A failed item is logged
    ''' and skipped; any other error is logged and rethrown.
    ''' </summary>
    Public Sub DownLoadImgProvedor()
        Try

            CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.IMAGENS, "", True, False, False, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.PADRAO, False, False)
            For i As Integer = 0 To _dtProdutos.Rows.Count - 1 Step 1

                ' The try block is per row, so one failed download is logged and the loop moves on
                ' to the next product.
                Try

                    ' GravaFotoProduto takes no arguments, so the product code and store are
                    ' placed on the instance first.
                    Me.DadosGerais.CodigoProduto = _dtProdutos.Rows(i)("codigo")
                    _idLoja = _dtProdutos.Rows(i)("idloja")

                    ' The file name is the product code followed by the store id. For example,
                    ' codigo 15 in store 3 is saved as TempImg\153.jpg.
                    utilitarios.DownLoadArquivo(GwEnum.Urls.UrlProvedorBase & "/" & _dtProdutos.Rows(i)("caminho_img"), Application.StartupPath & "\TempImg\" & Me.DadosGerais.CodigoProduto & _idLoja & ".jpg")
                    GravaFotoProduto()
                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, False)
                End Try


            Next


            Dim cardapio As New cls_cardapio_digital
            Dim DsCardapio As New DataSet
            Dim arrayImg As String() = Nothing
            Dim urlImg As String = ""
            Dim caminhoSalvarImg As String = ""
            Dim tabela As String
            Dim campoNome As String

            ' The config, highlight and submenu tables are put into one DataSet so they can be
            ' picked by table name below.
            cardapio.CarregarConfig(True, True)
            DsCardapio.Tables.Add(cardapio.DtConfig)


            DsCardapio.Tables.Add(cardapio.CarregarProdutosDestaque(True, True))
            DsCardapio.Tables.Add(cardapio.CarregarSubMenu(0, True))

            For i As Integer = 0 To DsCardapio.Tables.Count - 1 Step 1

                tabela = ""
                campoNome = ""

                ' Only these three table names are processed. Any other table in the DataSet is
                ' skipped.
                If DsCardapio.Tables(i).ToString = "gw_cardapio_digital_destaque" Or DsCardapio.Tables(i).ToString = "gw_cardapio_digital" Or DsCardapio.Tables(i).ToString = "gw_cardapio_digital_config" Then

                    ' Maps each table to the column that holds its image path: highlights use
                    ' media_url, submenus use img_submenu and the config uses img_logo.
                    Select Case DsCardapio.Tables(i).ToString
                        Case "gw_cardapio_digital_destaque"
                            tabela = "gw_cardapio_digital_destaque"
                            campoNome = "media_url"
                        Case "gw_cardapio_digital"
                            tabela = "gw_cardapio_digital"
                            campoNome = "img_submenu"
                        Case "gw_cardapio_digital_config"
                            tabela = "gw_cardapio_digital_config"
                            campoNome = "img_logo"
                    End Select

                    For i2 As Integer = 0 To DsCardapio.Tables(tabela).Rows.Count - 1 Step 1

                        ' Lets a VIDEO highlight make one extra pass to fetch its thumbnail as
                        ' well.
                        Dim flagImgThumb As Boolean = True
                        ' Resets the column, because the previous row may have switched it to
                        ' thumbnail_url.
                        If tabela = "gw_cardapio_digital_destaque" Then campoNome = "media_url"

                        ' Runs once per row, or twice for a highlight of type VIDEO. Every path
                        ' ends in Exit Do, except the single Continue Do taken for the thumbnail.
                        Do

                            ' An empty path ends the row. For a video this means a missing
                            ' thumbnail only skips the second pass.
                            If String.IsNullOrEmpty(DsCardapio.Tables(tabela).Rows(i2)(campoNome).ToString()) Then
                                Exit Do
                            End If

                            ' The local name is the last "/" segment of the stored path. For
                            ' example, ".../arquivos/logo.png" is saved as TempImg\logo.png.
                            arrayImg = Split(DsCardapio.Tables(tabela).Rows(i2)(campoNome).ToString, "/")
                            caminhoSalvarImg = Application.StartupPath & "\TempImg\" & arrayImg(arrayImg.Length - 1)
                            urlImg = DsCardapio.Tables(tabela).Rows(i2)(campoNome).ToString

                            ' Any earlier copy is deleted so the folder does not keep a stale file
                            ' if the download fails.
                            If File.Exists(caminhoSalvarImg) Then
                                File.Delete(caminhoSalvarImg)
                            End If

                            Try


                                ' The API download prefix is stripped and the provider base URL is
                                ' put in front. The Boolean result is not used, so the media is
                                ' recorded whether or not the download succeeds.
                                If utilitarios.DownLoadArquivo(GwEnum.Urls.UrlProvedorBase & Replace(urlImg, "GwApiPdv/api/util/download/?arquivo=", ""), Application.StartupPath & "\TempImg\" & arrayImg(arrayImg.Length - 1)) Then

                                End If


                                ' Receives the stored column value as it is, not the rewritten
                                ' URL.
                                Me.GravarMediaTabletMesa(DsCardapio.Tables(tabela).Rows(i2)(campoNome).ToString())

                                If tabela = "gw_cardapio_digital_destaque" Then
                                    ' Option Compare Text means "video" or "Video" also triggers
                                    ' the thumbnail pass.
                                    If DsCardapio.Tables("gw_cardapio_digital_destaque").Rows(i2)("tipo") = "VIDEO" And flagImgThumb = True Then
                                        campoNome = "thumbnail_url"
                                        flagImgThumb = False
                                        Continue Do
                                    End If


                                End If
                                Exit Do
                            Catch ex As Exception
                                ' Failures in this phase are logged under the ESPECIFICO module
                                ' and end only the current row.
                                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.ESPECIFICO, False)
                                Exit Do
                            End Try

                        Loop

                    Next


                End If


            Next


        Catch ex As Exception
            ' Logs under CADASTRO and then rethrows with the original stack trace.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTRO, False)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sets ordem_app for one add-on product inside a given group and category title, on live rows
    ''' of the store only.
    ''' </summary>
    Public Sub AdicionaisGravaOrdenacao(idLoja As Long, grupoAdicional As String, titulo As String, codigoProduto As Long, ordem As Integer)
        Try
            ' Trimming makes input with stray spaces match the stored text. A Nothing title or
            ' group raises an exception here, which is rethrown.
            titulo = titulo.Trim
            grupoAdicional = grupoAdicional.Trim

            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_adicionais_ecommerce set ordem_app='" & ordem & "' where excluido=0 and idloja='" & idLoja & "' and grupo='" & EscaparTextoSql(grupoAdicional) & "' and categoria_nome='" & EscaparTextoSql(titulo) & "' and codigo_produto_adicional='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The form lives in mdl_formularios and is created once, for the license's store, then reused.
    ''' The operator code and name are refreshed on every call before it is shown.
    ''' </summary>
    Public Sub AbreFormHappyHour()
        Try
            If IsNothing(mdl_formularios.formHappyHour) Then
                mdl_formularios.formHappyHour = New frm_happy_hour(licenca.Cliente(0).DadosFiscais.IdLoja)
            End If
            mdl_formularios.formHappyHour.codigoOperador = _codigoOperadorLogado
            mdl_formularios.formHappyHour.nomeOperador = _nomeOperadorLogado
            mdl_formularios.formHappyHour.ShowDialog()
        Catch ex As Exception
            ' Only the message is kept; the original exception type and stack are not passed on.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so that text can sit inside a quoted MySQL literal,
    ''' where a backslash is an escape character by default. For example, a\b's becomes a\\b''s.
    ''' </summary>
    Private Shared Function EscaparTextoSql(texto As String) As String
        Return Replace(Replace(texto, "\", "\\"), "'", "''")
    End Function
End Class
