' Turns the properties of one menu item, highlighted product, menu setting or sector into SQL and
' runs it on MySQL tables; loaders copy the first matching row back into the same fields. Most
' public methods call Inicializar first so that their queries are filtered by the store id taken
' from the license. Callers set properties, then call a writer, and later calls read fields that
' earlier ones filled, such as _id, _imgSubMenu and the descriptions. Images go from
' SalvarEditarImagem, which writes a local TempImg copy, to SalvarImgProvedor or
' SalvarMediaSlideProvedor, which upload the file and return a download URL that a Gravar method
' then stores. Text values are placed inside quoted SQL literals through EscaparSql.
Option Compare Text
Imports MireVel.Gw
Imports System.IO
Imports GwEnum

''' <summary>
''' Holds one digital-menu record in its properties and reads or writes the evrafen MySQL tables
''' for the store resolved by Inicializar. Deletions set excluido=1 instead of removing rows, and
''' reads filter on excluido=0.
''' </summary>
Public Class cls_cardapio_digital
    'DIM
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' License object, created on the first Inicializar call and reused afterwards; the fiscal data
    ''' of its first client supplies the store id and the razao and fantasia written by the Gravar
    ''' methods.
    ''' </summary>
    Dim licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Store id used in the store filters and file names below. It is set only by Inicializar, so
    ''' it stays 0 on an object where Inicializar has not yet run.
    ''' </summary>
    Dim idlojaLocal As Double
    Dim _id As Long
    Dim _codigoOperador As Integer
    Dim _nomeOperador As String
    Dim _icone As String
    Dim _grupo As String
    Dim _subgrupo As String
    Dim _codigoOperadorExclusao As Integer
    Dim _nomeOperadorExclusao As String
    Dim _caminhoPadraoIcones As String
    Dim _tipo As String
    Dim _duracao As Double
    Dim _mediaUrl As String
    Dim _mediaUrlSource As String
    Dim _thumbnailUrl As String
    Dim _thumbnailUrlSource As String
    Dim _ordenacaoSlide As Integer
    Dim _ativo As Integer
    ''' <summary>
    ''' When above zero, Inicializar switches the license to this company before reading it, so set
    ''' it before calling a loader or writer to work on another store.
    ''' </summary>
    Dim _idloja As Long
    Dim _menu As String
    Dim _ordanacaoMenu As Integer
    Dim _subMenu As String
    Dim _setorCardapio As String
    Dim _ordenacaoSubMenu As Integer
    Dim _imgSubMenu As String
    Dim _codigoProduto As Integer
    Dim _descricaoProduto As String
    Dim _descricaoDestaque As String
    Dim _titulo As String
    Dim _imgLogo As String
    Dim _razaoSocialTabletMesa As String
    ''' <summary>
    ''' Filled by CarregarConfig with the config rows that match, or left as an empty table named
    ''' gw_cardapio_digital_config when no row matches.
    ''' </summary>
    Dim _dtConfig As DataTable

    'PROPRIEDADES
    Public Property DtConfig() As DataTable
        Get
            Return _dtConfig
        End Get
        Set(ByVal value As DataTable)
            _dtConfig = value
        End Set
    End Property
    Public Property RazaoSocialTabletMesa() As String
        Get
            Return _razaoSocialTabletMesa
        End Get
        Set(ByVal value As String)
            _razaoSocialTabletMesa = value
        End Set
    End Property
    Public Property ImgLogo() As String
        Get
            Return _imgLogo
        End Get
        Set(ByVal value As String)
            _imgLogo = value
        End Set
    End Property
    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property
    Public Property DescricaoDestaque() As String
        Get
            Return _descricaoDestaque
        End Get
        Set(ByVal value As String)
            _descricaoDestaque = value
        End Set
    End Property
    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(ByVal value As String)
            _descricaoProduto = value
        End Set
    End Property
    'PROPRIEDADES
    Public Property CodigoProduto() As Integer
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As Integer)
            _codigoProduto = value
        End Set
    End Property
    Public Property ImgSubMenu() As String
        Get
            Return _imgSubMenu
        End Get
        Set(ByVal value As String)
            _imgSubMenu = value
        End Set
    End Property
    Public Property OrdenacaoSubMenu() As Integer
        Get
            Return _ordenacaoSubMenu
        End Get
        Set(ByVal value As Integer)
            _ordenacaoSubMenu = value
        End Set
    End Property
    Public Property SetorCardapio() As String
        Get
            Return _setorCardapio
        End Get
        Set(ByVal value As String)
            _setorCardapio = value
        End Set
    End Property
    Public Property SubMenu() As String
        Get
            Return _subMenu
        End Get
        Set(ByVal value As String)
            _subMenu = value
        End Set
    End Property
    Public Property OrdenacaoMenu() As String
        Get
            Return _ordanacaoMenu
        End Get
        Set(ByVal value As String)
            _ordanacaoMenu = value
        End Set
    End Property
    Public Property Menu() As String
        Get
            Return _menu
        End Get
        Set(ByVal value As String)
            _menu = value
        End Set
    End Property
    Public Property Idloja() As Long
        Get
            Return _idloja
        End Get
        Set(ByVal value As Long)
            _idloja = value
        End Set
    End Property
    Public Property Ativo() As Integer
        Get
            Return _ativo
        End Get
        Set(ByVal value As Integer)
            _ativo = value
        End Set
    End Property
    Public Property OrdenacaoSlide() As Integer
        Get
            Return _ordenacaoSlide
        End Get
        Set(ByVal value As Integer)
            _ordenacaoSlide = value
        End Set
    End Property
    Public Property ThumbnailUrlSource() As String
        Get
            Return _thumbnailUrlSource
        End Get
        Set(ByVal value As String)
            _thumbnailUrlSource = value
        End Set
    End Property
    Public Property ThumbnailUrl() As String
        Get
            Return _thumbnailUrl
        End Get
        Set(ByVal value As String)
            _thumbnailUrl = value
        End Set
    End Property
    Public Property MediaUrlSource() As String
        Get
            Return _mediaUrlSource
        End Get
        Set(ByVal value As String)
            _mediaUrlSource = value
        End Set
    End Property
    Public Property MediaUrl() As String
        Get
            Return _mediaUrl
        End Get
        Set(ByVal value As String)
            _mediaUrl = value
        End Set
    End Property
    Public Property Duracao() As Double
        Get
            Return _duracao
        End Get
        Set(ByVal value As Double)
            _duracao = value
        End Set
    End Property
    Public Property Tipo() As String
        Get
            Return _tipo
        End Get
        Set(ByVal value As String)
            _tipo = value
        End Set
    End Property
    ''' <summary>
    ''' Reading always returns the fixed library folder, whatever value was assigned.
    ''' </summary>
    Public Property CaminhoPadraoIcones() As String
        Get
            Return "C:\EvraFen\Biblioteca\Cardapio Digital\"
        End Get
        Set(ByVal value As String)
            _caminhoPadraoIcones = "C:\EvraFen\Biblioteca\Cardapio Digital\"
        End Set
    End Property
    Public Property Id() As Long
        Get
            Return _id
        End Get
        Set(ByVal value As Long)
            _id = value
        End Set
    End Property
    Public Property CodigoOperador() As Integer
        Get
            Return _codigoOperador
        End Get
        Set(ByVal value As Integer)
            _codigoOperador = value
        End Set
    End Property
    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(ByVal value As String)
            _nomeOperador = value
        End Set
    End Property
    Public Property Icone() As String
        Get
            Return _icone
        End Get
        Set(ByVal value As String)
            _icone = value
        End Set
    End Property
    Public Property Grupo() As String
        Get
            Return _grupo
        End Get
        Set(ByVal value As String)
            _grupo = value
        End Set
    End Property
    Public Property SubGrupo() As String
        Get
            Return _subgrupo
        End Get
        Set(ByVal value As String)
            _subgrupo = value
        End Set
    End Property
    Public Property CodigoOperadorExclusao() As Integer
        Get
            Return _codigoOperadorExclusao
        End Get
        Set(ByVal value As Integer)
            _codigoOperadorExclusao = value
        End Set
    End Property
    Public Property NomeOperadorExclusao() As String
        Get
            Return _nomeOperadorExclusao
        End Get
        Set(ByVal value As String)
            _nomeOperadorExclusao = value
        End Set
    End Property
    ''' <summary>
    ''' Resolves idlojaLocal from the license data. On error it throws a new exception that carries
    ''' only the original message.
    ''' </summary>
    Public Sub Inicializar()
        Try
            If IsNothing(licenca) = True Then licenca = New GwLicenca.Gw.Licenca
            ' The company must be switched before ObterDadosLicenca, so that the data read next
            ' belongs to the requested store.
            If _idloja > 0 Then licenca.AlteraDadosEmpresa(_idloja)
            licenca.ObterDadosLicenca()
            idlojaLocal = licenca.Cliente(0).DadosFiscais.IdLoja
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes the menu row by _id alone, with no store filter and no Inicializar call, and
    ''' records the exclusion time and operator.
    ''' </summary>
    Public Sub DeletarCadastro()
        Try
            ' An object that was never loaded or was reset has id 0, which is rejected here before
            ' the UPDATE is built.
            If _id <= 0 Then Throw New Exception("Produto não encontrado!")
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital SET excluido=1, datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql() & "', codigo_operador_exclusao='" & _codigoOperadorExclusao & "',nome_operador_exclusao='" & EscaparSql(_nomeOperadorExclusao) & "' WHERE id=" & _id, CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Writes one icon to every non-deleted row of a menu within the store and sector, so all
    ''' submenus of that menu share it.
    ''' </summary>
    Public Sub GravarIcone()
        Try
            Inicializar()
            If String.IsNullOrEmpty(_icone) Then Throw New Exception("Icone não informada!")
            If String.IsNullOrEmpty(_menu) Then Throw New Exception("Menu não informada!")
            ' The menu is matched in its unaccented form because Gravar writes menu names through
            ' RemoveAcentuacao.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital set icone='" & EscaparSql(_icone) & "', codigo_operador='" & _codigoOperador & "' ,nome_operador='" & EscaparSql(_nomeOperador) & "'  where menu='" & EscaparSql(utilitarios.RemoveAcentuacao(_menu)) & "' and excluido=0 AND idloja='" & idlojaLocal & "' AND setor_cardapio='" & EscaparSql(_setorCardapio) & "'", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Creates or updates one menu/submenu pair for the store and sector, then writes the company,
    ''' operator and current time on it.
    ''' </summary>
    Public Sub Gravar()
        Try
            Inicializar()
            Dim dt As DataTable
            Dim dt2 As DataTable
            Dim iconeAuxiliar As String = ""
            Dim ordenacaoAuxiliar As Integer = 9999

            If String.IsNullOrEmpty(_subMenu) = True Then Throw New Exception("SUBMENU não selecionado operação cancelada!")
            If String.IsNullOrEmpty(_menu) = True Then Throw New Exception("MENU não selecionado operação cancelada!")
            dt = New DataTable
            ' Whether a row comes back decides between inserting and updating; LIMIT 0,1 keeps
            ' only the first match.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cardapio_digital WHERE idloja='" & idlojaLocal & "' And menu='" & EscaparSql(_menu) & "' And submenu='" & EscaparSql(_subMenu) & "' And excluido=0 AND setor_cardapio='" & EscaparSql(_setorCardapio) & "' LIMIT 0,1", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            If dt.Rows.Count <= 0 Then
                dt2 = New DataTable
                ' A new submenu under a menu that already exists takes that menu's icon and
                ' ordenacao_menu. For a new menu the values stay at "" and 9999, which sorts after
                ' lower positions in the ascending ordering queries.
                dt2 = utilitarios.RealizaConecaoMysqlDataTable("SELECT icone, ordenacao_menu FROM gw_cardapio_digital WHERE setor_cardapio='" & EscaparSql(_setorCardapio) & "' AND menu='" & EscaparSql(_menu) & "' AND idloja='" & idlojaLocal & "' AND excluido=0 LIMIT 0,1 ", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                If dt2.Rows.Count > 0 Then
                    iconeAuxiliar = dt2.Rows(0)("icone")
                    ordenacaoAuxiliar = dt2.Rows(0)("ordenacao_menu")
                End If
                ' New rows get ordenacao_submenu 9999. The menu is stored unaccented, while the
                ' submenu is inserted as typed.
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_cardapio_digital (idloja, menu,  excluido, ordenacao_menu, submenu, ordenacao_submenu, setor_cardapio, icone) VALUES (" & idlojaLocal & ",'" & EscaparSql(utilitarios.RemoveAcentuacao(_menu)) & "', 0, '" & ordenacaoAuxiliar & "', '" & EscaparSql(_subMenu) & "',9999 ,'" & EscaparSql(_setorCardapio) & "', '" & EscaparSql(iconeAuxiliar) & "')", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                ' The recursive call repeats the lookup so that the row just inserted goes through
                ' the UPDATE branch. For example, the first call inserts "Bebidas/Sucos" and the
                ' second call finds its id and fills razao, fantasia, operator and timestamp.
                Gravar()
            Else
                ' The UPDATE rewrites both menu and submenu without accents, so after this pass
                ' the stored submenu no longer has them either.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital SET razao='" & EscaparSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "', fantasia='" & EscaparSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "', codigo_operador='" & _codigoOperador & "' ,nome_operador='" & EscaparSql(_nomeOperador) & "', datahora_cadastro='" & utilitarios.ObterDataHoraPadraoMysql() & "', menu='" & EscaparSql(utilitarios.RemoveAcentuacao(_menu)) & "',submenu='" & EscaparSql(utilitarios.RemoveAcentuacao(_subMenu)) & "' where id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Adds a sector for the store and refuses a name already used by a non-deleted sector of the
    ''' same store.
    ''' </summary>
    Public Sub GravarSetorCardapio(ByVal setor As String)
        Try
            Inicializar()
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_setores_comanda WHERE excluido=0 AND setor='" & EscaparSql(setor) & "' AND idloja='" & idlojaLocal & "'", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            If dt.Rows.Count <> 0 Then Throw New Exception("Já existe um setor cadastrado com essa descrição, operação cancelada!")

            utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_setores_comanda (idloja, setor, datahora, codigo_operador, nome_operador) VALUES ('" & idlojaLocal & "', '" & EscaparSql(setor) & "', '" & utilitarios.ObterDataHoraPadraoMysql() & "', '" & _codigoOperador & "','" & EscaparSql(_nomeOperador) & "')", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes a sector by id. It overwrites the same datahora and operator columns that were
    ''' written at creation with the time and operator of the deletion.
    ''' </summary>
    Public Sub ExcluirSetorCardapio(ByVal id As Integer)
        Try
            Inicializar()
            If id <= 0 Then Throw New Exception("ID do setor de cardápio não informado!")
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_setores_comanda SET excluido=1, datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "', codigo_operador='" & _codigoOperador & "', nome_operador='" & EscaparSql(_nomeOperador) & "' WHERE id='" & id & "' ", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Downloads the submenu image from the configured server, saves it under the local TempImg
    ''' folder and replaces _imgSubMenu with that local path, so later calls see a file path instead
    ''' of a server-relative one. Returns False without downloading when _imgSubMenu is empty.
    ''' </summary>
    Public Function GetImagemProvedor()
        Try
            Using webClient As New System.Net.WebClient
                ' Server configuration is loaded before CaminhoCompletoServidorWamp is joined with
                ' the relative image path below.
                utilitarios.ObterConfigServidor()
                If _imgSubMenu = "" Then Return False
                Using arquivo As MemoryStream = New MemoryStream(webClient.DownloadData(utilitarios.CaminhoCompletoServidorWamp & _imgSubMenu))
                    Using imagem As System.Drawing.Image = System.Drawing.Image.FromStream(arquivo)
                    ' The file name is the text after the last slash. For example,
                    ' "imagens/x/foo.jpg" gives "foo.jpg"; with no slash, the whole value is used.
                    Dim arr As String() = Split(_imgSubMenu, "/")
                    Dim nomeArquivo As String = arr((arr.Length()) - 1)
                    imagem.Save("C:\EvraFen\TempImg\" & nomeArquivo)
                    _imgSubMenu = ("C:\EvraFen\TempImg\" & nomeArquivo)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Loads the highlight for _codigoProduto in the store into the fields. When none exists it
    ''' resets id, type, media and thumbnail and sets duracao 4 and ativo 1, but keeps the title and
    ''' descriptions already present, such as those filled by CarregaProdutoCadastro.
    ''' </summary>
    Public Sub CarregarProdutoDestaque()
        Try
            Inicializar()
            ' If several non-deleted highlights share the product code, only the first row is
            ' used.
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id, titulo, descricao_destaque, descricao_produto, tipo, duracao, thumbnail_url, ativo, media_url from gw_cardapio_digital_destaque where codigo_produto='" & _codigoProduto & "' and idloja='" & idlojaLocal & "' and excluido=0", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            If dt.Rows.Count > 0 Then
                _id = dt.Rows(0)("id")
                _tipo = dt.Rows(0)("tipo")
                _duracao = dt.Rows(0)("duracao")
                _thumbnailUrl = dt.Rows(0)("thumbnail_url")
                _ativo = dt.Rows(0)("ativo")
                _descricaoProduto = dt.Rows(0)("descricao_produto")
                _titulo = dt.Rows(0)("titulo")
                _descricaoDestaque = dt.Rows(0)("descricao_destaque")
                _mediaUrl = dt.Rows(0)("media_url")
            Else
                _id = 0
                _tipo = ""
                _duracao = 4
                _thumbnailUrl = ""
                _ativo = 1
                _mediaUrl = ""
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Fills title, descriptions, image path and _id from the product catalogue through
    ''' cls_produtos, searching by code; _id then holds the product id, not a highlight id. Any
    ''' exception is swallowed and the fields keep their previous values.
    ''' </summary>
    Public Sub CarregaProdutoCadastro()
        Try
            Inicializar()
            Dim produtos As cls_produtos
            ' produtos is a local that starts as Nothing, so a new instance is created on every
            ' call.
            If IsNothing(produtos) = True Then produtos = New cls_produtos
            ' The store id must be set before the search so that the catalogue lookup is limited
            ' to this store.
            produtos.IdLoja = idlojaLocal

            produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.CODIGO, CStr(_codigoProduto), False, False, False, True, Enuns.OrdenacaoCadastrosGerais.DESCRICAO, False, False)

            If produtos.DtProdutos.Rows.Count > 0 Then
                _descricaoDestaque = CStr(produtos.DtProdutos.Rows(0)("obs_produto"))
                _descricaoProduto = CStr(produtos.DtProdutos.Rows(0)("descricao"))
                _titulo = CStr(produtos.DtProdutos.Rows(0)("descricao_ecommerce"))
                _id = CLng(produtos.DtProdutos.Rows(0)("id"))
                _imgSubMenu = CStr(produtos.DtProdutos.Rows(0)("caminho_img"))
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets desativado on the slide row whose id is _id: True writes 0 and False writes 1, both
    ''' limited to the store and to non-deleted rows.
    ''' </summary>
    Public Sub AtivarDesativarProduto(ByVal ativar As Boolean)
        Try
            Inicializar()
            If ativar = True Then
                utilitarios.RealizaConecaoMysqlDataTable("update gw_cardapio_digital_slide set desativado=0 where idloja='" & idlojaLocal & "' and excluido=0 and id='" & _id & "' ", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("update gw_cardapio_digital_slide set desativado=1 where idloja='" & idlojaLocal & "' and excluido=0 and id='" & _id & "' ", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Creates the config row for the store and sector when _id is 0 or less, then updates every
    ''' field of the row whose id is _id.
    ''' </summary>
    Public Sub GravarCardapioConfig()
        Try
            Inicializar()
            Dim dt As DataTable
            If _id <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_cardapio_digital_config (idloja,setor_cardapio) VALUES ('" & idlojaLocal & "','" & EscaparSql(_setorCardapio) & "')", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                ' Re-reads by store and sector to learn the new id, taking the first row if
                ' several match; no row at all aborts with an exception.
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cardapio_digital_config WHERE idloja='" & idlojaLocal & "' AND setor_cardapio='" & EscaparSql(_setorCardapio) & "'", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                If dt.Rows.Count > 0 Then
                    _id = dt.Rows(0)("id")
                Else
                    Throw New Exception("Erro na gravação da configuração, operação cancelada!")
                End If
            End If
            ' Runs for both new and existing rows, so _id must come from CarregarConfig or from
            ' the insert above.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital_config SET razao='" & EscaparSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "', fantasia='" & EscaparSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "', codigo_operador='" & _codigoOperador & "', nome_operador='" & EscaparSql(_nomeOperador) & "', img_logo='" & EscaparSql(_imgLogo) & "', setor_cardapio='" & EscaparSql(_setorCardapio) & "', razao_social_tablet='" & EscaparSql(_razaoSocialTabletMesa) & "' WHERE id='" & _id & "'", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Lists all columns of the non-deleted sectors of the store.
    ''' </summary>
    Public Function CarregarSetoresCardapio() As DataTable
        Try
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_setores_comanda WHERE idloja='" & idlojaLocal & "' AND excluido= 0", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the ids of active, non-deleted highlights in the store, across all sectors.
    ''' </summary>
    Public Function GetProdutosAtvivos() As DataTable
        Try
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("select id from gw_cardapio_digital_destaque where ativo=1 AND idloja='" & idlojaLocal & "' and excluido=0", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function CarregarSubMenu(ByVal id As Integer, Optional ByVal todos As Boolean = False) As DataTable
        Try
            Inicializar()
            If id >= 0 Then
                Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cardapio_digital WHERE idloja='" & idlojaLocal & "' AND excluido=0" & IIf(todos = True, "", " AND id='" & id & "'"), CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                dt.TableName = "gw_cardapio_digital"
                Return dt
            End If
            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Turns a 0-based position into a 1-based ordering value. For example, type "MENU", order 2
    ''' and category "Bebidas" give UPDATE gw_cardapio_digital Set ordenacao_menu='3' where
    ''' menu='Bebidas' and idloja=... Option Compare Text makes the Case labels match regardless of
    ''' letter case.
    ''' </summary>
    Public Function GravarOrdenacao(ByVal tipoOpdenacao As String, ByVal order As Long, ByVal descricaoCategoria As String, ByVal menu As String) As Boolean
        Try
            Inicializar()
            Dim strQuery As String = ""
            Select Case tipoOpdenacao
                Case "SUBMENU"
                    ' Each fragment ends inside an open quoted value, which the "'" at the start
                    ' of the shared tail below closes.
                    strQuery = "ordenacao_submenu='" & order + 1 & "' where submenu='" & EscaparSql(descricaoCategoria) & "' AND menu='" & EscaparSql(menu)
                Case "MENU"
                    strQuery = "ordenacao_menu='" & order + 1 & "' where menu='" & EscaparSql(descricaoCategoria)
                Case "Categorias"
                    strQuery = "ordenacao_categoria ='" & order + 1 & "' where categoria='" & EscaparSql(descricaoCategoria)
                Case "DESTAQUES"
                    ' Highlights are kept in their own table, so this case runs its own UPDATE,
                    ' matched by descricao_produto among active entries, and returns before the
                    ' shared statement.
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital_destaque Set ordenacao='" & order + 1 & "' where descricao_produto='" & EscaparSql(descricaoCategoria) & "' and idloja='" & idlojaLocal & "' and excluido=0  and ativo=1", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                    Return True
            End Select

            ' For MENU the match is on the menu name only, so every submenu row of that menu in
            ' the store receives the new position.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital Set " & strQuery & "' and idloja='" & idlojaLocal & "' and excluido=0", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Uploads either the logo (iconeLogo True) or the category image and returns its download URL.
    ''' It returns "" when the local file is missing and throws when the upload fails.
    ''' </summary>
    Public Function SalvarImgProvedor(Optional ByVal iconeLogo As Boolean = False, Optional ByVal nomeArquivo As String = "") As String
        Try
            Dim diretorioLocal As String
            Dim diretorioServidor As String
            If iconeLogo = True Then
                ' For the logo, _icone gives the local file to upload, while the returned URL is
                ' built from _imgLogo.
                diretorioLocal = _icone
                diretorioServidor = "imagens\cardapiodigital\Logo\"
            Else
                ' Uses the same CATEGORIA name that SalvarEditarImagem writes; for example,
                ' submenu "Sucos" and store 3 give TempImg\Sucos3.jpg. This method does not call
                ' Inicializar, so idlojaLocal must have been set by an earlier call on the same
                ' object.
                diretorioLocal = System.Windows.Forms.Application.StartupPath & "\TempImg\" & _subMenu & idlojaLocal & ".jpg"
                diretorioServidor = "imagens\cardapiodigital\Categorias\"
            End If

            If Not File.Exists(diretorioLocal) Then Return ""
            ' The helper is recreated if it was cleared, before the upload uses it.
            If IsNothing(utilitarios) = True Then utilitarios = New CytaRio.Funcoes
            If utilitarios.SalvaArquivoParaServidor(diretorioServidor, diretorioLocal) = True Then
                If iconeLogo = True Then
                    Return "/GwApiPdv/api/util/download/?arquivo=imagens/cardapiodigital/Logo/" & _imgLogo
                Else
                    Return "/GwApiPdv/api/util/download/?arquivo=imagens/cardapiodigital/Categorias/" & _subMenu & idlojaLocal & ".jpg"
                End If
            Else
                Throw New Exception("Não foi possível salvar a imagem/video no servidor!")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Uploads a highlight media file to MediaSlide and returns its URL. The file name in the URL
    ''' is the file name of the uploaded path. Without a
    ''' path, it uploads the TempImg\&lt;codigoProduto&gt;&lt;idloja&gt;.jpg written by
    ''' SalvarEditarImagem for DESTAQUE.
    ''' </summary>
    Public Function SalvarMediaSlideProvedor(Optional caminho As String = "") As String
        Try
            Dim diretorioLocal As String = ""
            Dim diretorioServidor As String = ""
            Dim nomeArquivo As String = ""
            Dim array As String()

            ' When _imgSubMenu is set, an empty caminho defaults to it, and the URL file name is
            ' the text after the last backslash.
            If Not String.IsNullOrEmpty(_imgSubMenu) Then
                If String.IsNullOrEmpty(caminho) Then caminho = _imgSubMenu
                array = caminho.Split("\"c)
                nomeArquivo = array(array.Length - 1)
            End If

            ' With neither a path nor _imgSubMenu, the fallback name uses product 12 and store 3
            ' as TempImg\123.jpg. As in SalvarImgProvedor, idlojaLocal comes from an earlier
            ' Inicializar call.
            diretorioLocal = IIf(String.IsNullOrEmpty(caminho), System.Windows.Forms.Application.StartupPath & "\TempImg\" & _codigoProduto & idlojaLocal & ".jpg", caminho)
            If String.IsNullOrEmpty(nomeArquivo) Then nomeArquivo = Path.GetFileName(diretorioLocal)
            diretorioServidor = "imagens\cardapiodigital\MediaSlide\"

            ' A missing local file returns an empty string instead of throwing, so callers must
            ' check for "" before storing the URL.
            If Not File.Exists(diretorioLocal) Then Return ""
            If IsNothing(utilitarios) = True Then utilitarios = New CytaRio.Funcoes
            If utilitarios.SalvaArquivoParaServidor(diretorioServidor, diretorioLocal) = True Then
                Return "/GwApiPdv/api/util/download/?arquivo=imagens/cardapiodigital/MediaSlide/" & nomeArquivo
            Else
                Throw New Exception("Não foi possível salvar a imagem no servidor!")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Copies or shrinks the image picked in the dialog into the application's TempImg folder,
    ''' under a name derived from tipo, and returns the destination path.
    ''' </summary>
    Public Function SalvarEditarImagem(ByVal ofd As OpenFileDialog, ByVal larguraNew As Integer, ByVal alturaNew As Integer, ByVal tipo As String) As String
        Try
            Using objImage As System.Drawing.Image = System.Drawing.Bitmap.FromFile(ofd.FileName)
            Dim largura As Integer = objImage.Width
            Dim altura As Integer = objImage.Height
            Dim nomeArquivo As String = ""
            Dim ArqInfo As New System.IO.FileInfo(ofd.FileName)
            Dim nomeDiretorioDestino As String = ""
            ' DESTAQUE names the file by product code plus store, CATEGORIA by submenu plus store,
            ' and ICONE TABLET keeps the original name. These are the names that the upload
            ' methods look for, and Option Compare Text matches the labels without regard to case.
            Select Case tipo
                Case "DESTAQUE"
                    nomeArquivo = _codigoProduto & idlojaLocal & ".jpg"
                Case "CATEGORIA"
                    nomeArquivo = _subMenu & idlojaLocal & ".jpg"
                Case "ICONE TABLET"
                    nomeArquivo = ofd.SafeFileName
            End Select
            If larguraNew <= 0 Or alturaNew <= 0 Or IsNothing(ofd) = True Then Throw New Exception("Parametros não informados corretamente!")
            ' Only files larger than 1,500,000 bytes are resized, and only when they are wider or
            ' taller than the target. The new Bitmap is exactly larguraNew by alturaNew, so
            ' 4000x3000 scaled to 800x800 becomes square. A large file already within bounds
            ' writes nothing and returns "".
            If ArqInfo.Length > 1500000 Then
                If largura > larguraNew Or altura > alturaNew Then
                    Using objimg As New Bitmap(objImage, New Size(larguraNew, alturaNew))
                    If Not System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath & "\TempImg\") Then System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\TempImg\")
                    nomeDiretorioDestino = System.Windows.Forms.Application.StartupPath & "\TempImg\" & nomeArquivo
                    objimg.Save(nomeDiretorioDestino)
                    End Using
                End If
                Return nomeDiretorioDestino
            Else
                If Not System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath & "\TempImg\") Then System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\TempImg\")
                nomeDiretorioDestino = System.Windows.Forms.Application.StartupPath & "\TempImg\" & nomeArquivo
                ' Smaller files are copied byte for byte, with no re-encoding or resizing.
                FileCopy(ofd.FileName, nomeDiretorioDestino)
                Return nomeDiretorioDestino
            End If
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Lists all non-deleted rows of the current sector, ordered by menu; the store id comes
    ''' straight from the license data that Inicializar loaded.
    ''' </summary>
    Public Function CarregarComboTitulo() As DataTable
        Try
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cardapio_digital where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0 AND setor_cardapio='" & EscaparSql(_setorCardapio) & "' order by menu asc", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns one row per submenu of _menu within _setorCardapio, ordered by ordenacao_submenu;
    ''' both values must be non-empty.
    ''' </summary>
    Public Function CarregarSubMenuGrupoSelecionado() As DataTable
        Try
            Inicializar()
            If String.IsNullOrEmpty(_menu) Then Throw New Exception("Menu não informado!")
            If String.IsNullOrEmpty(_setorCardapio) Then Throw New Exception("Setor Cardápio não informado!")
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cardapio_digital where idloja='" & idlojaLocal & "' AND setor_cardapio='" & EscaparSql(_setorCardapio) & "' AND menu='" & EscaparSql(_menu) & "' AND excluido=0 group by submenu order by ordenacao_submenu ", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns one row per menu of the given sector, ordered by ordenacao_menu.
    ''' </summary>
    Public Function CarregarGridCadastrado(ByVal setorCategorias As String) As DataTable
        Try
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cardapio_digital where idloja='" & idlojaLocal & "' AND setor_cardapio='" & EscaparSql(setorCategorias) & "' AND excluido=0 group by menu order by ordenacao_menu ", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Reads the e-commerce categories of groups whose subgroup is used by non-deleted products of
    ''' the sector in gw_produto_fast, leaving out empty categories. porGrupo True keeps only the
    ''' category equal to _menu and returns one row per subgroup; otherwise there is one row per
    ''' category.
    ''' </summary>
    Public Function CarregarSubGrupoCategorias(ByVal setorCardapio As String, Optional ByVal porGrupo As Boolean = False) As DataTable
        Try
            Inicializar()
            Dim sql As String = ""
            If porGrupo Then
                sql = "SELECT categoria_ecommerce FROM gw_grupo WHERE subgrupo in ( SELECT subgrupo FROM gw_produto_fast WHERE cardapio='" & EscaparSql(setorCardapio) & "' AND idloja='" & idlojaLocal & "' AND excluido=0 GROUP by subgrupo) AND excluido=0 AND categoria_ecommerce<>'' AND categoria_ecommerce='" & EscaparSql(_menu) & "' GROUP BY subgrupo"
            Else
                sql = "SELECT categoria_ecommerce FROM gw_grupo WHERE subgrupo in ( SELECT subgrupo FROM gw_produto_fast WHERE cardapio='" & EscaparSql(setorCardapio) & "' AND idloja='" & idlojaLocal & "' AND excluido=0 GROUP by subgrupo) AND excluido=0 AND categoria_ecommerce<>'' GROUP BY categoria_ecommerce"
            End If
            Return utilitarios.RealizaConecaoMysqlDataTable(sql, CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns one row per menu with its id, icon and position, with the menu name aliased as
    ''' descricao, in ascending position order.
    ''' </summary>
    Public Function CarregarOrdenacaoMenu() As DataTable
        Try
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("select id, menu as descricao, icone, ordenacao_menu from gw_cardapio_digital where idloja='" & idlojaLocal & "' and excluido=0 AND setor_cardapio='" & EscaparSql(_setorCardapio) & "' group by menu order by ordenacao_menu asc", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the distinct menus of a sector with their icons, in alphabetical order.
    ''' </summary>
    Public Function CarregarComboDescricao(ByVal setorCardapio As String) As DataTable
        Try
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("select menu, icone from gw_cardapio_digital where idloja='" & idlojaLocal & "' and setor_cardapio='" & EscaparSql(setorCardapio) & "' AND excluido=0 group by menu order by menu asc", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' dowwnload True reads every config row of the store; otherwise exportacao True keeps only
    ''' rows pending export; otherwise only the row of _setorCardapio is read. Returns True and
    ''' loads the first row into the fields when any row matches.
    ''' </summary>
    Public Function CarregarConfig(Optional ByVal exportacao As Boolean = False, Optional ByVal dowwnload As Boolean = False) As Boolean
        Try
            Inicializar()
            ' Resetting before the query means a miss leaves _id at 0 and an empty named table,
            ' not values from an earlier call.
            _dtConfig = New DataTable
            _id = 0
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cardapio_digital_config WHERE idloja='" & idlojaLocal & "'" & IIf(dowwnload, "", IIf(exportacao, " AND pendente_exportacao=1", " AND setor_cardapio ='" & EscaparSql(_setorCardapio) & "'")), CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            _dtConfig.TableName = "gw_cardapio_digital_config"
            If dt.Rows.Count > 0 Then
                ' An empty razao_social_tablet falls back to the razao social from the license.
                _razaoSocialTabletMesa = IIf(String.IsNullOrEmpty(CStr(dt.Rows(0)("razao_social_tablet"))), licenca.Cliente(0).DadosFiscais.RazaoSocial, dt.Rows(0)("razao_social_tablet"))
                _setorCardapio = CStr(dt.Rows(0)("setor_cardapio"))
                _imgLogo = CStr(dt.Rows(0)("img_logo"))
                _id = CLng(dt.Rows(0)("id"))
                dt.TableName = "gw_cardapio_digital_config"
                _dtConfig = dt

                Return True
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function CarregarOrdenacaoCategorias() As DataTable
        Try
            Inicializar()


        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the active, non-deleted fast products of the store in _setorCardapio, ordered by
    ''' product code.
    ''' </summary>
    Public Function CarregarProdutosFast() As DataTable
        Try
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_fast where excluido=0 And ativo=1 And idloja='" & idlojaLocal & "' And cardapio='" & EscaparSql(_setorCardapio) & "' order by codigo_produto", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function CarregarProdutosDestaque(Optional ByVal todos As Boolean = False, Optional ByVal download As Boolean = False) As DataTable
        Try
            Inicializar()
            Dim dt As New DataTable
            If todos = True Then
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cardapio_digital_destaque WHERE idloja='" & idlojaLocal & "' AND excluido=0 " & IIf(download, "", "AND pendente_exportacao=1"), CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                dt.TableName = "gw_cardapio_digital_destaque"
                Return dt
            Else
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, CASE WHEN ativo = 1 THEN 'SIM' WHEN ativo = 0 THEN 'NAO' END AS ativo FROM gw_cardapio_digital_destaque WHERE idloja = '" & idlojaLocal & "' AND excluido = 0 AND setor_cardapio='" & EscaparSql(_setorCardapio) & "' order by codigo_produto", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            End If
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GravarCardapioDestaque() As Boolean
        Try
            Inicializar()
            Dim dt As DataTable
            ' The loop reads again after inserting so that dt ends up holding the id of the new
            ' row; it exits as soon as a row exists.
            Do
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cardapio_digital_destaque WHERE idloja='" & idlojaLocal & "' And codigo_produto='" & _codigoProduto & "' And excluido=0 LIMIT 0,1", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                If dt.Rows.Count <= 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_cardapio_digital_destaque (idloja,codigo_produto,excluido) VALUES (" & idlojaLocal & "," & _codigoProduto & ",0)", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                Else
                    Exit Do
                End If
            Loop
            ' The title is stored upper-case without accents, and duracao is formatted by
            ' FormataMoedaMysql. ordenacao goes back to 9999 on every save, so a re-saved
            ' highlight loses its position until GravarOrdenacao runs again with DESTAQUES.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cardapio_digital_destaque SET razao='" & EscaparSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "', fantasia='" & EscaparSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "', codigo_operador='" & _codigoOperador & "' ,nome_operador='" & EscaparSql(_nomeOperador) & "',datahora_cadastro='" & utilitarios.ObterDataHoraPadraoMysql() & "', tipo='" & EscaparSql(_tipo) & "', titulo='" & EscaparSql(utilitarios.RemoveAcentuacao(_titulo, False, True).ToUpper) & "', descricao_destaque='" & EscaparSql(_descricaoDestaque) & "', media_url='" & EscaparSql(_mediaUrl) & "', media_url_source='" & EscaparSql(_mediaUrlSource) & "', thumbnail_url='" & EscaparSql(_thumbnailUrl) & "',thumbnail_url_source='" & EscaparSql(_thumbnailUrlSource) & "', duracao='" & utilitarios.FormataMoedaMysql(_duracao) & "', ordenacao='9999', ativo='" & _ativo & "',  descricao_produto='" & EscaparSql(_descricaoProduto) & "',setor_cardapio='" & EscaparSql(_setorCardapio) & "' where id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes a highlight by _id, or by _codigoProduto when _id is not set, and also sets
    ''' ativo=0 so it drops out of the active lists. Returns False when nothing is found, and resets
    ''' _id to 0 in both outcomes.
    ''' </summary>
    Public Function DeletarProdutoDestaque() As Boolean
        Try
            Inicializar()
            Dim dt As New DataTable
            If _id <= 0 Then
                ' When several non-deleted rows share the code, the first one is deleted.
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cardapio_digital_destaque WHERE excluido=0 AND idloja='" & idlojaLocal & "' AND codigo_produto='" & _codigoProduto & "'", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
                If dt.Rows.Count > 0 Then
                    _id = dt.Rows(0)("id")
                End If
            End If
            If _id > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("update gw_cardapio_digital_destaque set excluido=1, ativo=0, datahora_exclusao='" & utilitarios.ObterDataHoraPadraoMysql() & "', codigo_operador_exclusao='" & _codigoOperadorExclusao & "', nome_operador_exclusao='" & EscaparSql(_nomeOperadorExclusao) & "' where id='" & _id & "'", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
            Else
                _id = 0
                Return False
            End If
            _id = 0
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the active highlights of the sector in saved order, with descricao_produto aliased
    ''' as descricao, plus the thumbnail.
    ''' </summary>
    Public Function CarregarOrdenacaoDestaques() As DataTable
        Try
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("select descricao_produto as descricao, thumbnail_url from gw_cardapio_digital_destaque where idloja='" & idlojaLocal & "' and excluido=0 and ativo=1 AND setor_cardapio='" & EscaparSql(_setorCardapio) & "' order by ordenacao asc", CytaRio.TipoConexaoBancoDados.WampMysql, , "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Prepares a value for use between single quotes in the SQL above: backslashes are doubled,
    ''' then quotes are doubled, so a'b\c becomes a''b\\c. Nothing yields an empty string.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
