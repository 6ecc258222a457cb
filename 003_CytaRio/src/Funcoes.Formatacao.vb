Imports System.Globalization
Imports System.Text

' Funcoes: money, date, number and text formatting and parsing, and the key-press filters of the forms.
Partial Public Class Funcoes

    Private Shared ReadOnly CulturaBrasil As CultureInfo = CultureInfo.GetCultureInfo("pt-BR")

    ''' <summary>A number from a value that may be written either way ("1.234,56" or "1234.56"); 0 when empty.</summary>
    Public Shared Function ConverteNumero(valor As Object) As Decimal
        If valor Is Nothing OrElse IsDBNull(valor) Then Return 0D
        If TypeOf valor Is Decimal OrElse TypeOf valor Is Double OrElse TypeOf valor Is Single OrElse TypeOf valor Is Integer OrElse
           TypeOf valor Is Long OrElse TypeOf valor Is Short OrElse TypeOf valor Is Byte Then Return Convert.ToDecimal(valor)
        Dim texto As String = valor.ToString().Replace("R$", "").Replace("%", "").Trim()
        If texto = "" Then Return 0D
        Dim ultimaVirgula As Integer = texto.LastIndexOf(","c), ultimoPonto As Integer = texto.LastIndexOf("."c)
        If ultimaVirgula > ultimoPonto Then
            texto = texto.Replace(".", "").Replace(",", ".")
        ElseIf ultimoPonto > ultimaVirgula AndAlso ultimaVirgula >= 0 Then
            texto = texto.Replace(",", "")
        End If
        Dim resultado As Decimal
        If Decimal.TryParse(texto, NumberStyles.Any, CultureInfo.InvariantCulture, resultado) Then Return resultado
        Throw New FormatException("Valor inválido: " & valor.ToString())
    End Function

    ''' <summary>
    ''' The value in Brazilian form with casasDecimais decimals ("1.234,50"); with semSimbolo False it
    ''' starts with "R$ ".
    ''' </summary>
    Public Function FormataMoedaBrasil(valor As Object, Optional semSimbolo As Boolean = True, Optional casasDecimais As Integer = 2) As String
        Dim texto As String = Math.Round(ConverteNumero(valor), casasDecimais, MidpointRounding.AwayFromZero).ToString("N" & casasDecimais, CulturaBrasil)
        Return If(semSimbolo, texto, "R$ " & texto)
    End Function

    ''' <summary>The value as MySQL takes it: '.' for decimals, no grouping ("1234.50").</summary>
    Public Function FormataMoedaMysql(valor As Object, Optional casasDecimais As Integer = 2, Optional arredondar As Boolean = True) As String
        Dim numero As Decimal = ConverteNumero(valor)
        If arredondar Then
            numero = Math.Round(numero, casasDecimais, MidpointRounding.AwayFromZero)
        Else
            Dim fator As Decimal = CDec(Math.Pow(10, casasDecimais))
            numero = Math.Truncate(numero * fator) / fator
        End If
        Return numero.ToString("F" & casasDecimais, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A tax rate in percent as the CF-e's decimal rate with four places (0.65 gives "0.0065", 3 gives "0.0300").</summary>
    Public Function FormataValorImpostoSomenteNumero(valor As Object) As String
        Return FormataMoedaMysql(ConverteNumero(valor) / 100D, 4, True)
    End Function

    ''' <summary>Cents as money: 1234 gives 12.34.</summary>
    Public Function ConvertInteiroParaMoeda(valor As Object) As Decimal
        Return ConverteNumero(valor) / 100D
    End Function

    ''' <summary>percentual % of valor.</summary>
    Public Function CalculaPorcentagem(valor As Object, percentual As Object) As Double
        Return CDbl(ConverteNumero(valor) * ConverteNumero(percentual) / 100D)
    End Function

    ''' <summary>How many percent parte is of total, rounded to casasDecimais; 0 when total is 0.</summary>
    Public Function AchaPorcentagem(total As Object, parte As Object, Optional casasDecimais As Integer = 2) As Double
        Dim t As Decimal = ConverteNumero(total)
        If t = 0 Then Return 0
        Return CDbl(Math.Round(ConverteNumero(parte) * 100D / t, casasDecimais, MidpointRounding.AwayFromZero))
    End Function

    Public Function VerificaSeOValorEFracionado(valor As Object) As Boolean
        Dim n As Decimal = ConverteNumero(valor)
        Return n <> Math.Truncate(n)
    End Function

    Public Function VerificaSeEDecimal(valor As Object) As Boolean
        Return VerificaSeOValorEFracionado(valor)
    End Function

#Region "Datas"

    Private Shared Function ComoData(valor As Object) As Date
        If TypeOf valor Is Date Then Return CDate(valor)
        If TypeOf valor Is DateTimeOffset Then Return CType(valor, DateTimeOffset).DateTime
        Dim texto As String = Convert.ToString(valor)
        Dim d As Date
        If Date.TryParse(texto, CulturaBrasil, DateTimeStyles.None, d) Then Return d
        If Date.TryParse(texto, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return CDate(valor)
    End Function

    ''' <summary>yyyy-MM-dd</summary>
    Public Function FormataDataMysql(data As Object) As String
        Return ComoData(data).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>yyyy-MM-dd HH:mm:ss</summary>
    Public Function FormataDataHoraMysql(data As Object) As String
        Return ComoData(data).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>dd/MM/yyyy</summary>
    Public Function FormataDataBrasil(data As Object) As String
        Return ComoData(data).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>dd/MM/yyyy HH:mm</summary>
    Public Function FormataDataHoraBrasilSemSegundos(data As Object) As String
        Return ComoData(data).ToString("dd/MM/yyyy HH:mm", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Now, as yyyy-MM-dd HH:mm:ss.</summary>
    Public Function ObterDataHoraPadraoMysql() As String
        Return Date.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Today, as yyyy-MM-dd.</summary>
    Public Function ObterDataAtualPadraoMysql() As String
        Return Date.Today.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The weekday's name in Portuguese, upper case without accents (DOMINGO ... SABADO).</summary>
    Public Function ObterDiaSemana(data As Object) As String
        Return RemoveAcentuacao(CulturaBrasil.DateTimeFormat.GetDayName(ComoData(data).DayOfWeek).Split("-"c)(0)).ToUpperInvariant()
    End Function

    ''' <summary>A time (local, UTC or with an offset) in Brasília time (UTC-3).</summary>
    Public Function ConverterParaHorarioDeBrasilia(data As Object) As Date
        Dim utc As Date
        If TypeOf data Is DateTimeOffset Then
            utc = CType(data, DateTimeOffset).UtcDateTime
        Else
            Dim texto As String = Convert.ToString(data)
            Dim dto As DateTimeOffset
            If TypeOf data Is String AndAlso DateTimeOffset.TryParse(texto, CultureInfo.InvariantCulture, DateTimeStyles.AssumeUniversal, dto) Then
                utc = dto.UtcDateTime
            Else
                Dim d As Date = ComoData(data)
                utc = If(d.Kind = DateTimeKind.Local, d.ToUniversalTime(), d)
            End If
        End If
        Return DateTime.SpecifyKind(utc.AddHours(-3), DateTimeKind.Unspecified)
    End Function

    ''' <summary>The time from dataInicial to dataFinal (none, or an empty date: now) as the option asks (days, hours, minutes, "HH:mm").</summary>
    Public Function CalculaDiferencaDatas(opcao As OpcaoRetornoCalculoDataEnum, dataInicial As Object, Optional absoluto As Boolean = True, Optional dataFinal As Object = Nothing) As String
        Dim fim As Date = If(dataFinal Is Nothing OrElse (TypeOf dataFinal Is Date AndAlso CDate(dataFinal) = Date.MinValue), Date.Now, ComoData(dataFinal))
        Dim dif As TimeSpan = fim - ComoData(dataInicial)
        If absoluto AndAlso dif.Ticks < 0 Then dif = dif.Negate()
        Select Case opcao.ToString().ToUpperInvariant()
            Case "DIAS", "DIA", "SOMENTE_DIAS"
                Return CInt(Math.Truncate(dif.TotalDays)).ToString()
            Case "HORAS", "HORA"
                Return CInt(Math.Truncate(dif.TotalHours)).ToString()
            Case "MINUTOS", "MINUTO"
                Return CInt(Math.Truncate(dif.TotalMinutes)).ToString()
            Case "SEGUNDOS", "SEGUNDO"
                Return CLng(Math.Truncate(dif.TotalSeconds)).ToString()
            Case Else
                Return CInt(Math.Truncate(dif.TotalHours)).ToString("00") & ":" & dif.Minutes.ToString("00")
        End Select
    End Function

#End Region

#Region "Textos"

    ''' <summary>
    ''' The text without accents. maiusculo: upper case; removerAspas: without ' and "; tamanhoMaximo: cut to
    ''' that length (0 = whole); removerCaracteresEspeciais: only letters, digits, space and .,-/; aparar: without
    ''' spaces at its ends (digits stay); removerQuebras: line breaks and tabs become spaces; removerEspacosDuplos;
    ''' minusculo: lower case.
    ''' </summary>
    Public Function RemoveAcentuacao(texto As Object, Optional maiusculo As Boolean = False, Optional removerAspas As Boolean = True,
                                     Optional tamanhoMaximo As Long = 0, Optional removerCaracteresEspeciais As Boolean = False,
                                     Optional aparar As Boolean = False, Optional removerQuebras As Boolean = False,
                                     Optional removerEspacosDuplos As Boolean = False, Optional minusculo As Boolean = False) As String
        If texto Is Nothing OrElse IsDBNull(texto) Then Return ""
        Dim decomposto As String = texto.ToString().Normalize(NormalizationForm.FormD)
        Dim sb As New StringBuilder(decomposto.Length)
        For Each c As Char In decomposto
            If CharUnicodeInfo.GetUnicodeCategory(c) = UnicodeCategory.NonSpacingMark Then Continue For
            If c = "º"c OrElse c = "°"c Then c = "o"c
            If c = "ª"c Then c = "a"c
            If removerAspas AndAlso (c = "'"c OrElse c = """"c OrElse c = "´"c OrElse c = "`"c) Then Continue For
            If removerQuebras AndAlso (c = vbCr OrElse c = vbLf OrElse c = vbTab) Then c = " "c
            If removerCaracteresEspeciais AndAlso Not (Char.IsLetterOrDigit(c) OrElse " .,-/".IndexOf(c) >= 0) Then Continue For
            sb.Append(c)
        Next
        Dim resultado As String = sb.ToString().Normalize(NormalizationForm.FormC)
        If removerEspacosDuplos Then
            While resultado.Contains("  ")
                resultado = resultado.Replace("  ", " ")
            End While
        End If
        If aparar Then resultado = resultado.Trim()
        If maiusculo Then resultado = resultado.ToUpperInvariant()
        If minusculo Then resultado = resultado.ToLowerInvariant()
        If tamanhoMaximo > 0 AndAlso resultado.Length > tamanhoMaximo Then resultado = resultado.Substring(0, CInt(tamanhoMaximo))
        Return resultado
    End Function

    ''' <summary>The text without accents, quotes and line breaks, trimmed and cut to limite characters (0 = whole).</summary>
    Public Function TrataTextoSemAcentuacaoComLimitador(texto As Object, Optional limite As Integer = 0) As String
        Dim resultado As String = RemoveAcentuacao(texto, False, True, 0, False, False, True, True).Trim()
        If limite > 0 AndAlso resultado.Length > limite Then resultado = resultado.Substring(0, limite).Trim()
        Return resultado
    End Function

    ''' <summary>Each word with its first letter in upper case and the rest in lower case.</summary>
    Public Function TrataLetraIncioMaiusculo(texto As Object) As String
        If texto Is Nothing OrElse IsDBNull(texto) Then Return ""
        Return CulturaBrasil.TextInfo.ToTitleCase(texto.ToString().ToLower(CulturaBrasil))
    End Function

    ''' <summary>The value padded with caracter up to tamanho, at the side that posicao names (left by default).</summary>
    Public Function PreencheValorComCaracter(valor As Object, caracter As String, tamanho As Integer, Optional posicao As PosicaoConteudo = PosicaoConteudo.ESQUERDA) As String
        Dim texto As String = If(valor Is Nothing OrElse IsDBNull(valor), "", valor.ToString())
        Dim c As Char = If(String.IsNullOrEmpty(caracter), " "c, caracter(0))
        If texto.Length >= tamanho Then Return texto
        Dim lado As String = posicao.ToString().ToUpperInvariant()
        If lado.Contains("DIREITA") OrElse lado.Contains("RIGHT") Then Return texto.PadRight(tamanho, c)
        If lado.Contains("CENTR") Then
            Dim esquerda As Integer = (tamanho - texto.Length) \ 2
            Return texto.PadLeft(texto.Length + esquerda, c).PadRight(tamanho, c)
        End If
        Return texto.PadLeft(tamanho, c)
    End Function

    ''' <summary>
    ''' textoEsquerda (the text built so far) followed by textoDireita indented by recuo: with novaLinha on a line of its
    ''' own; with alinharDireita at the right of the last line of largura columns, the gap filled with preenchimento.
    ''' </summary>
    Public Function AdicionarTextoEmLinha(textoEsquerda As String, textoDireita As String, preenchimento As String, largura As Integer,
                                          Optional recuo As Integer = 0, Optional novaLinha As Boolean = True, Optional alinharDireita As Boolean = False,
                                          Optional quantidade As Integer = 1) As String
        Dim texto As String = If(textoEsquerda, "")
        Dim direita As String = Space(Math.Max(0, recuo)) & If(textoDireita, "")
        Dim c As Char = If(String.IsNullOrEmpty(preenchimento), " "c, preenchimento(0))
        If novaLinha AndAlso texto <> "" AndAlso Not texto.EndsWith(vbLf) Then texto &= vbNewLine
        If alinharDireita Then texto &= New String(c, Math.Max(1, largura - (texto.Length - texto.LastIndexOf(vbLf) - 1) - direita.Length))
        Return texto & direita
    End Function

    ''' <summary>True when palavra occurs in texto, ignoring case and accents.</summary>
    Public Function ProcuraPalavra(palavra As String, texto As String) As Boolean
        If String.IsNullOrEmpty(palavra) OrElse String.IsNullOrEmpty(texto) Then Return False
        Return RemoveAcentuacao(texto).IndexOf(RemoveAcentuacao(palavra), StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    ''' <summary>A new GUID without dashes.</summary>
    Public ReadOnly Property GetGuid As String
        Get
            Return Guid.NewGuid().ToString("N")
        End Get
    End Property

    Public Function ValidaEmail(email As Object) As Boolean
        If email Is Nothing Then Return False
        Return Text.RegularExpressions.Regex.IsMatch(email.ToString().Trim(), "^[^@\s;,]+@[^@\s;,]+\.[^@\s;,]+$")
    End Function

    ''' <summary>The digit string followed by its check digit (modulo 10, weights 3 and 1 from the right, as in EAN).</summary>
    Public Function CalculaDigitoVerificador(codigo As String) As String
        Dim soma As Integer = 0, peso As Integer = 3
        For i As Integer = codigo.Length - 1 To 0 Step -1
            If Not Char.IsDigit(codigo(i)) Then Continue For
            soma += (AscW(codigo(i)) - 48) * peso
            peso = If(peso = 3, 1, 3)
        Next
        Return codigo & ((10 - (soma Mod 10)) Mod 10).ToString()
    End Function

#End Region

#Region "Digitação"

    ''' <summary>KeyPress filter: only digits and control keys pass; returns the key, or Chr(0) for a key refused.</summary>
    Public Function SomenteNumeros(e As KeyPressEventArgs) As Char
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) Then Return e.KeyChar
        e.Handled = True
        Return ChrW(0)
    End Function

    ''' <summary>KeyPress filter: digits and Backspace; optionally the comma and the minus sign.</summary>
    Public Sub PermiteApenasNumerosEBackSpace(e As KeyPressEventArgs, Optional permitirVirgula As Boolean = False, Optional permitirNegativo As Boolean = False)
        If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = ChrW(Keys.Back) Then Exit Sub
        If permitirVirgula AndAlso (e.KeyChar = ","c) Then Exit Sub
        If permitirNegativo AndAlso (e.KeyChar = "-"c) Then Exit Sub
        e.Handled = True
    End Sub

    ''' <summary>KeyPress filter for a money field: digits, control keys and one comma (a '.' typed becomes ',').</summary>
    Public Function ValidaValorMonetarioDigitacao(e As KeyPressEventArgs, textoAtual As String) As Char
        Dim c As Char = e.KeyChar
        If c = "."c Then c = ","c
        If Char.IsControl(c) OrElse Char.IsDigit(c) Then Return c
        If c = ","c AndAlso Not If(textoAtual, "").Contains(",") Then Return c
        e.Handled = True
        Return ChrW(0)
    End Function

#End Region

End Class
