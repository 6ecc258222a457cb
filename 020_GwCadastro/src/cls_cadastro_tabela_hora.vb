' Keeps hourly-rate records in gw_cadastro_tabela_hora for each store. Every public method first
' calls Inicialisar, which lazily creates the shared Funcoes and license helpers and points them
' at the given store, so callers need no separate setup.
Imports CytaRio
Imports GwEnum
Public Class cls_cadastro_tabela_hora

    Private utilitarios As Funcoes
    Private licenca As GwLicenca.Gw.Licenca

    ''' <summary>
    ''' Método para escapar valores de texto usados nos comandos SQL
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' The helpers are created, and the license data read, only on the first call. The store switch
    ''' and server configuration load run on every call, so later calls with another store id
    ''' retarget the same objects.
    ''' </summary>
    Public Sub Inicialisar(ByVal idLoja As Integer)

        Try

            If IsNothing(utilitarios) Then
                utilitarios = New Funcoes
            End If

            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If

            licenca.AlteraDadosEmpresa(idLoja)

            utilitarios.ObterConfigServidor()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Sub SetGravar(ByVal idLoja As Integer, ByVal codigoOperador As Integer, ByVal nomeOperador As String, ByVal titulo As String, ByVal minutos As Integer, ByVal tipoPagamento As Enuns.TabelaHoraTipoPag,
                         ByVal valor As Decimal)

        Try

            Inicialisar(idLoja)

            ' Looks for an active row matching store, title and minutes. If one is found the
            ' insert is skipped, so saving Hora with 60 twice keeps a single row.
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cadastro_tabela_hora where excluido=0 and idloja='" & idLoja & "' and titulo='" & EscaparSql(titulo) & "' and minutos='" & minutos & "'", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

            If dt.Rows.Count = 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_cadastro_tabela_hora (idloja,titulo,minutos) values ('" & idLoja & "','" & EscaparSql(titulo) & "','" & minutos & "')", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

                ' Re-reads after inserting so dt holds the stored record; an empty result here is
                ' raised as a save error.
                dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cadastro_tabela_hora where excluido=0 and idloja='" & idLoja & "' and titulo='" & EscaparSql(titulo) & "' and minutos='" & minutos & "'", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

                If dt.Rows.Count = 0 Then Throw New Exception("Erro ao grava o registro!")
            End If

            utilitarios.RealizaConecaoMysqlDataTable("update gw_cadastro_tabela_hora set ", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Function GetListagemTitulos(ByVal idLoja As Integer) As DataTable

        Try

            Inicialisar(idLoja)

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cadastro_tabela_hora where excluido=0 and idloja='" & idLoja & "'", TipoConexaoBancoDados.CONTROLESIS, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
