' Rebuilds the local municipality table from a CSV that is downloaded into the application's Temp
' folder. AtualizaTabelaCfopOnline downloads the file and empties the table through
' DeletaRegistros. It then reads the file line by line, loads each qualifying row into the three
' private fields, and sends multi-row INSERT statements through the shared Funcoes helper.
' VerificaSeExisteRegistro lets callers ask whether the table holds any row at all.
Option Compare Text

Imports GwCadastro
Imports System.IO
Imports CytaRio

''' <summary>
''' Holds the mivilio_municipio table, one row per municipality with its state abbreviation, code
''' and name, reloaded whole from a downloaded CSV.
''' </summary>
Public Class cls_codigos_municipios

    ''' <summary>
    ''' Shared helper used for every database call, the download and the text and state conversions.
    ''' </summary>
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Hold the current CSV row during import, so the properties return the last row imported.
    ''' </summary>
    Private _uf As String
    Private _codigo As String
    Private _municipio As String

    Public Property Municipio() As String
        Get
            Return _municipio
        End Get
        Set(value As String)
            _municipio = value
        End Set
    End Property

    Public Property Codigo() As String
        Get
            Return _codigo
        End Get
        Set(value As String)
            _codigo = value
        End Set
    End Property

    Public Property Uf() As String
        Get
            Return _uf
        End Get
        Set(value As String)
            _uf = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a single-quoted MySQL
    ''' literal; for example, D'Oeste becomes D''Oeste. Nothing is passed through and concatenates
    ''' as empty text.
    ''' </summary>
    Private Function EscapaTextoSql(valor As String) As String
        If valor Is Nothing Then
            Return Nothing
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub DeletaRegistros()
        Try
            ' Deletes every row with no filter, so the table stays empty until the import inserts
            ' again.
            utilitarios.RealizaConecaoMysqlDataTable("delete from mivilio_municipio", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            ' Rethrows as a new plain Exception carrying only the message, so callers lose the
            ' original exception type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Function VerificaSeExisteRegistro() As Boolean
        Try

            ' Fetching at most one id is enough to tell whether the table has any row.
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from mivilio_municipio limit 0,1", TipoConexaoBancoDados.Local, "", "evrafen")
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

            ' The CSV always goes to the same path under Temp, and an old copy is deleted first so
            ' the download starts from a fresh file.
            If (Not Directory.Exists(Application.StartupPath & "\Temp")) Then
                Directory.CreateDirectory(Application.StartupPath & "\Temp")
            End If
            If (File.Exists(Application.StartupPath & "\Temp\codigoMunicipio.csv")) Then
                File.Delete(Application.StartupPath & "\Temp\codigoMunicipio.csv")
            End If
            utilitarios.DownLoadArquivo("http://evrafen.com.br/download/codigoMunicipio.csv", Application.StartupPath & "\Temp\codigoMunicipio.csv")

            ' Existing rows are cleared only after the download call returns, so a download that
            ' throws leaves the table as it was.
            DeletaRegistros()

            Sql = "insert into mivilio_municipio (uf,codigo,municipio) values "
            sr = New StreamReader(Application.StartupPath & "\Temp\codigoMunicipio.csv")
            x = Split(sr.ReadToEnd, vbCrLf)
            sr.Close()
            ' The file is reopened and read line by line with UTF-7 decoding.
            sr = New StreamReader(Application.StartupPath & "\Temp\codigoMunicipio.csv", System.Text.Encoding.UTF7)

            Try
            Do
                fLinha = sr.ReadLine()

                If fLinha IsNot Nothing Then
                    c = Split(fLinha, ";") 'Mapeamento das posições da matriz
                    If c.Length > 0 Then
                        ' Only rows whose first column is numeric once dots are removed are
                        ' imported, which skips headers and blank lines. Columns 0, 7 and 8 hold
                        ' the state code, the municipality code and the name; the name is passed
                        ' to the helper with a limit of 99.
                        If IsNumeric(Replace(c(0), ".", "")) Then

                            _uf = utilitarios.ObterSiglaEstadoPeloCodigo(Replace(c(0), ".", ""))
                            _codigo = c(7)
                            _municipio = utilitarios.TrataTextoSemAcentuacaoComLimitador(c(8), 99)

                            If c(8) = "São Paulo" Then
                                Debug.Print("")
                            End If


                            mCont = mCont + 1


                            ' Rows are grouped into one INSERT of up to 6000 value tuples. When
                            ' row 6001 arrives, contValues is 6000, so the pending 6000 tuples are
                            ' sent and a new batch starts with that row and a count of 1.
                            If contValues < 6000 Then
                                If ValuesInsert = "" Then    'obtem a primeira linha dos values para insert
                                    ValuesInsert = "('" & EscapaTextoSql(_uf) & "','" & EscapaTextoSql(_codigo) & "','" & EscapaTextoSql(_municipio) & "')"
                                Else 'concatena as linhas proximas
                                    ValuesInsert = ValuesInsert & ",('" & EscapaTextoSql(_uf) & "','" & EscapaTextoSql(_codigo) & "','" & EscapaTextoSql(_municipio) & "')"
                                End If
                                contValues = contValues + 1
                            Else
                                contValues = 1
                                utilitarios.RealizaConecaoMysqlDataTable(Sql & ValuesInsert, TipoConexaoBancoDados.Local, "", "evrafen")  'executa insert
                                ValuesInsert = "('" & EscapaTextoSql(_uf) & "','" & EscapaTextoSql(_codigo) & "','" & EscapaTextoSql(_municipio) & "')"
                            End If

                        End If
                    End If
                End If
            Loop Until fLinha Is Nothing
            Finally
                sr.Close()
            End Try


            ' Sends the last partial batch; ValuesInsert is empty only when no row qualified.
            If ValuesInsert <> "" Then
                utilitarios.RealizaConecaoMysqlDataTable(Sql & ValuesInsert, TipoConexaoBancoDados.Local, "", "evrafen")  'executa insert
            End If

            ' The temporary file is removed only after a successful import; when an exception is
            ' thrown, it stays on disk.
            If (File.Exists(Application.StartupPath & "\Temp\codigoMunicipio.csv")) Then
                File.Delete(Application.StartupPath & "\Temp\codigoMunicipio.csv")
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
