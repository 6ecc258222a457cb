' Funcoes: document numbers (CPF/CNPJ), states and their IBGE codes, and the texts of fiscal options.
Partial Public Class Funcoes

    Private Shared ReadOnly Estados As String(,) = {
        {"12", "AC", "Acre"}, {"27", "AL", "Alagoas"}, {"16", "AP", "Amapá"}, {"13", "AM", "Amazonas"}, {"29", "BA", "Bahia"},
        {"23", "CE", "Ceará"}, {"53", "DF", "Distrito Federal"}, {"32", "ES", "Espírito Santo"}, {"52", "GO", "Goiás"},
        {"21", "MA", "Maranhão"}, {"51", "MT", "Mato Grosso"}, {"50", "MS", "Mato Grosso do Sul"}, {"31", "MG", "Minas Gerais"},
        {"15", "PA", "Pará"}, {"25", "PB", "Paraíba"}, {"41", "PR", "Paraná"}, {"26", "PE", "Pernambuco"}, {"22", "PI", "Piauí"},
        {"33", "RJ", "Rio de Janeiro"}, {"24", "RN", "Rio Grande do Norte"}, {"43", "RS", "Rio Grande do Sul"}, {"11", "RO", "Rondônia"},
        {"14", "RR", "Roraima"}, {"42", "SC", "Santa Catarina"}, {"35", "SP", "São Paulo"}, {"28", "SE", "Sergipe"}, {"17", "TO", "Tocantins"}}

    ''' <summary>The IBGE code of a state (sigla or name): "SP" gives "35"; "" when unknown.</summary>
    Public Function ObterCodigoEstado2Digitos(estado As Object) As String
        Dim e As String = RemoveAcentuacao(If(estado, "").ToString()).Trim().ToUpperInvariant()
        For i As Integer = 0 To Estados.GetLength(0) - 1
            If e = Estados(i, 1) OrElse e = RemoveAcentuacao(Estados(i, 2)).ToUpperInvariant() Then Return Estados(i, 0)
        Next
        Return ""
    End Function

    Public Function ObterSiglaEstadoPeloCodigo(codigo As Object) As String
        Dim c As String = If(codigo, "").ToString().Trim()
        For i As Integer = 0 To Estados.GetLength(0) - 1
            If c = Estados(i, 0) Then Return Estados(i, 1)
        Next
        Return ""
    End Function

    Public Function ObterNomeEstadoPelaSigla(sigla As Object) As String
        Dim s As String = If(sigla, "").ToString().Trim().ToUpperInvariant()
        For i As Integer = 0 To Estados.GetLength(0) - 1
            If s = Estados(i, 1) Then Return Estados(i, 2)
        Next
        Return ""
    End Function

    ''' <summary>
    ''' The 7-digit IBGE code of a town (the state as sigla or name) from mivilio_municipio (uf, codigo, municipio), the table
    ''' that GwCadastro's cls_codigos_municipios fills; "" when absent.
    ''' </summary>
    Public Function ObterCodigoMunicipio7Digitos(cidade As Object, estado As Object) As String
        Dim dt As DataTable = ExecutaConsulta("SELECT codigo FROM mivilio_municipio WHERE municipio=@m AND uf=@u LIMIT 1",
                                              {New MySql.Data.MySqlClient.MySqlParameter("@m", RemoveAcentuacao(If(cidade, "").ToString()).Trim().ToUpperInvariant()),
                                               New MySql.Data.MySqlClient.MySqlParameter("@u", ObterSiglaEstadoPeloCodigo(ObterCodigoEstado2Digitos(estado)))})
        If dt.Rows.Count = 0 Then Return ""
        Return dt.Rows(0)(0).ToString()
    End Function

    Public Function ValidaCPF(cpf As Object) As Boolean
        Dim d As String = New String(If(cpf, "").ToString().Where(AddressOf Char.IsDigit).ToArray())
        If d.Length <> 11 OrElse d.Distinct().Count() = 1 Then Return False
        For tamanho As Integer = 9 To 10
            Dim soma As Integer = 0
            For i As Integer = 0 To tamanho - 1
                soma += (AscW(d(i)) - 48) * (tamanho + 1 - i)
            Next
            Dim resto As Integer = (soma * 10) Mod 11
            If resto = 10 Then resto = 0
            If resto <> AscW(d(tamanho)) - 48 Then Return False
        Next
        Return True
    End Function

    Public Function ValidaCNPJ(cnpj As Object) As Boolean
        Dim d As String = New String(If(cnpj, "").ToString().Where(AddressOf Char.IsDigit).ToArray())
        If d.Length <> 14 OrElse d.Distinct().Count() = 1 Then Return False
        Dim pesos1 As Integer() = {5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2}
        Dim pesos2 As Integer() = {6, 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2}
        For Each pesos In {pesos1, pesos2}
            Dim soma As Integer = 0
            For i As Integer = 0 To pesos.Length - 1
                soma += (AscW(d(i)) - 48) * pesos(i)
            Next
            Dim resto As Integer = soma Mod 11
            Dim digito As Integer = If(resto < 2, 0, 11 - resto)
            If digito <> AscW(d(pesos.Length)) - 48 Then Return False
        Next
        Return True
    End Function

    ''' <summary>True for a valid CPF (11 digits) or CNPJ (14 digits).</summary>
    Public Function ValidacaoCPFCNPJ(documento As Object) As Boolean
        Dim d As String = New String(If(documento, "").ToString().Where(AddressOf Char.IsDigit).ToArray())
        If d.Length = 11 Then Return ValidaCPF(d)
        If d.Length = 14 Then Return ValidaCNPJ(d)
        Return False
    End Function

    ''' <summary>The text of a tax regime for a list: its name with spaces before the capitals ("LucroReal" gives "Lucro Real").</summary>
    Public Function CarregaRegimeTributario(regime As Object) As String
        Return Text.RegularExpressions.Regex.Replace(If(regime, "").ToString(), "(?<=[a-z])(?=[A-Z])", " ").Replace("_", " ")
    End Function

    ''' <summary>The name of a caller-id model for the settings.</summary>
    Public Function ObterNomeBinaTexto(modelo As Object) As String
        Return If(modelo, "").ToString()
    End Function

    ''' <summary>
    ''' Between the delivery fee option and its text: paraTexto gives the option's text (its name with spaces),
    ''' otherwise the option whose text is texto (opcao's type, found by name).
    ''' </summary>
    Public Function ObterOpcaoTaxaEntregaTexto(paraTexto As Boolean, opcao As Object, texto As String) As Object
        If paraTexto Then Return If(opcao, "").ToString().Replace("_", " ").ToUpperInvariant()
        Dim tipo As Type = opcao.GetType()
        For Each v In [Enum].GetValues(tipo)
            If String.Equals(v.ToString().Replace("_", " "), If(texto, "").Trim(), StringComparison.OrdinalIgnoreCase) Then Return v
        Next
        Return opcao
    End Function

    ''' <summary>The name of the last fiscal file that a caller composed (kept between its steps).</summary>
    Public Property NomeArquivoFiscal As String = ""

End Class
