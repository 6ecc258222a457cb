' Loads and saves one sector's production print settings for the store and till in DadosEmpresa.
' The private fields are filled from, and written back to, a gw_config_impressor row keyed by
' idloja, numero_caixa and setor. CarregaConfiguracoes turns stored communication codes and slash
' paths into display labels and backslash paths. GravaImpressorasProducao does the reverse and
' writes the whole row in one update. The retry time is kept apart in mirevel:
' CarregaTentativasImpressao reads it and the save writes it first. The remaining methods list
' sectors and configured printers, and queue a test print in gw_impressor.
Imports MireVel
Imports CytaRio
Imports MySql.Data.MySqlClient
''' <summary>
''' Holds the production printer settings for one sector of the current store and till: main, backup
''' and copy printer, retry time, columns and stock sector. It reads and writes these through
''' gw_config_impressor and mirevel.
''' </summary>
Public Class cls_impressoras_producao
    ''' <summary>
    ''' Converts between ModeloImpressora values and the model text stored in the modelo_* columns.
    ''' Saving calls it with True and the enum, and loading calls it with False and the stored text.
    ''' </summary>
    Private configuracaoDll As New Configuracao.Funcoes
    ''' <summary>
    ''' Key used by GravaImpressorasProducao to find, create and update the row, so it must be set
    ''' before saving. CarregaConfiguracoes takes its sector as a parameter and does not set this
    ''' field.
    ''' </summary>
    Private _setorImpressao As String

    ''' <summary>
    ''' Stored in mirevel.tempo_tentativa, not in the sector row. It defaults to 2 when mirevel has
    ''' no row for the store and till.
    ''' </summary>
    Private _tentativasImpressao As Integer
    'produção
    Private _comunicacaoProducao As String
    ''' <summary>
    ''' After loading, the model is -1 when the stored name is empty. The communication field above
    ''' holds the display label, such as "DLL (PADRÃO)", not the stored code.
    ''' </summary>
    Private _modeloProducao As ModeloImpressora
    Private _viasProducao As Integer
    ''' <summary>
    ''' Held with backslashes in memory and saved with forward slashes. For example, \\PC\printer is
    ''' stored as //PC/printer and becomes \\PC\printer again on load.
    ''' </summary>
    Private _ipProducao As String
    ''' <summary>
    ''' Kept as a string. The listing shows SIM only where the stored column equals 1.
    ''' </summary>
    Private _bipProducao As String
    Private _espacamentoProducao As Integer
    'contingencia
    Private _comunicacaoContingencia As String
    Private _modeloContingencia As ModeloImpressora
    Private _viasContingencia As Integer
    Private _ipContingencia As String
    Private _bipContingencia As String
    Private _espacamentoContingencia As Integer
    'copia
    Private _comunicacaoCopia As String
    Private _modeloCopia As ModeloImpressora
    Private _viasCopia As Integer
    Private _ipCopia As String
    Private _bipCopia As String
    Private _espacamentoCopia As Integer
    ''' <summary>
    ''' These three flags are written as 1 or 0 to copia, contingencia and desativado, and read back
    ''' as Booleans.
    ''' </summary>
    Private _ativarCopia As Boolean
    Private _ativarContingencia As Boolean
    Private _setorDesativado As Boolean
    Private _setorEstoque As String
    ''' <summary>
    ''' Saved to and loaded from impressora_colunas.
    ''' </summary>
    Private _colunas As Integer

    Public Property Colunas() As Integer
        Get
            Return _colunas
        End Get
        Set(ByVal value As Integer)
            _colunas = value
        End Set
    End Property
    Public Property SetorEstoque() As String
        Get
            Return _setorEstoque
        End Get
        Set(ByVal value As String)
            _setorEstoque = value
        End Set
    End Property
    Public Property SetorImpressao() As String
        Get
            Return _setorImpressao
        End Get
        Set(ByVal value As String)
            _setorImpressao = value
        End Set
    End Property
    Public Property SetorDesativado() As Boolean
        Get
            Return _setorDesativado
        End Get
        Set(ByVal value As Boolean)
            _setorDesativado = value
        End Set
    End Property
    Public Property TentativasImpressao() As Integer
        Get
            Return _tentativasImpressao
        End Get
        Set(ByVal value As Integer)
            _tentativasImpressao = value
        End Set
    End Property
    'MASTER
    Public Property ComunicacaoProducao() As String
        Get
            Return _comunicacaoProducao
        End Get
        Set(ByVal value As String)
            _comunicacaoProducao = value
        End Set
    End Property
    Public Property ModeloProducao() As ModeloImpressora
        Get
            Return _modeloProducao
        End Get
        Set(ByVal value As ModeloImpressora)
            _modeloProducao = value
        End Set
    End Property
    Public Property ViasProducao() As Integer
        Get
            Return _viasProducao
        End Get
        Set(ByVal value As Integer)
            _viasProducao = value
        End Set
    End Property
    Public Property IpProducao() As String
        Get
            Return _ipProducao
        End Get
        Set(ByVal value As String)
            _ipProducao = value
        End Set
    End Property
    Public Property BipProducao() As String
        Get
            Return _bipProducao
        End Get
        Set(ByVal value As String)
            _bipProducao = value
        End Set
    End Property
    Public Property EspacamentoProducao() As Integer
        Get
            Return _espacamentoProducao
        End Get
        Set(ByVal value As Integer)
            _espacamentoProducao = value
        End Set
    End Property
    'CONTINGENCIA
    Public Property ComunicacaoContingencia() As String
        Get
            Return _comunicacaoContingencia
        End Get
        Set(ByVal value As String)
            _comunicacaoContingencia = value
        End Set
    End Property
    Public Property ModeloContingencia() As ModeloImpressora
        Get
            Return _modeloContingencia
        End Get
        Set(ByVal value As ModeloImpressora)
            _modeloContingencia = value
        End Set
    End Property
    Public Property ViasContingencia() As Integer
        Get
            Return _viasContingencia
        End Get
        Set(ByVal value As Integer)
            _viasContingencia = value
        End Set
    End Property
    Public Property IpContingencia() As String
        Get
            Return _ipContingencia
        End Get
        Set(ByVal value As String)
            _ipContingencia = value
        End Set
    End Property
    Public Property BipContingencia() As String
        Get
            Return _bipContingencia
        End Get
        Set(ByVal value As String)
            _bipContingencia = value
        End Set
    End Property
    Public Property EspacamentoContingencia() As Integer
        Get
            Return _espacamentoContingencia
        End Get
        Set(ByVal value As Integer)
            _espacamentoContingencia = value
        End Set
    End Property
    'COPIA
    Public Property AtivarCopia() As Boolean
        Get
            Return _ativarCopia
        End Get
        Set(ByVal value As Boolean)
            _ativarCopia = value
        End Set
    End Property
    Public Property AtivarContingencia() As Boolean
        Get
            Return _ativarContingencia
        End Get
        Set(ByVal value As Boolean)
            _ativarContingencia = value
        End Set
    End Property
    Public Property ComunicacaoCopia() As String
        Get
            Return _comunicacaoCopia
        End Get
        Set(ByVal value As String)
            _comunicacaoCopia = value
        End Set
    End Property
    Public Property ModeloCopia() As ModeloImpressora
        Get
            Return _modeloCopia
        End Get
        Set(ByVal value As ModeloImpressora)
            _modeloCopia = value
        End Set
    End Property

    Public Property ViasCopia() As Integer
        Get
            Return _viasCopia
        End Get
        Set(ByVal value As Integer)
            _viasCopia = value
        End Set
    End Property
    Public Property IpCopia() As String
        Get
            Return _ipCopia
        End Get
        Set(ByVal value As String)
            _ipCopia = value
        End Set
    End Property
    Public Property BipCopia() As String
        Get
            Return _bipCopia
        End Get
        Set(ByVal value As String)
            _bipCopia = value
        End Set
    End Property
    Public Property EspacamentoCopia() As Integer
        Get
            Return _espacamentoCopia
        End Get
        Set(ByVal value As Integer)
            _espacamentoCopia = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull. Otherwise it passes the text through
    ''' MySqlHelper.EscapeString so it can sit inside the single-quoted literals the queries build;
    ''' for example, O'Neil becomes O\'Neil.
    ''' </summary>
    Private Function EscapaSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

    ''' <summary>
    ''' Queues a test print by inserting a gw_impressor row with module BALCAO, cupom 0, the current
    ''' operator and time, and the three enum values written by name through ToString. The INI
    ''' status flag is written only after the insert succeeds, because an exception from the insert
    ''' skips it.
    ''' </summary>
    Sub RealizaTesteImpressoraProducao(boquetaCaixaProducaoExpedicao As SetorOperacaoImpressaoEnum, caixaMtTablet As SetorSolicitacaoImpressaoEnum, operacaoSolicitada As OperacaoSolicitadaImpressaoEnum,
                                       localImpressao As String)
        Try
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_impressor (numero_caixa,idloja,setor,modulo,cupom,datahora,codigo_operador,nome_operador,solicitacao,periferico,local_impressao) values ('" & DadosEmpresa.NumeroCaixa & "','" & DadosEmpresa.IdLoja & "','" & boquetaCaixaProducaoExpedicao.ToString & "','BALCAO','0','" & UtilitariosGlobal.ObterDataHoraPadraoMysql & "','" & Usuario.Codigo & "','" & EscapaSql(Usuario.NomeCompleto) & "','" & operacaoSolicitada.ToString & "','" & caixaMtTablet.ToString & "','" & EscapaSql(localImpressao) & "')")
            UtilitariosGlobal.GravaArquivoINI("GwImpressor.ini", "Operacoes", "status", 1)
        Catch ex As Exception
            ' Each method rethrows with only the message, so callers lose the original exception
            ' type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' idConfiguracao picks the mirevel row by id and idloja to receive the retry time. The printer
    ''' row, by contrast, is found by till and sector. The steps run one by one with no transaction,
    ''' so a later failure leaves the retry time already saved.
    ''' </summary>
    Sub GravaImpressorasProducao(idConfiguracao As Integer)
        Try
            Dim tabelaImpressora As New DataTable
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set tempo_tentativa='" & _tentativasImpressao & "' where idloja='" & DadosEmpresa.IdLoja & "' and id='" & idConfiguracao & "'")
            ' The row for this store, till and sector is created if missing and then read again,
            ' so the update below always has a row to change. This lookup does not filter on
            ' excluido; the update sets excluido=0, so the saved row is seen by loading and listing.
            tabelaImpressora = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and setor='" & EscapaSql(_setorImpressao) & "'")
            If tabelaImpressora.Rows.Count = 0 Then
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_config_impressor (idloja,numero_caixa,setor) values ('" & DadosEmpresa.IdLoja & "', '" & DadosEmpresa.NumeroCaixa & "', '" & EscapaSql(_setorImpressao) & "')")
            End If
            tabelaImpressora = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and setor='" & EscapaSql(_setorImpressao) & "'")
            ' The Else branch is reached only if the row still cannot be read after the insert
            ' above.
            If tabelaImpressora.Rows.Count > 0 Then
                ' Maps display labels back to stored codes, so "DLL (PADRÃO)" is saved as DLL and
                ' "SPOOL (WINDOWS)" as SPOOL. Any other text is saved as it stands. The fields
                ' themselves are overwritten, so afterwards the object holds the stored form, not
                ' the label.
                If _comunicacaoProducao = "DLL (PADRÃO)" Then _comunicacaoProducao = "DLL"
                If _comunicacaoContingencia = "DLL (PADRÃO)" Then _comunicacaoContingencia = "DLL"
                If _comunicacaoCopia = "DLL (PADRÃO)" Then _comunicacaoCopia = "DLL"


                If _comunicacaoProducao = "SPOOL (WINDOWS)" Then _comunicacaoProducao = "SPOOL"
                If _comunicacaoContingencia = "SPOOL (WINDOWS)" Then _comunicacaoContingencia = "SPOOL"
                If _comunicacaoCopia = "SPOOL (WINDOWS)" Then _comunicacaoCopia = "SPOOL"


                ' With start 1 and count -1, Replace swaps every backslash for a forward slash.
                ' Like the mapping above, it changes the fields in place.
                _ipProducao = Replace(_ipProducao, "\", "/", 1, -1)
                _ipContingencia = Replace(_ipContingencia, "\", "/", 1, -1)
                _ipCopia = Replace(_ipCopia, "\", "/", 1, -1)

                ' Writes all three printers, the flags, the stock sector, the columns and the
                ' operator with the time in one statement. Booleans become 1 or 0 through IIf, and
                ' models become text through configuracaoDll. The where clause matches the same
                ' store, till and sector as the lookup, so every matching row receives these
                ' values.
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_impressor set excluido=0,modelo_master='" & configuracaoDll.ObterNomeModeloImpressora(True, _modeloProducao, "") & "',comunicacao_master='" & EscapaSql(_comunicacaoProducao) & "',comunicacao_copia='" & EscapaSql(_comunicacaoCopia) & "',comunicacao_contingencia='" & EscapaSql(_comunicacaoContingencia) & "',desativado='" & IIf(_setorDesativado = True, 1, 0) & "',vias_master='" & _viasProducao & "',ip_master='" & EscapaSql(_ipProducao) & "',bip_master='" & EscapaSql(_bipProducao) & "',espaco_master='" & _espacamentoProducao & "',contingencia='" & IIf(_ativarContingencia = True, 1, 0) & "',modelo_contingencia='" & configuracaoDll.ObterNomeModeloImpressora(True, _modeloContingencia, "") & "',vias_contingencia='" & _viasContingencia & "',ip_contingencia='" & EscapaSql(_ipContingencia) & "',bip_contingencia='" & EscapaSql(_bipContingencia) & "',espaco_contingencia='" & _espacamentoContingencia & "',copia='" & IIf(_ativarCopia = True, 1, 0) & "',modelo_copia='" & configuracaoDll.ObterNomeModeloImpressora(True, _modeloCopia, "") & "',vias_copia='" & _viasCopia & "',ip_copia='" & EscapaSql(_ipCopia) & "',bip_copia='" & EscapaSql(_bipCopia) & "',espaco_copia='" & _espacamentoCopia & "',datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql & "',codigo_operador='" & Usuario.Codigo & "',nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "',setor_estoque='" & EscapaSql(_setorEstoque) & "',impressora_colunas='" & _colunas & "' where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and setor='" & EscapaSql(_setorImpressao) & "'")
            Else
                Throw New Exception("Não foi possível selecionar a impressora de expedição!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the retry time by idloja and numero_caixa, while the save writes it by idloja and id.
    ''' If several rows match, the first one is used.
    ''' </summary>
    Sub CarregaTentativasImpressao()
        Try
            Dim tabelaImpressora As New DataTable
            tabelaImpressora = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select idloja,numero_caixa,tempo_tentativa from mirevel where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "'")
            If tabelaImpressora.Rows.Count > 0 Then
                _tentativasImpressao = tabelaImpressora.Rows(0)("tempo_tentativa")
            Else
                _tentativasImpressao = 2
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the store's sectors not marked excluido, sorted by description. The result is not
    ''' filtered by till.
    ''' </summary>
    Function CarregaSetoresImpressao() As DataTable
        Try
            Return UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_setoresimpressao where idloja='" & DadosEmpresa.IdLoja & "' and excluido=0 order by descricao asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True after filling the fields from the live row for this store, till and Setor. It
    ''' returns False when no such row exists and leaves every field as it was. Column values are
    ''' converted implicitly into the field types.
    ''' </summary>
    Function CarregaConfiguracoes(Setor As String) As Boolean
        Try
            Dim tabelaImpressora As New DataTable
            tabelaImpressora = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor where idloja='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and excluido=0 and setor='" & EscapaSql(Setor) & "'")
            If tabelaImpressora.Rows.Count > 0 Then
                _colunas = tabelaImpressora.Rows(0)("impressora_colunas")
                _setorDesativado = tabelaImpressora.Rows(0)("desativado")
                ' Only DLL and SPOOL are turned into labels. Any other stored value leaves the
                ' field unchanged, whether empty or left over from an earlier load.
                If tabelaImpressora.Rows(0)("comunicacao_master") = "DLL" Then _comunicacaoProducao = "DLL (PADRÃO)"
                If tabelaImpressora.Rows(0)("comunicacao_master") = "SPOOL" Then _comunicacaoProducao = "SPOOL (WINDOWS)"
                ' An empty stored name sets -1 directly instead of calling the converter.
                If tabelaImpressora.Rows(0)("modelo_master") <> "" Then
                    _modeloProducao = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, tabelaImpressora.Rows(0)("modelo_master"))
                Else
                    _modeloProducao = -1
                End If
                _viasProducao = tabelaImpressora.Rows(0)("vias_master")
                ' Undoes the save-side replace: every forward slash becomes a backslash again.
                _ipProducao = Replace(tabelaImpressora.Rows(0)("ip_master"), "/", "\", 1, -1)
                _bipProducao = tabelaImpressora.Rows(0)("bip_master")
                _espacamentoProducao = tabelaImpressora.Rows(0)("espaco_master")
                _setorEstoque = tabelaImpressora.Rows(0)("setor_estoque")
                'contingencia
                _ativarContingencia = tabelaImpressora.Rows(0)("contingencia")
                If tabelaImpressora.Rows(0)("comunicacao_contingencia") = "DLL" Then _comunicacaoContingencia = "DLL (PADRÃO)"
                If tabelaImpressora.Rows(0)("comunicacao_contingencia") = "SPOOL" Then _comunicacaoContingencia = "SPOOL (WINDOWS)"
                If tabelaImpressora.Rows(0)("modelo_contingencia") <> "" Then
                    _modeloContingencia = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, tabelaImpressora.Rows(0)("modelo_contingencia"))
                Else
                    _modeloContingencia = -1
                End If
                ' Contingency fields are loaded even when the flag is off, so whatever was last
                ' saved stays available for editing.
                _viasContingencia = tabelaImpressora.Rows(0)("vias_contingencia")
                _ipContingencia = Replace(tabelaImpressora.Rows(0)("ip_contingencia"), "/", "\", 1, -1)
                _bipContingencia = tabelaImpressora.Rows(0)("bip_contingencia")
                _espacamentoContingencia = tabelaImpressora.Rows(0)("espaco_contingencia")
                'copia
                _ativarCopia = tabelaImpressora.Rows(0)("copia")
                If tabelaImpressora.Rows(0)("comunicacao_copia") = "DLL" Then _comunicacaoCopia = "DLL (PADRÃO)"
                If tabelaImpressora.Rows(0)("comunicacao_copia") = "SPOOL" Then _comunicacaoCopia = "SPOOL (WINDOWS)"
                If tabelaImpressora.Rows(0)("modelo_copia") <> "" Then
                    _modeloCopia = configuracaoDll.ObterNomeModeloImpressora(False, Nothing, tabelaImpressora.Rows(0)("modelo_copia"))
                Else
                    _modeloCopia = -1
                End If
                _viasCopia = tabelaImpressora.Rows(0)("vias_copia")
                _ipCopia = Replace(tabelaImpressora.Rows(0)("ip_copia"), "/", "\", 1, -1)
                _bipCopia = tabelaImpressora.Rows(0)("bip_copia")
                _espacamentoCopia = tabelaImpressora.Rows(0)("espaco_copia")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists this store and till's live rows except the CENTRAL DELIVERY sector. Flag columns are
    ''' turned into SIM or NÃO in SQL. Ordering by desativado puts active sectors first, since 0
    ''' sorts before 1 and NÃO before SIM, and then sorts by sector name.
    ''' </summary>
    Function CarregaGridListagem() As DataTable
        Try
            Return UtilitariosGlobal.RealizaConecaoMysqlDataTable("select if(desativado=1,'SIM','NÃO') As desativado,If(bip_master = 1,'SIM','NÃO') As bip_master,If(contingencia = 1,'SIM','NÃO') As contingencia,If(bip_contingencia = 1,'SIM','NÃO') As bip_contingencia,If(copia = 1,'SIM','NÃO') As copia,If(bip_copia = 1,'SIM','NÃO') As bip_copia,setor,comunicacao_master,modelo_master,vias_master,ip_master,espaco_master,comunicacao_contingencia,modelo_contingencia,vias_contingencia,ip_contingencia,espaco_contingencia,comunicacao_copia,modelo_copia,vias_copia,ip_copia,espaco_copia,datahora,nome_operador From gw_config_impressor Where idloja ='" & DadosEmpresa.IdLoja & "' and numero_caixa='" & DadosEmpresa.NumeroCaixa & "' and excluido=0 and setor<>'CENTRAL DELIVERY' order by desativado asc, setor asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
