''' <summary>
''' Binds functions exported by the native MP2032.dll for a non-fiscal printer so that other code
''' can call them directly. Each Declare returns the library's Integer result as is, leaving its
''' meaning to the callers. Every String parameter is marshaled as LPStr, so each is passed in
''' read-only without copy-back.
''' </summary>
Module clsBematechMetodos


#Region "Comandos Bematech Impressora Nao Fiscais"


''' <summary>
''' VB Integer is 32-bit, so each Integer argument in this module crosses to the library as a 32-bit
''' value passed by value.
''' </summary>
Declare Function AcionaGuilhotina Lib "MP2032.dll" (ByVal parcial_full As Integer) As Integer
Declare Function AjustaLarguraPapel Lib "MP2032.dll" (ByVal iWidth As Integer) As Integer
''' <summary>
''' Only the text is marshaled as LPStr; tempo goes across as a plain Integer.
''' </summary>
Declare Function AutenticaDoc Lib "MP2032.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal texto As String, ByVal tempo As Integer) As Integer
''' <summary>
''' Strings go in as LPStr (ANSI; UTF-8 under Mono), read-only: without it a Declare passes a ByVal
''' String for copy-back, which Mono cannot read back once it holds a character outside ASCII.
''' Characters outside the system code page may be replaced before reaching the printer.
''' </summary>
Declare Function BematechTX Lib "MP2032.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal texto As String) As Integer
''' <summary>
''' comando is marshaled as LPStr, and tComando is passed as a separate Integer beside it.
''' </summary>
Declare Function ComandoTX Lib "MP2032.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal comando As String, ByVal tComando As Integer) As Integer

Declare Function ConfiguraModeloImpressora Lib "MP2032.dll" (ByVal model As Integer) As Integer

Declare Function ConfiguraTamanhoExtrato Lib "MP2032.dll" (ByVal tamanho As Integer) As Integer
Declare Function ConfiguraTaxaSerial Lib "MP2032.dll" (ByVal taxa As Integer) As Integer
Declare Function DocumentInserted Lib "MP2032.dll" () As Integer
Declare Function EsperaImpressao Lib "MP2032.dll" (ByVal modo As Integer) As Integer
Declare Function FechaPorta Lib "MP2032.dll" () As Integer

''' <summary>
''' The five Integer flags after the text all share one type, so swapping two of them in a call
''' compiles without error and only changes the printed format.
''' </summary>
Declare Function FormataTX Lib "MP2032.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal texto As String, ByVal TipoLetra As Integer, ByVal italico As Integer, ByVal sublinhado As Integer, ByVal expandido As Integer, ByVal enfatizado As Integer) As Integer
Declare Function HabilitaEsperaImpressao Lib "MP2032.dll" () As Integer
Declare Function HabilitaExtratoLongo Lib "MP2032.dll" (ByVal ExLongo As Integer) As Integer
Declare Function HabilitaPresenterRetratil Lib "MP2032.dll" (ByVal iFlag As Integer) As Integer
''' <summary>
''' The port name uses the same LPStr marshaling as BematechTX.
''' </summary>
Declare Function IniciaPorta Lib "MP2032.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal porta As String) As Integer
''' <summary>
''' These parameterless calls carry no input, so their Integer result is the only output.
''' </summary>
Declare Function Le_Status Lib "MP2032.dll" () As Integer
Declare Function Le_Status_gaveta Lib "MP2032.dll" () As Integer
Declare Function PrinterReset Lib "MP2032.dll" () As Integer
Declare Function ProgramaPresenterRetratil Lib "MP2032.dll" (ByVal iTempo As Integer) As Integer
Declare Function SelecionaQualidadeImpressao Lib "MP2032.dll" (ByVal TipoQualidade As Integer) As Integer
Declare Function AtualizaFirmware Lib "MP2032.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal Local As String) As Integer
Declare Function VerificaPapelPresenter Lib "MP2032.dll" () As Integer
''' <summary>
''' File paths go through the same ANSI conversion, so characters outside the system code page are
''' affected too.
''' </summary>
Declare Function PrintFile Lib "MP2032.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal file As String) As Integer

#End Region



End Module
