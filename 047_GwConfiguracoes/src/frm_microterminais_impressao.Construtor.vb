' Builds the form by creating its designer controls first, then calling CriaGrid.
Partial Public Class frm_microterminais_impressao
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        CriaGrid()
    End Sub

End Class
