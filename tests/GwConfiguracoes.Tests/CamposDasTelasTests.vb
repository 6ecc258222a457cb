Imports DevExpress.XtraLayout.Utils
Imports GwConfiguracoes
Imports Xunit

''' <summary>
''' The fields a settings screen shows for the choice in its combo, as the screen fills the combo and the operator picks from
''' it (AmbienteAposLicenca; frm_integracao's grid load that follows each pick reads the licence file and refuses, with a message).
''' </summary>
Public Class CamposDasTelasTests
    Implements IClassFixture(Of AmbienteAposLicenca)

    Public Sub New(a As AmbienteAposLicenca)
    End Sub

    ''' <summary>frm_integracao: IFOOD_2 picked, then IFOOD, whose save asks for the user name.</summary>
    <Fact>
    Public Sub IfoodDepoisDeIfood2_MostraUsuario()
        Using tela As New frm_integracao(), mensagens As New RespondeMensagens(DialogResult.OK)
            tela.CarregaCombos()
            tela.cmbAppEmpresa.SelectedItem = "IFOOD_2"
            tela.cmbAppEmpresa.SelectedItem = "IFOOD"
            Assert.All(mensagens.Textos, Sub(t) Assert.Contains(AmbienteAposLicenca.SemLicenca, t))
            Assert.Equal(LayoutVisibility.Always, tela.lciTxtIfoodUserName.Visibility)
        End Using
    End Sub

    ''' <summary>frm_microterminais: the GERTEC TC506 picked, the price-check terminal whose display time and lines are saved.</summary>
    <Fact>
    Public Sub Tc506_MostraTempoELinhasDaConsulta()
        Using tela As New frm_microterminais()
            tela.PreencheCombos()
            tela.cmbModeloTerminal.SelectedItem = "GERTEC TC506"
            Assert.Equal(LayoutVisibility.Always, tela.lciTempoExibi.Visibility)
            Assert.Equal(LayoutVisibility.Always, tela.lciTexto1.Visibility)
            Assert.Equal(LayoutVisibility.Always, tela.lciTexto2.Visibility)
        End Using
    End Sub
End Class
