''' <summary>
''' CODIGO is 0, the value any unassigned field of this type holds.
''' </summary>
Public Enum OpcaoConsultaOPeradorEnum
    CODIGO
    BIOMETRIA
    ' Members that 019 (GwVendas) names, appended at the end
    CODIGO_OPERADOR
    CodigoOperador
End Enum
