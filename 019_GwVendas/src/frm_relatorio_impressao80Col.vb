''' <summary>
''' Form whose constructor runs the base constructor, then InitializeComponent.
''' </summary>
Public Class frm_relatorio_impressao80Col

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
