' Holds one product record for an app and maps it to and from JSON through Newtonsoft attributes,
' each property reading or writing a private field. Three pairs of properties share a field (code,
' description and sale price), so either JSON key of a pair fills the same value and serializing
' writes both keys with that one value. The full constructor builds a record from typed values and
' turns its two Boolean price flags into text. The parameterless constructor leaves every field at
' its default so that a deserializer can create the object and then fill it through the setters.
Imports Newtonsoft

Public Class ProdutoModelApp
    Private _id As Long
    Private _codigo As Long
    Private _descricao As String
    Private _codigoBarras As Long
    Private _grupo As String
    Private _subgrupo As String
    Private _valorVenda As Double
    Private _undVenda As String
    Private _obsProduto As String
    Private _ordemApp As Integer
    Private _tipoProduto As String
    Private _pizza_qtd_max As Integer
    Private _showChevron As Boolean
    Private _grupoMontagem As String
    Private _grupoObrigatorio As String
    Private _grupoAdicional As String
    Private _grupoObservacao As String
    ''' <summary>
    ''' Kept as an Integer even though its public property exposes it as text, so any value set from
    ''' outside must be numeric.
    ''' </summary>
    Private _naoVisualizar As Integer
    Private _quantidade As Double
    Private _cor_fundo As String
    Private _cor_fonte As String
    Private _agrupamento As Boolean
    Private _caminho_img As String

    ''' <summary>
    ''' These two flags are stored as text; the full constructor fills them with the Boolean
    ''' converted by CStr, so records built there hold "True" or "False".
    ''' </summary>
    Private _is_principal_multpreco As String
    Private _is_subitem_multpreco As String
    Private _bloqueado As Integer

    ''' <summary>
    ''' Has no JsonProperty attribute, so Newtonsoft reads and writes it under the property name
    ''' itself; the same holds for the two multi-price flags below.
    ''' </summary>
    Public Property Bloqueado As Integer
        Get
            Return _bloqueado
        End Get
        Set(value As Integer)
            _bloqueado = value
        End Set
    End Property

    Public Property IsSubitemMultpreco As String
        Get
            Return _is_subitem_multpreco
        End Get
        Set(value As String)
            _is_subitem_multpreco = value
        End Set
    End Property


    Public Property IsPrincipalMultpreco As String
        Get
            Return _is_principal_multpreco
        End Get
        Set(value As String)
            _is_principal_multpreco = value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts only Integer values, and the full constructor never sets _id, so the CInt
    ''' in the getter can never leave the Integer range; records built with that constructor report
    ''' an Id of 0.
    ''' </summary>
    <Json.JsonProperty(PropertyName:="id")>
    Public Property Id As Integer
        Set(value As Integer)
            _id = value
        End Set
        Get
            Return CInt(_id)
        End Get
    End Property

    ''' <summary>
    ''' Shares _codigo with CodigoProduto. When a JSON object carries both "codigo_produto" and
    ''' "codigo", the value set last during deserialization is the one kept.
    ''' </summary>
    <Json.JsonProperty(PropertyName:="codigo_produto")>
    Public Property Codigo As Long
        Set(value As Long)
            _codigo = value
        End Set
        Get
            Return _codigo
        End Get
    End Property


    ''' <summary>
    ''' Alias of Codigo over the same field, so the record can be read from either key name.
    ''' </summary>
    <Json.JsonProperty(PropertyName:="codigo")>
    Public Property CodigoProduto As Long
        Set(value As Long)
            _codigo = value
        End Set
        Get
            Return _codigo
        End Get
    End Property

    ''' <summary>
    ''' Shares _descricao with DescricaoProduto, so "descricao_produto" and "descricao" always
    ''' serialize with the same text.
    ''' </summary>
    <Json.JsonProperty(PropertyName:="descricao_produto")>
    Public Property Descricao As String
        Set(value As String)
            _descricao = value
        End Set
        Get
            Return _descricao
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="descricao")>
    Public Property DescricaoProduto As String
        Set(value As String)
            _descricao = value
        End Set
        Get
            Return _descricao
        End Get
    End Property


    ''' <summary>
    ''' Stored as a Long, so a reference must be numeric to deserialize, and leading zeros are
    ''' dropped: "00123" is read back as 123.
    ''' </summary>
    <Json.JsonProperty(PropertyName:="codigo_referencia")>
    Public Property CodigoBarras As Long
        Set(value As Long)
            _codigoBarras = value
        End Set
        Get
            Return _codigoBarras
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="grupo")>
    Public Property Grupo As String
        Set(value As String)
            _grupo = value
        End Set
        Get
            Return _grupo
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="subgrupo")>
    Public Property Subgrupo As String
        Set(value As String)
            _subgrupo = value
        End Set
        Get
            Return _subgrupo
        End Get
    End Property

    ''' <summary>
    ''' Shares _valorVenda with PrecoApp, so "valor_unitario" and "preco_app" always carry the same
    ''' price, and setting either one replaces the other.
    ''' </summary>
    <Json.JsonProperty(PropertyName:="valor_unitario")>
    Public Property ValorVenda As Double
        Set(value As Double)
            _valorVenda = value
        End Set
        Get
            Return _valorVenda
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="preco_app")>
    Public Property PrecoApp As Double
        Set(value As Double)
            _valorVenda = value
        End Set
        Get
            Return _valorVenda
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="unidade_venda")>
    Public Property UnidVenda As String
        Set(value As String)
            _undVenda = value
        End Set
        Get
            Return _undVenda
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="obs_produto")>
    Public Property ObservacaoProduto As String
        Set(value As String)
            _obsProduto = value
        End Set
        Get
            Return _obsProduto
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="ordem_app")>
    Public Property OrdemApp As Integer
        Set(value As Integer)
            _ordemApp = value
        End Set
        Get
            Return _ordemApp
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="tipo_produto")>
    Public Property TipoProduto As String
        Set(value As String)
            _tipoProduto = value
        End Set
        Get
            Return _tipoProduto
        End Get
    End Property

    ''' <summary>
    ''' Holds the count given to the constructor as pizzaQtd, with no range check.
    ''' </summary>
    <Json.JsonProperty(PropertyName:="pizza_qtd_max")>
    Public Property PizzaQtdMax As Integer
        Set(value As Integer)
            _pizza_qtd_max = value
        End Set
        Get
            Return _pizza_qtd_max
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="showChevron")>
    Public Property ShowChevron As Boolean
        Set(value As Boolean)
            _showChevron = value
        End Set
        Get
            Return _showChevron
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="grupo_montagem")>
    Public Property GrupoMontagem As String
        Set(value As String)
            _grupoMontagem = value
        End Set
        Get
            Return _grupoMontagem
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="grupo_obrigatorio")>
    Public Property GrupoObrigatorio As String
        Set(value As String)
            _grupoObrigatorio = value
        End Set
        Get
            Return _grupoObrigatorio
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="grupo_adicional")>
    Public Property GrupoAdicional As String
        Set(value As String)
            _grupoAdicional = value
        End Set
        Get
            Return _grupoAdicional
        End Get
    End Property


    <Json.JsonProperty(PropertyName:="grupo_observacao")>
    Public Property GrupoObservacao As String
        Set(value As String)
            _grupoObservacao = value
        End Set
        Get
            Return _grupoObservacao
        End Get
    End Property

    ''' <summary>
    ''' Exposes the Integer field as text. The setter runs CInt on the string, so "1" is stored as 1
    ''' and read back as "1", "2.6" is rounded to 3, and a non-numeric string throws an
    ''' InvalidCastException.
    ''' </summary>
    <Json.JsonProperty(PropertyName:="nao_visualizar")>
    Public Property NaoVisualizar As String
        Set(value As String)
            _naoVisualizar = CInt(value)
        End Set
        Get
            Return CStr(_naoVisualizar)
        End Get
    End Property

    ''' <summary>
    ''' The full constructor has no quantity parameter, so this stays at 0 until it is set through
    ''' the property or by deserialization.
    ''' </summary>
    <Json.JsonProperty(PropertyName:="quantidade")>
    Public Property Quantidade As Double
        Set(value As Double)
            _quantidade = value
        End Set
        Get
            Return _quantidade
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="cor_fundo")>
    Public Property CorFundo As String
        Set(value As String)
            _cor_fundo = value
        End Set
        Get
            Return _cor_fundo
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="cor_fonte")>
    Public Property CorFonte As String
        Set(value As String)
            _cor_fonte = value
        End Set
        Get
            Return _cor_fonte
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="agrupamento")>
    Public Property Agrupamento As Boolean
        Set(value As Boolean)
            _agrupamento = value
        End Set
        Get
            Return _agrupamento
        End Get
    End Property

    <Json.JsonProperty(PropertyName:="caminho_img")>
    Public Property CaminhoImg As String
        Set(value As String)
            _caminho_img = value
        End Set
        Get
            Return _caminho_img
        End Get
    End Property

    ''' <summary>
    ''' Fills every field except _id and _quantidade, which stay at 0. It copies each argument as
    ''' given, apart from the two multi-price Booleans, which it converts to text.
    ''' </summary>
    Public Sub New(codigo As Long, descricao As String, codigoBarras As Long, grupo As String, subgrupo As String,
                   valorVenda As Double, und As String, obs As String, ordem As Integer, tipo As String, pizzaQtd As Integer,
                   chevron As Boolean, grupoMontagem As String, grupoObrigatorio As String, grupoAdicional As String,
                   grupoObservacao As String, naoVisualizar As Integer, corFundo As String, corFonte As String,
                   agrupamento As Boolean, caminhoImg As String, is_subitem_multpreco As Boolean,
                   is_principal_multpreco As Boolean, bloqueado As Integer)
        _codigo = codigo
        _descricao = descricao
        _codigoBarras = codigoBarras
        _grupo = grupo
        _subgrupo = subgrupo
        _valorVenda = valorVenda
        _undVenda = und
        _obsProduto = obs
        _ordemApp = ordem
        _tipoProduto = tipo
        _pizza_qtd_max = pizzaQtd
        _showChevron = chevron
        _grupoMontagem = grupoMontagem
        _grupoObrigatorio = grupoObrigatorio
        _grupoAdicional = grupoAdicional
        _grupoObservacao = grupoObservacao
        _naoVisualizar = naoVisualizar
        _cor_fundo = corFundo
        _cor_fonte = corFonte
        _agrupamento = agrupamento
        _caminho_img = caminhoImg
        ' CStr turns a Boolean into "True" or "False", and that text is what IsSubitemMultpreco
        ' and IsPrincipalMultpreco then return and serialize.
        _is_subitem_multpreco = CStr(is_subitem_multpreco)
        _is_principal_multpreco = CStr(is_principal_multpreco)
        _bloqueado = bloqueado
    End Sub

    ''' <summary>
    ''' Lets Newtonsoft create an empty instance and then fill it one property at a time through the
    ''' setters, where the aliased pairs and the NaoVisualizar conversion take effect.
    ''' </summary>
    Sub New()

    End Sub

End Class
