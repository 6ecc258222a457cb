' Loads all gw_produto_alteracao rows for one store and closing number into a DataTable named
' after that table. The Funcoes helper is created on first use.
Imports CytaRio

Public Class cls_relatorio_produtos_alteracao
    Private utilitarios As Funcoes

    ''' <summary>
    ''' idLoja is not used here. The helper is created once per instance and reused by later calls.
    ''' </summary>
    Private Sub Inicializar(idLoja As Long)
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Function GetProdutosAlteracao(idLoja As Long, numeroFechamento As Integer) As DataTable

        Try
            Inicializar(idLoja)
            Dim objReturn As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_alteracao where  idloja='" & idLoja & "' and numero_fechamento='" & numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.TipoServidor, "", "evrafen")
            objReturn.TableName = "gw_produto_alteracao"
            Return objReturn
        Catch ex As Exception
            Throw ex
        End Try

    End Function
End Class
