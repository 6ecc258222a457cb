''' <summary>
''' Holds printer model codes with explicit, non-sequential values (Nenhum = 0, Epson = 13), so
''' listing order does not affect them.
''' </summary>
Public Enum ModeloImpressora
    Bematech = 2
    Daruma = 4
    DataRegis = 8
    Epson = 13
    EscECF = 16
    FiscNET = 12
    ICash = 10
    Mecaf = 6
    NaoFiscal = 1
    NCR = 14
    Nenhum = 0
    Quattro = 11
    Schalter = 5
    Sweda = 3
    SwedaSTX = 15
    Urano = 9
    Yanco = 7
End Enum

Public Enum ParidadeImpressora
    None
    Odd
    Even
    Mark
    Space
End Enum

''' <summary>
''' Bit1 is appended last, so it gets value 3 and is not equal to One, which is 0.
''' </summary>
Public Enum BitParadaImpressora
    One
    OneAndHalf
    Two
    ' Members that 019 (GwVendas) names, appended at the end
    Bit1
End Enum

Public Enum ControleFluxoImpressora
    None
    XON_XOFF
    RTS_CTS
    DTR_DSR
End Enum
