''' <summary>
''' POST_PROT is 0, so an unset variable means POST_PROT, not GET_PROT.
''' </summary>
Public Enum metodoConexaoEnum
    POST_PROT
    GET_PROT
End Enum
