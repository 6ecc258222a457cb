Imports Xunit

''' <summary>The ECF jobs: with no ECF configured the reports end in the code's own 'no ECF' handling, not in an exception.</summary>
Public Class EcfTests

    <Fact>
    Public Sub AtivarEcf_SemEcf_RetornaFalsoComOcorrencia()
        Dim ecf As New GwFiscal.cls_ecf()

        Assert.False(ecf.AtivarEcf())
        Assert.False(String.IsNullOrEmpty(ecf.Ocorrencia))
    End Sub

    ''' <summary>The Z reduction (frm_menu_fiscal.EcfReducaoZ) with no ECF to activate is reported as failed, not as done.</summary>
    <Fact>
    Public Sub ReducaoZ_SemEcf_RetornaFalsoComOcorrencia()
        Dim ecf As New GwFiscal.cls_ecf()

        Assert.False(CBool(ecf.ReducaoZ()))
        Assert.False(String.IsNullOrEmpty(ecf.Ocorrencia))
    End Sub

    <Fact>
    Public Sub ObterNumeroSerie_SemEcf_RetornaFalso()
        Dim ecf As New GwFiscal.cls_ecf()

        Assert.False(ecf.ObterNumeroSerie())
        Assert.False(String.IsNullOrEmpty(ecf.Ocorrencia))
    End Sub

End Class
