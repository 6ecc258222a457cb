Public Class GwTituloSuperiorBranco

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GwTituloSuperiorBranco_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The caption comes from Tag, replacing the label's designer text.
        lblTituloBrancoSuperior.Text = Me.Tag

    End Sub
End Class
