' Manages the CFOP table gw_cfop with soft deletion: rows are flagged excluido=1 and stamped with
' the operator and time of the change instead of being removed. Callers fill the properties
' (operator, code, description and direction) and then call a method that reads them. GravarCfop
' and ExcluirCfop require a logged-in operator and a positive code, and GravarCfop leaves the
' saved row id in IdCfopReferenteLog. AtualizaTabelaCfopOnline replaces the automatic rows with a
' downloaded CSV and leaves rows with manual set untouched.
Option Compare Text

Imports GwCadastro
Imports CytaRio
Imports System.IO

Public Class cls_imposto_codigo_cfop
    Dim utilitarios As New Funcoes

    Private _codigoCfop As Integer
    Private _descricao As String
    ''' <summary>
    ''' True means an entry operation and False an exit; CarregaGridCfop also uses it as its filter.
    ''' </summary>
    Private _entrada As Boolean

#Region "LOG"

    ''' <summary>
    ''' The operator name and code are written into nome_operador and codigo_operador on every
    ''' write.
    ''' </summary>
    Private _nomeOperadorLogado As String
    Public Property NomeOperadorLogado() As String
        Get
            Return _nomeOperadorLogado
        End Get
        Set(value As String)
            _nomeOperadorLogado = value
        End Set
    End Property

    Private _codigoOperadorLogado As Integer
    Public Property CodigoOperadorLogado() As Integer
        Get
            Return _codigoOperadorLogado
        End Get
        Set(value As Integer)
            _codigoOperadorLogado = value
        End Set
    End Property

    ''' <summary>
    ''' GravarCfop sets this to the id of the row it saved, for callers that log the change.
    ''' </summary>
    Private _idCfopReferenteLog As Integer
    Public Property IdCfopReferenteLog() As Integer
        Get
            Return _idCfopReferenteLog
        End Get
        Set(value As Integer)
            _idCfopReferenteLog = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Defaults to True, so rows that GravarCfop creates are marked manual. The import sets it to
    ''' False while running, and its Finally block restores True.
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

    ''' <summary>
    ''' Doubles backslashes and single quotes for single-quoted MySQL literals; Nothing concatenates
    ''' as empty text.
    ''' </summary>
    Private Function EscapaTextoSql(valor As String) As String
        If valor Is Nothing Then
            Return Nothing
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

#Region "CFOP"

    Public Property CodigoCfop() As Integer
        Get
            Return _codigoCfop
        End Get
        Set(value As Integer)
            _codigoCfop = value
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
    Public Property Entrada() As Boolean
        Get
            Return _entrada
        End Get
        Set(value As Boolean)
            _entrada = value
        End Set
    End Property
    Public Sub DeleteCfopAutomatico()
        Try

            ' Flags only rows that are still active and were not entered manually (manual=0),
            ' stamping the current operator and the helper's MySQL date-time text. This is why
            ' manual rows survive a reload.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_cfop set excluido=1,codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' where " & _
                                                  "excluido=0 and manual=0", TipoConexaoBancoDados.Local, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Function VerificaAlgumRegistroCadastradoCFOP() As Boolean
        Try

            ' Reading at most one active id is enough to tell whether any CFOP is registered.
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_cfop where excluido=0 limit 0,1", TipoConexaoBancoDados.Local, "", "evrafen")
            If dt.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function AtualizaTabelaCfopOnline(Optional exibirBarra As Boolean = True) As Boolean
        Try


            Dim sr As StreamReader
            Dim fLinha As String = ""
            Dim arrListStr As New ArrayList
            Dim c As String()
            Dim mCont As Decimal
            Dim x As String()
            mCont = 0
            Dim Sql As String = ""
            Dim ValuesInsert As String = ""
            Dim contValues As Integer = 0

            ' The import does not require a logged-in operator: a missing code becomes 999 and a
            ' missing name becomes "USUARIO MASTER GW". Under Option Compare Text a Nothing name
            ' equals "", so it is replaced too.
            If _codigoOperadorLogado <= 0 Then
                _codigoOperadorLogado = 999
            End If
            If _nomeOperadorLogado = "" Then
                _nomeOperadorLogado = "USUARIO MASTER GW"
            End If

            If (Not System.IO.Directory.Exists(Application.StartupPath & "\Temp")) Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Temp")
            End If
            If (File.Exists(Application.StartupPath & "\Temp\cfop.csv")) Then
                File.Delete(Application.StartupPath & "\Temp\cfop.csv")
            End If
            ' Follows the same flow as the municipality reload: a fresh download into Temp, then
            ' the automatic rows are soft-deleted before the file is read.
            utilitarios.DownLoadArquivo("https://evrafen.com.br/download/cfop.csv", Application.StartupPath & "\Temp\cfop.csv")



            DeleteCfopAutomatico()


            Sql = "insert into gw_cfop (cfop,descricao,entrada,nome_operador,codigo_operador,datahora) values "
            sr = New StreamReader(Application.StartupPath & "\Temp\cfop.csv")
            ' The whole file is read once only to count its lines; x.Length is the total shown by
            ' the progress bar.
            x = Split(sr.ReadToEnd, vbCrLf)
            sr.Close()
            sr = New StreamReader(Application.StartupPath & "\Temp\cfop.csv")

            Try
            Do
                fLinha = sr.ReadLine()

                If fLinha IsNot Nothing Then
                    c = Split(fLinha, ";") 'Mapeamento das posições da matriz
                    If c.Length > 0 Then
                        ' A row is imported only when its first column is numeric after dots are
                        ' removed, so a code written 5.102 is stored as 5102. A row with no second
                        ' column gets a Nothing description.
                        If IsNumeric(Replace(c(0), ".", "")) Then
                            _codigoCfop = Replace(c(0), ".", "")
                            _descricao = If(c.Length > 1, c(1), Nothing)
                            mCont = mCont + 1

                            ' Progress is reported only when the caller asks for it and the CFOP
                            ' form instance exists.
                            If exibirBarra Then
                                If Not IsNothing(FORM_CADASTRO_IMPOSTO_CODIGO_CFOP) Then
                                    FuncoesLocais.BarraStatus(FORM_CADASTRO_IMPOSTO_CODIGO_CFOP, mCont, x.Length, "Gravando CFOP " & _codigoCfop)
                                End If
                            End If
                            ' The first digit sets the direction: 1102 starts with 1, so entrada
                            ' is True, while 5102 starts with 5, so it is False.
                            If CInt(Mid(_codigoCfop, 1, 1)) <= 3 Then
                                _entrada = True
                            Else
                                _entrada = False
                            End If

                            _manual = False

                            ' Builds INSERTs of up to 6000 tuples, flushing when row 6001 arrives
                            ' and once more after the loop. The Boolean entrada is concatenated
                            ' unquoted, so it appears as True or False in the SQL text.
                            If contValues < 6000 Then
                                If ValuesInsert = "" Then    'obtem a primeira linha dos values para insert
                                    ValuesInsert = "('" & _codigoCfop & "','" & EscapaTextoSql(_descricao) & "'," & _entrada & ",'" & EscapaTextoSql(_nomeOperadorLogado) & "','" & _codigoOperadorLogado & "','" & utilitarios.ObterDataHoraPadraoMysql & "')"
                                Else 'concatena as linhas proximas
                                    ValuesInsert = ValuesInsert & ",('" & _codigoCfop & "','" & EscapaTextoSql(_descricao) & "'," & _entrada & ",'" & EscapaTextoSql(_nomeOperadorLogado) & "','" & _codigoOperadorLogado & "','" & utilitarios.ObterDataHoraPadraoMysql & "')"
                                End If
                                contValues = contValues + 1
                            Else
                                utilitarios.RealizaConecaoMysqlDataTable(Sql & ValuesInsert, TipoConexaoBancoDados.Local, "", "evrafen")  'executa insert
                                ValuesInsert = "('" & _codigoCfop & "','" & EscapaTextoSql(_descricao) & "'," & _entrada & ",'" & EscapaTextoSql(_nomeOperadorLogado) & "','" & _codigoOperadorLogado & "','" & utilitarios.ObterDataHoraPadraoMysql & "')"
                                contValues = 1
                            End If

                        End If
                    End If
                End If
            Loop Until fLinha Is Nothing
            Finally
            sr.Close()
            ' Restores the manual default even when reading fails, so a later GravarCfop still
            ' creates manual rows.
            _manual = True
            End Try

            If ValuesInsert <> "" Then
                utilitarios.RealizaConecaoMysqlDataTable(Sql & ValuesInsert, TipoConexaoBancoDados.Local, "", "evrafen")  'executa insert
            End If

            If (File.Exists(Application.StartupPath & "\Temp\cfop.csv")) Then
                File.Delete(Application.StartupPath & "\Temp\cfop.csv")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function CarregaGridCfop() As DataTable
        Try
            ' Returns only active rows whose direction matches the Entrada property, so set
            ' Entrada before calling. The flags are rendered as ENTRADA/SAIDA and
            ' MANUAL/AUTOMATICO labels.
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT cfop,IF(entrada=1,'ENTRADA','SAIDA') AS entrada,IF(manual>0,'MANUAL','AUTOMATICO') AS  manual,descricao,nome_operador,datahora FROM gw_cfop " & _
                                                  "WHERE excluido=0 And entrada='" & IIf(_entrada, 1, 0) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function GravarCfop() As Boolean
        Try
            Dim dt As New DataTable

            ' Checks the operator code first, then the operator name (Nothing counts as empty
            ' under Option Compare Text), then a positive CFOP code; each failure throws with its
            ' own message.
            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If

            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operador logado não informado!")
            End If

            If _codigoCfop <= 0 Then
                Throw New Exception("Código Cfop não informado!")
            End If

            ' When no active row has this code, a bare row with the code and the manual flag is
            ' inserted and queried again so that dt holds its id; otherwise the existing row is
            ' reused. In both cases the update below writes the description, direction and
            ' operator stamp to the first matching id.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cfop WHERE excluido=0 AND cfop='" & _codigoCfop & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            If dt.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_cfop(cfop,manual)VALUES('" & _codigoCfop & "'," & IIf(_manual, "1", "0") & ")", TipoConexaoBancoDados.Local, "", "evrafen")
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cfop WHERE excluido=0 And cfop='" & _codigoCfop & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            End If

            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cfop SET descricao='" & EscapaTextoSql(_descricao) &
                                                     "',entrada='" & IIf(_entrada, 1, 0) &
                                                     "',nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) &
                                                     "',codigo_operador='" & _codigoOperadorLogado &
                                                     "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' WHERE excluido=0 AND id='" & dt.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            ' Exposes the saved row's id through IdCfopReferenteLog.
            _idCfopReferenteLog = dt.Rows(0).Item("id")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function ExcluirCfop() As Boolean
        Try
            Dim dt As New DataTable

            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operador logado não informado!")
            End If

            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador informado não informado!")
            End If

            If _codigoCfop <= 0 Then
                Throw New Exception("Código Cfop não informado!")
            End If

            ' Only an active row can be excluded; when none matches the code, the method throws a
            ' message asking the user to check that the code is registered.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cfop WHERE excluido=0 AND cfop='" & _codigoCfop & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Erro ao excluir Cfop!" & vbCrLf &
                                    "Não foi possível obter id do registro." & vbCrLf &
                                    "Verifique se esse Cfop está cadastrado.")
            End If

            ' Soft-deletes just that id, stamping the operator and the time.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cfop SET excluido=1" &
                                                     ",nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) &
                                                     "',codigo_operador='" & _codigoOperadorLogado &
                                                     "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "' WHERE id='" & dt.Rows(0).Item("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function CarregaListaCfopSaida() As List(Of String)
        Try
            Dim dt As New DataTable
            Dim lista As New List(Of String)
            ' Lists active exit codes only, and returns an empty list when there are none.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT cfop FROM gw_cfop WHERE excluido=0 AND entrada=0", TipoConexaoBancoDados.Local, "", "evrafen")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    lista.Add(dt.Rows(i).Item("cfop"))
                Next
            End If
            Return lista
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function VerificaSeCfopJaExiste() As DataTable
        Try
            Dim dt As New DataTable
            ' Copies the description and direction of the active row for _codigoCfop into the
            ' fields, or resets them to False and Nothing when no row exists. The query result is
            ' returned so callers can test Rows.Count.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT descricao,entrada FROM gw_cfop WHERE excluido=0 AND cfop='" & _codigoCfop & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            If dt.Rows.Count > 0 Then
                _entrada = dt.Rows(0).Item("entrada")
                _descricao = dt.Rows(0).Item("descricao")
            Else
                _entrada = False
                _descricao = Nothing
            End If
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region
End Class
