' Funcoes: the schema helper forms that GwGeradorBd also calls: the table alone, and a column kind given as a number.
Partial Public Class Funcoes

    ''' <summary>The statement that creates the table alone (CREATE TABLE IF NOT EXISTS with its id key).</summary>
    Public Function CriaQueryProcedure(tabela As String) As String
        Return CriaTabela(tabela)
    End Function

    ''' <summary>
    ''' CriaQueryProcedure with the kind given as a number, as GwGeradorBd's older table routines write it:
    ''' 0 flag, 1 decimal, 2 text, 4 date and time, 6 whole number (BIGINT when tamanho is over 11), 7 index,
    ''' 8 the table; any other number a text column.
    ''' </summary>
    Public Function CriaQueryProcedure(tabela As String, campo As String, tipo As Integer, Optional tamanho As Object = 0,
                                       Optional valorPadrao As Object = "", Optional alterarExistente As Boolean = False) As String
        Dim n As Integer = 0
        If tamanho IsNot Nothing Then Integer.TryParse(tamanho.ToString(), n)
        Dim kind As GwEnum.Enuns.TipoCampoTabela
        Select Case tipo
            Case 0
                kind = GwEnum.Enuns.TipoCampoTabela.checkbox
            Case 1
                kind = GwEnum.Enuns.TipoCampoTabela.Decimal
            Case 2
                kind = GwEnum.Enuns.TipoCampoTabela.VARCHAR
            Case 4
                kind = GwEnum.Enuns.TipoCampoTabela.datahora
            Case 6
                kind = If(n > 11, GwEnum.Enuns.TipoCampoTabela.tpBigInt, GwEnum.Enuns.TipoCampoTabela.INTEIRO)
            Case 7
                kind = GwEnum.Enuns.TipoCampoTabela.Indice
            Case 8
                kind = GwEnum.Enuns.TipoCampoTabela.TABELA
            Case Else
                kind = GwEnum.Enuns.TipoCampoTabela.texto
        End Select
        Return CriaQueryProcedure(tabela, campo, kind, tamanho, valorPadrao, alterarExistente)
    End Function

End Class
