Imports GwConfiguracoes
Imports Xunit

''' <summary>
''' The production printer screens' tabs (frm_impressora_producao, frm_comanda_android_ios), whose construction reads no
''' licence: the contingency and copy tabs are editable only while their activation box is ticked and the sector's master
''' printer is not disabled, as the operator's clicks and the load's values set those boxes.
''' </summary>
Public Class AbasDasImpressorasTests
    Implements IClassFixture(Of AmbienteAposLicenca)

    Public Sub New(a As AmbienteAposLicenca)
    End Sub

    ''' <summary>frm_impressora_producao: the master printer disabled and enabled again, contingency and copy left off.</summary>
    <Fact>
    Public Sub ImpressoraReativada_AbasSeguemSuasCaixas()
        Using tela As New frm_impressora_producao()
            tela.chkDesativarImpressoraMaster.Checked = True
            tela.chkDesativarImpressoraMaster.Checked = False
            Assert.True(tela.abaProducao.Enabled)
            Assert.False(tela.abaContingencia.Enabled)
            Assert.False(tela.abaCopia.Enabled)
        End Using
    End Sub

    ''' <summary>frm_comanda_android_ios: a sector loaded with its master printer disabled and contingency and copy on.</summary>
    <Fact>
    Public Sub ImpressoraDesativada_AbasFicamTravadas()
        Using tela As New frm_comanda_android_ios()
            tela.chkDesativarImpressoraMaster.Checked = True
            tela.chkAtivaContingencia.Checked = True
            tela.chkAtivaCopia.Checked = True
            Assert.False(tela.abaContingencia.Enabled)
            Assert.False(tela.abaCopia.Enabled)
        End Using
    End Sub
End Class
