''' <summary>
''' Declares an empty class, Friend by default, with no members or behavior.
''' </summary>
Class cls_relacionamento_produtos

End Class
