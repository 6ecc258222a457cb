' Funcoes: members that 034 (TorvaBex) calls — typed reads of a query, a typed list as a table, the
' default till number and the operator shown on the note counter.

''' <summary>Constants that the sale parts write as CytaRio.X.</summary>
Public Module ConstantesVendas

    ''' <summary>The till that sales made outside a till (self-service) are booked to.</summary>
    Public Const NumeroCaixaPadrao As Integer = 1

End Module

Partial Public Class Funcoes

    ''' <summary>Runs SqlBanco and returns one object of T per row, filled from the columns of the same name.</summary>
    Public Function RealizaConecaoMysqlDataTable(Of T As New)(SqlBanco As String, Optional tipoConexao As TipoConexaoBancoDados = TipoConexaoBancoDados.SERVIDOR, Optional idLoja As String = "") As List(Of T)
        Return ConvertDataTableToListObject(Of T)(RealizaConecaoMysqlDataTable(SqlBanco, tipoConexao, idLoja))
    End Function

    ''' <summary>A table with one column per public property of T and one row per item (no columns for no items).</summary>
    Public Function ConvertListObjectToDataTable(Of T)(lista As IEnumerable(Of T)) As DataTable
        Dim dt As DataTable = ConvertListObjectToDataTable(CType(lista, IEnumerable))
        If dt.Columns.Count = 0 Then
            For Each p In GetType(T).GetProperties().Where(Function(x) x.GetIndexParameters().Length = 0)
                dt.Columns.Add(p.Name, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
            Next
        End If
        Return dt
    End Function

End Class

Partial Public Class frm_contador_notas

    ''' <summary>The operator of the till opening that the count is made for.</summary>
    Public codigoOperador As Integer = 0
    Public nomeOperador As String = ""

End Class
