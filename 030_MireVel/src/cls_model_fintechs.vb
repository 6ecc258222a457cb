' Pairs a Token string with a FintechsEnum value and holds no logic.
Imports GwEnum.Enuns

Public Class cls_model_fintechs

    Public Property Token As String
    Public Property fintech As FintechsEnum

End Class
