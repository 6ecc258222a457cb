' Looks up a store's commission entry by partial description and copies the first matching row's
' description, service commission and payment day into the three properties, returning whether a
' row was found. Pesquisa calls Inicializar itself, which creates the helper objects only once,
' and the search text passes through EscaparSql before entering the query.
Imports GwEnum
Imports GwEnum.Enuns
Imports GwLicenca
Imports CytaRio
Imports CytaRio.Funcoes

Public Class CadastroFinanceiroComissao

    Dim utilitarios As Funcoes
    Dim licenca As Gw.Licenca

    Public Property Descricao As String

    Public Property Porcentagem As Decimal

    Public Property DiaPagamento As Int32

    Public Sub Inicializar()

        Try

            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
                utilitarios.ObterConfigServidor()
            End If

            If IsNothing(licenca) Then
                licenca = New Gw.Licenca
                licenca.ObterDadosLicenca()
            End If

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    Public Function Pesquisa(ByVal criterio As String, ByVal idloja As Int64, Optional opcao As FiltroComissao = FiltroComissao.VINCULADO) As Boolean

        Try

            Dim dt As New DataTable

            Me.Inicializar()

            ' Only the VINCULADO option runs a query; any other option leaves dt empty, so
            ' Pesquisa returns False and the properties keep their earlier values.
            Select Case opcao

                Case FiltroComissao.VINCULADO

                    ' An empty or Nothing criterio produces like '%%', which matches every
                    ' non-deleted row of the store, and only the first row returned is used.
                    dt = Me.utilitarios.RealizaConecaoMysqlDataTable("select * from gw_orcamento_cadcomissao where excluido=0 and idloja='" & idloja & "' and descricao like '%" & EscaparSql(criterio) & "%'", TipoConexaoBancoDados.MySQL, "", "evrafen")

            End Select

            If dt.Rows.Count > 0 Then

                Me.Descricao = dt.Rows(0).Item("descricao")
                Me.Porcentagem = dt.Rows(0).Item("comissao_servico")
                Me.DiaPagamento = dt.Rows(0).Item("dia_pagamento")

                Return True

            Else

                Return False

            End If

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    Private Function EscaparSql(ByVal valor As String) As String

        If String.IsNullOrEmpty(valor) Then
            Return valor
        End If

        Return valor.Replace("\", "\\").Replace("'", "''")

    End Function

End Class
