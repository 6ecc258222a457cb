' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Tabelas

    ''' <summary>
    ''' Holds the settings of one numbered terminal of a store: its IP and port, model and module as
    ''' text plus two Integer enum values, and Boolean switches for password, attendant, table
    ''' delivery, notes, automatic numbering, printing and validation. It also keeps a display time
    ''' with two consulta text lines. It has no logic or validation.
    ''' </summary>
    Public Class gw_terminal_config
        Public Property id As Long
        Public Property idloja As Long
        Public Property numero_terminal As Long
        Public Property ip As String
        Public Property porta As Long
        Public Property modelo_terminal As String
        Public Property modulo_terminal As String
        Public Property modeloEnum As Integer
        Public Property modeloOperacaoEnum As Integer
        Public Property pedir_senha As Boolean
        Public Property solicitar_atendente As Boolean
        Public Property solicitar_entregarmesa As Boolean
        Public Property solicitar_observacao As Boolean
        Public Property gerar_numero_automatico As Boolean
        Public Property imprimir_itens_lancados As Boolean
        Public Property imprimir_resumo_venda As Boolean
        Public Property terminal_validacao As Boolean
        Public Property consulta_tempo_exibir As Long
        Public Property consulta_linha1 As String
        Public Property consulta_linha2 As String
    End Class

End Namespace
