''' <summary>
''' Scale export formats with one member, whose value 0 is every unset field's default.
''' </summary>
Public Enum OpcaoExportacaoBalancaEnum
    TOLEDO_MGV5
End Enum
