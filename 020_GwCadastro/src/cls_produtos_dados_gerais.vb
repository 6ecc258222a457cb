''' <summary>
''' Holds a product's general record (identity, prices, units, accounts, menu and combo options,
''' scale data, blocking and discount settings) as get/set properties over private backing fields.
''' No setter validates, converts or touches another field, so values that look related, such as the
''' product-type Booleans and TipoProduto, the two image paths, or the purchase and sale units, stay
''' consistent only if the code that fills the object keeps them so. Numeric fields start at 0,
''' Booleans at False, Strings at Nothing and BloqueadoData at Date.MinValue until assigned. A
''' filled object is simply read back property by property; no call order is required.
''' </summary>
Public Class cls_produtos_dados_gerais

    ''' <summary>
    ''' Double holds whole numbers exactly only up to 9,007,199,254,740,992; a larger code may be
    ''' rounded to a neighbouring value, and the code is 0 until set.
    ''' </summary>
    Public Property CodigoProduto() As Double
        Get
            Return m_CodigoProduto
        End Get
        Set(value As Double)
            m_CodigoProduto = value
        End Set
    End Property
    Private m_CodigoProduto As Double

    ''' <summary>
    ''' DescricaoProduto is Nothing until set, like every String here, so callers trimming or
    ''' measuring it must guard against Nothing.
    ''' </summary>
    Public Property DescricaoProduto() As String
        Get
            Return m_DescricaoProduto
        End Get
        Set(value As String)
            m_DescricaoProduto = value
        End Set
    End Property
    Private m_DescricaoProduto As String

    ''' <summary>
    ''' Double price, while PrecoCompraUnitario and EcommercePrecoVenda are Decimal; PrecoVenda and
    ''' EcommercePrecoVenda are separate values and neither is derived from the other.
    ''' </summary>
    Public Property PrecoVenda() As Double
        Get
            Return m_PrecoVenda
        End Get
        Set(value As Double)
            m_PrecoVenda = value
        End Set
    End Property
    Private m_PrecoVenda As Double

    Public Property Grupo() As String
        Get
            Return m_Grupo
        End Get
        Set(value As String)
            m_Grupo = value
        End Set
    End Property
    Private m_Grupo As String

    Public Property SubGrupo() As String
        Get
            Return m_SubGrupo
        End Get
        Set(value As String)
            m_SubGrupo = value
        End Set
    End Property
    Private m_SubGrupo As String

    ''' <summary>
    ''' LocalImpressao is a free String; nothing here checks it or ties it to ImpressaoIndividual.
    ''' </summary>
    Public Property LocalImpressao() As String
        Get
            Return m_LocalImpressao
        End Get
        Set(value As String)
            m_LocalImpressao = value
        End Set
    End Property
    Private m_LocalImpressao As String

    ''' <summary>
    ''' Nothing in this class loads ImageProduto from this path or keeps it in step with
    ''' CaminhoFoto; the three are set independently.
    ''' </summary>
    Public Property ImagemCaminho() As String
        Get
            Return m_ImagemCaminho
        End Get
        Set(value As String)
            m_ImagemCaminho = value
        End Set
    End Property
    Private m_ImagemCaminho As String

    ''' <summary>
    ''' The setter stores the Image reference as given, and this class has no Dispose, so releasing
    ''' the image's resources stays with the code that creates or replaces it.
    ''' </summary>
    Public Property ImageProduto() As System.Drawing.Image
        Get
            Return m_ImageProduto
        End Get
        Set(value As System.Drawing.Image)
            m_ImageProduto = value
        End Set
    End Property
    Private m_ImageProduto As System.Drawing.Image

    ''' <summary>
    ''' UnidadeCompra and UnidadeVenda are free strings; nothing here checks them against a list of
    ''' units or against each other.
    ''' </summary>
    Public Property UnidadeCompra() As String
        Get
            Return m_UnidadeCompra
        End Get
        Set(value As String)
            m_UnidadeCompra = value
        End Set
    End Property
    Private m_UnidadeCompra As String

    Public Property UnidadeVenda() As String
        Get
            Return m_UnidadeVenda
        End Get
        Set(value As String)
            m_UnidadeVenda = value
        End Set
    End Property
    Private m_UnidadeVenda As String

    ''' <summary>
    ''' Fator is not applied anywhere in this class: PrecoCompra, the minimum stocks and the two
    ''' units are stored as given, with no conversion between purchase and sale units; Fator is 0
    ''' until set, so code that divides by it must check first.
    ''' </summary>
    Public Property Fator() As Double
        Get
            Return m_Fator
        End Get
        Set(value As Double)
            m_Fator = value
        End Set
    End Property
    Private m_Fator As Double

    ''' <summary>
    ''' PrecoCompra (Double) and PrecoCompraUnitario (Decimal) are separate fields; setting one does
    ''' not recompute the other.
    ''' </summary>
    Public Property PrecoCompra() As Double
        Get
            Return m_PrecoCompra
        End Get
        Set(value As Double)
            m_PrecoCompra = value
        End Set
    End Property
    Private m_PrecoCompra As Double

    ''' <summary>
    ''' OrdemApp and OrdemProduto are separate orderings, each starting at 0, so products never
    ''' given a value all tie at 0.
    ''' </summary>
    Public Property OrdemApp() As Integer
        Get
            Return m_OrdemApp
        End Get
        Set(value As Integer)
            m_OrdemApp = value
        End Set
    End Property
    Private m_OrdemApp As Integer

    ''' <summary>
    ''' The four sale and four purchase account strings are independent slots; none is required and
    ''' an unset slot is Nothing.
    ''' </summary>
    Public Property PlanoContaVenda1() As String
        Get
            Return m_PlanoContaVenda1
        End Get
        Set(value As String)
            m_PlanoContaVenda1 = value
        End Set
    End Property
    Private m_PlanoContaVenda1 As String

    Public Property PlanoContaVenda2() As String
        Get
            Return m_PlanoContaVenda2
        End Get
        Set(value As String)
            m_PlanoContaVenda2 = value
        End Set
    End Property
    Private m_PlanoContaVenda2 As String

    Public Property PlanoContaVenda3() As String
        Get
            Return m_PlanoContaVenda3
        End Get
        Set(value As String)
            m_PlanoContaVenda3 = value
        End Set
    End Property
    Private m_PlanoContaVenda3 As String

    Public Property PlanoContaVenda4() As String
        Get
            Return m_PlanoContaVenda4
        End Get
        Set(value As String)
            m_PlanoContaVenda4 = value
        End Set
    End Property
    Private m_PlanoContaVenda4 As String

    Public Property PlanoContaCompra1() As String
        Get
            Return m_PlanoContaCompra1
        End Get
        Set(value As String)
            m_PlanoContaCompra1 = value
        End Set
    End Property
    Private m_PlanoContaCompra1 As String

    Public Property PlanoContaCompra2() As String
        Get
            Return m_PlanoContaCompra2
        End Get
        Set(value As String)
            m_PlanoContaCompra2 = value
        End Set
    End Property
    Private m_PlanoContaCompra2 As String

    Public Property PlanoContaCompra3() As String
        Get
            Return m_PlanoContaCompra3
        End Get
        Set(value As String)
            m_PlanoContaCompra3 = value
        End Set
    End Property
    Private m_PlanoContaCompra3 As String

    Public Property PlanoContaCompra4() As String
        Get
            Return m_PlanoContaCompra4
        End Get
        Set(value As String)
            m_PlanoContaCompra4 = value
        End Set
    End Property
    Private m_PlanoContaCompra4 As String

    ''' <summary>
    ''' Despite the Key suffix used from here on, these are ordinary private backing fields, not
    ''' lookup keys; since VB names ignore case, a field must differ from its property by more than
    ''' capitalisation.
    ''' </summary>
    Public Property AceitaQuantidadeFracionadaUnidadeVenda As Boolean
        Get
            Return AceitaQuantidadeFracionadaUnidadeVendaKey
        End Get
        Set(value As Boolean)
            AceitaQuantidadeFracionadaUnidadeVendaKey = value
        End Set
    End Property
    Private AceitaQuantidadeFracionadaUnidadeVendaKey As Boolean

    ''' <summary>
    ''' This flag is separate from the sale-unit flag above, so fractional quantities can be allowed
    ''' for one unit and not the other.
    ''' </summary>
    Public Property AceitaQuantidadeFracionadaCompra As Boolean
        Get
            Return AceitaQuantidadeFracionadaCompraKey
        End Get
        Set(value As Boolean)
            AceitaQuantidadeFracionadaCompraKey = value
        End Set
    End Property
    Private AceitaQuantidadeFracionadaCompraKey As Boolean

    ''' <summary>
    ''' Pizza, Hamburguer, Combo and Rodizio are independent Booleans, so nothing stops several
    ''' being True at once, and none is tied to TipoProduto.
    ''' </summary>
    Public Property Pizza As Boolean
        Get
            Return PizzaKey
        End Get
        Set(value As Boolean)
            PizzaKey = value
        End Set
    End Property
    Private PizzaKey As Boolean

    Public Property Hamburguer As Boolean
        Get
            Return HamburguerKey
        End Get
        Set(value As Boolean)
            HamburguerKey = value
        End Set
    End Property
    Private HamburguerKey As Boolean

    Public Property Combo As Boolean
        Get
            Return ComboKey
        End Get
        Set(value As Boolean)
            ComboKey = value
        End Set
    End Property
    Private ComboKey As Boolean

    Public Property Rodizio As Boolean
        Get
            Return RodizioKey
        End Get
        Set(value As Boolean)
            RodizioKey = value
        End Set
    End Property
    Private RodizioKey As Boolean

    ''' <summary>
    ''' Takes any Integer, including 0 or negatives; no check ties it to Pizza being True.
    ''' </summary>
    Public Property PizzaQtdMaxima As Integer
        Get
            Return PizzaQtdMaximaKey
        End Get
        Set(value As Integer)
            PizzaQtdMaximaKey = value
        End Set
    End Property
    Private PizzaQtdMaximaKey As Integer

    ''' <summary>
    ''' A flag only, starting False; it does not itself hold or point to the linked item.
    ''' </summary>
    Public Property PossuiItemVinculado As Boolean
        Get
            Return PossuiItemVinculadoKey
        End Get
        Set(value As Boolean)
            PossuiItemVinculadoKey = value
        End Set
    End Property
    Private PossuiItemVinculadoKey As Boolean

    ''' <summary>
    ''' GrupoMontagem, GrupoObrigatorio and GrupoAdicional are plain Strings; nothing here checks
    ''' them against each other or against GrupoObrigatorioTitulo.
    ''' </summary>
    Public Property GrupoMontagem As String
        Get
            Return GrupoMontagemKey
        End Get
        Set(value As String)
            GrupoMontagemKey = value
        End Set
    End Property
    Private GrupoMontagemKey As String

    Public Property GrupoObrigatorio As String
        Get
            Return GrupoObrigatorioKey
        End Get
        Set(value As String)
            GrupoObrigatorioKey = value
        End Set
    End Property
    Private GrupoObrigatorioKey As String

    Public Property GrupoAdicional As String
        Get
            Return GrupoAdicionalKey
        End Get
        Set(value As String)
            GrupoAdicionalKey = value
        End Set
    End Property
    Private GrupoAdicionalKey As String

    Public Property ContemFichaTecnica As Boolean
        Get
            Return ContemFichaTecnicaKey
        End Get
        Set(value As Boolean)
            ContemFichaTecnicaKey = value
        End Set
    End Property
    Private ContemFichaTecnicaKey As Boolean

    ''' <summary>
    ''' Decimal, so a price such as 0.10 stays exact through addition, whereas the Double price
    ''' fields hold the nearest binary value.
    ''' </summary>
    Public Property PrecoCompraUnitario As Decimal
        Get
            Return PrecoCompraUnitarioKey
        End Get
        Set(value As Decimal)
            PrecoCompraUnitarioKey = value
        End Set
    End Property
    Private PrecoCompraUnitarioKey As Decimal

    ''' <summary>
    ''' Two minimum-stock values, one per unit, kept separately; neither is converted from the other
    ''' through Fator.
    ''' </summary>
    Public Property EstoqueMinimoUndCompra As Decimal
        Get
            Return EstoqueMinimoUndCompraKey
        End Get
        Set(value As Decimal)
            EstoqueMinimoUndCompraKey = value
        End Set
    End Property
    Private EstoqueMinimoUndCompraKey As Decimal

    Public Property EstoqueMinimoUndVenda As Decimal
        Get
            Return EstoqueMinimoUndVendaKey
        End Get
        Set(value As Decimal)
            EstoqueMinimoUndVendaKey = value
        End Set
    End Property
    Private EstoqueMinimoUndVendaKey As Decimal

    ''' <summary>
    ''' ContemFichaTecnica, the three ProdutoDe flags and ProdutoBalanca are independent, so the
    ''' class does not enforce that a product is of only one of these kinds.
    ''' </summary>
    Public Property ProdutoDeEstoque As Boolean
        Get
            Return ProdutoDeEstoqueKey
        End Get
        Set(value As Boolean)
            ProdutoDeEstoqueKey = value
        End Set
    End Property
    Private ProdutoDeEstoqueKey As Boolean

    Public Property ProdutoDeProducao As Boolean
        Get
            Return ProdutoDeProducaoKey
        End Get
        Set(value As Boolean)
            ProdutoDeProducaoKey = value
        End Set
    End Property
    Private ProdutoDeProducaoKey As Boolean

    Public Property ProdutoDeServico As Boolean
        Get
            Return ProdutoDeServicoKey
        End Get
        Set(value As Boolean)
            ProdutoDeServicoKey = value
        End Set
    End Property
    Private ProdutoDeServicoKey As Boolean

    ''' <summary>
    ''' CobrarServico is independent of ProdutoDeServico; either can be True without the other.
    ''' </summary>
    Public Property CobrarServico As Boolean
        Get
            Return CobrarServicoKey
        End Get
        Set(value As Boolean)
            CobrarServicoKey = value
        End Set
    End Property
    Private CobrarServicoKey As Boolean

    ''' <summary>
    ''' Setting ProdutoEcommerce does not fill the Ecommerce fields or TabelaEcommerce; they stay
    ''' Nothing or 0 until set.
    ''' </summary>
    Public Property ProdutoEcommerce As Boolean
        Get
            Return ProdutoEcommerceKey
        End Get
        Set(value As Boolean)
            ProdutoEcommerceKey = value
        End Set
    End Property
    Private ProdutoEcommerceKey As Boolean

    Public Property CodigoDeReferencia As String
        Get
            Return CodigoDeReferenciaKey
        End Get
        Set(value As String)
            CodigoDeReferenciaKey = value
        End Set
    End Property
    Private CodigoDeReferenciaKey As String

    Public Property ProdutoBalanca As Boolean
        Get
            Return ProdutoBalancaKey
        End Get
        Set(value As Boolean)
            ProdutoBalancaKey = value
        End Set
    End Property
    Private ProdutoBalancaKey As Boolean

    ''' <summary>
    ''' CaminhoFoto and ImagemCaminho are different fields, so code reading one will not see a path
    ''' written to the other.
    ''' </summary>
    Public Property CaminhoFoto As String
        Get
            Return CaminhoFotoKey
        End Get
        Set(value As String)
            CaminhoFotoKey = value
        End Set
    End Property
    Private CaminhoFotoKey As String

    ''' <summary>
    ''' Colours are kept as raw strings; this class does not parse or check their format.
    ''' </summary>
    Public Property CorDaFonte As String
        Get
            Return CorDaFonteKey
        End Get
        Set(value As String)
            CorDaFonteKey = value
        End Set
    End Property
    Private CorDaFonteKey As String

    Public Property CorDeFundo As String
        Get
            Return CorDeFundoKey
        End Get
        Set(value As String)
            CorDeFundoKey = value
        End Set
    End Property
    Private CorDeFundoKey As String

    Public Property OrdemProduto As Integer
        Get
            Return OrdemProdutoKey
        End Get
        Set(value As Integer)
            OrdemProdutoKey = value
        End Set
    End Property
    Private OrdemProdutoKey As Integer

    Public Property GrupoObrigatorioTitulo As String
        Get
            Return GrupoObrigatorioTituloKey
        End Get
        Set(value As String)
            GrupoObrigatorioTituloKey = value
        End Set
    End Property
    Private GrupoObrigatorioTituloKey As String

    ''' <summary>
    ''' Integer starting at 0; the class stores it with no unit conversion and accepts negatives.
    ''' </summary>
    Public Property TempoPreparo As Integer
        Get
            Return TempoPreparoKey
        End Get
        Set(value As Integer)
            TempoPreparoKey = value
        End Set
    End Property
    Private TempoPreparoKey As Integer

    ''' <summary>
    ''' Backing fields from here switch between snake_case, camelCase and the Key suffix; the naming
    ''' differs but each is only the private store of the property above it.
    ''' </summary>
    Public Property PizzaTitulo As String
        Get
            Return pizza_titulo
        End Get
        Set(value As String)
            pizza_titulo = value
        End Set
    End Property
    Private pizza_titulo As String

    Public Property ComboTitulo As String
        Get
            Return combo_titulo
        End Get
        Set(value As String)
            combo_titulo = value
        End Set
    End Property
    Private combo_titulo As String

    Public Property ComboCategoria As String
        Get
            Return comboCategoriaKey
        End Get
        Set(value As String)
            comboCategoriaKey = value
        End Set
    End Property
    Private comboCategoriaKey As String

    ''' <summary>
    ''' ComboQtd and ComboTituloOrdenacao start at 0 and accept negatives, so any combo sizing or
    ''' ordering rule must be checked by the caller.
    ''' </summary>
    Public Property ComboQtd As Integer
        Get
            Return comboQtdKey
        End Get
        Set(value As Integer)
            comboQtdKey = value
        End Set
    End Property
    Private comboQtdKey As Integer

    Public Property ComboTituloOrdenacao As Integer
        Get
            Return comboTituloOrdenacaoKey
        End Get
        Set(value As Integer)
            comboTituloOrdenacaoKey = value
        End Set
    End Property
    Private comboTituloOrdenacaoKey As Integer

    ''' <summary>
    ''' The scale department and label codes are Strings, so codes with leading zeros keep them.
    ''' </summary>
    Public Property CodigoDepartamentoBalanca As String
        Get
            Return codigoDepartamentoBalancaKey
        End Get
        Set(value As String)
            codigoDepartamentoBalancaKey = value
        End Set
    End Property
    Private codigoDepartamentoBalancaKey As String

    Public Property CodigoEtiquetaBalanca As String
        Get
            Return codigoEtiquetaBalancaKey
        End Get
        Set(value As String)
            codigoEtiquetaBalancaKey = value
        End Set
    End Property
    Private codigoEtiquetaBalancaKey As String

    Public Property ReceitaInformacoesExtraBalanca As String
        Get
            Return receitaInformacoesExtraBalancaKey
        End Get
        Set(value As String)
            receitaInformacoesExtraBalancaKey = value
        End Set
    End Property
    Private receitaInformacoesExtraBalancaKey As String

    ''' <summary>
    ''' Integer count starting at 0; no range check, so a negative value is stored as given.
    ''' </summary>
    Public Property DiasVencimentoProduto As Integer
        Get
            Return diasVencimentoProdutoKey
        End Get
        Set(value As Integer)
            diasVencimentoProdutoKey = value
        End Set
    End Property
    Private diasVencimentoProdutoKey As Integer

    ''' <summary>
    ''' VB identifiers ignore case, so callers can also write this as GrupoObservacao.
    ''' </summary>
    Public Property grupoObservacao As String
        Get
            Return grupoObservacaoKey
        End Get
        Set(value As String)
            grupoObservacaoKey = value
        End Set
    End Property
    Private grupoObservacaoKey As String

    Public Property ObservacaoAtiva As Boolean
        Get
            Return observacaoAtivoKey
        End Get
        Set(value As Boolean)
            observacaoAtivoKey = value
        End Set
    End Property
    Private observacaoAtivoKey As Boolean

    ''' <summary>
    ''' An unset TipoProduto holds the enum's zero value, whether or not OpcaoProdutosEspeciais
    ''' names a member for 0.
    ''' </summary>
    Public Property TipoProduto As OpcaoProdutosEspeciais
        Get
            Return m_TipoProduto
        End Get
        Set(value As OpcaoProdutosEspeciais)
            m_TipoProduto = value
        End Set
    End Property
    Private m_TipoProduto As OpcaoProdutosEspeciais


    Public Property CategoriaApp As String
        Get
            Return m_CategoriaApp
        End Get
        Set(value As String)
            m_CategoriaApp = value
        End Set
    End Property
    Private m_CategoriaApp As String

    ''' <summary>
    ''' CategoriaApp and CategoriaId are both Strings set separately; nothing here checks that the
    ''' id matches the category text.
    ''' </summary>
    Public Property CategoriaId As String
        Get
            Return m_CategoriaId
        End Get
        Set(value As String)
            m_CategoriaId = value
        End Set
    End Property
    Private m_CategoriaId As String

    Public Property EcommercePrecoVenda As Decimal
        Get
            Return EcommercePrecoVendaKey
        End Get
        Set(value As Decimal)
            EcommercePrecoVendaKey = value
        End Set
    End Property
    Private EcommercePrecoVendaKey As Decimal

    ''' <summary>
    ''' EcommerceDescricao and EcommerceDescritivo are separate from DescricaoProduto, so changing
    ''' the main description does not update them.
    ''' </summary>
    Public Property EcommerceDescricao As String
        Get
            Return EcommerceDescricaoKey
        End Get
        Set(value As String)
            EcommerceDescricaoKey = value
        End Set
    End Property
    Private EcommerceDescricaoKey As String

    Public Property EcommerceDescritivo As String
        Get
            Return EcommerceDescritivoKey
        End Get
        Set(value As String)
            EcommerceDescritivoKey = value
        End Set
    End Property
    Private EcommerceDescritivoKey As String

    ''' <summary>
    ''' A String, so its allowed values are set by the filling code, not by this class.
    ''' </summary>
    Public Property StatusCardapio As String
        Get
            Return StatusCardapioKey
        End Get
        Set(value As String)
            StatusCardapioKey = value
        End Set
    End Property
    Private StatusCardapioKey As String

    ''' <summary>
    ''' Setting Bloqueado back to False does not clear the operator code, name, reason or date, so
    ''' those keep their last values until overwritten.
    ''' </summary>
    Public Property Bloqueado As Boolean
        Get
            Return BloqueadoKey
        End Get
        Set(value As Boolean)
            BloqueadoKey = value
        End Set
    End Property
    Private BloqueadoKey As Boolean

    ''' <summary>
    ''' Long, so operator codes up to 9,223,372,036,854,775,807 fit; 0 until set.
    ''' </summary>
    Public Property BloqueadoCodigoOperador As Long
        Get
            Return BloqueadoCodigoOperadorKey
        End Get
        Set(value As Long)
            BloqueadoCodigoOperadorKey = value
        End Set
    End Property
    Private BloqueadoCodigoOperadorKey As Long

    Public Property BloqueadoNomeOperador As String
        Get
            Return BloqueadoNomeOperadorKey
        End Get
        Set(value As String)
            BloqueadoNomeOperadorKey = value
        End Set
    End Property
    Private BloqueadoNomeOperadorKey As String

    Public Property BloqueadoMotivo As String
        Get
            Return BloqueadoMotivoKey
        End Get
        Set(value As String)
            BloqueadoMotivoKey = value
        End Set
    End Property
    Private BloqueadoMotivoKey As String

    ''' <summary>
    ''' Date is a value type, so an unset date is Date.MinValue, not Nothing; code testing for no
    ''' date must compare with Date.MinValue.
    ''' </summary>
    Public Property BloqueadoData As Date
        Get
            Return BloqueadoDataKey
        End Get
        Set(value As Date)
            BloqueadoDataKey = value
        End Set
    End Property
    Private BloqueadoDataKey As Date
    Public Property HappyTitulo As String
        Get
            Return HappyTituloKey
        End Get
        Set(value As String)
            HappyTituloKey = value
        End Set
    End Property
    Private HappyTituloKey As String

    ''' <summary>
    ''' HappyDesconto is only stored; no code here applies it to PrecoVenda, and HappyTipoDesconto
    ''' is a free String whose values this class does not restrict.
    ''' </summary>
    Public Property HappyDesconto As Double
        Get
            Return HappyDescontoKey
        End Get
        Set(value As Double)
            HappyDescontoKey = value
        End Set
    End Property
    Private HappyDescontoKey As Double

    Public Property HappyTipoDesconto As String
        Get
            Return HappyTipoDescontoKey
        End Get
        Set(value As String)
            HappyTipoDescontoKey = value
        End Set
    End Property
    Private HappyTipoDescontoKey As String

    ''' <summary>
    ''' HappyAtivo and the four channel flags below it are independent Booleans; setting HappyAtivo
    ''' to False leaves them as they were.
    ''' </summary>
    Public Property HappyAtivo As Boolean
        Get
            Return HappyAtivoKey
        End Get
        Set(value As Boolean)
            HappyAtivoKey = value
        End Set
    End Property
    Private HappyAtivoKey As Boolean

    Public Property HappyBalcao As Boolean
        Get
            Return HappyBalcaoKey
        End Get
        Set(value As Boolean)
            HappyBalcaoKey = value
        End Set
    End Property
    Private HappyBalcaoKey As Boolean

    Public Property HappyMesa As Boolean
        Get
            Return HappyMesaKey
        End Get
        Set(value As Boolean)
            HappyMesaKey = value
        End Set
    End Property
    Private HappyMesaKey As Boolean

    Public Property HappyCartao As Boolean
        Get
            Return HappyCartaoKey
        End Get
        Set(value As Boolean)
            HappyCartaoKey = value
        End Set
    End Property
    Private HappyCartaoKey As Boolean

    Public Property HappyDelivery As Boolean
        Get
            Return HappyDeliveryKey
        End Get
        Set(value As Boolean)
            HappyDeliveryKey = value
        End Set
    End Property
    Private HappyDeliveryKey As Boolean

    ''' <summary>
    ''' Desativado and Bloqueado are separate flags; one can be True while the other is False.
    ''' </summary>
    Public Property Desativado As Boolean
        Get
            Return DesativadoKey
        End Get
        Set(value As Boolean)
            DesativadoKey = value
        End Set
    End Property
    Private DesativadoKey As Boolean

    ''' <summary>
    ''' An independent String, separate from ProdutoEcommerce.
    ''' </summary>
    Public Property TabelaEcommerce As String
        Get
            Return TabelaEcommerceKey
        End Get
        Set(value As String)
            TabelaEcommerceKey = value
        End Set
    End Property
    Private TabelaEcommerceKey As String

    Public Property AdicionaisTitulo As String
        Get
            Return AdicionaisTituloKey
        End Get
        Set(value As String)
            AdicionaisTituloKey = value
        End Set
    End Property
    Private AdicionaisTituloKey As String

    ''' <summary>
    ''' Integer limit starting at 0, with no link to whether AdicionaisTitulo or GrupoAdicional is
    ''' set.
    ''' </summary>
    Public Property AdicionalQtdMaximaTitulo As Integer
        Get
            Return AdicionalQtdMaximaTituloKey
        End Get
        Set(value As Integer)
            AdicionalQtdMaximaTituloKey = value
        End Set
    End Property
    Private AdicionalQtdMaximaTituloKey As Integer

    ''' <summary>
    ''' A plain flag; no grouping is done in this class.
    ''' </summary>
    Public Property Agrupamento As Boolean
        Get
            Return AgrupamentoKey
        End Get
        Set(value As Boolean)
            AgrupamentoKey = value
        End Set
    End Property
    Private AgrupamentoKey As Boolean

    Public Property ImpressaoIndividual As Boolean
        Get
            Return m_ImpressaoIndividual
        End Get
        Set(value As Boolean)
            m_ImpressaoIndividual = value
        End Set
    End Property
    Private m_ImpressaoIndividual As Boolean

    ''' <summary>
    ''' Boolean starting False; callers use the underscore name as it stands, and nothing ties it to
    ''' ProdutoBalanca.
    ''' </summary>
    Public Property Balanca_gravar_preco As Boolean
        Get
            Return Balanca_gravar_precoKey
        End Get
        Set(value As Boolean)
            Balanca_gravar_precoKey = value
        End Set
    End Property
    Private Balanca_gravar_precoKey As Boolean
End Class
