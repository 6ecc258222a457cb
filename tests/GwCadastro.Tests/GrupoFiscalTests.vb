Imports Xunit

''' <summary>
''' The tax-group screen (frm_cadastro_grupo_fiscal) as the program holds it after its licence check (TelasAposLicenca), for
''' the store the operator's registry opens it with (the licence's state is RJ). Store 9206.
''' </summary>
Public Class GrupoFiscalTests
    Implements IClassFixture(Of AmbienteCadastro)

    Private Const Loja As Integer = 9206

    Public Sub New(a As AmbienteCadastro)
    End Sub

    ''' <summary>Picking NF-e fills the state lists and starts origin and destination at the store's state.</summary>
    <Fact>
    Public Sub NFe_OrigemEDestinoComecamNoEstadoDaLoja()
        ' The registry's cls_produtos, made as Operacoes makes it, up to its licence check.
        Dim cadastro = TelasAposLicenca.Cadastro(Loja)
        cadastro.Produtos = CType(TelasAposLicenca.AteALicenca(GetType(GwCadastro.cls_produtos)), GwCadastro.cls_produtos)
        Using tela = TelasAposLicenca.Tela(Of GwCadastro.frm_cadastro_grupo_fiscal)(cadastro, Loja, "CriaGridGrupoFiscal")
            tela.idlojaCadastro = Loja
            Teclas.Campo(Of DevExpress.XtraEditors.RadioGroup)(tela, "rdoGrpNfeSat").SelectedIndex = 1
            For Each combo In {"cmbEstadoOrigem", "cmbEstadoDestino"}
                Assert.Equal("RJ", Teclas.Campo(Of DevExpress.XtraEditors.ComboBoxEdit)(tela, combo).SelectedItem)
            Next
        End Using
    End Sub
End Class
