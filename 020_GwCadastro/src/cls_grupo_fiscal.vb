' Keeps fiscal groups in gw_produto_imposto and offers the code lists their screens show. A group
' is found by store, document and category, plus origin and destination state for NF-e. IdLoja,
' DocumentoFiscal and Categoria (and the states, for NF-e) must therefore be set before loading,
' saving, deleting or filling a grid. CarregaVariaveis and Gravar move each CamposGrupo name
' between property and column through CallByName, so property, list entry and column must share a
' name. Combo texts read "code=description"; CodigoDoTexto takes the code back out, and GrupoIcms,
' GrupoPis and Grupo_cofins turn it into enum values.
Option Compare Text

Imports CytaRio
Imports MySql.Data.MySqlClient

''' <summary>
''' A fiscal group (gw_produto_imposto): the ICMS, IPI, PIS and COFINS rules that a product takes
''' through its category, one row per store, document (NFC-e/SAT or NF-e) and, for NF-e, origin and
''' destination state.
''' </summary>
Public Class cls_grupo_fiscal

    ''' <summary>
    ''' Every query of this instance goes through this object.
    ''' </summary>
    Private utilitarios As New Funcoes

    ''' <summary>The rates and rules saved with the group, one column of the same name (lower case) each.</summary>
    Private Shared ReadOnly CamposGrupo As String() = {
        "GrupoIcmsTexto", "GrupoIpiTexto", "GrupoPisTexto", "GrupoCofinsTexto", "NaturezaOperacao", "CfopDentroEstado",
        "CfopForaEstado", "MensagemObrigatoriaNfe", "CBenef", "PFCP", "pFCPST", "Interestadual", "InterestadualAliquotaDestino",
        "InterestadualAliquotaEnvolvida", "InterestadualAliquotaProvisoria",
        "BaseCalculoAcrescimo", "BaseCalculoFrete", "BaseCalculoIcmsIpi", "BaseCalculoIcmsSeguro",
        "BaseCalculoPisAcrescimo", "BaseCalculoPisFrete", "BaseCalculoPisSeguro", "BaseCalculoPisIpi",
        "BaseCalculoCofinsAcrescimo", "BaseCalculoCofinsFrete", "BaseCalculoCofinsSeguro", "BaseCalculoCofinsIpi",
        "Icms00PICMS", "Icms00ModuloBc", "Icms10_pICMS", "Icms10_pMVAST", "Icms10_pRedBCST", "Icms10_pICMSST",
        "Icms20_pICMS", "Icms20_pRedBC", "Icms20MotDesICMS", "Icms20_modBC", "Icms30_pICMSST", "Icms30_pMVAST", "Icms30_pRedBCST",
        "Icms40_motDesICMS", "Icms51_pICMS", "Icms51_pRedBC", "Icms51_pDif",
        "Icms70_pICMS", "Icms70_pRedBC", "Icms70_pMVAST", "Icms70_pRedBCST", "Icms70_pICMSST", "Icms70_motDesIcms", "Icms90_pICMS",
        "CSOSN101_pCredSN", "CSOSN201_pCredSN", "CSOSN201_pRedBCST", "CSOSN201_pMVAST", "CSOSN201_pICMSST",
        "CSOSN202_pICMSST", "CSOSN202_pRedBCST", "CSOSN202_pMVAST", "CSOSN203_pICMSST", "CSOSN203_pRedBCST", "CSOSN203_pMVAST",
        "CSOSN900_pICMS", "CSOSN900_pRedBC", "Pis_pPIS", "Cofins_pCOFINS"}

#Region "Propriedades"
    ''' <summary>
    ''' Together with DocumentoFiscal, Categoria and, for NF-e, UfOrigem and UfDestino, this forms
    ''' the key of a group row.
    ''' </summary>
    Public Property IdLoja As Long
    Public Property Categoria As String = ""
    Public Property DocumentoFiscal As TipoDocumentoFiscal
    Public Property UfOrigem As String = ""
    Public Property UfDestino As String = ""
    ''' <summary>
    ''' Written into codigo_operador and nome_operador with each save or delete.
    ''' </summary>
    Public Property CodigoOperadorLogado As Integer
    Public Property NomeOperadorLogado As String = ""

    ''' <summary>
    ''' These hold the full combo text, e.g. "00=Tributada integralmente"; the read-only Grupo
    ''' properties below parse the code out of them.
    ''' </summary>
    Public Property GrupoIcmsTexto As String = ""
    Public Property GrupoIpiTexto As String = ""
    Public Property GrupoPisTexto As String = ""
    Public Property GrupoCofinsTexto As String = ""
    Public Property NaturezaOperacao As String = ""
    Public Property CfopDentroEstado As String = ""
    Public Property CfopForaEstado As String = ""
    Public Property MensagemObrigatoriaNfe As String = ""
    Public Property CBenef As String = ""

    ''' <summary>
    ''' CarregaVariaveis checks the type of each property's current value, so the Double, Boolean
    ''' and String types here decide how each column is converted.
    ''' </summary>
    Public Property PFCP As Double
    Public Property pFCPST As Double
    Public Property Interestadual As Boolean
    Public Property InterestadualAliquotaDestino As Double
    Public Property InterestadualAliquotaEnvolvida As String = ""
    Public Property InterestadualAliquotaProvisoria As String = ""

    Public Property BaseCalculoAcrescimo As Boolean
    Public Property BaseCalculoFrete As Boolean
    Public Property BaseCalculoIcmsIpi As Boolean
    Public Property BaseCalculoIcmsSeguro As Boolean
    Public Property BaseCalculoPisAcrescimo As Boolean
    Public Property BaseCalculoPisFrete As Boolean
    Public Property BaseCalculoPisSeguro As Boolean
    Public Property BaseCalculoPisIpi As Boolean
    Public Property BaseCalculoCofinsAcrescimo As Boolean
    Public Property BaseCalculoCofinsFrete As Boolean
    Public Property BaseCalculoCofinsSeguro As Boolean
    Public Property BaseCalculoCofinsIpi As Boolean

    Public Property Icms00PICMS As Double
    Public Property Icms00ModuloBc As String = ""
    Public Property Icms10_pICMS As Double
    Public Property Icms10_pMVAST As Double
    Public Property Icms10_pRedBCST As Double
    Public Property Icms10_pICMSST As Double
    Public Property Icms20_pICMS As Double
    Public Property Icms20_pRedBC As Double
    Public Property Icms20MotDesICMS As String = ""
    Public Property Icms20_modBC As String = ""
    Public Property Icms30_pICMSST As Double
    Public Property Icms30_pMVAST As Double
    Public Property Icms30_pRedBCST As Double
    Public Property Icms40_motDesICMS As String = ""
    Public Property Icms51_pICMS As Double
    Public Property Icms51_pRedBC As Double
    Public Property Icms51_pDif As Double
    Public Property Icms70_pICMS As Double
    Public Property Icms70_pRedBC As Double
    Public Property Icms70_pMVAST As Double
    Public Property Icms70_pRedBCST As Double
    Public Property Icms70_pICMSST As Double
    Public Property Icms70_motDesIcms As String = ""
    Public Property Icms90_pICMS As Double
    Public Property CSOSN101_pCredSN As Double
    Public Property CSOSN201_pCredSN As Double
    Public Property CSOSN201_pRedBCST As Double
    Public Property CSOSN201_pMVAST As Double
    Public Property CSOSN201_pICMSST As Double
    Public Property CSOSN202_pICMSST As Double
    Public Property CSOSN202_pRedBCST As Double
    Public Property CSOSN202_pMVAST As Double
    Public Property CSOSN203_pICMSST As Double
    Public Property CSOSN203_pRedBCST As Double
    Public Property CSOSN203_pMVAST As Double
    Public Property CSOSN900_pICMS As Double
    Public Property CSOSN900_pRedBC As Double
    Public Property Pis_pPIS As Double
    Public Property Cofins_pCOFINS As Double

    ''' <summary>The ICMS group (CST or CSOSN) read from the code at the start of GrupoIcmsTexto.</summary>
    Public ReadOnly Property GrupoIcms As GrupoIcmsEnum
        Get
            ' Text without a known code gives -1, which CType turns into an enum value with no
            ' named member rather than an error.
            Return CType(ValorEnumPeloCodigo(GetType(GrupoIcmsEnum), GrupoIcmsTexto), GrupoIcmsEnum)
        End Get
    End Property

    Public ReadOnly Property GrupoPis As GrupoPisCofinsEnum
        Get
            Return CType(ValorEnumPeloCodigo(GetType(GrupoPisCofinsEnum), GrupoPisTexto), GrupoPisCofinsEnum)
        End Get
    End Property

    Public ReadOnly Property Grupo_cofins As GrupoPisCofinsEnum
        Get
            Return CType(ValorEnumPeloCodigo(GetType(GrupoPisCofinsEnum), GrupoCofinsTexto), GrupoPisCofinsEnum)
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until the first read; assigning Nothing makes the next read query again.
    ''' </summary>
    Private _listaCfopSaida As List(Of String)
    ''' <summary>The outgoing CFOP codes (gw_cfop), read on first use, for the CFOP combos of the ICMS screens.</summary>
    Public Property ListaCfopSaida As List(Of String)
        Get
            If _listaCfopSaida Is Nothing Then
                _listaCfopSaida = New List(Of String)
                ' Uses the Local connection type, unlike the other queries of this class, and
                ' keeps only outgoing codes (entrada=0).
                Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT cfop FROM gw_cfop WHERE excluido=0 AND entrada=0 ORDER BY cfop", TipoConexaoBancoDados.Local, "", "evrafen")
                For Each dr As DataRow In dt.Rows
                    _listaCfopSaida.Add(dr("cfop").ToString)
                Next
            End If
            Return _listaCfopSaida
        End Get
        Set(value As List(Of String))
            _listaCfopSaida = value
        End Set
    End Property
#End Region

#Region "Listas dos combos"
    ''' <summary>
    ''' The Simples Nacional regime gets the CSOSN codes, every other regime the CST codes. The 203
    ''' entry uses "-" after the code, which CodigoDoTexto also accepts.
    ''' </summary>
    Public Function PreencheComboIcms(regime As Object, nfeSat As Object) As String()
        If CInt(regime) = GwLicenca.RegimeEmpresaEnum.SIMPLES_NACIONAL Then
            Return {"101=Tributada pelo Simples Nacional com permissão de crédito",
                    "102=Tributada pelo Simples Nacional sem permissão de crédito",
                    "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta",
                    "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição",
                    "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária",
                    "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária",
                    "300=Imune",
                    "400=Não tributada pelo Simples Nacional",
                    "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação",
                    "900=Outros"}
        End If
        Return {"00=Tributada integralmente",
                "10=Tributada e com cobrança do ICMS por substituição tributária",
                "20=Com redução de base de cálculo",
                "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária",
                "40=Isenta",
                "41=Não tributada",
                "50=Suspensão",
                "51=Diferimento",
                "60=ICMS cobrado anteriormente por substituição tributária",
                "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária",
                "90=Outros"}
    End Function

    ''' <summary>NFC-e/SAT (nfeSat True) take the outgoing codes 01 to 49 and 99; NF-e takes every code.</summary>
    Public Function PreencheComboPisCofins(nfeSat As Object) As String()
        Dim lista As New List(Of String)
        For Each valor As GrupoPisCofinsEnum In [Enum].GetValues(GetType(GrupoPisCofinsEnum))
            Dim texto As String = TextoDoCodigo(valor)
            ' Relies on each description starting with a two-digit code. For NFC-e/SAT, 50 is
            ' skipped while 49 and 99 stay.
            Dim codigo As Integer = CInt(texto.Substring(0, 2))
            If CBool(nfeSat) AndAlso codigo > 49 AndAlso codigo <> 99 Then Continue For
            lista.Add(texto)
        Next
        Return lista.ToArray
    End Function

    ''' <summary>
    ''' Entry codes run from 00 to 49 and exit codes from 50 to 99.
    ''' </summary>
    Public Function PreencheComboIpi() As String()
        Return {"00=Entrada com recuperação de crédito", "01=Entrada tributada com alíquota zero", "02=Entrada isenta",
                "03=Entrada não-tributada", "04=Entrada imune", "05=Entrada com suspensão", "49=Outras entradas",
                "50=Saída tributada", "51=Saída tributada com alíquota zero", "52=Saída isenta", "53=Saída não-tributada",
                "54=Saída imune", "55=Saída com suspensão", "99=Outras saídas"}
    End Function

    Public Function PreencheComboMotivoDesoneracao() As String()
        Return {"1=Táxi", "3=Produtor Agropecuário", "4=Frotista/Locadora", "5=Diplomático/Consular",
                "6=Utilitários e Motocicletas da Amazônia Ocidental e Áreas de Livre Comércio", "7=SUFRAMA",
                "8=Venda a Órgão Público", "9=Outros", "10=Deficiente Condutor", "11=Deficiente Não Condutor",
                "12=Órgão de fomento e desenvolvimento agropecuário", "90=Solicitado pelo Fisco"}
    End Function

    Public Function PreencheCombosEstado() As String()
        Return {"AC", "AL", "AM", "AP", "BA", "CE", "DF", "ES", "GO", "MA", "MG", "MS", "MT", "PA", "PB", "PE", "PI", "PR",
                "RJ", "RN", "RO", "RR", "RS", "SC", "SE", "SP", "TO"}
    End Function

    ''' <summary>
    ''' Offered as text and kept in the String property InterestadualAliquotaEnvolvida; the
    ''' provisional list below goes to InterestadualAliquotaProvisoria the same way.
    ''' </summary>
    Public Function PreencheCombosInterestadualAliquotaEnvolvida() As String()
        Return {"4", "7", "12"}
    End Function

    Public Function PreencheCombosInterestadualAliquotaProvisoria() As String()
        Return {"40", "60", "80", "100"}
    End Function

    ''' <summary>The categories already saved for this store and document.</summary>
    Public Function PreencheCombocategoria() As String()
        ' Groups by category and ignores the states, so an NF-e category saved for several state
        ' pairs appears once.
        Dim dt As DataTable = Consulta("SELECT categoria FROM gw_produto_imposto WHERE excluido=0 AND idloja=@loja AND documento_fiscal=@doc GROUP BY categoria ORDER BY categoria", ParametrosChave(False))
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) r("categoria").ToString).ToArray
    End Function

    ''' <summary>The IPI code of a product's IPI category text, e.g. "50=Saída tributada" gives ipi50.</summary>
    Public Function ObterGrupoIpi(categoriaIpi As String) As ACBrLib.NFe.CSTIPI
        Dim codigo As String = CodigoDoTexto(categoriaIpi)
        If codigo = "" Then Throw New Exception("Grupo de IPI não informado!")
        ' A text without a separator is taken whole, so a non-numeric code makes CInt throw; a
        ' numeric code is cast without checking that it is a member of CSTIPI.
        Return CType(CInt(codigo), ACBrLib.NFe.CSTIPI)
    End Function
#End Region

#Region "Banco de dados"
    Public Function CarregaGridGrupoFiscal() As DataTable
        ' Lists each row of the store and document, so an NF-e category repeats once per state
        ' pair.
        Return Consulta("SELECT id,categoria,uf_origem,uf_destino,nome_operador,data_atualizacao FROM gw_produto_imposto WHERE excluido=0 AND idloja=@loja AND documento_fiscal=@doc ORDER BY categoria", ParametrosChave(False))
    End Function

    ''' <summary>Every group of the store, both documents, for the web manager.</summary>
    Public Function CarregaGridGrupoFiscalGerenciadorWeb() As DataTable
        Return Consulta("SELECT * FROM gw_produto_imposto WHERE excluido=0 AND idloja=@loja ORDER BY documento_fiscal,categoria", ParametrosChave(False))
    End Function

    ''' <summary>
    ''' Loads the group of Categoria (for NF-e, of UfOrigem/UfDestino too) into the properties.
    ''' False when there is none.
    ''' </summary>
    Public Function CarregaVariaveis() As Boolean
        If String.IsNullOrEmpty(Categoria) Then Throw New Exception("Grupo fiscal não informado!")
        ' For NFC-e/SAT the filter ignores the states, and the loaded row then overwrites UfOrigem
        ' and UfDestino.
        Dim dt As DataTable = Consulta("SELECT * FROM gw_produto_imposto WHERE excluido=0 AND " & FiltroChave() & " LIMIT 1", ParametrosChave(True))
        If dt.Rows.Count = 0 Then Return False
        Dim dr As DataRow = dt.Rows(0)
        UfOrigem = dr("uf_origem").ToString
        UfDestino = dr("uf_destino").ToString
        ' Columns missing from the table, or NULL, leave the property at its current value.
        ' Columns.Contains and the row indexer match names without regard to case, so the
        ' lower-case columns Gravar writes are found under the property names.
        For Each campo As String In CamposGrupo
            If Not dt.Columns.Contains(campo) OrElse IsDBNull(dr(campo)) Then Continue For
            ' The type of the current value picks the conversion: Boolean and Double properties
            ' are converted, and everything else is stored as text.
            Dim atual As Object = CallByName(Me, campo, CallType.Get)
            If TypeOf atual Is Boolean Then
                CallByName(Me, campo, CallType.Let, CBool(dr(campo)))
            ElseIf TypeOf atual Is Double Then
                CallByName(Me, campo, CallType.Let, CDbl(Funcoes.ConverteNumero(dr(campo))))
            Else
                CallByName(Me, campo, CallType.Let, dr(campo).ToString)
            End If
        Next
        Return True
    End Function

    ''' <summary>Inserts or updates the group and returns its id.</summary>
    Public Function Gravar() As Integer
        If IdLoja <= 0 Then Throw New Exception("Id da loja não informado!")
        If String.IsNullOrEmpty(Categoria) Then Throw New Exception("Grupo fiscal não informado!")
        ' Looks for the group by its key; when none exists, a bare row is inserted and then found
        ' again as the highest matching id.
        Dim dt As DataTable = Consulta("SELECT id FROM gw_produto_imposto WHERE excluido=0 AND " & FiltroChave() & " LIMIT 1", ParametrosChave(True))
        If dt.Rows.Count = 0 Then
            ' The insert always stores the current states, even for NFC-e/SAT, whose filter does
            ' not use them.
            Consulta("INSERT INTO gw_produto_imposto (idloja,categoria,documento_fiscal,uf_origem,uf_destino) VALUES (@loja,@cat,@doc,@ori,@des)", ParametrosChave(True))
            dt = Consulta("SELECT id FROM gw_produto_imposto WHERE excluido=0 AND " & FiltroChave() & " ORDER BY id DESC LIMIT 1", ParametrosChave(True))
            If dt.Rows.Count = 0 Then Throw New Exception("Não foi possível gravar o grupo fiscal!")
        End If
        Dim id As Integer = CInt(dt.Rows(0)("id"))

        Dim parametros As New List(Of MySqlParameter)
        Dim sets As New List(Of String)
        ' Builds one "column=@vN" pair per CamposGrupo entry, e.g. entry 0 gives
        ' grupoicmstexto=@v0 and entry 9 gives pfcp=@v9; a Nothing value is sent as empty text.
        For i As Integer = 0 To CamposGrupo.Length - 1
            sets.Add(CamposGrupo(i).ToLower & "=@v" & i)
            Dim valor As Object = CallByName(Me, CamposGrupo(i), CallType.Get)
            parametros.Add(New MySqlParameter("@v" & i, If(valor, "")))
        Next
        parametros.Add(New MySqlParameter("@ope", CodigoOperadorLogado))
        parametros.Add(New MySqlParameter("@nome", If(NomeOperadorLogado, "")))
        parametros.Add(New MySqlParameter("@id", id))
        ' Every field is rewritten at once, with operator and time stamped and
        ' pendente_exportacao=1 set for the web export.
        Consulta("UPDATE gw_produto_imposto SET " & String.Join(",", sets) & ",codigo_operador=@ope,nome_operador=@nome,data_atualizacao=NOW(),pendente_exportacao=1 WHERE id=@id", parametros)
        Return id
    End Function

    ''' <summary>Marks the group deleted (excluido=1); False when there was none.</summary>
    Public Function Excluir() As Boolean
        ' The filter leaves out the states, so for NF-e every state pair of the category is marked
        ' deleted together.
        If String.IsNullOrEmpty(Categoria) Then Throw New Exception("Grupo fiscal não informado!")
        Dim parametros As List(Of MySqlParameter) = ParametrosChave(False)
        Dim dt As DataTable = Consulta("SELECT id FROM gw_produto_imposto WHERE excluido=0 AND idloja=@loja AND documento_fiscal=@doc AND categoria=@cat", parametros)
        If dt.Rows.Count = 0 Then Return False
        parametros = ParametrosChave(False)
        parametros.Add(New MySqlParameter("@ope", CodigoOperadorLogado))
        parametros.Add(New MySqlParameter("@nome", If(NomeOperadorLogado, "")))
        Consulta("UPDATE gw_produto_imposto SET excluido=1,codigo_operador=@ope,nome_operador=@nome,data_atualizacao=NOW(),pendente_exportacao=1 WHERE excluido=0 AND idloja=@loja AND documento_fiscal=@doc AND categoria=@cat", parametros)
        Return True
    End Function

    ''' <summary>True when a product of the store uses the group (grupo_fiscal for NFC-e/SAT, grupo_fiscal_nfe for NF-e).</summary>
    Public Function VerificaProdutosVinculados() As Boolean
        ' Products keep separate columns for the NF-e group and the NFC-e/SAT group; the search
        ' stops at the first match.
        Dim coluna As String = If(DocumentoFiscal = TipoDocumentoFiscal.NFE, "grupo_fiscal_nfe", "grupo_fiscal")
        Dim dt As DataTable = Consulta("SELECT id FROM gw_produto WHERE excluido=0 AND idloja=@loja AND " & coluna & "=@cat LIMIT 1", ParametrosChave(False))
        Return dt.Rows.Count > 0
    End Function
#End Region

#Region "Auxiliares"
    ''' <summary>
    ''' Every parameterized query, read or write, passes through here with the same connection
    ''' arguments.
    ''' </summary>
    Private Function Consulta(sql As String, parametros As IEnumerable(Of MySqlParameter)) As DataTable
        Return utilitarios.ExecutaConsulta(sql, parametros, "", "evrafen")
    End Function

    ''' <summary>NF-e groups are kept per origin and destination state; NFC-e/SAT groups are not.</summary>
    Private Function FiltroChave() As String
        Dim filtro As String = "idloja=@loja AND documento_fiscal=@doc AND categoria=@cat"
        If DocumentoFiscal = TipoDocumentoFiscal.NFE Then filtro &= " AND uf_origem=@ori AND uf_destino=@des"
        Return filtro
    End Function

    Private Function ParametrosChave(comUf As Boolean) As List(Of MySqlParameter)
        Dim lista As New List(Of MySqlParameter) From {
            New MySqlParameter("@loja", IdLoja),
            New MySqlParameter("@doc", CInt(DocumentoFiscal)),
            New MySqlParameter("@cat", If(Categoria, ""))}
        If comUf Then
            lista.Add(New MySqlParameter("@ori", If(UfOrigem, "")))
            lista.Add(New MySqlParameter("@des", If(UfDestino, "")))
        End If
        Return lista
    End Function

    ''' <summary>The code before "=" or "-" of a combo text: "20=Com redução..." gives "20".</summary>
    Private Shared Function CodigoDoTexto(texto As String) As String
        If String.IsNullOrEmpty(texto) Then Return ""
        ' The first "=" or "-" ends the code: "203- Isenção" gives "203". With no separator, or
        ' one at the very start, the whole trimmed text comes back, so "-5" stays "-5".
        Dim fim As Integer = texto.IndexOfAny({"="c, "-"c})
        Return If(fim > 0, texto.Substring(0, fim), texto).Trim
    End Function

    ''' <summary>The enum member whose name starts with "_code_", or -1 when the text has no known code.</summary>
    Private Shared Function ValorEnumPeloCodigo(tipo As Type, texto As String) As Integer
        Dim codigo As String = CodigoDoTexto(texto)
        If codigo = "" Then Return -1
        ' The underscore after the code keeps a short code from matching a longer one: code 2 does
        ' not match a name starting with _20_.
        For Each nome As String In [Enum].GetNames(tipo)
            If nome.StartsWith("_" & codigo & "_") Then Return CInt([Enum].Parse(tipo, nome))
        Next
        Return -1
    End Function

    ''' <summary>The combo text of a PIS/COFINS code: its description with "=" after the code.</summary>
    Private Shared Function TextoDoCodigo(valor As GrupoPisCofinsEnum) As String
        Dim campo = GetType(GrupoPisCofinsEnum).GetField(valor.ToString)
        Dim descricao = CType(Attribute.GetCustomAttribute(campo, GetType(System.ComponentModel.DescriptionAttribute)), System.ComponentModel.DescriptionAttribute)
        Dim texto As String = descricao.Description
        ' Expects " - " after the code, e.g. "49 - Outras" becomes "49=Outras". A description
        ' without it makes Substring throw, and a member with no Description attribute fails on
        ' the line above.
        Dim posicao As Integer = texto.IndexOf(" - ")
        Return texto.Substring(0, posicao) & "=" & texto.Substring(posicao + 3)
    End Function
#End Region

End Class
