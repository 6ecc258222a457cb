' Seeds notes dated today for AmbienteFiscal.Loja and opens the manifestation form with the
' environment's emitter injected into its private fiscal field. For a given menu key, Listagem
' selects that row of the menu grid and runs CarregaListagemSelecao, the step a click triggers. It
' then returns the sorted keys shown in the note grid. The tests check that each entry lists only
' its status, that TODAS leaves out the cancelled note, and that the menu text carries the count
' of notes not carried out.
Imports System.Reflection
Imports Xunit

''' <summary>
''' The NF-e manifestation screen (048 frm_nfe_manifestacao) lists the notes issued against the store (gw_nfe_emitidas_contra)
''' under each entry of its menu: the status that the entry maps to is the one the listing's query takes. Store 9481 of
''' AmbienteFiscal, notes of today.
''' </summary>
Public Class ManifestacaoMenuTests
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteFiscal()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub

    Private Sub Nota(chave As String, status As String, situacao As String)
        ambiente.Consulta("INSERT INTO gw_nfe_emitidas_contra (idloja, chave, nome, cnpj, status, situacao, data_emissao, valor, baixa) " &
                          "VALUES (@p0, @p1, 'FORNECEDOR', '11222333000181', @p2, @p3, CURDATE(), 10, 0)", AmbienteFiscal.Loja, chave, status, situacao)
    End Sub

    <Fact>
    Public Sub CadaEntradaDoMenu_ListaAsNotasDoSeuStatus()
        Nota("NOTA-PENDENTE", "PENDENTE", "AUTORIZADA")
        Nota("NOTA-CONFIRMADA", "CONFIRMADO", "AUTORIZADA")
        Nota("NOTA-NAO-REALIZADA", "NAO REALIZADA", "AUTORIZADA")
        ' Status CIENCIA with situacao CANCELADA: the test expects only the CANCELADA entry to
        ' list it.
        Nota("NOTA-CANCELADA", "CIENCIA", "CANCELADA")

        Using tela As New GwFiscal.frm_nfe_manifestacao(1, "OPERADOR", AmbienteFiscal.Loja)
            GetType(GwFiscal.frm_nfe_manifestacao).GetField("fiscal", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(tela, ambiente.NovoEmissor())
            tela.NovoFormLoad()

            Assert.Equal({"NOTA-PENDENTE"}, Listagem(tela, "PENDENTE"))
            Assert.Equal({"NOTA-CONFIRMADA"}, Listagem(tela, "CONFIRMADO"))
            Assert.Equal({"NOTA-NAO-REALIZADA"}, Listagem(tela, "NAO REALIZADA"))
            Assert.Equal({"NOTA-CANCELADA"}, Listagem(tela, "CANCELADA"))
            ' NOTA-CANCELADA is absent here, so TODAS excludes cancelled notes; the keys come back
            ' in alphabetical order from Listagem.
            Assert.Equal({"NOTA-CONFIRMADA", "NOTA-NAO-REALIZADA", "NOTA-PENDENTE"}, Listagem(tela, "TODAS"))
        End Using
    End Sub

    <Fact>
    Public Sub Menu_ContaAsNotasNaoRealizadas()
        Nota("NOTA-NAO-REALIZADA", "NAO REALIZADA", "AUTORIZADA")
        Nota("NOTA-PENDENTE", "PENDENTE", "AUTORIZADA")

        Using tela As New GwFiscal.frm_nfe_manifestacao(1, "OPERADOR", AmbienteFiscal.Loja)
            GetType(GwFiscal.frm_nfe_manifestacao).GetField("fiscal", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(tela, ambiente.NovoEmissor())
            tela.NovoFormLoad()

            Dim grade = CType(GetType(GwFiscal.frm_nfe_manifestacao).GetProperty("grdControlMenu", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(tela), DevExpress.XtraGrid.GridControl)
            ' With one note in NAO REALIZADA and one pending, the entry's text must read "Não
            ' Realizada (1)".
            Assert.Contains("Não Realizada (1)", CType(grade.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("texto"))))
        End Using
    End Sub

    ''' <summary>The notes (chave) that the listing shows after the menu entry of that key is chosen, as a click on the menu does.</summary>
    Private Shared Function Listagem(tela As GwFiscal.frm_nfe_manifestacao, menu As String) As String()
        ' Looks up a public or non-public instance property of the form by name and reads it.
        Dim campo = Function(nome As String) GetType(GwFiscal.frm_nfe_manifestacao).GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).GetValue(tela)
        Dim vistaMenu = CType(campo("grdViewMenu"), DevExpress.XtraGrid.Views.Grid.GridView)
        ' Stays -1 when no row matches; the loop keeps the last matching index.
        Dim linha = -1
        For i = 0 To vistaMenu.RowCount - 1
            If CStr(vistaMenu.GetDataRow(i)("menu")) = menu Then linha = i
        Next
        ' The failure message names the missing menu key.
        Assert.True(linha >= 0, "entrada do menu: " & menu)
        ' The same index that GetDataRow took as a row handle selects the entry, as a click would
        ' focus it.
        vistaMenu.FocusedRowHandle = linha
        GetType(GwFiscal.frm_nfe_manifestacao).GetMethod("CarregaListagemSelecao", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tela, Nothing)
        Dim dados = CType(CType(campo("grdControlNFe"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
        ' Sorting makes the result independent of the order the listing's query returns rows in.
        Return dados.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("chave"))).OrderBy(Function(c) c).ToArray()
    End Function
End Class
