Imports System.Reflection
Imports Xunit

''' <summary>
''' The NFS-e issuer (048 frm_nfse_emissor), as NFSeAbrirEmissor opens it for a store: on opening, the pending drafts
''' (gw_nfse_notas not yet issued), and on a search by issue date the notes issued this month. Store 9825.
''' </summary>
Public Class NfseEmissorTests
    Implements IDisposable

    Private Const Loja As Integer = 9825
    Private ReadOnly ambiente As New AmbienteFiscal()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Consulta("DELETE FROM gw_nfse_notas WHERE idloja=@p0", Loja)
        ambiente.Dispose()
    End Sub

    Private Sub Nota(numeroControle As Integer, gerado As Integer)
        ambiente.Consulta("INSERT INTO gw_nfse_notas (idloja, numero_controle, gerado, excluido, data_emissao, tomador_fantasia, numero_nfse) " &
                          "VALUES (@p0, @p1, @p2, 0, CURDATE(), 'CLIENTE', @p1)", Loja, numeroControle, gerado)
    End Sub

    <Fact>
    Public Sub AoAbrir_ListaPendentes_EPesquisaListaAsEmitidasDoMes()
        ambiente.Consulta("DELETE FROM gw_nfse_notas WHERE idloja=@p0", Loja)
        Nota(1, 0)
        Nota(2, 1)

        Using mensagens As New RespondeMensagens(), tela = TelaAposLicenca()
            tela.NovoFormLoad()
            Assert.Equal({1L}, Controles(tela, "grdControlPendente"))
            tela.FiltroNFSe()
            Assert.Equal({2L}, Controles(tela, "grdControlGeradas"))
            Assert.Empty(mensagens.Textos)
        End Using
    End Sub

    ''' <summary>
    ''' The form as NFSeAbrirEmissor builds it: its constructor runs (designer, store, operator) up to the licence file, which
    ''' it refuses here; the rest of the constructor follows with the licence object as the program holds it after the check.
    ''' </summary>
    Private Function TelaAposLicenca() As GwFiscal.frm_nfse_emissor
        Dim tipo = GetType(GwFiscal.frm_nfse_emissor)
        Dim tela = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(tipo), GwFiscal.frm_nfse_emissor)
        Dim erro = Assert.Throws(Of TargetInvocationException)(Sub() tipo.GetConstructor({GetType(Long), GetType(Long), GetType(String)}).Invoke(tela, New Object() {CLng(Loja), 1L, "OPERADOR"}))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.InnerException.Message)
        Dim emissor = ambiente.NovoEmissor()
        Dim utilitarios As New CytaRio.Funcoes
        utilitarios.ObterConfigServidor()
        Dim campo = Function(nome As String) tipo.GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance)
        campo("licenca").SetValue(tela, AmbienteFiscal.Campo(emissor, "licenca").GetValue(emissor))
        campo("utilitarios").SetValue(tela, utilitarios)
        campo("fiscal").SetValue(tela, emissor)
        tela.CriaGrid()
        tela.CriaColunasGeradas()
        Return tela
    End Function

    Private Shared Function Controles(tela As GwFiscal.frm_nfse_emissor, grade As String) As Long()
        Dim controle = CType(GetType(GwFiscal.frm_nfse_emissor).GetProperty(grade, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(tela), DevExpress.XtraGrid.GridControl)
        Dim dados = CType(controle.DataSource, DataTable)
        Assert.NotNull(dados)
        Return dados.Rows.Cast(Of DataRow)().Select(Function(r) CLng(r("numero_controle"))).ToArray()
    End Function
End Class
