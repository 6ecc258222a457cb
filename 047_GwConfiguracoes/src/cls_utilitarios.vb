' Gathers the program's shared helpers: MySQL queries passed on to UtilitariosDll, INI reads and
' writes through Kernel32, conversion of dates and money to MySQL text, key filters for numeric
' and money text boxes, and two-way mappings between printer-model and delivery-fee enums and
' their display text. The formatting, date and mapping helpers catch their own exceptions and
' return "" instead. LeArquivoINI returns "Error", while GravaArquivoINI and ObterNomeBinaTexto
' rethrow. Both INI helpers resolve names against the executable's folder and default to
' Gwconfig.ini, so a value written by one is read back by the other with the same arguments.
Imports System.Data.SqlClient
Imports System.Text
Imports MySql.Data.MySqlClient

Public Class cls_utilitarios

    ''' <summary>
    ''' Declare Auto binds the Unicode (W) entry point on Windows NT-family systems, so .NET strings
    ''' and the StringBuilder buffer are marshalled as UTF-16.
    ''' </summary>
    Private Declare Auto Function GetPrivateProfileString Lib "Kernel32" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String,
        ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Private Declare Auto Function WritePrivateProfileString Lib "Kernel32" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    Private _versaoSistema As String
    Private _linkModelosSatProvedor As String

    Public Property LinkModelosSatProvedor As String
        Get
            Return _linkModelosSatProvedor
        End Get
        Set(value As String)
            _linkModelosSatProvedor = value
        End Set
    End Property

    Public Property VersaoSistema As String
        Get
            Return _versaoSistema
        End Get
        Set(value As String)
            _versaoSistema = value
        End Set
    End Property


    Public Function RealizaConecaoMysqlDataTable(SqlBanco As String) As DataTable
        ' Server settings are loaded only while NomeServidor is still empty, so each query is
        ' preceded by a configuration read only until the name has been filled.
        If UtilitariosDll.NomeServidor = "" Then
            UtilitariosDll.ObterConfigServidor()
        End If

        ' Every query goes through the BrAdmin connection type against the "evrafen" database.
        Return UtilitariosDll.RealizaConecaoMysqlDataTable(SqlBanco, CytaRio.TipoConexaoBancoDados.BrAdmin, "", "evrafen")
    End Function


    ''' <summary>
    ''' The file name is taken relative to the executable's folder (a full name is used as it is), and an empty name means
    ''' Gwconfig.ini. chavePai is the section and campoFilho the key.
    ''' </summary>
    Public Function GravaArquivoINI(ByVal file_name As String, chavePai As String, campoFilho As String, valor As String) As Boolean
        Try
            If file_name = "" Then
                file_name = IO.Path.Combine(Application.StartupPath, "Gwconfig.ini")
            Else
                file_name = IO.Path.Combine(Application.StartupPath, file_name)
            End If

            Dim sReturned As New StringBuilder(500)

            ' Per the Win32 API, passing Nothing as valor deletes the key and Nothing as
            ' campoFilho deletes the whole section.
            WritePrivateProfileString(chavePai, campoFilho, valor, file_name)

            ' True follows as soon as the call is made; the API's own result is not examined, so
            ' only an exception signals failure, and that is rethrown with its message alone.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function LeArquivoINI(ByVal file_name As String, section_name As String, key_name As String, default_value As String) As String

        Try
            ''Se Vim agum valor de file name vazio, então será usado o arquivo de uso Geral
            If file_name = "" Then
                ' Resolves the file exactly as GravaArquivoINI does, so both see the same
                ' Gwconfig.ini for an empty name.
                file_name = IO.Path.Combine(Application.StartupPath, "Gwconfig.ini")
            Else
                file_name = IO.Path.Combine(Application.StartupPath, file_name)
            End If
            Dim sReturned As New StringBuilder(500)
            ' A missing section or key yields default_value. The 500-character buffer holds at
            ' most 499 characters of value, so anything longer comes back cut short.
            GetPrivateProfileString(section_name, key_name, default_value, sReturned, 500, file_name)

            Return sReturned.ToString
        Catch e As Exception
            ' Callers cannot tell this failure marker from a stored value that is literally
            ' "Error".
            Return "Error"
        End Try
    End Function

    Public Function FormataDataHoraMysql(Valor) As Object

        Try
            ' CDate parses strings with the current culture. HH is the 24-hour clock, so 2 PM is
            ' written as 14, and input that fails to convert makes the function return "".
            Dim Data As String = CDate(Valor).ToString("yyyy-MM-dd HH:mm:ss")

            Return Data
        Catch e As Exception
            Return ""
        End Try
    End Function


    Public Function FormataDataMysql(Valor) As Object

        Try
            Dim Data As String = CDate(Valor).ToString("yyyy-MM-dd")

            Return Data
        Catch e As Exception
            Return ""
        End Try


    End Function


    Public Function FormataMoedaMysql(Valor) As Object

        Try

            ' Math.Round on a Decimal uses banker's rounding, so 2.345 becomes 2.34 and 2.355
            ' becomes 2.36.
            Dim RetornoMoeda As String = Convert.ToDouble(Math.Round(CDec(Valor), 2)).ToString("#,###.00")

            ' The two replacements expect the current culture to group with "." and mark decimals
            ' with ",". Traced: 1234.567 rounds to 1234.57, formats as 1.234,57, loses the "." to
            ' give 1234,57, then ends as 1234.57. A value under 1 such as 0.5 gives ".50", because
            ' "#,###" prints no leading zero.
            RetornoMoeda = RetornoMoeda.Replace(".", "")
            RetornoMoeda = RetornoMoeda.Replace(",", ".")

            Return RetornoMoeda
        Catch e As Exception
            Return ""
        End Try
    End Function

    Public Function SomenteNumeros(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Returns the typed character for digits 0 to 9 and Backspace (Chr(8)), and Nothing for
        ' any other key. The event itself is not changed; applying the result is up to the caller.
        If e.KeyChar.ToString = "0" Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or e.KeyChar.ToString = "4" Or
            e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" _
            Or e.KeyChar = Chr(Keys.Back) Then

            Return e.KeyChar
        Else
            Return Nothing
        End If
    End Function


    Public Function ValidaValorMonetarioDigitacao(ByVal e As System.Windows.Forms.KeyPressEventArgs, ValorCampo As String)

        'Condição que só permite teclas de numeros e backspace.
        If e.KeyChar.ToString = "0" Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or e.KeyChar.ToString = "4" Or
            e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or
            e.KeyChar.ToString = "," Or
            e.KeyChar = Chr(Keys.Back) Then

            'Permite apenas uma virgula
            If e.KeyChar.ToString = "," Then
                ' InStr is 1-based and returns 0 when the comma is absent. With ValorCampo "12,5",
                ' a second comma is therefore rejected. The check sees the whole current text, not
                ' the selection being replaced.
                If InStr(ValorCampo, ",") > 0 Then
                    Return Nothing
                Else
                    'Permite apenas uma unica virgula
                    Return e.KeyChar

                End If

                '*************************************************
            Else
                'Aceita o numero digitado
                Return e.KeyChar
            End If
            '*************************************************

        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' retornoTexto True maps the enum to its display text, and False maps the text back to the
    ''' enum. Both Selects pair the same strings, so every listed model survives a round trip, and
    ''' NENHUMA pairs with "".
    ''' </summary>
    Public Function ObterNomeModeloImpressora(retornoTexto As Boolean, Optional modeloSelecionado As ModeloImpressora = ModeloImpressora.BEMATECH_MP4000_TH, Optional nomeModelo As String = "")
        Try
            If retornoTexto = True Then
                Select Case modeloSelecionado
                    Case ModeloImpressora.BEMATECH_MP2800TH
                        Return "MP2800 TH"
                    Case ModeloImpressora.BEMATECH_MP4000_TH
                        Return "BEMATECH MP4000 TH"
                    Case ModeloImpressora.DARUMA_DR700
                        Return "DARUMA DR700"
                    Case ModeloImpressora.DARUMA_DR800
                        Return "DARUMA DR800"
                    Case ModeloImpressora.ELGIN_I7
                        Return "ELGIN I7"
                    Case ModeloImpressora.ELGIN_I9
                        Return "ELGIN I9"
                    Case ModeloImpressora.EPSON
                        Return "EPSON"
                    Case ModeloImpressora.NENHUMA
                        Return ""
                    Case Else
                        Throw New Exception("Modelo não Encontrado")
                End Select
            Else

                Select Case nomeModelo
                    Case "MP2800 TH"
                        Return ModeloImpressora.BEMATECH_MP2800TH
                    Case "BEMATECH MP4000 TH"
                        Return ModeloImpressora.BEMATECH_MP4000_TH
                    Case "DARUMA DR700"
                        Return ModeloImpressora.DARUMA_DR700
                    Case "DARUMA DR800"
                        Return ModeloImpressora.DARUMA_DR800
                    Case "ELGIN I7"
                        Return ModeloImpressora.ELGIN_I7
                    Case "ELGIN I9"
                        Return ModeloImpressora.ELGIN_I9
                    Case "EPSON"
                        Return ModeloImpressora.EPSON
                    Case ""
                        Return ModeloImpressora.NENHUMA
                    Case Else
                        Throw New Exception("Modelo não Encontrado")
                End Select
            End If
        Catch ex As Exception
            ' Any unknown value is logged and "" comes back. In text mode that is the same result
            ' NENHUMA gives. In reverse mode it is a String where an enum is otherwise returned.
            ErroGeral.GravaErro(ex)
            Return ""
        End Try
    End Function

    Public Function ObterOpcaoTaxaEntregaTexto(retornoTexto As Boolean, Optional taxaSelecionada As OpcaoTaxaEntrega = OpcaoTaxaEntrega.Valor_Fixo, Optional nomeTaxa As String = "")
        Try
            If retornoTexto = True Then
                Select Case taxaSelecionada
                    Case OpcaoTaxaEntrega.Valor_Fixo
                        Return "Valor Fixo"
                    Case OpcaoTaxaEntrega.Km
                        Return "Km"
                    Case OpcaoTaxaEntrega.Porcentagem
                        Return "Porcentagem"
                    Case OpcaoTaxaEntrega.Zoneamento
                        Return "Zoneamento"
                    Case Else
                        Throw New Exception("Taxa de Entrega não Encontrada")
                End Select
            Else

                ' "Sem Cobrança" maps to Valor_Fixo, whose text is "Valor Fixo", so that name does
                ' not survive a round trip through both directions.
                Select Case nomeTaxa
                    Case "Sem Cobrança"
                        Return OpcaoTaxaEntrega.Valor_Fixo
                    Case "Valor Fixo"
                        Return OpcaoTaxaEntrega.Valor_Fixo
                    Case "Km"
                        Return OpcaoTaxaEntrega.Km
                    Case "Porcentagem"
                        Return OpcaoTaxaEntrega.Porcentagem
                    Case "Zoneamento"
                        Return OpcaoTaxaEntrega.Zoneamento
                    Case Else
                        Throw New Exception("Taxa de Entrega não Encontrada")
                End Select
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Only IDENTECH_ICBOX is mapped. Any other model falls out of the Select and the function
    ''' returns Nothing.
    ''' </summary>
    Public Function ObterNomeBinaTexto(modeloSelecionado As ModeloBina) As String
        Try
            Select Case modeloSelecionado
                Case ModeloBina.IDENTECH_ICBOX
                    Return "IDENTECH IC-BOX"
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function ObterDataAtualPadraoMysql()
        Try
            ' Takes the date from the local clock and writes it in the same yyyy-MM-dd layout as
            ' FormataDataMysql.
            Dim dataStr As String = Date.Now.Date.ToString("yyyy-MM-dd")
            dataStr = dataStr

            Return dataStr
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function ObterDataHoraPadraoMysql()
        Try
            Dim dataStr As String = Date.Now.Date.ToString("yyyy-MM-dd")
            ' Hour, minute and second are appended through plain ToString with no fixed width, so
            ' 9, 5 and 3 give 9:5:3 rather than the padded HH:mm:ss of FormataDataHoraMysql.
            dataStr = dataStr + " " + DateTime.Now.Hour.ToString + ":" + DateTime.Now.Minute.ToString + ":" + DateTime.Now.Second.ToString

            Return dataStr
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
