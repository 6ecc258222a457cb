Imports Xunit

<Collection("BancoGerado")>
Public Class CodigoMunicipioTests

    Public Sub New(banco As BancoGerado)
    End Sub

    ''' <summary>
    ''' 043's post-update step on a new database (GravaCodigoMunicipio) makes GwCadastro's registrations, which read the licence
    ''' file: without one it stops there and the table stays empty. Behind the check, the step's load
    ''' (cls_codigos_municipios.AtualizaTabelaCfopOnline) fills mivilio_municipio from the vendor's site ([URLS] SITE: the
    ''' provider stand-in), and the fiscal look-up finds the codes in it.
    ''' </summary>
    <Fact>
    Public Sub CodigosDosMunicipiosCarregadosDoSiteAtrasDaLicenca()
        Assert.Equal(0, BancoGerado.Executa("SELECT id FROM evrafen.mivilio_municipio").Rows.Count)

        Assert.True(New GwCadastro.cls_codigos_municipios().AtualizaTabelaCfopOnline(True))

        Dim municipios = BancoGerado.Executa("SELECT uf, codigo, municipio FROM evrafen.mivilio_municipio")
        Assert.Equal(8, municipios.Rows.Count)
        Assert.Equal({"SP", "3550308", "Sao Paulo"}, municipios.Select("codigo='3550308'")(0).ItemArray.Select(Function(v) v.ToString()))
        Assert.Equal({"RJ", "3303302", "Niteroi"}, municipios.Select("codigo='3303302'")(0).ItemArray.Select(Function(v) v.ToString()))
        Assert.Equal("3304557", New CytaRio.Funcoes().ObterCodigoMunicipio7Digitos("Rio de Janeiro", "RJ"))
    End Sub

End Class
