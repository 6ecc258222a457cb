' Holds settings for two printers, a cashier printer and a second one switched on by a flag, and
' moves them between these fields and one row of the gw_config_cx table. CarregaConfiguracao reads
' the row by id and converts stored values into the forms the properties expose. GravaConfiguracao
' reverses those conversions and writes the fields back in one update. Communication codes are
' expanded to labels on load and shortened on save, and path separators are swapped in opposite
' directions by the two methods.
Imports MireVel
Imports GwUtil
Imports MySql.Data.MySqlClient
Public Class cls_impressora_caixa_boqueta
    ''' <summary>
    ''' The IP fields use backslashes in memory and forward slashes in the table, following the
    ''' Replace calls in the two methods.
    ''' </summary>
    Private _comunicacaoCaixa, _ipCaixa, _bipCaixa, _comunicacaoBoqueta, _ipBoqueta, _bipBoqueta As String
    ''' <summary>
    ''' CarregaConfiguracao sets these to -1 when the stored model name is empty.
    ''' </summary>
    Private _modeloCaixa, _modeloBoqueta As ModeloImpressora
    Private _espacamentoCaixa, _espacamentoBoqueta, _colunas As Integer
    Private _ativarBoqueta, _gavetaSinal As Boolean

    ''' <summary>
    ''' Persisted in the impressora_colunas column.
    ''' </summary>
    Public Property Colunas As Integer
        Get
            Return (_colunas)
        End Get
        Set(ByVal value As Integer)
            _colunas = value
        End Set
    End Property


    Public Property GavetaSinal As Boolean
        Get
            Return (_gavetaSinal)
        End Get
        Set(ByVal value As Boolean)
            _gavetaSinal = value
        End Set
    End Property

    Public Property ComunicacaoCaixa As String
        Get
            Return (_comunicacaoCaixa)
        End Get
        Set(ByVal value As String)
            _comunicacaoCaixa = value
        End Set
    End Property

    Public Property ModeloCaixa As ModeloImpressora
        Get
            Return (_modeloCaixa)
        End Get
        Set(ByVal value As ModeloImpressora)
            _modeloCaixa = value
        End Set
    End Property


    Public Property IpCaixa As String
        Get
            Return (_ipCaixa)
        End Get
        Set(ByVal value As String)
            _ipCaixa = value
        End Set
    End Property

    Public Property BipCaixa As String
        Get
            Return (_bipCaixa)
        End Get
        Set(ByVal value As String)
            _bipCaixa = value
        End Set
    End Property

    Public Property EspacamentoCaixa As Integer
        Get
            Return (_espacamentoCaixa)
        End Get
        Set(ByVal value As Integer)
            _espacamentoCaixa = value
        End Set
    End Property

    Public Property AtivarBoqueta As Boolean
        Get
            Return (_ativarBoqueta)
        End Get
        Set(ByVal value As Boolean)
            _ativarBoqueta = value
        End Set
    End Property

    Public Property ComunicacaoBoqueta As String
        Get
            Return (_comunicacaoBoqueta)
        End Get
        Set(ByVal value As String)
            _comunicacaoBoqueta = value
        End Set
    End Property

    Public Property ModeloBoqueta As ModeloImpressora
        Get
            Return (_modeloBoqueta)
        End Get
        Set(ByVal value As ModeloImpressora)
            _modeloBoqueta = value
        End Set
    End Property


    Public Property IpBoqueta As String
        Get
            Return (_ipBoqueta)
        End Get
        Set(ByVal value As String)
            _ipBoqueta = value
        End Set
    End Property

    Public Property BipBoqueta As String
        Get
            Return (_bipBoqueta)
        End Get
        Set(ByVal value As String)
            _bipBoqueta = value
        End Set
    End Property

    Public Property EspacamentoBoqueta As Integer
        Get
            Return (_espacamentoBoqueta)
        End Get
        Set(ByVal value As Integer)
            _espacamentoBoqueta = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for Nothing so the concatenated SQL gets an empty literal. Otherwise
    ''' MySqlHelper.EscapeString escapes quotes and backslashes so the value stays inside its quoted
    ''' SQL literal.
    ''' </summary>
    Private Function EscaparTexto(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub GravaConfiguracao(idConfiguracao As Integer)
        Try
            Dim dt As New DataTable

            ' Turns the display labels back into the short codes stored in the table, for example
            ' "SPOOL (WINDOWS)" becomes "SPOOL". Any other value passes through unchanged. These
            ' assignments overwrite the fields themselves, so after a save ComunicacaoCaixa
            ' returns "DLL" rather than "DLL (PADRÃO)" until the next load.
            If _comunicacaoCaixa = "DLL (PADRÃO)" Then
                _comunicacaoCaixa = "DLL"
            End If

            If _comunicacaoCaixa = "SPOOL (WINDOWS)" Then
                _comunicacaoCaixa = "SPOOL"
            End If

            If _comunicacaoBoqueta = "DLL (PADRÃO)" Then
                _comunicacaoBoqueta = "DLL"
            End If

            If _comunicacaoBoqueta = "SPOOL (WINDOWS)" Then
                _comunicacaoBoqueta = "SPOOL"
            End If

            ' Backslashes become forward slashes before saving, so \\srv\imp is stored as
            ' //srv/imp. CarregaConfiguracao reverses this. The fields in memory are rewritten
            ' too.
            _ipCaixa = Replace(_ipCaixa, "\", "/")
            _ipBoqueta = Replace(_ipBoqueta, "\", "/")

            ' Text values go through EscaparTexto. Model names come from ObterNomeModeloImpressora
            ' called with True, the opposite direction of the False call used on load. The flag is
            ' written as 1 or 0, and each save also records the timestamp from
            ' ObterDataHoraPadraoMysql and the current user's code and full name.
            mdl_formulario.UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set modelo_cx='" & mdl_formulario.configuracaoDll.ObterNomeModeloImpressora(True, _modeloCaixa) & "',comunicacao_caixa='" & EscaparTexto(_comunicacaoCaixa) & "',comunicacao_boqueta='" & EscaparTexto(_comunicacaoBoqueta) & "',ip_caixa='" & EscaparTexto(_ipCaixa) & "',bip_caixa='" & EscaparTexto(_bipCaixa) & "',espaco_caixa='" & _espacamentoCaixa & "',boqueta_ativar='" & IIf(_ativarBoqueta = True, 1, 0) & "',boqueta_modelo='" & mdl_formulario.configuracaoDll.ObterNomeModeloImpressora(True, _modeloBoqueta) & "',boqueta_ip='" & EscaparTexto(_ipBoqueta) & "',bip_boqueta='" & EscaparTexto(_bipBoqueta) & "',espaco_boqueta='" & _espacamentoBoqueta & "',datahora='" & mdl_formulario.UtilitariosGlobal.ObterDataHoraPadraoMysql & "',codigo_operador='" & mdl_formulario.Usuario.Codigo & "',nome_operador='" & EscaparTexto(mdl_formulario.Usuario.NomeCompleto) & "',impressora_colunas='" & _colunas & "' where id='" & idConfiguracao & "'")

        Catch ex As Exception

            ' Only the message is carried into the new Exception, so callers see neither the
            ' original exception type nor its stack trace.
            Throw New Exception(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Returns False when no row has the id, leaving every field as it was. Otherwise it fills the
    ''' fields from that row and returns True.
    ''' </summary>
    Public Function CarregaConfiguracao(idConfigCx As Integer) As Boolean
        Try
            Dim dt As New DataTable

            dt = mdl_formulario.UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_cx where id='" & idConfigCx & "'")

            If dt.Rows.Count > 0 Then
                ' Values are assigned with implicit conversion, so a NULL in any of these columns
                ' throws and surfaces through the catch.
                _colunas = dt.Rows(0).Item("impressora_colunas")

                ' Only the codes DLL and SPOOL are mapped to labels. Any other stored value leaves
                ' _comunicacaoCaixa holding its previous value.
                If dt.Rows(0).Item("comunicacao_caixa") = "DLL" Then _comunicacaoCaixa = "DLL (PADRÃO)"
                If dt.Rows(0).Item("comunicacao_caixa") = "SPOOL" Then _comunicacaoCaixa = "SPOOL (WINDOWS)"

                ' A non-empty stored name goes through ObterNomeModeloImpressora with False to
                ' yield the model value. An empty name gives -1 instead.
                If dt.Rows(0).Item("modelo_cx") <> "" Then
                    _modeloCaixa = mdl_formulario.configuracaoDll.ObterNomeModeloImpressora(False, , dt.Rows(0).Item("modelo_cx"))
                Else
                    _modeloCaixa = -1
                End If

                ' Forward slashes from the table become backslashes, inverting the conversion done
                ' on save.
                _ipCaixa = Replace(dt.Rows(0).Item("ip_caixa"), "/", "\")
                _bipCaixa = dt.Rows(0).Item("bip_caixa")
                _espacamentoCaixa = dt.Rows(0).Item("espaco_caixa")

                ' The stored 1 or 0 converts to True or False.
                _ativarBoqueta = dt.Rows(0).Item("boqueta_ativar")
                ' As for the cashier printer, codes other than DLL and SPOOL leave the previous
                ' value in place.
                If dt.Rows(0).Item("comunicacao_boqueta") = "DLL" Then _comunicacaoBoqueta = "DLL (PADRÃO)"
                If dt.Rows(0).Item("comunicacao_boqueta") = "SPOOL" Then _comunicacaoBoqueta = "SPOOL (WINDOWS)"

                If dt.Rows(0).Item("boqueta_modelo") <> "" Then
                    _modeloBoqueta = mdl_formulario.configuracaoDll.ObterNomeModeloImpressora(False, , dt.Rows(0).Item("boqueta_modelo"))
                Else
                    _modeloBoqueta = -1
                End If

                ' Same slash conversion as the cashier IP.
                _ipBoqueta = Replace(dt.Rows(0).Item("boqueta_ip"), "/", "\")
                _bipBoqueta = dt.Rows(0).Item("bip_boqueta")
                _espacamentoBoqueta = dt.Rows(0).Item("espaco_boqueta")

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function


End Class
