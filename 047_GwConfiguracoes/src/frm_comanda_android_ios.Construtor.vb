Partial Public Class frm_comanda_android_ios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the fields above stays Nothing until it is assigned, so CriaGrid has to run after
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call CriaGrid()
    End Sub
End Class
