' Holds one licensed company's data as four groups: tax and reseller data, address, enabled
' modules with granted quantities, and expiry and identification data. Each group is created
' together with its owner, so a fresh instance can be filled or read member by member without
' creating anything first. Unset texts are "", numbers are 0, flags are False, the regime is value
' 1 and the expiry date is Date's minimum value.
Namespace Global.GwLicenca

    ''' <summary>
    ''' One company of the licence as Licenca.ObterDadosLicenca reads it from Gwlicenca.gws: Cliente(0) is the store
    ''' of this PC, the others its branches. Each part starts empty (texts "", numbers 0, modules off).
    ''' </summary>
    Public Class cls_dados_gerais

        ''' <summary>
        ''' As New builds each group when the owner is built, so a chain such as DadosFiscais.Cnpj
        ''' cannot meet Nothing unless a caller assigns Nothing to one of these settable properties.
        ''' </summary>
        Public Property DadosFiscais As New cls_dados_fiscais
        Public Property Endereco As New cls_endereco
        Public Property Modulos As New cls_modulos
        Public Property Datas As New cls_datas

        ''' <summary>The store, its PC number, its tax data and the reseller that serves it.</summary>
        Public Class cls_dados_fiscais
            Public Property IdLoja As Integer
            Public Property NumeroCaixa As Integer
            Public Property CodigoLicencaLetras As String = ""
            Public Property Fantasia As String = ""
            Public Property RazaoSocial As String = ""
            Public Property Cnpj As String = ""
            Public Property InscricaoEstadual As String = ""
            Public Property InscricaoMunicipal As String = ""
            ''' <summary>
            ''' The default is value 1, which SIMPLES and SimplesNacional share, so a company whose
            ''' regime is never set compares equal to any of those three names. REGIME_NORMAL,
            ''' LUCRO_PRESUMIDO and NormalLucroReal all share value 3.
            ''' </summary>
            Public Property RegimeEmpresa As RegimeEmpresaEnum = RegimeEmpresaEnum.SIMPLES_NACIONAL
            Public Property Contato As String = ""
            Public Property Cargo As String = ""
            Public Property Ramo As String = ""
            Public Property DddFixo As String = ""
            Public Property TelefoneFixo As String = ""
            Public Property DddCelular As String = ""
            Public Property Celular As String = ""
            Public Property EmailAdm As String = ""
            Public Property EmailFinanceiro As String = ""
            Public Property Site As String = ""
            Public Property Revenda As String = ""
            ''' <summary>
            ''' Both reseller flags start False, so a reseller counts as inactive and not master
            ''' until they are set.
            ''' </summary>
            Public Property RevendaAtiva As Boolean
            Public Property RevendaMaster As Boolean
            Public Property RevendaFantasia As String = ""
            Public Property RevendaRazao As String = ""
            Public Property RevendaTelefone As String = ""
            Public Property RevendaEmail As String = ""
            Public Property RevendaSite As String = ""
        End Class

        ''' <summary>The company's address; Latitude and Longitude come from the licence's "lat;lng" text.</summary>
        Public Class cls_endereco
            Public Property Endereco As String = ""
            Public Property Numero As String = ""
            Public Property Complemento As String = ""
            Public Property Referencia As String = ""
            Public Property Bairro As String = ""
            Public Property Cidade As String = ""
            Public Property Estado As String = ""
            Public Property Uf As String = ""
            Public Property Cep As String = ""
            ''' <summary>
            ''' The coordinates are kept as text, so this class does no number parsing and no
            ''' decimal separator handling.
            ''' </summary>
            Public Property Latitude As String = ""
            Public Property Longitude As String = ""
            Public Property DistanciaEmpresa As String = ""
        End Class

        ''' <summary>The modules the licence enables (on/off) and the quantities it grants.</summary>
        Public Class cls_modulos
            Public Property Balcao As Boolean
            Public Property Mesa As Boolean
            Public Property Cartao As Boolean
            Public Property Delivery As Boolean
            Public Property CentralDelivery As Boolean
            Public Property MesaLancamento As Boolean
            Public Property CartaoLancamento As Boolean
            Public Property DeliveryLancamento As Boolean
            Public Property GerenciadorImpressao As Boolean
            Public Property Ecommerce As Boolean
            Public Property BackOffice As Boolean
            Public Property BackOfficeLight As Boolean
            Public Property Orcamento As Boolean
            Public Property Assistencia As Boolean
            Public Property Reserva As Boolean
            Public Property Bilheteiro As Boolean
            Public Property ModoGerencial As Boolean
            Public Property SatContingencia As Boolean
            Public Property AppTerceiro As Boolean
            ''' <summary>
            ''' Tablet is the only quantity declared as Double, so it can hold a fractional value
            ''' where the other quantities are whole numbers.
            ''' </summary>
            Public Property Tablet As Double
            ''' <summary>
            ''' The quantities start at 0 and are not checked for negative values here.
            ''' </summary>
            Public Property Gwfast As Integer
            Public Property GwTabletMesa As Integer
            Public Property GwTotem As Integer
            Public Property MicroTerminalQtd As Integer
        End Class

        ''' <summary>Expiry, billing day, the MAC the licence was granted to and the date of the last authentication.</summary>
        Public Class cls_datas
            ''' <summary>
            ''' As a Date value type this is never Nothing; when unset it holds Date's minimum
            ''' value, which compares earlier than any real date.
            ''' </summary>
            Public Property VencimentoSoftware As Date
            ''' <summary>
            ''' The value 0 when unset is outside 1 to 31, so callers can tell that no billing day
            ''' has been read.
            ''' </summary>
            Public Property DiaVencimento As Integer
            ''' <summary>
            ''' This is kept as a string rather than a Date, so it is "" until set and no date
            ''' format is enforced.
            ''' </summary>
            Public Property DataOperacao As String = ""
            Public Property LetraEmpresa As String = ""
            Public Property Identificacao1 As String = ""
            Public Property Identificacao2 As String = ""
        End Class

    End Class

End Namespace
