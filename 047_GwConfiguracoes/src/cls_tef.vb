 
''' <summary>
''' Holds one cash register's TEF settings in memory and moves them to and from the gw_config_cx row
''' chosen by its id. Both CarregaConfiguracao and GravaConfiguracao go through
''' UtilitariosGlobal.RealizaConecaoMysqlDataTable. CarregaConfiguracao fills the private fields
''' from that row, and GravaConfiguracao writes them back with one UPDATE built by string
''' concatenation. File paths are saved with forward slashes and turned back into backslashes on
''' load, so a load, edit and save cycle keeps Windows-style paths in memory and Unix-style ones in
''' the table.
''' </summary>
Public Class cls_tef

    Private _habiltiarTef As Boolean
    Public Property HabiltiarTef As Boolean
        Get
            Return _habiltiarTef
        End Get
        Set(value As Boolean)
            _habiltiarTef = value
        End Set
    End Property

    Private _modeloTef As String
    Public Property ModeloTef As String
        Get
            Return _modeloTef
        End Get
        Set(value As String)
            _modeloTef = value
        End Set
    End Property

    Private _cupomResumido As Boolean
    Public Property CupomResumido As Boolean
        Get
            Return _cupomResumido
        End Get
        Set(value As Boolean)
            _cupomResumido = value
        End Set
    End Property

    Private _comprovanteCompleto As Boolean
    Public Property ComprovanteCompleto As Boolean
        Get
            Return _comprovanteCompleto
        End Get
        Set(value As Boolean)
            _comprovanteCompleto = value
        End Set
    End Property

    Private _comprovanteClinete As Boolean
    Public Property ComprovanteClinete As Boolean
        Get
            Return _comprovanteClinete
        End Get
        Set(value As Boolean)
            _comprovanteClinete = value
        End Set
    End Property

    Private _comprovanteLogista As Boolean
    Public Property ComprovanteLogista As Boolean
        Get
            Return _comprovanteLogista
        End Get
        Set(value As Boolean)
            _comprovanteLogista = value
        End Set
    End Property

    Private _solicitarConfirmacao As Boolean
    Public Property SolicitarConfirmacao As Boolean
        Get
            Return _solicitarConfirmacao
        End Get
        Set(value As Boolean)
            _solicitarConfirmacao = value
        End Set
    End Property

    Private _permitirValorAvulso As Boolean
    Public Property PermitirValorAvulso As Boolean
        Get
            Return _permitirValorAvulso
        End Get
        Set(value As Boolean)
            _permitirValorAvulso = value
        End Set
    End Property

    ''' <summary>
    ''' Written into tef_vias_cliente as plain decimal text with no range check, so zero or negative
    ''' counts are saved as given; ViasLojista below goes to tef_vias_estabelecimento the same way.
    ''' </summary>
    Private _viasCliente As Integer
    Public Property ViasCliente As Integer
        Get
            Return _viasCliente
        End Get
        Set(value As Integer)
            _viasCliente = value
        End Set
    End Property

    Private _viasLojista As Integer
    Public Property ViasLojista As Integer
        Get
            Return _viasLojista
        End Get
        Set(value As Integer)
            _viasLojista = value
        End Set
    End Property

    ''' <summary>
    ''' After a load this holds backslashes. GravaConfiguracao rewrites this field itself to forward
    ''' slashes before saving, so after a save the property returns the forward-slash form until the
    ''' next load; CaminhoResp behaves the same.
    ''' </summary>
    Private _caminhoReq As String
    Public Property CaminhoReq As String
        Get
            Return _caminhoReq
        End Get
        Set(value As String)
            _caminhoReq = value
        End Set
    End Property

    Private _caminhoResp As String
    Public Property CaminhoResp As String
        Get
            Return _caminhoResp
        End Get
        Set(value As String)
            _caminhoResp = value
        End Set
    End Property

    'ADD ATIVAR PARCELAMENTO
    Private _ativarParcelamento As Boolean
    Public Property AtivarParcelamento As Boolean
        Get
            Return _ativarParcelamento
        End Get
        Set(value As Boolean)
            _ativarParcelamento = value
        End Set
    End Property

    Private _tipoParcelamento As String
    Public Property TipoParcelamento As String
        Get
            Return _tipoParcelamento
        End Get
        Set(value As String)
            _tipoParcelamento = value
        End Set
    End Property

    ''' <summary>
    ''' Persisted in tef_qtd_parcelas next to TipoParcelamento and AtivarParcelamento; none of the
    ''' three is checked against the others before saving.
    ''' </summary>
    Private _qtdMaxParcelas As Integer
    Public Property QtdMaxParcelas As Integer
        Get
            Return _qtdMaxParcelas
        End Get
        Set(value As Integer)
            _qtdMaxParcelas = value
        End Set
    End Property

    Private _pagamentoPix As String
    Public Property PagamentoPix As String
        Get
            Return _pagamentoPix
        End Get
        Set(value As String)
            _pagamentoPix = value
        End Set
    End Property

    ''' <summary>
    ''' Writes the persisted fields into the row whose id is idConfigCx. Nothing here checks whether
    ''' a row matched, so an unknown id simply changes nothing.
    ''' </summary>
    Sub GravaConfiguracao(idConfigCx As Integer)
        Try

            ' Turning backslashes into forward slashes first means the paths only need quote
            ' doubling in the statement; for example C:\tef\req is stored as C:/tef/req.
            _caminhoReq = Replace(_caminhoReq, "\", "/")
            _caminhoResp = Replace(_caminhoResp, "\", "/")

            ' Booleans become '1' or '0' through IIf. Free text has each backslash doubled and
            ' then each single quote doubled, so MySQL reads it literally; for example a\b'c is
            ' sent as a\\b''c.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_cx set tef='" & IIf(_habiltiarTef = True, 1, 0) &
                                                           "',modelo_tef='" & Replace(Replace(_modeloTef, "\", "\\"), "'", "''") &
                                                           "',cupom_cliente='" & IIf(_comprovanteClinete = True, 1, 0) &
                                                           "',cupom_lojista='" & IIf(_comprovanteLogista = True, 1, 0) &
                                                           "',tef_confirmar='" & IIf(_solicitarConfirmacao = True, 1, 0) &
                                                           "',tef_valoravulso='" & IIf(_permitirValorAvulso = True, 1, 0) &
                                                           "',tef_vias_cliente='" & _viasCliente &
                                                           "',tef_vias_estabelecimento='" & _viasLojista &
                                                           "',tef_caminho_req='" & Replace(_caminhoReq, "'", "''") &
                                                           "',tef_caminho_resp='" & Replace(_caminhoResp, "'", "''") &
                                                           "', tef_qtd_parcelas='" & _qtdMaxParcelas &
                                                           "',tef_tipo_parcelamento='" & Replace(Replace(_tipoParcelamento, "\", "\\"), "'", "''") &
                                                           "', tef_ativar_parcelamento='" & IIf(_ativarParcelamento = True, 1, 0) &
                                                           "',tef_pagamento_pix='" & Replace(Replace(_pagamentoPix, "\", "\\"), "'", "''") &
                                                           "' where id='" & idConfigCx & "'")

        Catch ex As Exception
            ' Only the message is kept, so callers receive a plain Exception without the original
            ' exception type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True after copying the row with id idConfigCx into the fields. It returns False when
    ''' no row matches, and in that case it leaves every field as it was.
    ''' </summary>
    Function CarregaConfiguracao(idConfigCx As Integer) As Boolean
        Try
            Dim dt As New DataTable

            dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_cx where id='" & idConfigCx & "'")

            ' Only the first row is read, since the id is expected to select a single row.
            If dt.Rows.Count > 0 Then
                ' Each column value is converted implicitly to the field type; for example a tef
                ' value of 1 becomes True. A DBNull in any column makes that conversion throw,
                ' which leaves the fields assigned before it already overwritten.
                _habiltiarTef = dt.Rows(0)("tef")
                _modeloTef = dt.Rows(0)("modelo_tef")
                _comprovanteClinete = dt.Rows(0)("cupom_cliente")
                _comprovanteLogista = dt.Rows(0)("cupom_lojista")
                _solicitarConfirmacao = dt.Rows(0)("tef_confirmar")
                _permitirValorAvulso = dt.Rows(0)("tef_valoravulso")
                _viasCliente = dt.Rows(0)("tef_vias_cliente")
                _viasLojista = dt.Rows(0)("tef_vias_estabelecimento")
                _caminhoReq = dt.Rows(0)("tef_caminho_req")
                _caminhoResp = dt.Rows(0)("tef_caminho_resp")
                _ativarParcelamento = dt.Rows(0)("tef_ativar_parcelamento")
                _tipoParcelamento = dt.Rows(0)("tef_tipo_parcelamento")
                _qtdMaxParcelas = dt.Rows(0)("tef_qtd_parcelas")
                _pagamentoPix = dt.Rows(0)("tef_pagamento_pix")

                ' Reverses the conversion done on save, so C:/tef/req comes back as C:\tef\req.
                ' Any path that was typed with forward slashes is converted to backslashes as
                ' well.
                _caminhoReq = Replace(_caminhoReq, "/", "\")
                _caminhoResp = Replace(_caminhoResp, "/", "\")

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' This is the same message-only rethrow as in GravaConfiguracao.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
