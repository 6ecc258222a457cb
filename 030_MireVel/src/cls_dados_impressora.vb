' Holds the configuration of a production printer and turns a stored model label into
' ModeloImpressoraProducaoEnum. The settings come in three parallel groups: unsuffixed fields,
' fields suffixed Copia beside the ImpressoraCopia flag, and fields suffixed Contingencia beside
' the ImpressoraContingencia flag. Each group has its own model, port, connection type, beep,
' spacing, column count and copy count.
Imports GwEnum.Enuns

Public Class cls_dados_impressora

    Public Property NomeLocalImpressao As String

    Public Property ModeloImpressora As ModeloImpressoraProducaoEnum
    Public Property Porta As String
    Public Property TipoConexao As TipoConexaoImpressoraEnum
    Public Property Bip As Boolean
    Public Property EspacoEntreCupom As Integer
    Public Property QtdCopias As Integer


    Public Property ImpressoraCopia As Boolean
    Public Property ModeloCopia As ModeloImpressoraProducaoEnum
    Public Property PortaCopia As String
    Public Property TipoConexaoCopia As TipoConexaoImpressoraEnum
    Public Property BipCopia As Boolean
    Public Property EspacoEntreCupomCopia As Integer


    Public Property ImpressoraContingencia As Boolean
    Public Property ModeloContingencia As ModeloImpressoraProducaoEnum
    Public Property PortaContingencia As String
    Public Property TipoPortaContingencia As TipoConexaoImpressoraEnum
    Public Property BipContingencia As Boolean
    Public Property EspacoContingencia As Integer

    Public Property QtdColunas As Integer
    Public Property QtdColunasCopia As Integer
    Public Property QtdColunasContingencia As Integer
    Public Property TipoConexaoContingencia As TipoConexaoImpressoraEnum
    Public Property EspacoEntreCupomContingencia As Integer

    Public Property SetorDesabilitado As Boolean
    Public Property QtdCopiasContingencia As Integer
    Public Property QtdCopiasCopia As Integer
    Public Property LayoutImpressaoPedido As GwEnum.Enuns.ModeloImpressaoPedido
    Public Property SetorEstoque As String
    Public Property NumeroSequenciaPedido As Long 'idComanda no módulo de comanda
    Public Property QtdColunasFonteAlta As Integer

    ''' <summary>
    ''' Matches the model label against fixed uppercase text; under Visual Basic's default binary
    ''' comparison, "Epson" would not match "EPSON".
    ''' </summary>
    Public Function ObterModeloImpressora(ByVal modelo As String) As ModeloImpressoraProducaoEnum

        Try
            ' Any label outside these cases leaves the Select without a Return, so the function
            ' yields the enum's default value 0.
            Select Case modelo
                Case "TAICON (SEM STATUS)"
                    Return ModeloImpressoraProducaoEnum.TAICON
                Case "GENERICA"
                    Return ModeloImpressoraProducaoEnum.Generica
                Case "DIMEP"
                    Return ModeloImpressoraProducaoEnum.DIMEP
                Case "EPSON"
                    Return ModeloImpressoraProducaoEnum.Epson
                Case "MP2800 TH"
                    Return ModeloImpressoraProducaoEnum.BematechMP2800TH
                ' Both the plain brand label and the MP4000 TH label map to the same Bematech
                ' member, while "MP2800 TH" has a member of its own.
                Case "BEMATECH", "BEMATECH MP4000 TH"
                    Return ModeloImpressoraProducaoEnum.Bematech
                Case "ELGIN I9"
                    Return ModeloImpressoraProducaoEnum.ElginI9
                Case "ELGIN I7"
                    Return ModeloImpressoraProducaoEnum.ElginI7
                Case "DARUMA DR700"
                    Return ModeloImpressoraProducaoEnum.DarumaDr700
                Case "DARUMA DR800"
                    Return ModeloImpressoraProducaoEnum.DarumaDr800
            End Select

        Catch ex As Exception
            ' As in the print-request converters, only the message survives in the rethrown
            ' Exception.
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
