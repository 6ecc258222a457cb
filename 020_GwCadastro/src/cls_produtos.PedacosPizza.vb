' Looks up the maximum piece count stored for a pizza-assembly subgroup title in the licensed
' store, returning 0 when no active row matches.
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Data.OleDb
Imports DevExpress.Xpo.DB
Imports System.Dynamic

Partial Public Class cls_produtos

    Public Async Function ObterQtdPedacoPizzaPeloGrupoAsyncronica(grupoMontagemPizza As String) As Task(Of Integer)
        Try

            ''cria a tabela da licença para consulta
            Dim tblLicenca As New DataTable
            ' Loads the license on demand, because the query needs the store id of the first
            ' client.
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            ' Backslashes are doubled before quotes, so the title stays one MySQL string literal.
            tblLicenca = utilitarios.RealizaConecaoMysqlDataTable("select qtd_maxima from gw_produto_pizza_subgrupo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & Replace(Replace(grupoMontagemPizza, "\", "\\"), "'", "''") & "' limit 0,1", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            If tblLicenca.Rows.Count > 0 Then
                Return CInt(tblLicenca.Rows(0)("qtd_maxima"))
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Any failure is rethrown as a plain Exception carrying only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
