''' <summary>
''' Holds a chosen issuer type in a single read/write property, with no validation.
''' </summary>
Public Class cls_tipo_emissor_config

    Private _emissor As TipoEmissorSistema

    Public Property Emissor() As TipoEmissorSistema
        Get
            Return _emissor
        End Get
        Set(value As TipoEmissorSistema)
            _emissor = value
        End Set
    End Property

End Class
