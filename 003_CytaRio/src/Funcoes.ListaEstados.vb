' Funcoes: members that 048 (GwFiscal) calls — the states as a table for its combos.
Partial Public Class Funcoes

    ''' <summary>The states, one row each: codigo (IBGE), sigla and nome, in the order of the state list.</summary>
    Public Function GetListaEstadosTexto() As DataTable
        Dim dt As New DataTable("estados")
        dt.Columns.Add("codigo", GetType(String))
        dt.Columns.Add("sigla", GetType(String))
        dt.Columns.Add("nome", GetType(String))
        For i As Integer = 0 To Estados.GetLength(0) - 1
            dt.Rows.Add(Estados(i, 0), Estados(i, 1), Estados(i, 2))
        Next
        Return dt
    End Function

End Class
