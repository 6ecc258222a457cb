Imports System.IO
Imports System.Reflection

''' <summary>
''' The NF-e/NFC-e component (cls_dfe_acbr) as the facade holds it after the licence check: the licence object given, and the
''' store's configuration as MireVel reads it from the mirevel row written here: an A1 certificate of the tests' own (made
''' with openssl under the code's path c:\EvraFen\Certificado\&lt;provedor&gt;, a file of that name in the working folder),
''' NFC-e in homologation. The tax authority is the ACBrLib stand-in (its state in ACBrLib.sefaz.xml here). Shared with
''' tests/GwVendas.Caixa.Tests (linked); the caller removes the store's mirevel row.
''' </summary>
Public Module DFeAcbr
    Public Function Novo(ambiente As Ambiente, loja As Integer, licenca As Object, Optional nota As ACBrLib.NFe.NotaFiscal = Nothing,
                         Optional parametros As GwFiscal.cls_fiscal_parametro = Nothing) As GwFiscal.cls_dfe_acbr
        Dim provedor As String = "loja" & loja & ".pfx"
        CriaCertificado(ambiente.Pasta, "c:\EvraFen\Certificado\" & provedor, "CERTIFICADO TESTE:11222333000181", "1234")
        ambiente.Consulta("INSERT INTO mirevel (idloja) SELECT @p0 FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM mirevel WHERE idloja=@p0)", loja)
        ambiente.Consulta("UPDATE mirevel SET certificado_tipo='A1', certificado_provedor=@p1, caminho_certificado=@p2, certificado_senha='1234', certificado_serial='', " &
                          "certificado_container='', nfce_homologacao=1 WHERE idloja=@p0", loja, provedor, "/arquivos/Certificados/" & provedor)
        Dim configuracao As New MireVel.Configuracao.Funcoes
        Campo(configuracao, "licenca").SetValue(configuracao, licenca)
        configuracao.ObterConfiguracao(loja)
        Dim dfe As New GwFiscal.cls_dfe_acbr(loja, nota, parametros)
        Campo(dfe, "_licenca").SetValue(dfe, licenca)
        Campo(dfe, "_configuracao").SetValue(dfe, configuracao)
        Return dfe
    End Function

    Private Function Campo(objeto As Object, nome As String) As FieldInfo
        Return objeto.GetType().GetField(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
    End Function

    ''' <summary>A self-signed PFX that Mono reads (3DES/SHA1), CN 'NAME:CNPJ', made with openssl.</summary>
    Private Sub CriaCertificado(pasta As String, arquivo As String, nome As String, senha As String)
        Dim chave = Path.Combine(pasta, "chave.pem"), certificado = Path.Combine(pasta, "certificado.pem")
        Openssl("req -x509 -newkey rsa:2048 -nodes -days 30 -subj ""/CN=" & nome & """ -keyout """ & chave & """ -out """ & certificado & """")
        Openssl("pkcs12 -export -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1 -in """ & certificado & """ -inkey """ & chave &
                """ -out """ & Path.Combine(pasta, arquivo) & """ -passout pass:" & senha)
    End Sub

    Private Sub Openssl(argumentos As String)
        Using processo = Process.Start(New ProcessStartInfo("openssl", argumentos) With {.UseShellExecute = False, .RedirectStandardError = True})
            Dim erro = processo.StandardError.ReadToEnd()
            processo.WaitForExit()
            If processo.ExitCode <> 0 Then Throw New Exception("openssl " & argumentos & ": " & erro)
        End Using
    End Sub
End Module
