''' <summary>
''' Implicit values from 0 in this order; inserting a member shifts every later value.
''' </summary>
Public Enum StatusOperacaoEnum
    EMITIDO

    CANCELADO

    TODOS

    PENDENTE

    REJEICAO

    CONEXAO 'Culpa do site que esta fora, nao adianta insistir pois o site lhe deu esta resposta

    ERRO 'Nao conseguiu proceder a operacao, Por algum motivo, pode ser internet caiu, ele que deu nao deu tempo para a resposta vir

    OFF_LINE

    INUTILIZADO

    ' Names the callers use, appended so that the ones above keep their numbers.
    Aprovado
    Autorizado
    ErroProcessamento
    PendenteSefaz
    Rejeitada
End Enum
