''' <summary>
''' One entry of arquivos.json, the list inside GwUpdate.zip: the name of a program file that the update replaces.
''' </summary>
Public Class cls_listagem_arquivos

    Public Property arquivo As String

End Class
