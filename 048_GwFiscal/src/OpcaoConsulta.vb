''' <summary>
''' IGUAL is 0, so an unset variable of this type reads as IGUAL.
''' </summary>
Public Enum OpcaoConsulta
    IGUAL
    MAIOR_OU_IGUAL
    MENOR_OU_IGUAL
    ' Members that 047 (GwConfiguracoes) names, appended at the end
    consultaCanceladaNumeroMaquinaERPModeloDocumento
    consultaAutorizadaNumeroMaquinaERPModeloDocumento
End Enum
