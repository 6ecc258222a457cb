' Reads and writes settings rows in MySQL through UtilitariosGlobal.RealizaConecaoMysqlDataTable,
' with one class per settings table. Each class keeps the values in properties.
' CarregaConfiguracao fills them from the row matching an id and returns False when no row is
' found. GravaConfiguracao writes them back to that row, together with the current operator's
' code, name and timestamp. Text values go through MySqlHelper.EscapeString, with Nothing turned
' into an empty string, before being joined into the SQL, and errors are rethrown as a plain
' Exception with the same message.
Imports MySql.Data.MySqlClient

Public Class cls_controle_vendas_financeiro
    Property BaseCalculo As String

    ''' <summary>
    ''' Overwrites base_calculo of the mirevel row with this id and records who changed it and when.
    ''' The id is an Integer, so it is concatenated without escaping.
    ''' </summary>
    Public Sub GravaConfiguracao(idConfiguracao As Integer)

        Try

            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set base_calculo='" & MySqlHelper.EscapeString(If(Me.BaseCalculo, "")) & "'," &
                                                           "codigo_operador='" & Usuario.Codigo & "'," &
                                                           "nome_operador='" & MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "'," &
                                                           "datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql & "'" &
                                                           " where id='" & idConfiguracao & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The parameter has no declared type, so it is an Object. It is converted with CStr and
    ''' escaped, and Nothing becomes an empty id.
    ''' </summary>
    Public Function CarregaConfiguracao(idConfiguracao) As Boolean

        Try

            Dim tabela As New DataTable

            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select base_calculo from mirevel where id='" & MySqlHelper.EscapeString(CStr(If(idConfiguracao, ""))) & "'")

            If tabela.Rows.Count > 0 Then
                ' If several rows share the id, only the first is read. A NULL base_calculo cannot
                ' be converted to String, and the resulting error is rethrown by the Catch.
                Me.BaseCalculo = tabela.Rows(0).Item("base_calculo")

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function


End Class

''' <summary>
''' Settings of the price-check terminal, stored as the *_terminal_consulta columns of gw_config_cx.
''' </summary>
Public Class cls_consulta_preco

    Property Modelo As String
    Property Software As String
    Property TempoExibicao As Integer
    Property MensagemLinha1 As String
    Property MensagemLinha2 As String
    Property IpServidor As String
    Property UsuarioBanco As String
    Property SenhaBanco As String

    Public Sub GravaConfiguracao(idConfigCx As Integer)

        Try

            ' Backslashes are stored as forward slashes and CarregaConfiguracao turns them back.
            ' For example, "SRV\DB" is saved as "SRV/DB" and loads again as "SRV\DB".
            Me.IpServidor = Replace(Me.IpServidor, "\", "/")

            ' The display names are replaced by the short codes kept in the column. Any other text
            ' is saved unchanged, and the property itself is changed too.
            If Me.Software = "GARÇOM WEB" Then
                Me.Software = "GW"
            End If

            If Me.Software = "MISTER CHEF" Then
                Me.Software = "MC"
            End If

            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set servidor_terminal_consulta='" & MySqlHelper.EscapeString(If(Me.IpServidor, "")) & "'," &
                                                           "msg1_terminal_consulta='" & MySqlHelper.EscapeString(If(Me.MensagemLinha1, "")) & "'," &
                                                           "msg2_terminal_consulta='" & MySqlHelper.EscapeString(If(Me.MensagemLinha2, "")) & "'," &
                                                           "mod_terminal_consulta='" & MySqlHelper.EscapeString(If(Me.Modelo, "")) & "'," &
                                                           "senha_terminal_consulta='" & MySqlHelper.EscapeString(If(Me.SenhaBanco, "")) & "'," &
                                                           "software_terminal_consulta='" & MySqlHelper.EscapeString(If(Me.Software, "")) & "'," &
                                                           "tempo_terminal_consulta='" & Me.TempoExibicao & "'," &
                                                           "usuario_terminal_consulta='" & MySqlHelper.EscapeString(If(Me.UsuarioBanco, "")) & "'," &
                                                           "datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql & "'," &
                                                           "codigo_operador='" & Usuario.Codigo & "'," &
                                                           "nome_operador='" & MySqlHelper.EscapeString(If(Usuario.NomeCompleto, "")) & "' where id='" & idConfigCx & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Function CarregaConfiguracao(idConfigCx As Integer) As Boolean

        Try

            Dim tabela As New DataTable
            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_cx where id='" & idConfigCx & "'")

            If tabela.Rows.Count > 0 Then
                ' Reverses the slash replacement made when saving.
                Me.IpServidor = Replace(tabela.Rows(0).Item("servidor_terminal_consulta"), "/", "\")
                Me.MensagemLinha1 = tabela.Rows(0).Item("msg1_terminal_consulta")
                Me.MensagemLinha2 = tabela.Rows(0).Item("msg2_terminal_consulta")
                Me.Modelo = tabela.Rows(0).Item("mod_terminal_consulta")
                Me.SenhaBanco = tabela.Rows(0).Item("senha_terminal_consulta")
                ' Only "GW" maps back to "GARÇOM WEB"; every other stored code, "MC" included,
                ' loads as "MISTER CHEF".
                Me.Software = IIf(tabela.Rows(0).Item("software_terminal_consulta") = "GW", "GARÇOM WEB", "MISTER CHEF")
                Me.TempoExibicao = tabela.Rows(0).Item("tempo_terminal_consulta")
                Me.UsuarioBanco = tabela.Rows(0).Item("usuario_terminal_consulta")

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class

''' <summary>
''' Holds only an address; this class has no load or save methods.
''' </summary>
Public Class cls_config_servidor

    Property EnderecoIP As String

End Class
