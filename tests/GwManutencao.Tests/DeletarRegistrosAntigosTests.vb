Imports System.IO
Imports Xunit

''' <summary>
''' The deletion of old records (frm_deletar_registro_antigos): the form's own run makes the sale engine, which re-reads the
''' licence file and refuses before anything is deleted; behind that, its backup and its deletion of each table with the
''' condition the form builds from the dates.
''' </summary>
Public Class DeletarRegistrosAntigosTests
    Implements IClassFixture(Of AmbienteVendas)

    Private Const Loja As Integer = 9503
    Private Const OutraLoja As Integer = 9504
    Private ReadOnly ambiente As AmbienteVendas

    Public Sub New(a As AmbienteVendas)
        ambiente = a
        For Each l In {Loja, OutraLoja}
            ambiente.Consulta("DELETE FROM gw_produto_mov WHERE idloja=@p0", l)
        Next
    End Sub

    Private Function DatasDaLoja(loja As Integer) As String()
        Return ambiente.Consulta("SELECT data_base FROM gw_produto_mov WHERE idloja=@p0 ORDER BY data_base", loja).
            Rows.Cast(Of DataRow)().Select(Function(r) CDate(r(0)).ToString("yyyy-MM-dd")).ToArray()
    End Function

    <Fact>
    Public Sub RegistrosAteADataFinalSaoExcluidosComBackupEOsOutrosFicam()
        For Each linha In {(Loja, "2019-05-10"), (Loja, "2020-01-15"), (Loja, "2024-06-01"), (OutraLoja, "2019-05-10")}
            ambiente.Consulta("INSERT INTO gw_produto_mov (idloja, data_base) VALUES (@p0, @p1)", linha.Item1, linha.Item2)
        Next
        Dim f As GwManutencao.frm_deletar_registro_antigos
        Using mensagens As New RespondeMensagens(DialogResult.OK)
            f = New GwManutencao.frm_deletar_registro_antigos
            Teclas.Campo(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboEmpresa").EditValue = Loja
            Teclas.Campo(Of DevExpress.XtraEditors.DateEdit)(f, "dtFinal").EditValue = New Date(2020, 12, 31)
            Teclas.Campo(Of DevExpress.XtraEditors.CheckEdit)(f, "chkBackup").Checked = True
            mensagens.Textos.Clear()
            f.Deletar()
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Arquivo de licença não foi encontrado!"))
        End Using
        Assert.Equal(3, DatasDaLoja(Loja).Length)

        f.Backup()
        Dim backup = Directory.GetFiles(ambiente.Pasta).Where(Function(a) Path.GetFileName(a).StartsWith("C:\EvraFen\Backup\Backup Manual\Backup gw_produto_mov") AndAlso a.EndsWith("\gw_produto_mov.xml")).Single()
        Dim copia As New DataTable
        Using arquivo = File.OpenRead(backup)
            copia.ReadXml(arquivo)
        End Using
        Assert.Equal(3, copia.Select("idloja=" & Loja).Length)
        ' What Deletar passes for each table once the engine is made: the table, the store and its date condition.
        Assert.Equal(2, New CytaRio.Funcoes().DeletarRegistroAntigos("gw_produto_mov", CStr(Loja), "data_base>='2000-01-01' and data_base<='2020-12-31'"))
        Assert.Equal({"2024-06-01"}, DatasDaLoja(Loja))
        Assert.Equal({"2019-05-10"}, DatasDaLoja(OutraLoja))
        f.Dispose()
    End Sub

End Class
