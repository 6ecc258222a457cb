''' <summary>
''' Stores the caller-ID port configuration for the current store in gw_config_bina, using the store
''' id, cashier number and logged-in user to build each MySQL statement. GravaBina refuses a port
''' already active for the store, inserts a bare row, reads it back as the newest one for this
''' cashier, and then fills in the model, port, timestamp and operator. ExcluiBina soft-deletes by
''' port, and CarregaListagemBina lists the active rows.
''' </summary>
Public Class cls_configuracao_delivery_bina
    Private _modeloBinaConfig As ModeloBina
    Private _portaBina As String

    Public Property PortaBina As String
        Get
            Return _portaBina
        End Get
        Set(ByVal value As String)
            _portaBina = value
        End Set
    End Property

    Public Property ModeloBinaConfig As ModeloBina
        Get
            Return _modeloBinaConfig
        End Get
        Set(ByVal value As ModeloBina)
            _modeloBinaConfig = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value fits inside a quoted MySQL literal, so
    ''' O'Neil becomes O''Neil; Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub GravaBina()
        Try
            Dim dtb_existe As New DataTable

            ' Only rows with excluido=0 in the same store count, so a port freed by ExcluiBina can
            ' be reused.
            dtb_existe = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id from gw_config_bina where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "' and porta='" & EscapaSql(_portaBina) & "'")

            If dtb_existe.Rows.Count > 0 Then
                Throw New Exception("Esta porta já esta em uso!")
            End If

            UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_config_bina (numero_caixa,idloja) values ('" & DadosEmpresa.NumeroCaixa & "','" & DadosEmpresa.IdLoja & "')")

            ' Takes the highest id for this store and cashier as the row just inserted.
            dtb_existe = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select id from gw_config_bina where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' order by id desc limit 0,1")

            If dtb_existe.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar o registro!")
            End If

            ' The model written is always the text for IDENTECH_ICBOX, whatever ModeloBinaConfig
            ' holds.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_bina set modelo='" & UtilitariosGlobal.ObterNomeBinaTexto(ModeloBina.IDENTECH_ICBOX) & "',porta='" & EscapaSql(_portaBina) & "',data_operacao='" & UtilitariosGlobal.ObterDataHoraPadraoMysql & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(CStr(Usuario.NomeCompleto)) & "' where id='" & dtb_existe.Rows(0)("id") & "'")
        Catch ex As Exception
            ' Only the message survives the rethrow; the original exception type and stack trace
            ' are lost.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub ExcluiBina()
        Try
            ' Marks every active row of this store with this port as deleted; if no row matches,
            ' nothing changes and no error is raised.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_bina set excluido=1,data_operacao='" & UtilitariosGlobal.ObterDataHoraPadraoMysql & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(CStr(Usuario.NomeCompleto)) & "' where excluido=0 and idloja='" & DadosEmpresa.IdLoja & "' and porta='" & EscapaSql(_portaBina) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Function CarregaListagemBina() As DataTable
        Try
            Return UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_bina where excluido=0 And idloja='" & DadosEmpresa.IdLoja & "' order by porta asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
