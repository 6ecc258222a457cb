Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' The programs' own statements on columns that 043 once lacked: each statement is read from its file as the code builds
''' it (its literals kept, every other operand a 0) and prepared on the database that 043 made, so an unknown column fails
''' here as it fails in the job.
''' </summary>
<Collection("BancoGerado")>
Public Class ComandosDoCodigoTests

    Public Sub New(banco As BancoGerado)
    End Sub

    ''' <summary>(file, a piece of text inside the statement), the statement that the job runs.</summary>
    Private Shared ReadOnly Comandos As String(,) = {
        {"034_TorvaBex/src/Vendas.PortariaValidacao.vb", "bloqueado_datahora='"},             ' block/unblock an entrance card or a table
        {"034_TorvaBex/src/Vendas.PortariaValidacao.vb", "baixa_database='"},                 ' receiving with entrance cards
        {"034_TorvaBex/src/Vendas.PortariaGeracao.vb", "numero_inicial='"},                 ' generate entrance cards
        {"034_TorvaBex/src/Vendas.PortariaGeracao.vb", "valor_unitario='"},                 ' the generated cards' products
        {"034_TorvaBex/src/Vendas.RelatoriosAuxiliares.vb", "datahora_excluido='"},              ' cancel a till payment or withdrawal
        {"034_TorvaBex/src/Vendas.ModulacaoCaixa.vb", "update gw_financeiro_conciliacao"}, ' 038's openings migration
        {"034_TorvaBex/src/Vendas.ModulacaoCaixa.vb", "update gw_financeiro_preconciliacao"},
        {"034_TorvaBex/src/cls_fechamento.vb", "select * from gw_financeiro_conciliacao"}, ' alter closings, import earlier closings
        {"034_TorvaBex/src/cls_fechamento.vb", "update gw_financeiro_preconciliacao"},
        {"034_TorvaBex/src/Vendas.ModulacaoPenduras.vb", "select * from gw_penduras_credito"}, ' 038's house-account migration
        {"034_TorvaBex/src/Vendas.DeliveryVersaoAntiga.vb", "id_combo='"},                       ' old-version delivery orders
        {"040_GwDllMonitorPedido/src/FuncoesPedidosIFOOD.PollingToken.vb", ",troco_para='"}, ' iFood and Anota AI order import
        {"047_GwConfiguracoes/src/cls_microterminais_impressoras.vb", "update gw_config_impressor_terminal set modelo_master"},
        {"047_GwConfiguracoes/src/DeliveryEcommerce.vb", "UPDATE gw_mobile_empresas_config SET "}, ' e-commerce opening hours
        {"048_GwFiscal/src/Emissor/Funcoes.vb", "and compensado=0"}}           ' maintenance-fee NFS-e

    <Fact>
    Public Sub ComandosDosProgramasPreparamNoBancoGerado()
        Dim erros As New List(Of String)
        For i As Integer = 0 To Comandos.GetUpperBound(0)
            Prepara(Comando(Comandos(i, 0), Comandos(i, 1)), Comandos(i, 0), erros)
        Next
        ' 038's NF-e recovery (frm_NFESolucoes.UpdateTabelasNfe) runs one statement per row of its table list.
        Dim arquivo As String = "038_GwManutencao/src/frm_NFESolucoes.vb"
        Dim linhas = Regex.Matches(Texto(arquivo), "\{""(gw_nota_\w+)"", ""(\w+=1)"", ""(\w+)"", ""(\w+)""\}")
        Assert.Equal(9, linhas.Count)
        For Each l As Match In linhas
            Dim valores As New Dictionary(Of String, String)
            For k As Integer = 0 To 3
                valores("tabela(i, " & k & ")") = l.Groups(k + 1).Value
            Next
            Prepara(Comando(arquivo, "stg = ""update "" & tabela(i, 0)", valores), arquivo, erros)
        Next
        Assert.True(erros.Count = 0, String.Join(vbLf, erros))
    End Sub

    Private Shared Sub Prepara(sql As String, arquivo As String, erros As List(Of String))
        Using c As New MySqlConnection(BancoGerado.Conexao & ";database=evrafen")
            c.Open()
            Try
                Using cmd As New MySqlCommand("PREPARE comando FROM @sql", c)
                    cmd.Parameters.AddWithValue("@sql", sql)
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As MySqlException
                erros.Add(arquivo & ": " & ex.Message & " in " & sql)
            End Try
        End Using
    End Sub

    Private Shared Function Texto(arquivo As String) As String
        Dim pasta As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(pasta.FullName, "Gw.sln"))
            pasta = pasta.Parent
        End While
        Return File.ReadAllText(Path.Combine(pasta.FullName, arquivo))
    End Function

    ''' <summary>
    ''' The SQL text of the statement around trecho: from the call or assignment that begins it (RealizaConecaoMysqlDataTable(, ExecutaConsulta(,
    ''' sql =, stg =), its operands joined by &amp; or + up to its end; a literal gives its text, String.Format its format with
    ''' each {n} a 0, an operand named in valores that value, any other operand a 0.
    ''' </summary>
    Friend Shared Function Comando(arquivo As String, trecho As String, Optional valores As Dictionary(Of String, String) = Nothing) As String
        Dim codigo As String = Texto(arquivo).Replace(vbCr, "")
        Dim posicao As Integer = codigo.IndexOf(trecho, StringComparison.Ordinal)
        Assert.True(posicao >= 0, trecho & " not found in " & arquivo)
        Dim inicio = Regex.Matches(codigo.Substring(0, posicao + trecho.Length), "RealizaConecaoMysqlDataTable\(|ExecutaConsulta\(|\b(?:sql|stg) = ", RegexOptions.IgnoreCase).Cast(Of Match)().Last()
        Dim i As Integer = inicio.Index + inicio.Length
        Dim operandos As New List(Of String)
        Dim atual As New StringBuilder
        Dim nivel As Integer = 0
        Do While i < codigo.Length
            Dim c As Char = codigo(i)
            If c = """"c Then
                Dim fim As Integer = i + 1
                Do While codigo(fim) <> """"c OrElse (fim + 1 < codigo.Length AndAlso codigo(fim + 1) = """"c)
                    fim += If(codigo(fim) = """"c, 2, 1)
                Loop
                atual.Append(codigo, i, fim - i + 1)
                i = fim + 1
                Continue Do
            End If
            If nivel = 0 AndAlso (c = ","c OrElse c = ")"c) Then Exit Do
            If nivel = 0 AndAlso (c = "&"c OrElse c = "+"c) Then
                operandos.Add(atual.ToString().Trim())
                atual.Clear()
            ElseIf nivel = 0 AndAlso c = "_"c AndAlso Regex.IsMatch(codigo.Substring(i), "^_[ \t]*\n") Then
                ' line continuation
            ElseIf nivel = 0 AndAlso c = vbLf AndAlso atual.ToString().Trim() <> "" Then
                Exit Do
            Else
                If c = "("c Then nivel += 1
                If c = ")"c Then nivel -= 1
                atual.Append(c)
            End If
            i += 1
        Loop
        operandos.Add(atual.ToString().Trim())

        Dim sql As New StringBuilder
        For Each o In operandos
            Dim literal = Regex.Match(o, "^""((?:[^""]|"""")*)""$")
            Dim formato = Regex.Match(o, "^String\.Format\(""((?:[^""]|"""")*)"",")
            If literal.Success Then
                sql.Append(literal.Groups(1).Value.Replace("""""", """"))
            ElseIf formato.Success Then
                sql.Append(Regex.Replace(formato.Groups(1).Value.Replace("""""", """"), "\{\d+\}", "0"))
            ElseIf valores IsNot Nothing AndAlso valores.ContainsKey(o) Then
                sql.Append(valores(o))
            Else
                sql.Append("0")
            End If
        Next
        Return sql.ToString()
    End Function

End Class
