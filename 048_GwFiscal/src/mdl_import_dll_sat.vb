''' <summary>
''' Declares the native entry points of sat.dll for a SAT fiscal device, covering activation, status
''' queries, network and signature setup, locking, software update, log extraction, test, sale and
''' cancellation. Each is a P/Invoke declaration resolved on its first call, so a missing library
''' surfaces only then. Every function returns an IntPtr that the caller must marshal into a managed
''' value. String arguments go out as ANSI, the default for Declare without a charset modifier. All
''' but AbreSerialSAT and CodigoErro take a session number first.
''' </summary>
Module mdl_import_dll_sat
    'funções do SAT
    Declare Function AbreSerialSAT Lib "sat.dll" () As IntPtr

    ''' <summary>
    ''' Takes only the session number; unlike most calls here, no activation code is passed.
    ''' </summary>
    Declare Function ConsultarSAT Lib "sat.dll" (ByVal nSessionRandom As Int32) As IntPtr

    Declare Function CodigoErro Lib "sat.dll" () As IntPtr

    Declare Function AtivarSAT Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal SubComando As Int32, ByVal CodigoAtivacao As String, ByVal CnpjEmpresa As String, ByVal CodigoUf As Int32) As IntPtr

    Declare Function ConsultarStatusOperacional Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String) As IntPtr

    ''' <summary>
    ''' sessaoConsulta is a separate argument from nSessionRandom, so the session being asked about
    ''' differs from the number of this call.
    ''' </summary>
    Declare Function ConsultarNumeroSessao Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String, ByVal sessaoConsulta As Int32) As IntPtr

    Declare Function ConfigurarInterfaceDeRede Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String, ByVal DadosConfiguracao As String) As IntPtr

    Declare Function AssociarAssinatura Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String, ByVal CnpjDesenvolvedoraContribuinte As String, ByVal AssinaturaDigital As String) As IntPtr

    Declare Function BloquearSAT Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String) As IntPtr

    Declare Function DesbloquearSAT Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String) As IntPtr

    ''' <summary>
    ''' Both the new code and its confirmation are sent as separate strings, with oPCAO passed
    ''' through as an integer.
    ''' </summary>
    Declare Function TrocarCodigoDeAtivacao Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String, ByVal oPCAO As Int32, ByVal novoCodigo As String, ByVal confirmaCodigo As String) As IntPtr

    Declare Function AtualizarSoftwareSAT Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String) As IntPtr

    Declare Function ExtrairLogs Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String) As IntPtr

    Declare Function ComunicarCertificadoICPBRASIL Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String, ByVal AssinaturaDigital As String) As IntPtr
    'Operações Fiscais
    Declare Function TesteFimAFim Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String, ByVal dadosVenda As String) As IntPtr

    Declare Function EnviarDadosVenda Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String, ByVal dadosVenda As String) As IntPtr

    ''' <summary>
    ''' Needs the key of the sale being cancelled plus the cancellation payload, both as text.
    ''' </summary>
    Declare Function CancelarUltimaVenda Lib "sat.dll" (ByVal nSessionRandom As Int32, ByVal CodigoAtivacao As String, ByVal chave As String, ByVal dadosCancelamento As String) As IntPtr
End Module
