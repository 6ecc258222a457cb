' Maintains two MySQL tables, gw_ncm_ibpt and gw_imposto_cest, and turns the NCM rates into an
' approximate-tax text for a sale. The online update methods download a file into the Temp folder
' under the application's startup path. They then soft-delete every active row whose manual flag
' is 0 and bulk-insert the file's rows in batches, so rows entered by hand survive. Gravar,
' Excluir and their CEST counterparts act on one code at a time, reading code, values and operator
' from the private fields that callers fill through the properties first. CalculaImpostoIBPT looks
' up one code's rates, adds the resulting amounts into those same value fields and builds
' TextoRetorno. Option Compare Text makes string comparisons here, such as the checks against "",
' case-insensitive.
Option Compare Text

Imports System.IO

Public Class cls_ncm_ipbt
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Helper instance behind every database call, download, unzip, padding and formatting step in
    ''' this class; all queries pass it the same connection type and the same two trailing
    ''' arguments.
    ''' </summary>
    Dim utilitarios As New CytaRio.Funcoes
#Region "PROPRIEDADES"

    ''' <summary>
    ''' These three fields play two roles. While importing or saving they hold rates, and Gravar
    ''' writes them into federal_nacional, estadual and municipal. After CalculaImpostoIBPT they
    ''' hold accumulated amounts, so they must be reset before the object is used to save again.
    ''' </summary>
    Private _valorFederal As Double
    Private _valorEstadual As Double
    Private _valorMunicipal As Double
    Private _chaveIPBT As String
    Private _textoRetorno As String
    Private _versao As String
    Private _fonte As String
    Private _dataInicio As DateTime
    Private _dataFinal As DateTime
    ''' <summary>
    ''' Share of the last product passed to CalculaImpostoIBPT; unlike the totals above, these are
    ''' overwritten on each call, not summed.
    ''' </summary>
    Private _valorUnitarioFederal As Double
    Private _valorUnitarioEstadual As Double
    Private _valorUnitarioMunicipal As Double
    Private _codigoNcm As String

    ''' <summary>
    ''' Read by Gravar and filled by the online import; CalculaImpostoIBPT reads the imported rate
    ''' straight from the table instead of this field.
    ''' </summary>
    Private _valorFederalImportado As Double
    Private _descricao As String

    Private _nomeOperadorLogado As String
    Private _codigoOperadorLogado As Integer

    ''' <summary>
    ''' Receives the id of the gw_ncm_ibpt row that Gravar last wrote, so the caller can reference
    ''' it afterwards.
    ''' </summary>
    Private _idNcmReferentelog As Integer

    ''' <summary>
    ''' Held as text but compared with numbers (&gt; 0, &lt;= 0) in the CEST methods, which relies
    ''' on implicit conversion of its digits.
    ''' </summary>
    Private _codigoCest As String
    ''' <summary>
    ''' Receives the id of the gw_imposto_cest row touched by GravarCodigoCest or ExcluirCodigoCest.
    ''' </summary>
    Private _idCestRefenteLog As Integer
    ''' <summary>
    ''' True by default and set back to True in the Finally blocks of both online imports, so rows
    ''' saved afterwards through Gravar or GravarCodigoCest count as manual unless the caller sets
    ''' False.
    ''' </summary>
    Private _manual As Boolean = True
    Public Property Manual() As Boolean
        Get
            Return _manual
        End Get
        Set(value As Boolean)
            _manual = value
        End Set
    End Property

    Public Property IdNcmReferenteLog() As Integer
        Get
            Return _idNcmReferentelog
        End Get
        Set(value As Integer)
            _idNcmReferentelog = value
        End Set
    End Property

    Public Property IdCestReferenteLog() As Integer
        Get
            Return _idCestRefenteLog
        End Get
        Set(value As Integer)
            _idCestRefenteLog = value
        End Set
    End Property

    Public Property NomeOperadorLogado() As String
        Get
            Return _nomeOperadorLogado
        End Get
        Set(value As String)
            _nomeOperadorLogado = value
        End Set
    End Property

    Public Property CodigoOperadorLogado() As Integer
        Get
            Return _codigoOperadorLogado
        End Get
        Set(value As Integer)
            _codigoOperadorLogado = value
        End Set
    End Property

    Public Property Descricao() As String
        Get
            Return _descricao
        End Get
        Set(value As String)
            _descricao = value
        End Set
    End Property

    Public Property ValorFederalImportado() As Double
        Get
            Return _valorFederalImportado
        End Get
        Set(value As Double)
            _valorFederalImportado = value
        End Set
    End Property

    Public Property CodigoNcm() As String
        Get
            Return _codigoNcm
        End Get
        Set(value As String)
            _codigoNcm = value
        End Set
    End Property

    Public Property ValorUnitarioMunicipal() As Double
        Get
            Return _valorUnitarioMunicipal
        End Get
        Set(value As Double)
            _valorUnitarioMunicipal = value
        End Set
    End Property

    Public Property ValorUnitarioEstadual() As Double
        Get
            Return _valorUnitarioEstadual
        End Get
        Set(value As Double)
            _valorUnitarioEstadual = value
        End Set
    End Property

    Public Property ValorUnitarioFederal() As Double
        Get
            Return _valorUnitarioFederal
        End Get
        Set(value As Double)
            _valorUnitarioFederal = value
        End Set
    End Property

    ''' <summary>
    ''' Filled only by CalculaImpostoIBPT from the data_final column; neither Gravar nor the imports
    ''' write it.
    ''' </summary>
    Public Property DataFinal() As Date
        Get
            Return _dataFinal
        End Get
        Set(value As Date)
            _dataFinal = value
        End Set
    End Property

    ''' <summary>
    ''' Filled only by CalculaImpostoIBPT from the data_inicio column.
    ''' </summary>
    Public Property DataInicio() As Date
        Get
            Return _dataInicio
        End Get
        Set(value As Date)
            _dataInicio = value
        End Set
    End Property

    Public Property Fonte() As String
        Get
            Return _fonte
        End Get
        Set(value As String)
            _fonte = value
        End Set
    End Property

    Public Property Versao() As String
        Get
            Return _versao
        End Get
        Set(value As String)
            _versao = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by MontaTextoImpressao at the end of a successful CalculaImpostoIBPT; a lookup that
    ''' finds no row leaves the previous text in place.
    ''' </summary>
    Public Property TextoRetorno() As String
        Get
            Return _textoRetorno
        End Get
        Set(value As String)
            _textoRetorno = value
        End Set
    End Property

    Public Property ChaveIPBT() As String
        Get
            Return _chaveIPBT
        End Get
        Set(value As String)
            _chaveIPBT = value
        End Set
    End Property

    Public Property ValorMunicipal() As Double
        Get
            Return _valorMunicipal
        End Get
        Set(value As Double)
            _valorMunicipal = value
        End Set
    End Property

    Public Property ValorEstadual() As Double
        Get
            Return _valorEstadual
        End Get
        Set(value As Double)
            _valorEstadual = value
        End Set
    End Property

    Public Property ValorFederal() As Double
        Get
            Return _valorFederal
        End Get
        Set(value As Double)
            _valorFederal = value
        End Set
    End Property
    Public Property CodigoCest() As String
        Get
            Return _codigoCest
        End Get
        Set(value As String)
            _codigoCest = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Doubles every backslash and every single quote so the text can sit inside a quoted MySQL
    ''' literal; e.g. D'AGUA\X becomes D''AGUA\\X. Every value built into SQL text below passes
    ''' through here, except the numbers, the operator code and the formatted date.
    ''' </summary>
    Private Function TrataValorSql(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Soft-deletes, in one statement, every active row with manual=0, stamping the current
    ''' operator and time. Hand-entered rows (manual=1) are not touched. AtualizaTabelaNcmOnline
    ''' calls this before inserting the new rows.
    ''' </summary>
    Public Sub DeleteNcmAutomatico()
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update gw_ncm_ibpt set excluido=1," _
                                                     & "codigo_operador='" & _codigoOperadorLogado & "'," _
                                                     & "nome_operador='" & TrataValorSql(_nomeOperadorLogado) & "'," _
                                                     & "datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "' " _
                                                     & "where excluido=0 and manual=0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        Catch ex As Exception
            ' Rethrowing as a plain Exception keeps only the message; the original exception type
            ' and stack trace do not reach the caller, and every method below does the same.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' CEST counterpart of DeleteNcmAutomatico: marks all active automatic rows of gw_imposto_cest
    ''' as deleted, with the operator and time stamped, before AtualizaTabelaCestOnline reloads
    ''' them.
    ''' </summary>
    Public Sub DeleteCestAutomatico()
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update gw_imposto_cest set excluido=1," _
                                                     & "codigo_operador='" & _codigoOperadorLogado & "'," _
                                                     & "nome_operador='" & TrataValorSql(_nomeOperadorLogado) & "'," _
                                                     & "datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "' " _
                                                     & "where excluido=0 and manual=0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fetches at most one active id (limit 0,1), so the check stays cheap on a large table. True
    ''' means at least one active row exists, whether manual or automatic.
    ''' </summary>
    Public Function VerificaAlgumRegistroCadastradoNCM() As Boolean
        Try
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_ncm_ibpt where excluido=0 limit 0,1", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same single-row existence check, run against gw_imposto_cest.
    ''' </summary>
    Public Function VerificaAlgumRegistroCadastradoCEST() As Boolean
        Try
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_imposto_cest where excluido=0 limit 0,1", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Downloads a zip, extracts ncm.csv and ibpt.csv into Temp, and soft-deletes the automatic NCM
    ''' rows. It then inserts one row per numeric line of ibpt.csv, 6000 rows per INSERT. Because
    ''' the deletion runs before any parsing, a failure mid-file leaves the old automatic rows
    ''' deleted and only the batches already sent inserted. The optional flag only controls the
    ''' progress bar.
    ''' </summary>
    Public Function AtualizaTabelaNcmOnline(Optional exibirBarra As Boolean = True) As Boolean
        Try
            Dim stream_Ler As StreamReader
            Dim linha_arquivo As String = ""
            Dim lista_linha As New ArrayList
            Dim dados_linha() As String
            Dim contador_progress As Decimal = 0
            Dim vector() As String
            Dim insert_ibpt As String = ""
            Dim insert_ibptvalores As String = ""
            Dim contador_insert = 0
            ' Fallback identity for an unattended run; this code and name are written into every
            ' inserted row and into the deletion stamp.
            If _codigoOperadorLogado <= 0 Then
                _codigoOperadorLogado = 9999
            End If
            If _nomeOperadorLogado = "" Then
                _nomeOperadorLogado = "USUARIO MASTER GW"
            End If
            ' Temp is created on demand, and a leftover zip is removed so the download writes a
            ' fresh file.
            If Not Directory.Exists(Application.StartupPath & "\Temp") Then
                Directory.CreateDirectory(Application.StartupPath & "\Temp")
            End If
            If File.Exists(Application.StartupPath & "\Temp\ncm.zip") Then
                File.Delete(Application.StartupPath & "\Temp\ncm.zip")
            End If

            'DOWNLOAD ARQUIVO
            utilitarios.DownLoadArquivo("http://downloads.example/download/ncm.zip", Application.StartupPath & "\Temp\ncm.zip")

            'EXTRAI ARQUIVO
            utilitarios.DescompactaArquivoZip(Application.StartupPath & "\Temp\ncm.zip", Application.StartupPath & "\Temp")

            'APAGA TODOS OS ITENS NÃO MANUAIS 
            DeleteNcmAutomatico()

            'LE O ARQUIVO NCM COM OS ITENS
            stream_Ler = New StreamReader(Application.StartupPath & "\Temp\ncm.csv")
            vector = Split(stream_Ler.ReadToEnd(), vbNewLine)
            stream_Ler.Close()
            stream_Ler = New StreamReader(Application.StartupPath & "\Temp\ncm.csv")
            stream_Ler.Close()

            contador_progress = 0
            ' Column list shared by every batch. Up to 6000 value tuples are appended after it;
            ' columns it leaves out, such as manual, get whatever the table supplies.
            insert_ibpt = "insert into gw_ncm_ibpt (ncm,chave,federal_nacional,federal_importado,estadual,municipal,descricao,codigo_operador,nome_operador,datahora,versao,fonte) values "
            ' The whole of ibpt.csv is read once just to count its lines, which becomes the
            ' progress bar's total. That count includes header and skipped lines.
            stream_Ler = New StreamReader(Application.StartupPath & "\Temp\ibpt.csv")
            vector = Split(stream_Ler.ReadToEnd(), vbNewLine)
            stream_Ler.Close()
            'LE O ARQUIVO DO IBPT VALORES 
            stream_Ler = New StreamReader(Application.StartupPath & "\Temp\ibpt.csv")
            ' The inner Finally closes the reader and restores _manual even when a line fails to
            ' parse; the exception still reaches the outer Catch.
            Try
            Do
                linha_arquivo = stream_Ler.ReadLine()
                If Not linha_arquivo Is Nothing Then
                    dados_linha = Split(linha_arquivo, ";")
                    If dados_linha.Length > 0 Then
                        ' Only lines whose first field is numeric once its dots are removed are
                        ' imported, which skips headers and blank lines; e.g. 0101.21.00 becomes
                        ' 01012100.
                        If IsNumeric(Replace(dados_linha(0), ".", "")) = True Then
                            _codigoNcm = Replace(dados_linha(0), ".", "")
                            ' Codes shorter than 7 characters go through the helper with "0",
                            ' length 7 and left position, so a short code is filled on the left
                            ' before being stored.
                            If Len(_codigoNcm) < 7 Then
                                _codigoNcm = utilitarios.PreencheValorComCaracter(_codigoNcm, "0", 7, CytaRio.PosicaoConteudo.Esquerda)
                            End If
                            ' The bar advances only for imported lines, and only when the caller
                            ' asked for it and the NCM form exists.
                            If exibirBarra Then
                                contador_progress = contador_progress + 1
                                If Not IsNothing(form_cadastro_imposto_codigo_ncm) Then
                                    funcoesLocais.BarraStatus(form_cadastro_imposto_codigo_ncm, contador_progress, vector.Length, "Gravando IBPT " & _codigoNcm)
                                End If
                            End If
                            ' Description goes through the helper that removes accents, with a
                            ' limit of 99.
                            _descricao = utilitarios.TrataTextoSemAcentuacaoComLimitador(dados_linha(3), 99)
                            ' Dots become commas before CDbl, so parsing expects a current culture
                            ' that reads the comma as the decimal mark; e.g. 13.45 -> 13,45 ->
                            ' 13.45. Fields 3 to 12 are read, so a numeric line with fewer than 13
                            ' fields throws an index error and stops the import.
                            _valorFederal = CDbl(Replace(dados_linha(4), ".", ","))
                            _valorFederalImportado = CDbl(Replace(dados_linha(5), ".", ","))
                            _valorEstadual = CDbl(Replace(dados_linha(6), ".", ","))
                            _valorMunicipal = CDbl(Replace(dados_linha(7), ".", ","))
                            _chaveIPBT = dados_linha(10)
                            _versao = dados_linha(11)
                            _fonte = dados_linha(12)
                            _manual = False
                            If contador_insert >= 6000 Then
                                contador_insert = 0
                                utilitarios.RealizaConecaoMysqlDataTable(insert_ibpt & insert_ibptvalores, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
                                insert_ibptvalores = ""
                            End If
                            ' The first tuple of a batch has no leading comma; later ones are
                            ' prefixed with one so the VALUES list stays valid.
                            If insert_ibptvalores = "" Then
                                insert_ibptvalores = "('" & TrataValorSql(_codigoNcm) & "'," _
                                     & "'" & TrataValorSql(_chaveIPBT) & "'," _
                                     & "'" & utilitarios.FormataMoedaMysql(_valorFederal, 2, True) & "'," _
                                     & "'" & utilitarios.FormataMoedaMysql(_valorFederalImportado, 2, True) & "'," _
                                     & "'" & utilitarios.FormataMoedaMysql(_valorEstadual, 2, True) & "'," _
                                     & "'" & utilitarios.FormataMoedaMysql(_valorMunicipal, 2, True) & "'," _
                                     & "'" & TrataValorSql(_descricao) & "'," _
                                     & "'" & _codigoOperadorLogado & "'," _
                                     & "'" & TrataValorSql(_nomeOperadorLogado) & "'," _
                                     & "'" & utilitarios.ObterDataHoraPadraoMysql() & "'," _
                                     & "'" & TrataValorSql(_versao) & "'," _
                                     & "'" & TrataValorSql(_fonte) & "')"

                            Else
                                insert_ibptvalores = insert_ibptvalores & ",('" & TrataValorSql(_codigoNcm) & "'," _
                                     & "'" & TrataValorSql(_chaveIPBT) & "'," _
                                     & "'" & utilitarios.FormataMoedaMysql(_valorFederal, 2, True) & "'," _
                                     & "'" & utilitarios.FormataMoedaMysql(_valorFederalImportado, 2, True) & "'," _
                                     & "'" & utilitarios.FormataMoedaMysql(_valorEstadual, 2, True) & "'," _
                                     & "'" & utilitarios.FormataMoedaMysql(_valorMunicipal, 2, True) & "'," _
                                     & "'" & TrataValorSql(_descricao) & "'," _
                                     & "'" & _codigoOperadorLogado & "'," _
                                     & "'" & TrataValorSql(_nomeOperadorLogado) & "'," _
                                     & "'" & utilitarios.ObterDataHoraPadraoMysql() & "'," _
                                     & "'" & TrataValorSql(_versao) & "'," _
                                     & "'" & TrataValorSql(_fonte) & "')"
                            End If
                            ' Counts tuples in the current batch only; it is reset to 0 at each
                            ' flush above.
                            contador_insert = contador_insert + 1
                        End If
                    End If
                End If
            Loop Until linha_arquivo Is Nothing
            Finally
                stream_Ler.Close()
                _manual = True
            End Try
            'GRAVA TAMBÉM UM ÚLTIMO REGISTRO INCOMPLETO DA TABELA
            If insert_ibptvalores <> "" Then
                utilitarios.RealizaConecaoMysqlDataTable(insert_ibpt & insert_ibptvalores, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            End If
            ' Temporary files are removed only on success; if an exception occurs they stay in
            ' Temp until the next run deletes the zip again.
            If File.Exists(Application.StartupPath & "\Temp\ncm.csv") Then
                File.Delete(Application.StartupPath & "\Temp\ncm.csv")
            End If
            If File.Exists(Application.StartupPath & "\Temp\ibpt.csv") Then
                File.Delete(Application.StartupPath & "\Temp\ibpt.csv")
            End If
            If File.Exists(Application.StartupPath & "\Temp\ncm.zip") Then
                File.Delete(Application.StartupPath & "\Temp\ncm.zip")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Looks up the rates for one NCM and adds this product's amounts to the running totals, unless
    ''' zerarCalculo clears them first. For a sale, pass True for the first item and False for the
    ''' rest: if the helper returns 10 then 5 for the federal share, _valorFederal ends at 15 while
    ''' _valorUnitarioFederal holds 5. Returns False when no active row matches.
    ''' </summary>
    Public Function CalculaImpostoIBPT(codigoNcmProduto As Integer, valorProduto As Double, zerarCalculo As Boolean, Optional produtoImportado As Boolean = False) As Boolean
        Try
            If zerarCalculo Then
                _valorFederal = 0D
                _valorEstadual = 0D
                _valorMunicipal = 0D
            End If
            Dim tabelaImposto As New DataTable
            ' The code arrives as an Integer and is written as plain digits, so the lookup matches
            ' only rows whose ncm text equals those digits. Only the first row returned is used.
            tabelaImposto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_ncm_ibpt where excluido=0 and ncm='" & codigoNcmProduto & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            If tabelaImposto.Rows.Count > 0 Then
                'FEDERAL
                If produtoImportado = False Then
                    _valorUnitarioFederal = utilitarios.CalculaPorcentagem(valorProduto, CDbl(tabelaImposto.Rows(0)("federal_nacional")))
                    _valorFederal += _valorUnitarioFederal
                Else
                    _valorUnitarioFederal = utilitarios.CalculaPorcentagem(valorProduto, CDbl(tabelaImposto.Rows(0)("federal_importado")))
                    _valorFederal += _valorUnitarioFederal
                End If
                'ESTADUAL
                _valorUnitarioEstadual = utilitarios.CalculaPorcentagem(valorProduto, CDbl(tabelaImposto.Rows(0)("estadual")))
                _valorEstadual += _valorUnitarioEstadual
                'MUNICIPAL
                _valorUnitarioMunicipal = utilitarios.CalculaPorcentagem(valorProduto, CDbl(tabelaImposto.Rows(0)("municipal")))
                _valorMunicipal += _valorUnitarioMunicipal
                'CHAVE ÚNICA DA TABELA
                _chaveIPBT = tabelaImposto.Rows(0)("chave")
                'VERSÃO DA TABELA
                _versao = tabelaImposto.Rows(0)("versao")
                'FONTE RETIRADA DA TABELA
                _fonte = tabelaImposto.Rows(0)("fonte")
                'DATA INICIO
                _dataInicio = CDate(tabelaImposto.Rows(0)("data_inicio"))
                'DATA FINAL
                _dataFinal = CDate(tabelaImposto.Rows(0)("data_final"))
                ' The text is built from the running totals, so after several calls it shows the
                ' sum over all products since the last reset. Chave, versao, fonte and both dates
                ' come from this lookup; a NULL date makes CDate throw.
                MontaTextoImpressao()
                Return True
            Else
                ' The totals keep their earlier values here (or zero if just reset), and
                ' TextoRetorno is not rebuilt.
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds two lines: first the federal, state and municipal totals, each converted with CDec
    ''' and formatted by the helper to 2 decimals; then the source and the key from the last lookup.
    ''' The result is stored in TextoRetorno rather than returned.
    ''' </summary>
    Private Function MontaTextoImpressao() As Boolean
        Try
            _textoRetorno = "Trib aprox R$: " & utilitarios.FormataMoedaBrasil(CDec(_valorFederal), True, 2) & " Fed , " & utilitarios.FormataMoedaBrasil(CDec(_valorEstadual), True, 2) & " Est e " & utilitarios.FormataMoedaBrasil(CDec(_valorMunicipal), True, 2) & " Mun" & vbNewLine & "Fonte: " & _fonte & " " & _chaveIPBT
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Grid data for the NCM screen: the active rows only, with the manual flag shown as a label
    ''' and rows ordered by the ncm text.
    ''' </summary>
    Public Function CarregaTabelaNcm() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT " _
                                                            & "ncm, " _
                                                            & "IF(manual = 1,'MANUAL','AUTOMATICO') AS manual," _
                                                            & "federal_nacional," _
                                                            & "federal_importado," _
                                                            & "estadual," _
                                                            & "municipal," _
                                                            & "descricao," _
                                                            & "nome_operador," _
                                                            & "datahora " _
                                                            & "FROM gw_ncm_ibpt " _
                                                            & "WHERE excluido=0 " _
                                                            & "ORDER BY ncm ASC", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes the active row for _codigoNcm, stamping operator and time. The operator name is
    ''' validated before the code, so a caller missing both sees the name message.
    ''' </summary>
    Public Function Excluir() As Boolean
        Try
            Dim tabelaRegistro As New DataTable
            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operador logado não informado!")
            End If
            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If

            tabelaRegistro = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_ncm_ibpt WHERE excluido=0 AND ncm='" & TrataValorSql(_codigoNcm) & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            ' No active row means the code was never saved or is already deleted; the caller gets
            ' the explanatory message instead of a silent no-op.
            If tabelaRegistro.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível excluir NCM!" & vbNewLine _
                                   & "Não foi possível obter o id do registro!" & vbNewLine _
                                   & "Verifique se o NCM foi cadastrado antes de ser excluído!")
            End If
            ' Deletes by id, so if several active rows share the code, only the first returned is
            ' marked.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_ncm_ibpt SET " _
                                                     & "excluido=1," _
                                                     & "codigo_operador='" & _codigoOperadorLogado & "'," _
                                                     & "nome_operador='" & TrataValorSql(_nomeOperadorLogado) & "'," _
                                                     & "datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "' " _
                                                     & "WHERE id='" & tabelaRegistro.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts or updates the row for _codigoNcm from the current fields and stores its id in
    ''' _idNcmReferentelog. The rate fields must hold rates here, not amounts from
    ''' CalculaImpostoIBPT.
    ''' </summary>
    Public Function Gravar() As Boolean
        Try
            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If
            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operador logado não informado!")
            End If
            Dim tabelaRegistro As New DataTable

            tabelaRegistro = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_ncm_ibpt WHERE excluido=0 AND ncm='" & TrataValorSql(_codigoNcm) & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")

            ' When the code has no active row, a row holding only ncm and the manual flag is
            ' inserted, then read back to get its id. The manual flag is written only on this
            ' insert, so editing an existing automatic row leaves it automatic.
            If tabelaRegistro.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_ncm_ibpt(ncm,manual)VALUES('" & TrataValorSql(_codigoNcm) & "'," & IIf(_manual = True, "1", "0") & ")", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
                tabelaRegistro = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_ncm_ibpt WHERE excluido=0 AND ncm='" & TrataValorSql(_codigoNcm) & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            End If

            ' Each Double is turned into text with the current culture and its comma swapped for a
            ' dot, so the database always receives a dot decimal; e.g. 13,45 -> 13.45.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_ncm_ibpt SET " _
                                                     & "federal_nacional='" & Replace(_valorFederal, ",", ".") & "'," _
                                                     & "federal_importado='" & Replace(_valorFederalImportado, ",", ".") & "'," _
                                                     & "estadual='" & Replace(_valorEstadual, ",", ".") & "'," _
                                                     & "municipal='" & Replace(_valorMunicipal, ",", ".") & "'," _
                                                     & "descricao='" & TrataValorSql(_descricao) & "'," _
                                                     & "codigo_operador='" & _codigoOperadorLogado & "'," _
                                                     & "nome_operador='" & TrataValorSql(_nomeOperadorLogado) & "'," _
                                                     & "datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "'," _
                                                     & "versao='" & TrataValorSql(_versao) & "'," _
                                                     & "chave='" & TrataValorSql(_chaveIPBT) & "'," _
                                                     & "fonte='" & TrataValorSql(_fonte) & "' " _
                                                     & "WHERE id='" & tabelaRegistro.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            ' Read from the row selected above, so it is the id that was just updated.
            _idNcmReferentelog = tabelaRegistro.Rows(0)("id")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the active row(s) for _codigoNcm with rates and description; an empty table means
    ''' the code is not registered.
    ''' </summary>
    Public Function VerificaNcmExistente() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT federal_nacional,federal_importado,estadual,municipal,descricao FROM gw_ncm_ibpt WHERE ncm='" & TrataValorSql(_codigoNcm) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Grid data for the CEST screen: active rows with the newest id first and manual&gt;0 shown as
    ''' a label.
    ''' </summary>
    Public Function CarregaTabelaCest() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT id,cest,ncm,descricao,IF(manual>0,'MANUAL','AUTOMATICO') AS manual,nome_operador,datahora FROM gw_imposto_cest WHERE excluido=0 ORDER BY id DESC", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Downloads cest.csv into Temp, soft-deletes the automatic CEST rows, then inserts one row per
    ''' valid line in batches of at most 6000. As with the NCM update, a failure after the deletion
    ''' leaves earlier automatic rows deleted.
    ''' </summary>
    Public Function AtualizaTabelaCestOnline(Optional exibirBarra As Boolean = True) As Boolean
        Try
            Dim stream_Ler As StreamReader
            Dim linha_arquivo As String = ""
            Dim lista_linha As New ArrayList
            Dim dados_linha() As String
            Dim contador_progress As Decimal = 0
            Dim vector() As String
            Dim commit_script = ""
            Dim statusbar = ""
            Dim contador_insert = 0
            ' Fallback operator for an unattended run; this code (999) and the name end up in
            ' every inserted row.
            If _codigoOperadorLogado <= 0 Then
                _codigoOperadorLogado = 999
            End If
            If _nomeOperadorLogado = "" Then
                _nomeOperadorLogado = "USUARIO MASTER GW"
            End If
            If Not Directory.Exists(Application.StartupPath & "\Temp") Then
                Directory.CreateDirectory(Application.StartupPath & "\Temp")
            End If
            If File.Exists(Application.StartupPath & "\Temp\cest.csv") Then
                File.Delete(Application.StartupPath & "\Temp\cest.csv")
            End If
            'DOWNLOAD ARQUIVO
            utilitarios.DownLoadArquivo("http://downloads.example/download/cest.csv", Application.StartupPath & "\Temp\cest.csv")

            'APAGA TODOS OS ITENS NÃO MANUAIS 
            DeleteCestAutomatico()

            ' Column list for each batch; here the statusbar variable holds the pending value
            ' tuples, not progress text.
            commit_script = "insert into gw_imposto_cest (ncm,cest,descricao,nome_operador,codigo_operador,datahora) values "
            'LE O ARQUIVO CEST
            stream_Ler = New StreamReader(Application.StartupPath & "\Temp\cest.csv")
            ' The whole file is read only to count its lines for the progress total.
            vector = Split(stream_Ler.ReadToEnd(), vbNewLine)
            stream_Ler.Close()
            stream_Ler = New StreamReader(Application.StartupPath & "\Temp\cest.csv")
            ' Closes the reader and restores _manual whether or not the loop throws.
            Try
            Do
                linha_arquivo = stream_Ler.ReadLine()
                If Not linha_arquivo Is Nothing Then
                    dados_linha = Split(linha_arquivo, ";")
                    If dados_linha.Length > 0 Then
                        ' A line is used only if it has at least 5 fields and its first two fields
                        ' are numeric without dots; e.g. 01.001.00;3815.12.10;... gives CEST
                        ' 0100100 and NCM 38151210.
                        If dados_linha.Length > 4 AndAlso IsNumeric(Replace(dados_linha(0), ".", "")) = True AndAlso IsNumeric(Replace(dados_linha(1), ".", "")) = True Then
                            _codigoCest = Replace(dados_linha(0), ".", "")
                            _codigoNcm = Replace(dados_linha(1), ".", "")
                            If Len(_codigoNcm) < 7 Then
                                _codigoNcm = utilitarios.PreencheValorComCaracter(_codigoNcm, "0", 7, CytaRio.PosicaoConteudo.Esquerda)
                            End If
                            ' The counter advances for each accepted line, even one later skipped
                            ' by the zero check below.
                            contador_progress = contador_progress + 1
                            If exibirBarra Then funcoesLocais.BarraStatus(form_cadastro_imposto_codigo_cest, contador_progress, vector.Length, "Gravando código CEST " & _codigoCest)
                            ' Description is taken from field 4, with accents removed and a limit
                            ' of 499.
                            _descricao = utilitarios.TrataTextoSemAcentuacaoComLimitador(dados_linha(4), 499)
                            _manual = False
                            ' Both text codes are compared as numbers, so codes made only of zeros
                            ' are skipped; And evaluates both sides.
                            If _codigoCest > 0 And _codigoNcm > 0 Then
                                ' Same batching rule as the NCM import: flush when 6000 tuples are
                                ' pending, then start a new VALUES list.
                                If contador_insert >= 6000 Then
                                    contador_insert = 0
                                    utilitarios.RealizaConecaoMysqlDataTable(commit_script & statusbar, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
                                    statusbar = ""
                                End If
                                If statusbar = "" Then
                                    statusbar = "('" & TrataValorSql(_codigoNcm) & "','" & TrataValorSql(_codigoCest) & "','" & TrataValorSql(_descricao) & "','" & TrataValorSql(_nomeOperadorLogado) & "','" & _codigoOperadorLogado & "','" & utilitarios.ObterDataHoraPadraoMysql() & "')"
                                Else
                                    statusbar = statusbar & ",('" & TrataValorSql(_codigoNcm) & "','" & TrataValorSql(_codigoCest) & "','" & TrataValorSql(_descricao) & "','" & TrataValorSql(_nomeOperadorLogado) & "','" & _codigoOperadorLogado & "','" & utilitarios.ObterDataHoraPadraoMysql() & "')"
                                End If
                                contador_insert = contador_insert + 1
                            End If
                        End If
                    End If
                End If
            Loop Until linha_arquivo Is Nothing
            Finally
                stream_Ler.Close()
                _manual = True
            End Try
            ' Sends whatever is left after the last full batch.
            If statusbar <> "" Then
                'GRAVA TAMBÉM UM ÚLTIMO REGISTRO INCOMPLETO DA TABELA
                utilitarios.RealizaConecaoMysqlDataTable(commit_script & statusbar, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            End If
            ' The downloaded file is removed only when everything above succeeded.
            If File.Exists(Application.StartupPath & "\Temp\cest.csv") Then
                File.Delete(Application.StartupPath & "\Temp\cest.csv")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts or updates the active row for the NCM and CEST pair, then stores its id. Unlike
    ''' Gravar, the update rewrites the manual flag every time, so saving an automatic row with
    ''' _manual True turns it manual.
    ''' </summary>
    Public Function GravarCodigoCest() As Boolean
        Try
            Dim tabelaRegistro As New DataTable
            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If
            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operador logado não informado!")
            End If
            ' Text codes are compared as numbers, so a code of all zeros is rejected like a
            ' missing one.
            If _codigoNcm <= 0 Then
                Throw New Exception("Código Ncm não informado!")
            End If
            If _codigoCest <= 0 Then
                Throw New Exception("código Cest não informado!")
            End If
            ' The pair (ncm, cest) identifies the row; the same CEST may exist under other NCMs as
            ' separate rows.
            tabelaRegistro = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_imposto_cest WHERE ncm='" & TrataValorSql(_codigoNcm) & "' AND cest='" & TrataValorSql(_codigoCest) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            If tabelaRegistro.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_imposto_cest(cest,ncm)VALUES('" & TrataValorSql(_codigoCest) & "','" & TrataValorSql(_codigoNcm) & "')", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
                tabelaRegistro = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_imposto_cest WHERE ncm='" & TrataValorSql(_codigoNcm) & "' AND cest='" & TrataValorSql(_codigoCest) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            End If
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_imposto_cest SET descricao='" & TrataValorSql(_descricao) & "',nome_operador='" & TrataValorSql(_nomeOperadorLogado) & "',codigo_operador='" & _codigoOperadorLogado & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',manual=" & IIf(_manual = True, "1", "0") & " WHERE excluido=0 AND id='" & tabelaRegistro.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            ' Id of the row just updated, for the caller.
            _idCestRefenteLog = tabelaRegistro.Rows(0)("id")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes the active row for the CEST and NCM pair and reports its id. Only excluido
    ''' changes, so the operator and time columns keep the values from the last save.
    ''' </summary>
    Public Function ExcluirCodigoCest() As Boolean
        Try
            Dim tabelaRegistro As New DataTable
            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If
            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operador logado não infomado!")
            End If
            If _codigoCest <= 0 Then
                Throw New Exception("Código cest não informado!")
            End If
            If _codigoNcm <= 0 Then
                Throw New Exception("Código Ncm não informado!")
            End If
            tabelaRegistro = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_imposto_cest WHERE excluido=0 AND cest='" & TrataValorSql(_codigoCest) & "' AND ncm='" & TrataValorSql(_codigoNcm) & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            ' No active row for the pair means nothing to delete; the caller gets an explanatory
            ' message.
            If tabelaRegistro.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível excluir CEST!" & vbNewLine _
                                   & "Não foi possível obter o id do registro!" & vbNewLine _
                                   & "Verifique se o CEST foi cadastrado antes de ser excluído!")
            End If
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_imposto_cest SET excluido=1 WHERE excluido=0 AND id='" & tabelaRegistro.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            _idCestRefenteLog = tabelaRegistro.Rows(0)("id")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the description of the active CEST and NCM pair; an empty table means the pair is
    ''' not registered.
    ''' </summary>
    Public Function VerificaCestExiste() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT descricao FROM gw_imposto_cest WHERE excluido=0 AND cest='" & TrataValorSql(_codigoCest) & "' AND ncm='" & TrataValorSql(_codigoNcm) & "'", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists every active CEST under the current NCM, in the order the database returns them.
    ''' </summary>
    Public Function CarregaListaCest() As List(Of String)
        Try
            Dim tabelaCest As New DataTable
            Dim listaCest As New List(Of String)
            ' Only a negative code is rejected here; zero goes on to the query.
            If CodigoNcm < 0 Then
                Throw New Exception("Código Ncm não informado!")
            End If
            tabelaCest = utilitarios.RealizaConecaoMysqlDataTable("SELECT cest FROM gw_imposto_cest WHERE ncm='" & TrataValorSql(_codigoNcm) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            If tabelaCest.Rows.Count > 0 Then
                For i As Integer = 0 To (tabelaCest.Rows.Count - 1)
                    listaCest.Add(tabelaCest.Rows(i)("cest"))
                Next
            End If
            ' Empty list when the NCM has no active CEST.
            Return listaCest
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
