' Holds the printing setup of one work area of the order system and moves it to and from the MySQL
' tables gw_setores_comanda and gw_config_impressor_comanda. That setup covers a production
' printer, its contingency and copy printers, and a cashier printer. Callers set Setores and
' SetorImpressao first, because the queries key on them together with the store id from
' DadosEmpresa. The Carrega methods turn stored values into screen labels and backslash addresses,
' and GravaConfigImpressao turns them back before writing, so the private fields hold either form
' depending on which call ran last. GravaSetor and ExcluiSetor create, rename and soft-delete work
' areas and stamp the operator from Usuario, and every database method rethrows failures as a
' plain Exception carrying only the original message.
Imports CytaRio
Imports MireVel
Imports MySql.Data.MySqlClient

Public Class cls_comanda_android_ios

    ''' <summary>
    ''' Id of the work area row in gw_setores_comanda. When it is empty, GravaSetor inserts a new
    ''' row first and then stores that row's id here.
    ''' </summary>
    Private _idSetor As String
    ''' <summary>
    ''' Work area name. It is written to the setor column of gw_setores_comanda and matched against
    ''' local_trabalho in every gw_config_impressor_comanda query.
    ''' </summary>
    Private _setores As String
    ''' <summary>
    ''' Printing sector that, together with the work area, selects the production row. The cashier
    ''' row ignores it and always uses the fixed sector 'CAIXA TABLET'.
    ''' </summary>
    Private _setorImpressao As String
    ''' <summary>
    ''' After loading, this holds the screen label "DLL (PADRÃO)" or "SPOOL (WINDOWS)". Saving
    ''' reduces it to "DLL" or "SPOOL", and any other text passes through unchanged in both
    ''' directions.
    ''' </summary>
    Private _comunicacaoProducao As String
    ''' <summary>
    ''' -1 means no model. The loaders set -1 whenever the stored model name is an empty string.
    ''' </summary>
    Private _modeloProducao As ModeloImpressora
    Private _viasProducao As Integer
    ''' <summary>
    ''' On screen the address uses backslashes, and in the table it uses forward slashes. For
    ''' example, \\srv\prn is saved as //srv/prn and loaded back as \\srv\prn.
    ''' </summary>
    Private _ipProducao As String
    ''' <summary>
    ''' Kept as text and stored as is. The listing shows 'SIM' only when the stored bip value equals
    ''' 1.
    ''' </summary>
    Private _bipProducao As String
    Private _espacamentoProducao As Integer
    ''' <summary>
    ''' The contingency fields mirror the production group and are stored in the *_contingencia
    ''' columns of the same production row.
    ''' </summary>
    Private _comunicacaoContingencia As String
    Private _modeloContingencia As ModeloImpressora
    Private _viasContingencia As Integer
    Private _ipContingencia As String
    Private _bipContingencia As String
    Private _espacamentoContingencia As Integer
    ''' <summary>
    ''' The copy fields mirror the production group and are stored in the *_copia columns of the
    ''' same production row.
    ''' </summary>
    Private _comunicacaoCopia As String
    Private _modeloCopia As ModeloImpressora
    Private _viasCopia As Integer
    Private _ipCopia As String
    Private _bipCopia As String
    Private _espacamentoCopia As Integer
    ''' <summary>
    ''' Saved as 1 or 0 in the copia column, and loaded back from that number into a Boolean.
    ''' </summary>
    Private _ativarCopia As Boolean
    ''' <summary>
    ''' Saved as 1 or 0 in the contingencia column. The listing shows it as 'SIM' or 'NÃO'.
    ''' </summary>
    Private _ativarContingencia As Boolean
    ''' <summary>
    ''' Stored in desativado as 1 or 0. The listing places rows that are not deactivated ahead of
    ''' deactivated ones.
    ''' </summary>
    Private _setorDesativado As Boolean
    ''' <summary>
    ''' The cashier fields live in a separate row of gw_config_impressor_comanda with setor 'CAIXA
    ''' TABLET' for the same work area, not in the production row.
    ''' </summary>
    Private _comunicacaoCaixa As String
    Private _modeloCaixa As ModeloImpressora
    Private _viasCaixa As Integer
    Private _ipCaixa As String
    Private _bipCaixa As String
    Private _espacamentoCaixa As Integer
    ''' <summary>
    ''' Written to and read from setor_estoque on the production row only.
    ''' </summary>
    Private _setorEstoque As String
    ''' <summary>
    ''' Both rows have an impressora_colunas column. _colunasCaixa goes to the cashier row and
    ''' _colunasProducao to the production row.
    ''' </summary>
    Private _colunasCaixa As Integer
    Private _colunasProducao As Integer

    Public Property ColunasProducao() As Integer
        Get
            Return _colunasProducao
        End Get
        Set(ByVal value As Integer)
            _colunasProducao = value
        End Set
    End Property

    Public Property ColunasCaixa() As Integer
        Get
            Return _colunasCaixa
        End Get
        Set(ByVal value As Integer)
            _colunasCaixa = value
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

    ''' <summary>
    ''' An empty value marks a work area not yet saved. ExcluiSetor needs it filled, since it is the
    ''' only key in that update.
    ''' </summary>
    Public Property IdSetor() As String
        Get
            Return _idSetor
        End Get
        Set(ByVal value As String)
            _idSetor = value
        End Set
    End Property
    ''' <summary>
    ''' Set this before any load, save or listing, because each of those queries filters on it.
    ''' </summary>
    Public Property Setores() As String
        Get
            Return _setores
        End Get
        Set(ByVal value As String)
            _setores = value
        End Set
    End Property
    Public Property EspacamentoCaixa() As Integer
        Get
            Return _espacamentoCaixa
        End Get
        Set(ByVal value As Integer)
            _espacamentoCaixa = value
        End Set
    End Property
    Public Property BipCaixa() As String
        Get
            Return _bipCaixa
        End Get
        Set(ByVal value As String)
            _bipCaixa = value
        End Set
    End Property
    ''' <summary>
    ''' After GravaConfigImpressao this returns the slash form written to the table, because the
    ''' save rewrites the field in place.
    ''' </summary>
    Public Property IpCaixa() As String
        Get
            Return _ipCaixa
        End Get
        Set(ByVal value As String)
            _ipCaixa = value
        End Set
    End Property
    Public Property ViasCaixa() As Integer
        Get
            Return _viasCaixa
        End Get
        Set(ByVal value As Integer)
            _viasCaixa = value
        End Set
    End Property
    ''' <summary>
    ''' After CarregaConfiguracoesImpressaoCaixa this is -1 when no model name is stored.
    ''' GravaConfigImpressao then writes -1 back as an empty modelo_caixa.
    ''' </summary>
    Public Property ModeloCaixa() As ModeloImpressora
        Get
            Return _modeloCaixa
        End Get
        Set(ByVal value As ModeloImpressora)
            _modeloCaixa = value
        End Set
    End Property
    ''' <summary>
    ''' Returns "DLL" instead of "DLL (PADRÃO)" once GravaConfigImpressao has run, because the save
    ''' rewrites the field.
    ''' </summary>
    Public Property ComunicacaoCaixa() As String
        Get
            Return _comunicacaoCaixa
        End Get
        Set(ByVal value As String)
            _comunicacaoCaixa = value
        End Set
    End Property


    ''' <summary>
    ''' Required by CarregaConfiguracoesImpressoraProducao and GravaConfigImpressao.
    ''' CarregaConfiguracoesImpressoraCaixa and CarregaGridListagem do not use it.
    ''' </summary>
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
    ''' Creates the work area when IdSetor is empty, then always runs an update that writes the
    ''' name, time and operator code and name. The insert sets only the store and name, so the
    ''' update is what stamps the audit fields, on new rows and on renames alike.
    ''' </summary>
    Public Sub GravaSetor()
        Try

            Dim tabela As New DataTable

            ' In Visual Basic, Nothing compares equal to "", so a fresh instance whose field was
            ' never set also takes the insert path.
            If _idSetor = "" Then

                ' The insert writes only idloja and setor, and the new id is read back by the
                ' select that follows.
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_setores_comanda (idloja,setor) values ('" & EscapaSql(DadosEmpresa.IdLoja) & "','" & EscapaSql(_setores) & "')")

                '/*///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////*/
                '/*////////////////////////////////////////Carrega o id inserido no banco///////////////////////////////////////////////*/
                '/*///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////*/

                tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_setores_comanda where idloja='" & EscapaSql(DadosEmpresa.IdLoja) & "' order by id desc limit 0,1")

                ' The row with the highest id for this store is taken to be the one just inserted.
                ' If the store has no rows at all, the save stops with this message.
                If tabela.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível selecionar o registro!")
                Else
                    ' The numeric id is implicitly converted into the string field, so the update
                    ' below and any later save target this row.
                    _idSetor = tabela.Rows(0).Item("id")
                End If

            End If

            '/*///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////*/
            '/*////////////////////////////////////////Atualiza as informações//////////////////////////////////////////////////////////*/
            '/*///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////*/

            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_setores_comanda set " & _
                                                           "setor='" & EscapaSql(_setores) & "'," & _
                                                           "datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "'," & _
                                                           "codigo_operador='" & EscapaSql(Usuario.Codigo) & "'," & _
                                                           "nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "' where id='" & EscapaSql(_idSetor) & "'")

        Catch ex As Exception
            ' Only the message survives this rethrow, so callers cannot tell a connection error
            ' from the missing-row case above.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the work area named by IdSetor by setting excluido=1 and stamping time and
    ''' operator. CarregaSetoresTrabalho then stops listing it, and this method leaves its printer
    ''' rows in gw_config_impressor_comanda untouched.
    ''' </summary>
    Public Sub ExcluiSetor()
        Try

            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_setores_comanda set " &
                                                           "excluido=1," & _
                                                           "datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "'," & _
                                                           "codigo_operador='" & EscapaSql(Usuario.Codigo) & "'," & _
                                                           "nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "' where id='" & EscapaSql(_idSetor) & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves one printing sector of a work area. It makes sure the production row and the 'CAIXA
    ''' TABLET' row exist, normalizes communication labels and addresses, then updates the cashier
    ''' row followed by the production row. The fields end up in stored form, not screen form.
    ''' </summary>
    Public Sub GravaConfigImpressao()
        Try
            Dim tabela As New DataTable
            Dim tCaixa As New DataTable

            ' Looks the production row up by store, work area and printing sector to check whether
            ' it exists.
            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_comanda where idloja='" & EscapaSql(DadosEmpresa.IdLoja) & "' and local_trabalho='" & EscapaSql(_setores) & "' and setor='" & EscapaSql(_setorImpressao) & "'")

            ' Creates an empty row holding only the three key columns. The update further down
            ' fills in the rest.
            If tabela.Rows.Count = 0 Then
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_config_impressor_comanda (idloja,local_trabalho,setor) values ('" & EscapaSql(DadosEmpresa.IdLoja) & "', '" & EscapaSql(_setores) & "', '" & EscapaSql(_setorImpressao) & "')")
            End If

            ' Reads the row again so its id is available for the final update, whether the row was
            ' just inserted or already existed.
            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_comanda where idloja='" & EscapaSql(DadosEmpresa.IdLoja) & "' and local_trabalho='" & EscapaSql(_setores) & "' and setor='" & EscapaSql(_setorImpressao) & "'")

            If tabela.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar as configurações de impressão!")
            End If

            ' The screen labels have to be reduced before the updates run, because the updates
            ' write these fields as they stand. A loaded "DLL (PADRÃO)" is stored as "DLL", and
            ' the loaders map it back.
            If _comunicacaoCaixa = "DLL (PADRÃO)" Then
                _comunicacaoCaixa = "DLL"
            End If

            If _comunicacaoProducao = "DLL (PADRÃO)" Then
                _comunicacaoProducao = "DLL"
            End If

            If _comunicacaoContingencia = "DLL (PADRÃO)" Then
                _comunicacaoContingencia = "DLL"
            End If

            If _comunicacaoCopia = "DLL (PADRÃO)" Then
                _comunicacaoCopia = "DLL"
            End If

            ' Same reduction for the spooler label: "SPOOL (WINDOWS)" becomes "SPOOL". Labels that
            ' match neither check are stored exactly as typed.
            If _comunicacaoCaixa = "SPOOL (WINDOWS)" Then
                _comunicacaoCaixa = "SPOOL"
            End If

            If _comunicacaoProducao = "SPOOL (WINDOWS)" Then
                _comunicacaoProducao = "SPOOL"
            End If

            If _comunicacaoContingencia = "SPOOL (WINDOWS)" Then
                _comunicacaoContingencia = "SPOOL"
            End If

            If _comunicacaoCopia = "SPOOL (WINDOWS)" Then
                _comunicacaoCopia = "SPOOL"
            End If

            ' Backslashes become forward slashes before storage. For example, \\srv\prn becomes
            ' //srv/prn, and the loaders reverse this with Replace.
            _ipCaixa = Replace(_ipCaixa, "\", "/")
            _ipProducao = Replace(_ipProducao, "\", "/")
            _ipContingencia = Replace(_ipContingencia, "\", "/")
            _ipCopia = Replace(_ipCopia, "\", "/")
            '/*///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////*/
            '/*////////////////////////////////Atualiza as informações no banco garçomweb (TABLETS)//////////////////////////////////*/
            '/*///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////*/

            tCaixa = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_config_impressor_comanda where idloja='" & EscapaSql(DadosEmpresa.IdLoja) & "' and setor='CAIXA TABLET' and local_trabalho='" & EscapaSql(_setores) & "'", , , "evrafen")
            ' If the work area has no cashier row yet, one is inserted through UtilitariosDll with
            ' the extra "evrafen" argument and read back for its id. The cashier update that
            ' follows writes modelo_caixa as an empty string when the model is -1, otherwise the
            ' name returned by configuracaoDll.
            If tCaixa.Rows.Count <= 0 Then
                UtilitariosDll.RealizaConecaoMysqlDataTable("insert into gw_config_impressor_comanda (idloja,setor,local_trabalho) values ('" & EscapaSql(DadosEmpresa.IdLoja) & "','CAIXA TABLET','" & EscapaSql(_setores) & "')", , , "evrafen")

                '/*###############################################################################################################################*/
                '/*#############################################Carrega o id inserido no banco########################################################*/
                '/*###############################################################################################################################*/

                tCaixa = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_config_impressor_comanda where idloja='" & EscapaSql(DadosEmpresa.IdLoja) & "' and setor='CAIXA TABLET' and local_trabalho='" & EscapaSql(_setores) & "'", , , "evrafen")
                ' Without a cashier id the method stops before either update. A production row
                ' inserted above stays with only its key columns filled.
                If tCaixa.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível obter os dados da impressora do caixa!")
                End If
            End If

            '/*####################################################Atualização dos dados do caixa####################################################################*/
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_impressor_comanda set " & _
                                      "comunicacao_caixa='" & EscapaSql(_comunicacaoCaixa) & "'," & _
                                       "modelo_caixa='" & EscapaSql(IIf(_modeloCaixa = -1, "", configuracaoDll.ObterNomeModeloImpressora(True, _modeloCaixa, ""))) & "'," & _
                                       "ip_caixa='" & EscapaSql(_ipCaixa) & "'," & _
                                       "bip_caixa='" & EscapaSql(_bipCaixa) & "'," & _
                                       "espaco_caixa='" & _espacamentoCaixa & "'," & _
                                       "impressora_colunas='" & _colunasCaixa & "' where id='" & tCaixa.Rows(0).Item("id") & "'")

            '/*************************************************Atualiza a configuração dos tablets********************************************************************/
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_impressor_comanda set " & _
                                            "modelo_master='" & EscapaSql(configuracaoDll.ObterNomeModeloImpressora(True, _modeloProducao, "")) & "'," & _
                                            "comunicacao_master='" & EscapaSql(_comunicacaoProducao) & "'," & _
                                            "comunicacao_copia='" & EscapaSql(_comunicacaoCopia) & "'," & _
                                            "comunicacao_contingencia='" & EscapaSql(_comunicacaoContingencia) & "'," & _
                                            "desativado='" & IIf(_setorDesativado, 1, 0) & "'," & _
                                            "vias_master='" & _viasProducao & "'," & _
                                            "ip_master='" & EscapaSql(_ipProducao) & "'," & _
                                            "bip_master='" & EscapaSql(_bipProducao) & "'," & _
                                            "espaco_master='" & _espacamentoProducao & "'," & _
                                            "contingencia='" & IIf(_ativarContingencia, 1, 0) & "'," & _
                                            "modelo_contingencia='" & EscapaSql(configuracaoDll.ObterNomeModeloImpressora(True, _modeloContingencia, "")) & "'," & _
                                            "vias_contingencia='" & _viasContingencia & "'," & _
                                            "ip_contingencia='" & EscapaSql(_ipContingencia) & "'," & _
                                            "bip_contingencia='" & EscapaSql(_bipContingencia) & "'," & _
                                            "espaco_contingencia='" & _espacamentoContingencia & "'," & _
                                            "copia='" & IIf(_ativarCopia, 1, 0) & "'," & _
                                            "modelo_copia='" & EscapaSql(configuracaoDll.ObterNomeModeloImpressora(True, _modeloCopia, "")) & "'," & _
                                            "vias_copia='" & _viasCopia & "'," & _
                                            "ip_copia='" & EscapaSql(_ipCopia) & "'," & _
                                            "bip_copia='" & EscapaSql(_bipCopia) & "'," & _
                                            "espaco_copia='" & _espacamentoCopia & "'," & _
                                            "datahora='" & UtilitariosGlobal.ObterDataHoraPadraoMysql() & "'," & _
                                            "codigo_operador='" & EscapaSql(Usuario.Codigo) & "'," & _
                                            "nome_operador='" & EscapaSql(Usuario.NomeCompleto) & "'," &
                                            "numero_caixa='" & EscapaSql(DadosEmpresa.NumeroCaixa) & "'," &
                                            "setor_estoque='" & EscapaSql(_setorEstoque) & "', " &
                                            "impressora_colunas='" & _colunasProducao & "' where id='" & tabela.Rows(0).Item("id") & "'")
        Catch ex As Exception
            ' Failures from either update, or from configuracaoDll while building the model names,
            ' arrive here and are rethrown with only their message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns every work area row of the current store that has not been soft-deleted, which makes
    ''' it the source of the Setores names callers pick from.
    ''' </summary>
    Public Function CarregaSetoresTrabalho() As DataTable
        Try

            Return UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_setores_comanda where idloja='" & EscapaSql(DadosEmpresa.IdLoja) & "' and excluido=0")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills the production, contingency and copy fields, plus columns, deactivation and stock
    ''' sector, from the row keyed by work area and printing sector. It returns True when that row
    ''' exists and False otherwise.
    ''' </summary>
    Public Function CarregaConfiguracoesImpressoraProducao() As Boolean
        Try

            Dim tabela As New DataTable

            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_comanda where idloja='" & EscapaSql(DadosEmpresa.IdLoja) & "' and local_trabalho='" & EscapaSql(_setores) & "' and setor='" & EscapaSql(_setorImpressao) & "'")

            ' Only the first matching row is read. The store, work area and sector triple is
            ' expected to pick a single row.
            If tabela.Rows.Count > 0 Then

                '/*###################################################################################################################################*/
                '/*#########################################CARREGANDO AS CONFIGURAÇÕES DA IMPRESSORA DE PRODUÇÃO######################################*/
                '/*#################################################################################################################################*/

                _colunasProducao = tabela.Rows(0).Item("impressora_colunas")
                ' The stored 1 or 0 becomes a Boolean through implicit conversion, and any nonzero
                ' number reads as True.
                _setorDesativado = tabela.Rows(0).Item("desativado")
                '/*#########################################################################################################################################*/
                If tabela.Rows(0).Item("comunicacao_master") = "DLL" Then
                    ' A stored "DLL" becomes the screen label. A value that is neither "DLL" nor
                    ' "SPOOL" leaves the field as it was before the call.
                    _comunicacaoProducao = "DLL (PADRÃO)"
                End If
                If tabela.Rows(0).Item("comunicacao_master") = "SPOOL" Then
                    ' A stored "SPOOL" becomes its screen label, the reverse of the reduction in
                    ' GravaConfigImpressao.
                    _comunicacaoProducao = "SPOOL (WINDOWS)"
                End If
                ' configuracaoDll is called with False and the stored name to get the model value
                ' back, which CInt turns into a number. An empty name skips the call and gives -1.
                If tabela.Rows(0).Item("modelo_master") <> "" Then
                    _modeloProducao = CInt(configuracaoDll.ObterNomeModeloImpressora(False, 0, CStr(tabela.Rows(0).Item("modelo_master"))))
                Else
                    _modeloProducao = -1
                End If
                _viasProducao = tabela.Rows(0).Item("vias_master")
                ' Forward slashes become backslashes for display. For example, //srv/prn is loaded
                ' as \\srv\prn.
                _ipProducao = Replace(tabela.Rows(0).Item("ip_master"), "/", "\")
                _bipProducao = tabela.Rows(0).Item("bip_master")
                _espacamentoProducao = tabela.Rows(0).Item("espaco_master")
                ' The stock sector is kept only on the production row, so it is loaded here and
                ' not by the cashier loader.
                _setorEstoque = tabela.Rows(0).Item("setor_estoque")

                '/* ################################################Carregando as configurações da Impressão de contingência######################################*/
                '/*###############################################################################################################################################*/
                _ativarContingencia = tabela.Rows(0).Item("contingencia")
                ' Same label mapping as for production, applied to the contingency communication
                ' mode.
                If tabela.Rows(0).Item("comunicacao_contingencia") = "DLL" Then
                    _comunicacaoContingencia = "DLL (PADRÃO)"
                End If
                If tabela.Rows(0).Item("comunicacao_contingencia") = "SPOOL" Then
                    _comunicacaoContingencia = "SPOOL (WINDOWS)"
                End If
                If tabela.Rows(0).Item("modelo_contingencia") <> "" Then
                    ' Same model lookup as for production. An empty modelo_contingencia gives -1.
                    _modeloContingencia = CInt(configuracaoDll.ObterNomeModeloImpressora(False, 0, CStr(tabela.Rows(0).Item("modelo_contingencia"))))
                Else
                    _modeloContingencia = -1
                End If
                _viasContingencia = tabela.Rows(0).Item("vias_contingencia")
                _ipContingencia = Replace(tabela.Rows(0).Item("ip_contingencia"), "/", "\")
                _bipContingencia = tabela.Rows(0).Item("bip_contingencia")
                _espacamentoContingencia = tabela.Rows(0).Item("espaco_contingencia")

                '/* ################################################Carregando as configurações da Impressão de cópia######################################*/
                '/*###############################################################################################################################################*/
                _ativarCopia = tabela.Rows(0).Item("copia")
                ' Same label mapping, applied to the copy communication mode.
                If tabela.Rows(0).Item("comunicacao_copia") = "DLL" Then
                    _comunicacaoCopia = "DLL (PADRÃO)"
                End If
                If tabela.Rows(0).Item("comunicacao_copia") = "SPOOL" Then
                    _comunicacaoCopia = "SPOOL (WINDOWS)"
                End If
                If tabela.Rows(0).Item("modelo_copia") <> "" Then
                    ' Same model lookup. An empty modelo_copia gives -1.
                    _modeloCopia = CInt(configuracaoDll.ObterNomeModeloImpressora(False, 0, CStr(tabela.Rows(0).Item("modelo_copia"))))
                Else
                    _modeloCopia = -1
                End If
                _viasCopia = tabela.Rows(0).Item("vias_copia")
                _ipCopia = Replace(tabela.Rows(0).Item("ip_copia"), "/", "\")
                _bipCopia = tabela.Rows(0).Item("bip_copia")
                _espacamentoCopia = tabela.Rows(0).Item("espaco_copia")
                ' Every production, contingency and copy field has been overwritten from the row
                ' at this point.
                Return True
            End If

            ' When no row is found, the fields keep their previous values, and False tells the
            ' caller that this sector has no saved configuration yet.
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the cashier fields from the work area's 'CAIXA TABLET' row and returns True. If that
    ''' row does not exist, it returns False and changes nothing.
    ''' </summary>
    Public Function CarregaConfiguracoesImpressoraCaixa() As Boolean
        Try

            Dim tabela As New DataTable

            tabela = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_comanda where idloja='" & EscapaSql(DadosEmpresa.IdLoja) & "' and local_trabalho='" & EscapaSql(_setores) & "' and setor='CAIXA TABLET'")

            ' The printing sector is not part of this query, so every sector of a work area shares
            ' one cashier printer setup.
            If tabela.Rows.Count > 0 Then

                '/*###################################################################################################################################*/
                '/*#########################################CARREGANDO AS CONFIGURAÇÕES DA IMPRESSORA DO CAIXA########################################*/
                '/*#################################################################################################################################*/

                _colunasCaixa = tabela.Rows(0).Item("impressora_colunas")
                '/*#########################################################################################################################################*/
                If tabela.Rows(0).Item("comunicacao_caixa") = "DLL" Then
                    _comunicacaoCaixa = "DLL (PADRÃO)"
                End If
                If tabela.Rows(0).Item("comunicacao_caixa") = "SPOOL" Then
                    _comunicacaoCaixa = "SPOOL (WINDOWS)"
                End If
                ' An empty modelo_caixa gives -1, which GravaConfigImpressao writes back as an
                ' empty name, so an unset model survives a load and save cycle.
                If tabela.Rows(0).Item("modelo_caixa") <> "" Then
                    _modeloCaixa = CInt(configuracaoDll.ObterNomeModeloImpressora(False, 0, CStr(tabela.Rows(0).Item("modelo_caixa"))))
                Else
                    _modeloCaixa = -1
                End If
                ' Forward slashes become backslashes, as for the other printers.
                _ipCaixa = Replace(tabela.Rows(0).Item("ip_caixa"), "/", "\")
                _bipCaixa = tabela.Rows(0).Item("bip_caixa")
                _espacamentoCaixa = tabela.Rows(0).Item("espaco_caixa")

                Return True
            End If

            ' When there is no cashier row, the fields stay untouched. GravaConfigImpressao
            ' creates the row on its next save.
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the non-deleted printer rows of the current work area for display, with 1/0 flags
    ''' rendered as text. The 'CAIXA TABLET' row is included, since the query does not filter on
    ''' setor.
    ''' </summary>
    Public Function CarregaGridListagem() As DataTable
        Try

            ' Each IF(x = 1, 'SIM', 'NÃO') shows 'NÃO' for 0, for other numbers and for NULL. In
            ' ordering, the text alias desativado puts 'NÃO' before 'SIM', so active rows come
            ' first, then rows sort by setor.
            Return UtilitariosGlobal.RealizaConecaoMysqlDataTable("select if(desativado=1,'SIM','NÃO') As desativado,If(bip_master = 1,'SIM','NÃO') As bip_master,If(contingencia = 1,'SIM','NÃO') As contingencia," _
                                        & "If(bip_contingencia = 1,'SIM','NÃO') As bip_contingencia,If(copia = 1,'SIM','NÃO') As copia,If(bip_copia = 1,'SIM','NÃO') As bip_copia,setor,comunicacao_master,modelo_master,vias_master,ip_master,espaco_master," _
                                        & "comunicacao_contingencia,modelo_contingencia,vias_contingencia,ip_contingencia,espaco_contingencia,comunicacao_copia,modelo_copia,vias_copia,ip_copia,espaco_copia,datahora,nome_operador " _
                                        & "From gw_config_impressor_comanda Where idloja ='" & EscapaSql(DadosEmpresa.IdLoja) & "' and local_trabalho='" & EscapaSql(_setores) & "' and excluido=0 order by desativado asc, setor asc")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Every text value placed between single quotes in these queries passes through here first.
    ''' Numeric and Boolean fields are concatenated directly instead.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As Object) As String
        ' Convert.ToString turns Nothing and DBNull into an empty string before MySqlHelper
        ' escapes the text for a quoted MySQL literal.
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function
End Class
