' Looks up a supplier by code and copies its codigo, fantasia and razao into the public
' DadosFornecedor object. Each search first calls Inicializar, which creates the helper and
' license objects once per instance and points the license at the requested store.
Imports GwUtil.Model
Imports GwUtil.Util
Imports CytaRio
Imports GwEnum.Enuns
Imports System.Data.SqlClient
Public Class cls_fornecedores

    Private utilitarios As Funcoes
    Private licenca As GwLicenca.Gw.Licenca
    Public DadosFornecedor As cls_fornecedor_dados

    Sub New()
        DadosFornecedor = New cls_fornecedor_dados
    End Sub

    ''' <summary>
    ''' Rejects zero or negative store ids. CInt throws if idloja is beyond the Integer range, and
    ''' AlteraDadosEmpresa runs on every call even though the helpers are created only once.
    ''' </summary>
    Public Sub Inicializar(ByVal idloja As Long)
        Try
            If idloja <= 0 Then Throw New Exception("Loja inválida!")
            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
                utilitarios.ObterConfigServidor()
            End If
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If
            licenca.AlteraDadosEmpresa(CInt(idloja))
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function PesquisaFornecedor(ByVal idloja As Long, ByVal opcaoPesquisa As PesquisaFornecedor, ByVal codigoFornecedor As Long) As Boolean
        Try
            Dim dt As New DataTable
            Call Inicializar(idloja)
            ' Reset before searching, so a miss leaves an empty object rather than the previous
            ' supplier. Only pesquisaCodigo runs a query; any other option leaves dt empty and the
            ' method returns False. The query matches on codigo alone, skipping excluded and
            ' deactivated suppliers.
            DadosFornecedor = New cls_fornecedor_dados()
            Select Case opcaoPesquisa
                Case GwEnum.Enuns.PesquisaFornecedor.pesquisaCodigo
                    If Not codigoFornecedor > 0 Then Throw New Exception("Código do fornecedor inválido!")
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fornecedores where excluido=0 and codigo='" & codigoFornecedor & "' and desativado=0", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            End Select
            If dt.Rows.Count > 0 Then
                With DadosFornecedor
                    .codigo = dt.Rows(0).Item("codigo")
                    .fantasia = dt.Rows(0).Item("fantasia")
                    .razao = dt.Rows(0).Item("razao")
                End With
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
