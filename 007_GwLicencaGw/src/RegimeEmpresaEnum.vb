Namespace Global.GwLicenca

    ''' <summary>
    ''' The tax regime of the licensed company (regime_empresa of the licence: "SIMPLES NACIONAL" or "REGIME NORMAL").
    ''' The values are the CRT codes of the fiscal documents; the other names are the ones the callers use for them.
    ''' </summary>
    Public Enum RegimeEmpresaEnum
        SIMPLES_NACIONAL = 1
        SIMPLES = 1
        SimplesNacional = 1
        REGIME_NORMAL = 3
        LUCRO_PRESUMIDO = 3
        NormalLucroReal = 3
    End Enum

End Namespace
