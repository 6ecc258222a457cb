''' <summary>
''' CODIGO is 0, the value any unassigned field of this type holds.
''' </summary>
Public Enum OpcaoConsultaOPeradorEnum
    CODIGO
    BIOMETRIA
End Enum
