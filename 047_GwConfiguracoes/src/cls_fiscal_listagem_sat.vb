' Describes a SAT device by manufacturer, model, version, modification date and directory, filled
' from JSON through Newtonsoft attributes on the lowercase properties. The properties in the
' Preservando region have their own backing fields and no link to the JSON ones, so setting one
' set leaves the other unchanged.
Imports Newtonsoft.Json

Public Class cls_fiscal_listagem_sat


    ''' <summary>
    ''' During deserialization each lowercase property takes the value of the JSON key named in its
    ''' attribute.
    ''' </summary>
    <JsonProperty("fabricante")>
    Public Property fabricante As String
    <JsonProperty("modelo")>
    Public Property modelo As String
    <JsonProperty("versao")>
    Public Property versao As String
    <JsonProperty("dataModificacao")>
    Public Property dataModificacao As String
    <JsonProperty("diretorio")>
    Public Property diretorio As String


#Region "Preservando"

    Private _diretorioSat As String
    Private _dataModificacaoSat As String
    Private _versaoSat As String
    Private _modeloSat As String
    Private _fabricanteSat As String

    ''' <summary>
    ''' These properties have no JsonProperty attribute, but because they are public Newtonsoft
    ''' still writes them under their own names, such as DiretorioSat, when the object is
    ''' serialized.
    ''' </summary>
    Public Property DiretorioSat As String
        Get
            Return _diretorioSat
        End Get
        Set(value As String)
            _diretorioSat = value
        End Set
    End Property
    Public Property DataModificacaoSat As String
        Get
            Return _dataModificacaoSat
        End Get
        Set(value As String)
            _dataModificacaoSat = value
        End Set
    End Property
    Public Property VersaoSat As String
        Get
            Return _versaoSat
        End Get
        Set(value As String)
            _versaoSat = value
        End Set
    End Property
    Public Property ModeloSat As String
        Get
            Return _modeloSat
        End Get
        Set(value As String)
            _modeloSat = value
        End Set
    End Property
    Public Property FabricanteSat As String
        Get
            Return _fabricanteSat
        End Get
        Set(value As String)
            _fabricanteSat = value
        End Set
    End Property
#End Region
End Class
