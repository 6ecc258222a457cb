' Loads and saves one terminal's printer settings in the gw_config_impressor_terminal table, keyed
' by store id, terminal number and sector. Each terminal has a fixed 'CAIXA MT' row for its
' cashier printer, plus one row per production sector holding the master, contingency and copy
' printers. The properties act as a shared buffer. CarregaConfiguracoes fills them from both rows
' and converts stored values into display forms. GravaImpressorasProducao reverses those
' conversions and writes the properties back, so NumeroTerminal and SetorImpressao must be set
' before either method is called.
Imports MireVel

Public Class cls_microterminais_impressoras
    Public Property ColunasProducao As Integer
    Public Property ColunasCaixa As Integer
    Public Property SetorEstoque As String
    Public Property EspacamentoCaixa As Integer
    Public Property BipCaixa As String
    Public Property IpCaixa As String
    Public Property ViasCaixa As Integer
    ''' <summary>
    ''' A value of -1 means no cashier model. CarregaConfiguracoes sets -1 when the stored name is
    ''' empty, and saving writes an empty name back.
    ''' </summary>
    Public Property ModeloCaixa As ModeloImpressora
    Public Property ComunicacaoCaixa As String
    Public Property NumeroTerminal As Integer
    Public Property SetorImpressao As String
    Public Property SetorDesativado As Boolean
    Public Property ComunicacaoProducao() As String
    Public Property ModeloProducao() As ModeloImpressora
    Public Property ViasProducao() As Integer
    Public Property IpProducao() As String
    Public Property BipProducao() As String
    Public Property EspacamentoProducao() As Integer
    Public Property ComunicacaoContingencia() As String
    Public Property ModeloContingencia() As ModeloImpressora
    Public Property ViasContingencia() As Integer
    Public Property IpContingencia() As String
    Public Property BipContingencia() As String
    Public Property EspacamentoContingencia() As Integer
    Public Property AtivarCopia() As Boolean
    Public Property AtivarContingencia() As Boolean
    Public Property ComunicacaoCopia() As String
    Public Property ModeloCopia() As ModeloImpressora
    Public Property ViasCopia() As Integer
    Public Property IpCopia() As String
    Public Property BipCopia() As String
    Public Property EspacamentoCopia() As Integer

    ''' <summary>
    ''' Saves the properties to two rows, creating either row if it is missing. The cashier fields
    ''' go to the 'CAIXA MT' row, and all sector fields plus audit data go to the SetorImpressao
    ''' row. It changes the communication and IP properties in place, so after a save they hold the
    ''' stored forms, not the display forms.
    ''' </summary>
    Public Sub GravaImpressorasProducao()
        Try
            Dim dtAux As New DataTable
            Dim dtTerminal As New DataTable

            'GRAVAÇÃO DAS IMPRESSORAS DAS ÁREAS DE PRODUÇÃO
            dtAux = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_terminal where idloja='" & TextoSql(DadosEmpresa.IdLoja) & "' and numero_terminal='" & _numeroTerminal & "' and setor='" & TextoSql(_setorImpressao) & "'")
            If dtAux.Rows.Count = 0 Then
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("insert into gw_config_impressor_terminal (idloja,numero_terminal,setor) values ('" & TextoSql(DadosEmpresa.IdLoja) & "', '" & _numeroTerminal & "', '" & TextoSql(_setorImpressao) & "')")
            End If
            ' The table is read again so that a row inserted just above is returned with its id,
            ' which the final update filters on.
            dtAux = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_terminal where idloja='" & TextoSql(DadosEmpresa.IdLoja) & "' and numero_terminal='" & _numeroTerminal & "' and setor='" & TextoSql(_setorImpressao) & "'")
            If dtAux.Rows.Count > 0 Then
                ' Converts display labels to stored codes, for example "DLL (PADRÃO)" becomes
                ' "DLL" and "SPOOL (WINDOWS)" becomes "SPOOL". Any other text is saved unchanged.
                ' CarregaConfiguracoes does the reverse mapping.
                If _comunicacaoCaixa = "DLL (PADRÃO)" Then _comunicacaoCaixa = "DLL"
                If _comunicacaoProducao = "DLL (PADRÃO)" Then _comunicacaoProducao = "DLL"
                If _comunicacaoContingencia = "DLL (PADRÃO)" Then _comunicacaoContingencia = "DLL"
                If _comunicacaoCopia = "DLL (PADRÃO)" Then _comunicacaoCopia = "DLL"

                If _comunicacaoCaixa = "SPOOL (WINDOWS)" Then _comunicacaoCaixa = "SPOOL"
                If _comunicacaoProducao = "SPOOL (WINDOWS)" Then _comunicacaoProducao = "SPOOL"
                If _comunicacaoContingencia = "SPOOL (WINDOWS)" Then _comunicacaoContingencia = "SPOOL"
                If _comunicacaoCopia = "SPOOL (WINDOWS)" Then _comunicacaoCopia = "SPOOL"

                ' Stores paths with forward slashes, for example "a\b" becomes "a/b".
                ' CarregaConfiguracoes turns them back into backslashes.
                _ipCaixa = Replace(_ipCaixa, "\", "/")
                _ipProducao = Replace(_ipProducao, "\", "/")
                _ipContingencia = Replace(_ipContingencia, "\", "/")
                _ipCopia = Replace(_ipCopia, "\", "/")

                'grava o caixa da MT
                dtTerminal = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_config_impressor_terminal where idloja='" & TextoSql(DadosEmpresa.IdLoja) & "' and numero_terminal='" & _numeroTerminal & "' and setor='CAIXA MT'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                ' The 'CAIXA MT' row is read through UtilitariosDll on the evrafen connection,
                ' while the sector row uses UtilitariosGlobal.
                If dtTerminal.Rows.Count = 0 Then
                    UtilitariosDll.RealizaConecaoMysqlDataTable("insert into gw_config_impressor_terminal (idloja,numero_terminal,setor) values ('" & TextoSql(DadosEmpresa.IdLoja) & "','" & _numeroTerminal & "','CAIXA MT')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                    dtTerminal = UtilitariosDll.RealizaConecaoMysqlDataTable("select id from gw_config_impressor_terminal where idloja='" & TextoSql(DadosEmpresa.IdLoja) & "' and numero_terminal='" & _numeroTerminal & "' and setor='CAIXA MT'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                    ' A cashier row that is still missing after the insert stops the save before
                    ' any update runs.
                    If dtTerminal.Rows.Count = 0 Then
                        Throw New Exception("Não foi possível selecionar os dados da impressora do caixa!")
                    End If
                End If
                ' Updates only the cashier columns of the 'CAIXA MT' row. A model of -1 writes an
                ' empty model name instead of calling the name lookup.
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_impressor_terminal set comunicacao_caixa='" & TextoSql(_comunicacaoCaixa) & "',modelo_caixa='" & IIf(_modeloCaixa = -1, "", TextoSql(configuracaoDll.ObterNomeModeloImpressora(True, _modeloCaixa, ""))) & "',ip_caixa='" & TextoSql(_ipCaixa) & "',bip_caixa='" & TextoSql(_bipCaixa) & "',espaco_caixa='" & _espacamentoCaixa & "',impressora_colunas='" & _colunasCaixa & "' where id='" & TextoSql(dtTerminal.Rows(0).Item("id")) & "'")

                ' Writes every production, contingency and copy field to the sector row. Booleans
                ' become 1 or 0, and the row is stamped with the MySQL-formatted time, operator
                ' code and name, and the store's cashier number.
                UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_config_impressor_terminal set modelo_master='" & TextoSql(configuracaoDll.ObterNomeModeloImpressora(True, _modeloProducao, "")) & "',comunicacao_master='" & TextoSql(_comunicacaoProducao) & "',comunicacao_copia='" & TextoSql(_comunicacaoCopia) & "',comunicacao_contingencia='" & TextoSql(_comunicacaoContingencia) & "',desativado='" & IIf(_setorDesativado = True, 1, 0) & "',vias_master='" & _viasProducao & "',ip_master='" & TextoSql(_ipProducao) & "',bip_master='" & TextoSql(_bipProducao) & "',espaco_master='" & _espacamentoProducao & "',contingencia='" & IIf(_ativarContingencia = True, 1, 0) & "',modelo_contingencia='" & TextoSql(configuracaoDll.ObterNomeModeloImpressora(True, _modeloContingencia, "")) & "',vias_contingencia='" & _viasContingencia & "',ip_contingencia='" & TextoSql(_ipContingencia) & "',bip_contingencia='" & TextoSql(_bipContingencia) & "',espaco_contingencia='" & _espacamentoContingencia & "',copia='" & IIf(_ativarCopia = True, 1, 0) & "',modelo_copia='" & TextoSql(configuracaoDll.ObterNomeModeloImpressora(True, _modeloCopia, "")) & "',vias_copia='" & _viasCopia & "',ip_copia='" & TextoSql(_ipCopia) & "',bip_copia='" & TextoSql(_bipCopia) & "',espaco_copia='" & _espacamentoCopia & "',datahora='" & TextoSql(UtilitariosGlobal.ObterDataHoraPadraoMysql) & "',codigo_operador='" & TextoSql(Usuario.Codigo) & "',nome_operador='" & TextoSql(Usuario.NomeCompleto) & "',numero_caixa='" & TextoSql(DadosEmpresa.NumeroCaixa) & "',setor_estoque='" & TextoSql(_setorEstoque) & "',impressora_colunas='" & _colunasProducao & "' where id='" & TextoSql(dtAux.Rows(0).Item("id")) & "'")
            Else
                ' Reached only when the sector row cannot be read even after the insert.
                Throw New Exception("Não foi possível selecionar as configurações de impressão do terminal!")
            End If
        Catch ex As Exception
            ' Errors are logged and then passed on to the caller.
            ErroGeral.GravaErro(ex)
            ' A bare Throw keeps the original exception type and stack trace for the caller.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns every configured terminal of the current store from gw_terminal_config, ordered by
    ''' terminal number ascending.
    ''' </summary>
    Public Function CarregaTerminaisConfigurados() As DataTable
        Try
            Dim dt As New DataTable
            dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_terminal_config where idloja='" & TextoSql(DadosEmpresa.IdLoja) & "' order by numero_terminal asc")
            Return dt
        Catch ex As Exception
            ' Wraps the failure in a new Exception that carries only the message, so the original
            ' type and stack trace are lost.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills the properties from the terminal's 'CAIXA MT' row and its SetorImpressao row. The
    ''' cashier fields are loaded only if that row exists. The return value depends only on the
    ''' sector row: True when it was found and loaded, False when it is absent.
    ''' </summary>
    Public Function CarregaConfiguracoes() As Boolean
        Try
            Dim dtAux As New DataTable
            dtAux = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_terminal where idloja='" & TextoSql(DadosEmpresa.IdLoja) & "' and numero_terminal='" & _numeroTerminal & "' and setor='CAIXA MT'")
            If dtAux.Rows.Count > 0 Then
                _colunasCaixa = CInt(dtAux.Rows(0).Item("impressora_colunas"))
                ' Stored codes become display labels. A value other than "DLL" or "SPOOL" leaves
                ' the property as it was.
                If dtAux.Rows(0).Item("comunicacao_caixa") = "DLL" Then _comunicacaoCaixa = "DLL (PADRÃO)"
                If dtAux.Rows(0).Item("comunicacao_caixa") = "SPOOL" Then _comunicacaoCaixa = "SPOOL (WINDOWS)"
                If dtAux.Rows(0).Item("modelo_caixa") <> "" Then
                    ' Passing False to ObterNomeModeloImpressora turns the stored model name back
                    ' into its numeric value. An empty name gives -1.
                    _modeloCaixa = CInt(configuracaoDll.ObterNomeModeloImpressora(False, 0, dtAux.Rows(0).Item("modelo_caixa")))
                Else
                    _modeloCaixa = -1
                End If
                ' Reverses the slash conversion done on save, so "a/b" reads back as "a\b".
                _ipCaixa = Replace(dtAux.Rows(0).Item("ip_caixa"), "/", "\")
                _bipCaixa = dtAux.Rows(0).Item("bip_caixa")
                _espacamentoCaixa = dtAux.Rows(0).Item("espaco_caixa")
            End If

            dtAux = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select * from gw_config_impressor_terminal where idloja='" & TextoSql(DadosEmpresa.IdLoja) & "' and numero_terminal='" & _numeroTerminal & "' and setor='" & TextoSql(_setorImpressao) & "'")
            If dtAux.Rows.Count > 0 Then
                _colunasProducao = CInt(dtAux.Rows(0).Item("impressora_colunas"))
                ' This and the following direct assignments rely on implicit conversion from the
                ' column values to the property types.
                _setorDesativado = dtAux.Rows(0).Item("desativado")
                If dtAux.Rows(0).Item("comunicacao_master") = "DLL" Then _comunicacaoProducao = "DLL (PADRÃO)"
                If dtAux.Rows(0).Item("comunicacao_master") = "SPOOL" Then _comunicacaoProducao = "SPOOL (WINDOWS)"
                If dtAux.Rows(0).Item("modelo_master") <> "" Then
                    _modeloProducao = CInt(configuracaoDll.ObterNomeModeloImpressora(False, 0, dtAux.Rows(0).Item("modelo_master")))
                Else
                    _modeloProducao = -1
                End If
                _viasProducao = dtAux.Rows(0).Item("vias_master")
                _ipProducao = Replace(dtAux.Rows(0).Item("ip_master"), "/", "\")
                _bipProducao = dtAux.Rows(0).Item("bip_master")
                _espacamentoProducao = dtAux.Rows(0).Item("espaco_master")
                _setorEstoque = dtAux.Rows(0).Item("setor_estoque")
                _ativarContingencia = dtAux.Rows(0).Item("contingencia")
                If dtAux.Rows(0).Item("comunicacao_contingencia") = "DLL" Then _comunicacaoContingencia = "DLL (PADRÃO)"
                If dtAux.Rows(0).Item("comunicacao_contingencia") = "SPOOL" Then _comunicacaoContingencia = "SPOOL (WINDOWS)"
                If dtAux.Rows(0).Item("modelo_contingencia") <> "" Then
                    _modeloContingencia = CInt(configuracaoDll.ObterNomeModeloImpressora(False, 0, dtAux.Rows(0).Item("modelo_contingencia")))
                Else
                    _modeloContingencia = -1
                End If
                _viasContingencia = dtAux.Rows(0).Item("vias_contingencia")
                _ipContingencia = Replace(dtAux.Rows(0).Item("ip_contingencia"), "/", "\")
                _bipContingencia = dtAux.Rows(0).Item("bip_contingencia")
                _espacamentoContingencia = dtAux.Rows(0).Item("espaco_contingencia")
                _ativarCopia = dtAux.Rows(0).Item("copia")
                If dtAux.Rows(0).Item("comunicacao_copia") = "DLL" Then _comunicacaoCopia = "DLL (PADRÃO)"
                If dtAux.Rows(0).Item("comunicacao_copia") = "SPOOL" Then _comunicacaoCopia = "SPOOL (WINDOWS)"
                If dtAux.Rows(0).Item("modelo_copia") <> "" Then
                    _modeloCopia = CInt(configuracaoDll.ObterNomeModeloImpressora(False, 0, dtAux.Rows(0).Item("modelo_copia")))
                Else
                    _modeloCopia = -1
                End If
                _viasCopia = dtAux.Rows(0).Item("vias_copia")
                _ipCopia = Replace(dtAux.Rows(0).Item("ip_copia"), "/", "\")
                _bipCopia = dtAux.Rows(0).Item("bip_copia")
                _espacamentoCopia = dtAux.Rows(0).Item("espaco_copia")
                ' The properties stay filled even when only the cashier row existed, but the
                ' caller sees False in that case.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists every non-deleted row of the current terminal for a grid, including the 'CAIXA MT'
    ''' row, because no sector filter is applied. The 0/1 flags are shown as 'SIM' or 'NÃO'.
    ''' </summary>
    Public Function CarregaGridListagem() As DataTable
        Try
            Dim dt As New DataTable
            ' Sorting by desativado ascending puts active sectors first, whether it orders by the
            ' 0/1 column or by the 'NÃO'/'SIM' alias. Sectors are then sorted by name.
            dt = UtilitariosGlobal.RealizaConecaoMysqlDataTable("select if(desativado=1,'SIM','NÃO') As desativado,If(bip_master = 1,'SIM','NÃO') As bip_master,If(contingencia = 1,'SIM','NÃO') As contingencia,If(bip_contingencia = 1,'SIM','NÃO') As bip_contingencia,If(copia = 1,'SIM','NÃO') As copia,If(bip_copia = 1,'SIM','NÃO') As bip_copia,setor,comunicacao_master,modelo_master,vias_master,ip_master,espaco_master,comunicacao_contingencia,modelo_contingencia,vias_contingencia,ip_contingencia,espaco_contingencia,comunicacao_copia,modelo_copia,vias_copia,ip_copia,espaco_copia,datahora,nome_operador From gw_config_impressor_terminal Where idloja ='" & TextoSql(DadosEmpresa.IdLoja) & "' and numero_terminal='" & _numeroTerminal & "' and excluido=0 order by desativado asc, setor asc")
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Escapes a value for a single-quoted MySQL literal by doubling backslashes first and then
    ''' single quotes. For example, a'b\c becomes a''b\\c. Escaping backslashes first keeps the
    ''' added quote escapes from being altered.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As Object) As String
        Dim texto As String = Convert.ToString(valor)
        If texto Is Nothing Then Return ""
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
