' Manages per-store release codes kept in the MySQL table gw_auto_atendimento_senha: it generates
' a new random code, restores an older one, soft-deletes one, and reads the active code or recent
' history. The store id comes from the license data in Cliente(0).DadosFiscais.IdLoja, and every
' query goes through RealizaConecaoMysqlDataTable. Writes stamp the operator code and the server's
' date and time, so CodigoOperador must be set first. Generating and restoring both clear ativo on
' the store's rows before activating one, so only that row stays active among the store's
' non-deleted rows.
Imports System.Security.Cryptography

Public Class cls_auto_atendimento

    ''' <summary>
    ''' These helpers are created lazily by whichever public method first needs them and are then
    ''' reused by later calls on the same instance.
    ''' </summary>
    Private utilitariosDll As CytaRio.Funcoes
    Private cadastro As GwCadastro.Operacoes
    Private licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Must be above zero before restoring, deleting or generating a code; each of those methods
    ''' throws otherwise.
    ''' </summary>
    Private _codigoOperador As Integer
    Private _nomeOperador As String

    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(ByVal value As String)
            _nomeOperador = value
        End Set
    End Property

    Public Property CodigoOperador As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Prepares text for a single-quoted MySQL literal by doubling backslashes and quotes, so
    ''' "D'Ávila" becomes "D''Ávila"; Nothing is returned unchanged.
    ''' </summary>
    Private Function EscaparTextoSql(texto As String) As String
        If texto Is Nothing Then Return texto
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub RestaurarCodigoPorIdregistro(idRegistro As Integer)
        Try
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador não foi informado!")
            If IsNothing(utilitariosDll) Then utilitariosDll = New CytaRio.Funcoes
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                ' License data is loaded only when the license object is created here, so later
                ' calls reuse whatever was loaded first.
                licenca.ObterDadosLicenca()
            End If
            ' Refreshes DataHoraServidor, which the final UPDATE formats as the row's datahora.
            utilitariosDll.ObterDataHoraServidor(False)
            ' The id must belong to the current store, otherwise the method throws before anything
            ' is changed.
            Dim dt As DataTable = utilitariosDll.RealizaConecaoMysqlDataTable("SELECT id FROM gw_auto_atendimento_senha WHERE idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " AND id=" & idRegistro & "",, "", "evrafen")
            If dt.Rows.Count <= 0 Then Throw New Exception("Não foi possível obter registro através do id informado!")
            ' Deactivating every non-deleted row of the store before activating the chosen one
            ' leaves the chosen row as the only active code.
            utilitariosDll.RealizaConecaoMysqlDataTable("UPDATE gw_auto_atendimento_senha SET ativo=0 WHERE idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " AND excluido=0",, "", "evrafen")
            utilitariosDll.RealizaConecaoMysqlDataTable("UPDATE gw_auto_atendimento_senha SET ativo=1,codigo_operador=" & _codigoOperador & ",datahora='" & utilitariosDll.FormataDataHoraMysql(utilitariosDll.DataHoraServidor) & "',nome_operador='" & EscaparTextoSql(_nomeOperador) & "' WHERE id=" & idRegistro & "",, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ExcluirCodigoPorId(idRegistro As Integer)
        Try
            If _codigoOperador <= 0 Then Throw New Exception("Código do operador não foi informado!")
            If IsNothing(utilitariosDll) Then utilitariosDll = New CytaRio.Funcoes
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If
            utilitariosDll.ObterDataHoraServidor(False)
            ' This existence check filters by id only, not by store.
            Dim dt As DataTable = utilitariosDll.RealizaConecaoMysqlDataTable("SELECT id FROM gw_auto_atendimento_senha WHERE id=" & idRegistro & "",, "", "evrafen")
            If dt.Rows.Count <= 0 Then Throw New Exception("Não foi possível obter o registro através do id informado!")
            ' This is a soft delete: ativo is left untouched, but the active-code and history
            ' queries both require excluido=0, so the row drops out of both.
            utilitariosDll.RealizaConecaoMysqlDataTable("UPDATE gw_auto_atendimento_senha SET excluido=1,codigo_operador=" & _codigoOperador & ",datahora='" & utilitariosDll.FormataDataHoraMysql(utilitariosDll.DataHoraServidor) & "' WHERE id=" & idRegistro,, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function GerarCodigoLiberacao(Optional qtdDigitos As Integer = 4) As String
        If _codigoOperador <= 0 Then Throw New Exception("Código Do operador não foi informado!")
        Dim CodigoLiberacao As String = ""
        If IsNothing(utilitariosDll) Then utilitariosDll = New CytaRio.Funcoes
        If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
        If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
        Try
            licenca.ObterDadosLicenca()
            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Operadores.CodigoOperador = _codigoOperador
            cadastro.Operadores.CarregaDadosOperador()
            utilitariosDll.ObterDataHoraServidor(False)
            ' Rejection sampling keeps the digits uniform. Bytes 252–255 are redrawn because 252 =
            ' 9 × 28, so values 0–251 map evenly onto 0–8, and adding 1 gives digits 1–9 with no
            ' zero.
            Using gerador As New RNGCryptoServiceProvider()
                Dim bytes(0) As Byte
                For numero = 0 To qtdDigitos - 1
                    Do
                        gerador.GetBytes(bytes)
                    Loop While bytes(0) >= 252
                    ' Str puts a leading space before positive numbers, so four digits build " 3 7
                    ' 1 9"; the returned string keeps these spaces.
                    CodigoLiberacao = CodigoLiberacao & Str((bytes(0) Mod 9) + 1)
                Next
            End Using
            ' The previously active code is retired first, so the new row becomes the store's only
            ' active one.
            utilitariosDll.RealizaConecaoMysqlDataTable("UPDATE gw_auto_atendimento_senha Set ativo=0 WHERE idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " And ativo=1 And excluido=0",, "", "evrafen")
            ' The spaces are stripped before CInt, so " 3 7 1 9" is stored as 3719. Because no
            ' digit is zero, no leading digit is lost. nome_operador is not written here.
            utilitariosDll.RealizaConecaoMysqlDataTable("INSERT INTO gw_auto_atendimento_senha(idloja, fantasia, razao, ativo, excluido, codigo_operador, senha, datahora)" &
                                                       "VALUES(" & licenca.Cliente(0).DadosFiscais.IdLoja & ",'" & EscaparTextoSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "','" & EscaparTextoSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "',1,0," & _codigoOperador & "," & CInt(CodigoLiberacao.Replace(" ", "")) & ",'" & utilitariosDll.FormataDataHoraMysql(utilitariosDll.DataHoraServidor) & "')",, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
        Return CodigoLiberacao
    End Function

    Public Function ObterCodigoAtivo() As Dictionary(Of String, String)
        Dim dados As New Dictionary(Of String, String)
        If IsNothing(utilitariosDll) Then utilitariosDll = New CytaRio.Funcoes
        If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
        Try
            licenca.ObterDadosLicenca()
            ' If several rows are active, the highest id wins.
            Dim dt As DataTable = utilitariosDll.RealizaConecaoMysqlDataTable("SELECT senha,nome_operador FROM gw_auto_atendimento_senha WHERE idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " AND ativo=1 AND excluido=0 ORDER BY id DESC LIMIT 1",, "", "evrafen")
            If dt.Rows.Count > 0 Then
                dados.Add("senha", dt.Rows(0)("senha").ToString())
                dados.Add("operador", CStr(dt.Rows(0)("nome_operador")))
            Else
                dados.Add("senha", "")
                dados.Add("operador", "")
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return dados
    End Function

    Public Function ObterHistoricoUltimosCodigos(Optional qtd As Integer = 5) As DataTable
        If IsNothing(utilitariosDll) Then utilitariosDll = New CytaRio.Funcoes
        If IsNothing(licenca) Then
            licenca = New GwLicenca.Gw.Licenca
            licenca.ObterDadosLicenca()
        End If
        Dim tb As DataTable
        Try
            ' History lists only retired, non-deleted codes. The active one is excluded, and qtd
            ' limits the newest rows by id.
            tb = utilitariosDll.RealizaConecaoMysqlDataTable("SELECT id,senha,datahora,nome_operador FROM gw_auto_atendimento_senha WHERE idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & " AND excluido=0 AND ativo=0 ORDER BY id DESC LIMIT " & qtd,, "", "evrafen")
            tb.Columns.Add("senha_data", GetType(String))
            For Each dr As DataRow In tb.Rows
                ' Builds a display line made of the code, the date/time without seconds, and the
                ' operator name, separated by " - ".
                dr("senha_data") = (dr("senha").ToString() & " - " & utilitariosDll.FormataDataHoraBrasilSemSegundos(CDate(dr("datahora"))) & " - ") + dr("nome_operador")
            Next
        Catch ex As Exception
            Throw ex
        End Try
        Return tb
    End Function

End Class
