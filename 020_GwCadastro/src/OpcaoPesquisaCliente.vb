''' <summary>
''' Integer values follow declaration order from zero: CODIGO is 0, APELIDO 16 and opCpfCnpj 25;
''' look-alike names such as CPF_CNPJ and CpfCnpj are distinct values.
''' </summary>
Public Enum OpcaoPesquisaCliente
    CODIGO
    NOME
    SOBRENOME
    NOME_COMPLETO
    TELEFONE
    IDENTIFICACAO
    CPF_CNPJ
    IFOOD_ID
    TODOS
    BLOQUEADOS
    EXTRATO_DATA
    PENDURA_GRUPO
    CODIGO_CLIENTE_GW
    ENDERECO
    RG
    PENDURA
    ' Members that 019 (GwVendas) names, appended at the end
    APELIDO
    CPF
    CodigoCliente
    CpfCnpj
    DDD_CELULAR
    Documento
    ID
    RAZAO_SOCIAL
    opCodigo
    opCpfCnpj
End Enum
