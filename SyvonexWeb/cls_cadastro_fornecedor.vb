' Turns a semicolon-separated supplier sheet into gw_fornecedores objects, and separately inserts
' one supplier held in the class's properties into gw_fornecedores. TrataArquivoCSVFornecedores
' only parses and returns the list and writes nothing to the database; SomenteDigitos reduces
' CNPJ, CEP and phones to digits. Gravar reads only the properties and its arguments, so a parsed
' supplier is saved only after its values are put into the properties.
Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' Reads suppliers from the CSV sheet of the supplier model and saves them in gw_fornecedores.
''' </summary>
Public Class cls_cadastro_fornecedor

    Private ReadOnly utilitarios As New CytaRio.Funcoes

    ''' <summary>
    ''' The properties below are the values Gravar inserts; idloja and codigo are sent as strings.
    ''' </summary>
    Public Property CodigoFornecedor As String = ""
    Public Property IdLojaCadastro As String = ""
    Public Property Nome As String = ""
    Public Property RazaoSocial As String = ""
    Public Property CnpjCpf As String = ""
    Public Property InscricaoEstadual As String = ""
    Public Property IndicadorIE As String = ""
    Public Property CEP As String = ""
    Public Property Endereco As String = ""
    Public Property Numero As String = ""
    Public Property Complemento As String = ""
    Public Property Bairro As String = ""
    Public Property Cidade As String = ""
    Public Property Estado As String = ""
    Public Property DataCadastro As Object
    Public Property CodigoMunicipio As String = ""
    Public Property DDD As String = ""
    Public Property Telefone As String = ""
    Public Property DDDContato As String = ""
    Public Property TelefoneContato As String = ""
    Public Property NomeContato As String = ""
    Public Property TipoContato As String = ""
    Public Property Site As String = ""
    Public Property EmailContato As String = ""
    Public Property Email As String = ""
    Public Property Tipo As String = ""

    ''' <summary>
    ''' The suppliers of a ';' separated sheet whose first two lines are headers. The columns are, in
    ''' order: razão social, fantasia, CNPJ, IE, CEP, endereço, número, complemento, bairro, cidade,
    ''' UF, código do município, telefone da empresa, telefone de compras, e-mail and site.
    ''' </summary>
    Public Function TrataArquivoCSVFornecedores(arquivo As String) As List(Of GwOffice.Models.gw_fornecedores)
        ' Only an existing file whose extension is .csv, in any letter case, is accepted.
        If Not File.Exists(arquivo) OrElse Not String.Equals(Path.GetExtension(arquivo), ".csv", StringComparison.OrdinalIgnoreCase) Then
            Throw New Exception("Arquivo inválido!")
        End If
        Dim fornecedores As New List(Of GwOffice.Models.gw_fornecedores)
        ' vbCrLf is listed before vbLf so Windows line ends leave no stray carriage return. The
        ' text is decoded with the platform default encoding.
        Dim linhas = File.ReadAllText(arquivo, System.Text.Encoding.Default).Split({vbCrLf, vbLf}, StringSplitOptions.None)
        ' Starts at index 2 to skip the two header lines, so a file with only headers yields no
        ' suppliers and ends in the exception below.
        For posicao As Integer = 2 To linhas.Length - 1
            If String.IsNullOrWhiteSpace(linhas(posicao)) Then Continue For
            ' This is a plain split with no quoting: a ';' inside a field shifts every later
            ' column by one.
            Dim c = linhas(posicao).Split(";"c)
            ' Short lines are padded: a line with 14 fields gives "" for e-mail and site instead
            ' of an index error.
            Dim coluna = Function(i As Integer) If(i < c.Length, c(i).Trim(), "")
            ' data_cadastro is the parse time. Only digits are kept, so "12.345.678/0001-90"
            ' becomes "12345678000190".
            fornecedores.Add(New GwOffice.Models.gw_fornecedores With {
                .razao = coluna(0), .fantasia = coluna(1), .cnpj = SomenteDigitos(coluna(2)), .ie = coluna(3),
                .cep = SomenteDigitos(coluna(4)), .endereco = coluna(5), .numero = coluna(6), .complemento = coluna(7),
                .bairro = coluna(8), .cidade = coluna(9), .estado = coluna(10), .codigo_municipio = coluna(11),
                .telefone_empresa = SomenteDigitos(coluna(12)), .telefone_compras = SomenteDigitos(coluna(13)),
                .email_empresa = coluna(14), .site = coluna(15), .data_cadastro = Now})
        Next
        ' An empty result is treated as an error rather than returned as an empty list.
        If fornecedores.Count = 0 Then Throw New Exception("Nenhum registro encontrado!")
        Return fornecedores
    End Function

    Private Shared Function SomenteDigitos(texto As String) As String
        ' Nothing gives "", and stored document and phone numbers are left with no punctuation.
        Return New String(If(texto, "").Where(Function(ch) Char.IsDigit(ch)).ToArray())
    End Function

    ''' <summary>
    ''' Saves the supplier held in the properties as a new gw_fornecedores row.
    ''' </summary>
    Public Sub Gravar(codigoOperador As Long, nomeOperador As String, dataCadastro As Object)
        ' Razão social is the only required field; the rest may stay "".
        If String.IsNullOrWhiteSpace(RazaoSocial) Then Throw New Exception("Razão social não informada!")
        ' A dataCadastro that IsDate accepts, such as a date string, is used. Anything else,
        ' including Nothing or DBNull, becomes the current time.
        Dim data As Object = If(IsDate(dataCadastro), CObj(CDate(dataCadastro)), CObj(Now))
        ' Phones are stored as DDD and number joined, so "11" and "5551234" give "115551234". The
        ' e-mail falls back to EmailContato when Email is empty, and a Nothing operator name
        ' becomes "".
        utilitarios.ExecutaConsulta(
            "INSERT INTO gw_fornecedores (idloja, codigo, fantasia, razao, cnpj, ie, indicador_ie, cep, endereco, numero, complemento, bairro, cidade, estado, " &
            "codigo_municipio, telefone_empresa, telefone_compras, nome_contato, tipo_contato, email_empresa, site, tipo, data_cadastro, codigo_operador, nome_operador) " &
            "VALUES (@idloja, @codigo, @fantasia, @razao, @cnpj, @ie, @indicador, @cep, @endereco, @numero, @complemento, @bairro, @cidade, @estado, " &
            "@municipio, @telefone, @telefoneCompras, @contato, @tipoContato, @email, @site, @tipo, @data, @operador, @nomeOperador)",
            {New MySqlParameter("@idloja", IdLojaCadastro), New MySqlParameter("@codigo", CodigoFornecedor),
             New MySqlParameter("@fantasia", Nome), New MySqlParameter("@razao", RazaoSocial), New MySqlParameter("@cnpj", CnpjCpf),
             New MySqlParameter("@ie", InscricaoEstadual), New MySqlParameter("@indicador", IndicadorIE), New MySqlParameter("@cep", CEP),
             New MySqlParameter("@endereco", Endereco), New MySqlParameter("@numero", Numero), New MySqlParameter("@complemento", Complemento),
             New MySqlParameter("@bairro", Bairro), New MySqlParameter("@cidade", Cidade), New MySqlParameter("@estado", Estado),
             New MySqlParameter("@municipio", CodigoMunicipio), New MySqlParameter("@telefone", DDD & Telefone),
             New MySqlParameter("@telefoneCompras", DDDContato & TelefoneContato), New MySqlParameter("@contato", NomeContato),
             New MySqlParameter("@tipoContato", TipoContato), New MySqlParameter("@email", If(String.IsNullOrEmpty(Email), EmailContato, Email)),
             New MySqlParameter("@site", Site), New MySqlParameter("@tipo", Tipo), New MySqlParameter("@data", data),
             New MySqlParameter("@operador", codigoOperador), New MySqlParameter("@nomeOperador", If(nomeOperador, ""))})
    End Sub

End Class
