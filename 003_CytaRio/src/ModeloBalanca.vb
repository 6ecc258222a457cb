''' <summary>
''' Nenhum is 0, so an unset variable means no scale rather than any of the nineteen models after
''' it.
''' </summary>
Public Enum ModeloBalanca

    Nenhum

    Filizola

    Toledo

    Toledo2090

    Toledo2180

    Urano

    LucasTec

    Magna

    Digitron

    Magellan

    UranoPOP

    Lider

    Rinnert

    Muller

    Saturno

    AFTS

    Generica

    Libratek

    Micheletti

    Alfa

End Enum
