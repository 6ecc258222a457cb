' GwLicenca.Gw.cls_utilitarios: the helpers that Licenca calls through its variable utilitarios.
''' <summary>
''' The helpers of the licence module: INI files (LeArquivoINI, GravaArquivoINI), the machine's MAC addresses
''' (getMacAddress, ComparaListagemMacs), its name (GetComputerName), the provider's legacy calls
''' (ConexaoPadraoProvedorRetornoJson) and the versions (ObterVersaoSistema, VersaoSistemaSomenteNumero) are those of
''' CytaRio.Funcoes; Criptografia is the licence file's encryption.
''' </summary>
Public Class cls_utilitarios
    Inherits CytaRio.Funcoes

    ''' <summary>Encrypts or decrypts a section name, key or value of Gwlicenca.gws (Funcoes.CriptografiaArquivoLicenca).</summary>
    Public Shadows Function Criptografia(texto As Object, operacao As CytaRio.Criptografia.Operacao) As String
        Return CriptografiaArquivoLicenca(texto, operacao)
    End Function

End Class
