' Opens the confirmed-manifestation form on store 9822 after seeding one CONFIRMADO and one
' PENDENTE note dated now, and reads the DataTable bound to its grid. The form's private fiscal
' field is replaced with the environment's emitter before NovoFormLoad, so the load queries
' through it. The test passes only if the pending note is filtered out and no message text was
' recorded while loading.
Imports System.Reflection
Imports Xunit

''' <summary>
''' The list of confirmed NF-e manifestations (048 frm_nfe_manifestacao_confirmadas), as AbreListagemNfeXmlDisponivel opens it:
''' on opening, the notes of this month issued against the store whose receipt was confirmed. Store 9822.
''' </summary>
Public Class ManifestacaoConfirmadasTests
    Implements IDisposable

    ''' <summary>
    ''' The store's rows are deleted both at the start of the test and in Dispose, so leftovers from
    ''' an earlier failed run cannot reach the grid.
    ''' </summary>
    Private Const Loja As Integer = 9822
    Private ReadOnly ambiente As New AmbienteFiscal()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Consulta("DELETE FROM gw_nfe_emitidas_contra WHERE idloja=@p0", Loja)
        ambiente.Dispose()
    End Sub

    Private Sub Nota(chave As String, status As String)
        ' NOW() places the note in the current month, which the listing's period covers.
        ambiente.Consulta("INSERT INTO gw_nfe_emitidas_contra (idloja, chave, nome, cnpj, status, situacao, data_emissao, valor, baixa) " &
                          "VALUES (@p0, @p1, 'FORNECEDOR', '11222333000181', @p2, 'AUTORIZADA', NOW(), 10, 0)", Loja, chave, status)
    End Sub

    <Fact>
    Public Sub AoAbrir_ListaAsNotasConfirmadasDoMes()
        ambiente.Consulta("DELETE FROM gw_nfe_emitidas_contra WHERE idloja=@p0", Loja)
        Nota("NOTA-CONFIRMADA", "CONFIRMADO")
        Nota("NOTA-PENDENTE", "PENDENTE")

        Using mensagens As New RespondeMensagens(), tela As New GwFiscal.frm_nfe_manifestacao_confirmadas(1, "OPERADOR", Loja)
            ' Must come before NovoFormLoad; otherwise the load would not use the environment's
            ' emitter.
            GetType(GwFiscal.frm_nfe_manifestacao_confirmadas).GetField("fiscal", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(tela, ambiente.NovoEmissor())
            tela.NovoFormLoad()

            Dim grade = CType(GetType(GwFiscal.frm_nfe_manifestacao_confirmadas).GetProperty("grdControlNfe", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(tela), DevExpress.XtraGrid.GridControl)
            Dim dados = CType(grade.DataSource, DataTable)
            Assert.Equal({"NOTA-CONFIRMADA"}, dados.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("chave"))).ToArray())
            Assert.Empty(mensagens.Textos)
        End Using
    End Sub
End Class
