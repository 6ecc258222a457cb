' Converts a base price into a marketplace price using a store's named price table, which defines
' a surcharge or a discount. CalculaValorMarktPlace checks its inputs and then calls Inicializar.
' Inicializar creates the helper and licence objects on first use and points the licence at the
' store. The method then reads the table row and adjusts the value. Both objects are kept in
' instance fields and reused by later calls.
Option Compare Text
Imports CytaRio
Imports GwEnum
Public Class TabelaDePreco

    Dim utilitarios As CytaRio.Funcoes
    Dim licenca As GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Each object is created only while its field is empty, so repeated calls reuse it.
    ''' AlteraDadosEmpresa runs on every call, so the licence always follows the latest store id.
    ''' </summary>
    Public Sub Inicializar(ByVal idloja As Long)
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
                utilitarios.ObterConfigServidor()
            End If

            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If
            licenca.AlteraDadosEmpresa(idloja)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Function CalculaValorMarktPlace(ByVal tabela As String, ByVal valorBase As Decimal, ByVal idloja As Long) As Decimal
        Try

            If String.IsNullOrEmpty(tabela) Then Throw New Exception("Nome da tabela inválida!")
            If valorBase <=0 then Throw new Exception("Valor base inválido!")
            If idloja <=0 Then Throw new Exception("Id da loja inválido!")
            
            Inicializar(idloja)

            Dim dt As DataTable = Utilitarios.RealizaConecaoMysqlDataTable($"select * from gw_produto_tabela where excluido=0 and idloja='{idloja}' and titulo='{EscapaSql(tabela)}'", TipoConexaoBancoDados.DADOS, "", "evrafen")
            If dt.Rows.Count = 0 Then Throw New Exception("Não foi possível obter a tabela de preço MarktPlace!")

            ' Only the first row is read. Option Compare Text makes this Select Case and the '%'
            ' tests ignore case, so 'acrescimo' also takes the surcharge branch. Any other value
            ' throws.
            Select Case dt.Rows(0).Item("acrescimo_desconto")
                Case "ACRESCIMO" 'acrescimo
                    If dt.Rows(0).Item("fator") = "%" Then 'percentual
                        valorBase += utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(valorBase, dt.Rows(0).Item("valor")), True, 2)
                    Else 'moeda
                        ' With a fixed amount, a base of 100 and a valor of 5 pass 105 to
                        ' FormataMoedaBrasil, and its result becomes the returned value.
                        valorBase = utilitarios.FormataMoedaBrasil(valorBase + dt.Rows(0).Item("valor"), True, 2)
                    End If
                Case "DESCONTO" 'desconto
                    If dt.Rows(0).Item("fator") = "%" Then 'percentual
                        valorBase -= utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(valorBase, dt.Rows(0).Item("valor")), True, 2)
                    Else 'moeda
                        valorBase = utilitarios.FormataMoedaBrasil(valorBase - dt.Rows(0).Item("valor"), True, 2)
                    End If
                Case Else
                    Throw New Exception("tabela não homologada!")
            End Select

            Return valorBase
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
