' Declares an empty GrupoAcesso class that has no members or behavior.
Imports MireVel
Public Class GrupoAcesso

End Class
