' Stand-in for the vendor's billing service (an outside server that is not rebuilt): no charge, notice or credit is sent or read.
''' <summary>
''' The store's account with the vendor: maintenance fees, their notices and the SMS credit.
''' </summary>
Public Class Financeiro

    Public ReadOnly Property CodigoOperador As Long
    Public ReadOnly Property NomeOperador As String
    ''' <summary>True when the background manager runs the routines, False when an operator does.</summary>
    Public ReadOnly Property Automatico As Boolean

    Public Sub New(codigoOperador As Long, nomeOperador As String, automatico As Boolean)
        Me.CodigoOperador = codigoOperador
        Me.NomeOperador = nomeOperador
        Me.Automatico = automatico
    End Sub

    ''' <summary>The SMS credit of the store; without the billing service it has none.</summary>
    Public Function CarregaSaldoSms(idLoja As Long) As GwUtil.Model.gw_sms_clienteModel
        Return New GwUtil.Model.gw_sms_clienteModel With {.idloja = idLoja, .saldo_sms = 0}
    End Function

    Public Sub CobrancaNotificacaoEmail(idLoja As Long)
    End Sub

    Public Sub EditaVencimentoManutencao(idLoja As Long)
    End Sub

    Public Sub ObterIgpm(idLoja As Long)
    End Sub

    Public Sub NotificacaoReajusteManutencao(idLoja As Long)
    End Sub

    Public Sub ReajusteManutencao(idLoja As Long)
    End Sub

    Public Sub GeraManutencao(idLoja As Long, competencia As Date)
    End Sub

    Public Sub EnviaEmailManutencao(idLoja As Long)
    End Sub

    Public Sub NotificacaoaVencer(idLoja As Long)
    End Sub

End Class
