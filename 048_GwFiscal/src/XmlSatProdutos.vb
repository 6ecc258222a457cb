''' <summary>
''' Builds one det element of a SAT sale: the prod data, then the tax fragment from the attached
''' XmlSatProdutoImposto, which must be set before ToString. ToString recreates UtilitariosGlobal if
''' it is Nothing and requires a non-empty NCM and a numeric CFOP, throwing ArgumentException with
''' the product code otherwise. cEAN, vDesc and vOutro appear only when non-empty or positive. A
''' CEST is zero-padded to seven characters and also repeated unpadded in obsFiscoDet. The
''' description and unit pass through TrataTextoSemAcentuacaoComLimitador with limits 120 and 6, and
''' indRegra defaults to "A".
''' </summary>
Public Class XmlSatProdutos

    Private _numeroItem As Integer

    Private _codigoProduto As Integer
    Private _codigoEan As String
    Private _descricaoProduto As String

    Private _unidadeCompra As String

    Private _valorUnidadeCompra As String

    Private _indicadorRegra As String

    Private _desconto As Decimal

    Private _acrescimo As Decimal

    Private _idLoja As Integer

    Private _quantidade As Double

    Private _impostos As XmlSatProdutoImposto

    Public Sub New()
        _indicadorRegra = "A"
    End Sub

    Public Property NumeroItem As Integer
        Get
            Return _numeroItem
        End Get
        Set(value As Integer)
            _numeroItem = value
        End Set
    End Property

    Public Property CodigoProduto As Integer
        Get
            Return _codigoProduto
        End Get
        Set(value As Integer)
            _codigoProduto = value
        End Set
    End Property

    Public Property CodigoEan As String
        Get
            Return _codigoEan
        End Get
        Set(value As String)
            _codigoEan = value
        End Set
    End Property

    Public Property DescricaoProduto As String
        Get
            Return _descricaoProduto
        End Get
        Set(value As String)
            _descricaoProduto = UtilitariosGlobal.TrataTextoSemAcentuacaoComLimitador(value, 120)
        End Set
    End Property

    Public Property UnidadeCompra As String
        Get
            Return _unidadeCompra
        End Get
        Set(value As String)
            _unidadeCompra = UtilitariosGlobal.TrataTextoSemAcentuacaoComLimitador(value, 6)
        End Set
    End Property

    Public Property ValorUnidadeCompra As String
        Get
            Return _valorUnidadeCompra
        End Get
        Set(value As String)
            _valorUnidadeCompra = value
        End Set
    End Property

    Public Property IndicadorRegra As String
        Get
            Return _indicadorRegra
        End Get
        Set(value As String)
            _indicadorRegra = value
        End Set
    End Property

    Public Property Desconto As Decimal
        Get
            Return _desconto
        End Get
        Set(value As Decimal)
            _desconto = value
        End Set
    End Property

    Public Property Acrescimo As Decimal
        Get
            Return _acrescimo
        End Get
        Set(value As Decimal)
            _acrescimo = value
        End Set
    End Property

    Public Property IdLoja As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property

    Public Property Quantidade As Double
        Get
            Return _quantidade
        End Get
        Set(value As Double)
            _quantidade = value
        End Set
    End Property

    Public Property Impostos As XmlSatProdutoImposto
        Get
            Return _impostos
        End Get
        Set(value As XmlSatProdutoImposto)
            _impostos = value
        End Set
    End Property

    Private Sub ValidarDados()
        Dim erroFormatacao As String = "{0} não foi informado para o produto com o código " & _codigoProduto & "."

        If String.IsNullOrEmpty(_impostos.CodigoNcm) Then
            Throw New ArgumentException(String.Format(erroFormatacao, "NCM"))
        End If

        If Not IsNumeric(_impostos.CfopVenda) Then
            Throw New ArgumentException(String.Format(erroFormatacao, "CFOP"))
        End If

    End Sub

    Public Overrides Function ToString() As String
        Dim retorno As New System.Text.StringBuilder

        If IsNothing(UtilitariosGlobal) Then
            UtilitariosGlobal = New CytaRio.Funcoes
        End If

        ValidarDados()

        retorno.AppendLine(String.Format("<det nItem=""{0}"">", _numeroItem))
        retorno.AppendLine("<prod>")
        retorno.AppendLine(String.Format("<cProd>{0}</cProd>", _codigoProduto))
        If Not String.IsNullOrEmpty(_codigoEan) Then
            retorno.AppendLine(String.Format("<cEAN>{0}</cEAN>", _codigoEan))
        End If
        retorno.AppendLine(String.Format("<xProd>{0}</xProd>", _descricaoProduto))
        ' Left-pads to eight characters, e.g. "12345" becomes "00012345". Longer codes pass
        ' unchanged.
        retorno.AppendLine(String.Format("<NCM>{0}</NCM>", _impostos.CodigoNcm.PadLeft(8, "0"c)))
        If Not String.IsNullOrEmpty(_impostos.CodigoCest) Then
            retorno.AppendLine(String.Format("<CEST>{0}</CEST>", _impostos.CodigoCest.PadLeft(7, "0"c)))
        End If
        retorno.AppendLine(String.Format("<CFOP>{0}</CFOP>", _impostos.CfopVenda))
        retorno.AppendLine(String.Format("<uCom>{0}</uCom>", _unidadeCompra))
        retorno.AppendLine(String.Format("<qCom>{0}</qCom>", UtilitariosGlobal.FormataMoedaMysql(_quantidade, 4, True)))
        retorno.AppendLine(String.Format("<vUnCom>{0}</vUnCom>", UtilitariosGlobal.FormataMoedaMysql(_valorUnidadeCompra, 2, True)))
        retorno.AppendLine(String.Format("<indRegra>{0}</indRegra>", _indicadorRegra))

        If _desconto > 0 Then
            retorno.AppendLine(String.Format("<vDesc>{0}</vDesc>", UtilitariosGlobal.FormataMoedaMysql(_desconto, 2, True)))
        End If
        If _acrescimo > 0 Then
            retorno.AppendLine(String.Format("<vOutro>{0}</vOutro>", UtilitariosGlobal.FormataMoedaMysql(_acrescimo, 2, True)))
        End If

        If Not String.IsNullOrEmpty(_impostos.CodigoCest) Then
            retorno.AppendLine("<obsFiscoDet xCampoDet=""Cod. CEST"">")
            retorno.AppendLine(String.Format("<xTextoDet>{0}</xTextoDet>", _impostos.CodigoCest))
            retorno.AppendLine("</obsFiscoDet>")
        End If
        retorno.AppendLine("</prod>")

        retorno.Append(_impostos.ToString)

        retorno.AppendLine("</det>")

        Return retorno.ToString()
    End Function
End Class
