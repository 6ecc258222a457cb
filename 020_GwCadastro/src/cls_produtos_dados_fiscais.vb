''' <summary>
''' Holds a product's fiscal settings as plain get/set properties over private backing fields, with
''' no validation, conversion or cross-field logic, so every rule about these values lives in the
''' code that fills and reads the object.
''' </summary>
Public Class cls_produtos_dados_fiscais

#Region "dados fiscais"

    ''' <summary>
    ''' Until set, this and every other String property here returns Nothing rather than an empty
    ''' string, so callers that concatenate or call string methods on it must handle Nothing.
    ''' </summary>
    Public Property EcfTributo() As String
        Get
            Return m_EcfTributo
        End Get
        Set(value As String)
            m_EcfTributo = value
        End Set
    End Property
    Private m_EcfTributo As String

    ''' <summary>
    ''' Stored as Double, unlike NfseAliquota which is Decimal; a Double rate such as 0.1 is held as
    ''' the nearest binary fraction, so adding 0.1 three times gives 0.30000000000000004, while the
    ''' same sum in Decimal is exactly 0.3.
    ''' </summary>
    Public Property EcfAliquota() As Double
        Get
            Return m_EcfAliquota
        End Get
        Set(value As Double)
            m_EcfAliquota = value
        End Set
    End Property
    Private m_EcfAliquota As Double

    ''' <summary>
    ''' VB names ignore case, so ecfIAT and EcfIAT name the same member to callers; the m_ prefix
    ''' keeps each backing field from clashing with its property.
    ''' </summary>
    Public Property ecfIAT() As String
        Get
            Return m_ecfIAT
        End Get
        Set(value As String)
            m_ecfIAT = value
        End Set
    End Property
    Private m_ecfIAT As String

    Public Property EcfIPTT() As String
        Get
            Return m_EcfIPTT
        End Get
        Set(value As String)
            m_EcfIPTT = value
        End Set
    End Property
    Private m_EcfIPTT As String

    Public Property GrupoFiscalSatNfce() As String
        Get
            Return m_GrupoFiscalSatNfce
        End Get
        Set(value As String)
            m_GrupoFiscalSatNfce = value
        End Set
    End Property
    Private m_GrupoFiscalSatNfce As String

    Public Property CfopVenda() As String
        Get
            Return m_CfopVenda
        End Get
        Set(value As String)
            m_CfopVenda = value
        End Set
    End Property
    Private m_CfopVenda As String

    Public Property OrigemMercadoria() As String
        Get
            Return m_OrigemMercadoria
        End Get
        Set(value As String)
            m_OrigemMercadoria = value
        End Set
    End Property
    Private m_OrigemMercadoria As String

    ''' <summary>
    ''' The code values in this class are kept as String, so a code that starts with 0 keeps its
    ''' leading zeros, which a numeric type would drop.
    ''' </summary>
    Public Property CodigoNcm() As String
        Get
            Return m_CodigoNcm
        End Get
        Set(value As String)
            m_CodigoNcm = value
        End Set
    End Property
    Private m_CodigoNcm As String

    Public Property CodigoCest() As String
        Get
            Return m_CodigoCest
        End Get
        Set(value As String)
            m_CodigoCest = value
        End Set
    End Property
    Private m_CodigoCest As String

    Public Property CodigoIssFederal() As String
        Get
            Return m_CodigoIssFederal
        End Get
        Set(value As String)
            m_CodigoIssFederal = value
        End Set
    End Property
    Private m_CodigoIssFederal As String

    Public Property CodigoIssMunicipal() As String
        Get
            Return m_CodigoIssMunicipal
        End Get
        Set(value As String)
            m_CodigoIssMunicipal = value
        End Set
    End Property
    Private m_CodigoIssMunicipal As String

    ''' <summary>
    ''' TextoFiscal and TextoFiscalCadastro are independent fields; setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Public Property TextoFiscal() As String
        Get
            Return m_TextoFiscal
        End Get
        Set(value As String)
            m_TextoFiscal = value
        End Set
    End Property
    Private m_TextoFiscal As String

    Public Property CodigoEan() As String
        Get
            Return m_CodigoEan
        End Get
        Set(value As String)
            m_CodigoEan = value
        End Set
    End Property
    Private m_CodigoEan As String

    ''' <summary>
    ''' GrupoFiscalNfe and GrupoFiscalSatNfce are kept apart, so a product can carry a different
    ''' group for each without either overriding the other.
    ''' </summary>
    Public Property GrupoFiscalNfe() As String
        Get
            Return m_GrupoFiscalNfe
        End Get
        Set(value As String)
            m_GrupoFiscalNfe = value
        End Set
    End Property
    Private m_GrupoFiscalNfe As String

    Public Property IpiClasseEnquadramento() As String
        Get
            Return m_IpiClasseEnquadramento
        End Get
        Set(value As String)
            m_IpiClasseEnquadramento = value
        End Set
    End Property
    Private m_IpiClasseEnquadramento As String

    ''' <summary>
    ''' IpicnpjProutor and IpiCnpjFabricante are separate strings with no link between them, and
    ''' neither is checked for format or length when set.
    ''' </summary>
    Public Property IpicnpjProutor() As String
        Get
            Return m_IpicnpjProutor
        End Get
        Set(value As String)
            m_IpicnpjProutor = value
        End Set
    End Property
    Private m_IpicnpjProutor As String

    Public Property IpiCodigoSeloControle() As String
        Get
            Return m_IpiCodigoSeloControle
        End Get
        Set(value As String)
            m_IpiCodigoSeloControle = value
        End Set
    End Property
    Private m_IpiCodigoSeloControle As String

    ''' <summary>
    ''' Although named as a quantity, this is a String, so code needing a number must convert it and
    ''' decide what to do when it is Nothing, blank or not numeric.
    ''' </summary>
    Public Property IpiQtdSeloControle() As String
        Get
            Return m_IpiQtdSeloControle
        End Get
        Set(value As String)
            m_IpiQtdSeloControle = value
        End Set
    End Property
    Private m_IpiQtdSeloControle As String

    Public Property IpiCodigoEnquadramentoLegal() As String
        Get
            Return m_IpiCodigoEnquadramentoLegal
        End Get
        Set(value As String)
            m_IpiCodigoEnquadramentoLegal = value
        End Set
    End Property
    Private m_IpiCodigoEnquadramentoLegal As String

    Public Property IpiCategoria() As String
        Get
            Return m_IpiCategoria
        End Get
        Set(value As String)
            m_IpiCategoria = value
        End Set
    End Property
    Private m_IpiCategoria As String

    ''' <summary>
    ''' Double like EcfAliquota; the setter takes any value, including negatives, with no range
    ''' check.
    ''' </summary>
    Public Property IpiAliquota() As Double
        Get
            Return m_IpiAliquota
        End Get
        Set(value As Double)
            m_IpiAliquota = value
        End Set
    End Property
    Private m_IpiAliquota As Double

    Public Property IpiCnpjFabricante() As String
        Get
            Return m_IpiCnpjFabricante
        End Get
        Set(value As String)
            m_IpiCnpjFabricante = value
        End Set
    End Property
    Private m_IpiCnpjFabricante As String

    Public Property CodigoBeneficioFiscal() As String
        Get
            Return m_CodigoBeneficioFiscal
        End Get
        Set(value As String)
            m_CodigoBeneficioFiscal = value
        End Set
    End Property
    Private m_CodigoBeneficioFiscal As String

    Public Property IpiIndicadorEscalaRelevante() As String
        Get
            Return m_IpiIndicadorEscalaRelevante
        End Get
        Set(value As String)
            m_IpiIndicadorEscalaRelevante = value
        End Set
    End Property
    Private m_IpiIndicadorEscalaRelevante As String

    Public Property TextoFiscalCadastro As String
        Get
            Return m_TextoFiscalCadastro
        End Get
        Set(value As String)
            m_TextoFiscalCadastro = value
        End Set
    End Property
    Private m_TextoFiscalCadastro As String

    Public Property NfseCodigoServico As String
        Get
            Return m_NfseCodigoServico
        End Get
        Set(value As String)
            m_NfseCodigoServico = value
        End Set
    End Property
    Private m_NfseCodigoServico As String

    ''' <summary>
    ''' Decimal, so a rate entered as a base-10 fraction is stored exactly; it is 0 until set.
    ''' </summary>
    Public Property NfseAliquota As Decimal
        Get
            Return m_NfseAliquota
        End Get
        Set(value As Decimal)
            m_NfseAliquota = value
        End Set
    End Property
    Private m_NfseAliquota As Decimal

    ''' <summary>
    ''' A String rather than a Boolean, so the allowed values are whatever the filling code writes;
    ''' this class imposes none.
    ''' </summary>
    Public Property NfseIssRetido As String
        Get
            Return m_NfseIssRetido
        End Get
        Set(value As String)
            m_NfseIssRetido = value
        End Set
    End Property
    Private m_NfseIssRetido As String

#End Region
End Class
