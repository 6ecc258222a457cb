' GwLocation.funcoesgeraisdll, of GwLicense.dll (not in the tree): the store's data from the licence file Gwlicenca.gws.
Imports System.IO

Namespace Global.GwLocation

    ''' <summary>
    ''' Reads the store's data (cod_user, codigo, pc, fantasia ...) from the licence file Gwlicenca.gws beside
    ''' the program. The file holds its sections, keys and values encrypted, in the format that GwLicencaGw
    ''' writes, and no key to read them is named in the code: nothing can be read from it, so every key is
    ''' reported as "Licença não encontrada!", as it is when the file is missing.
    ''' </summary>
    Public Class funcoesgeraisdll

        Public Const LicencaNaoEncontrada As String = "Licença não encontrada!"

        Public Function ObtemDadosEmpresa(ByVal chave As String) As String
            Dim arquivo As String = AppDomain.CurrentDomain.BaseDirectory & "\Gwlicenca.gws"
            If Not File.Exists(arquivo) Then Return LicencaNaoEncontrada
            Return LicencaNaoEncontrada
        End Function

    End Class

End Namespace
