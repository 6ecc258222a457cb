''' <summary>
''' The form helpers of GwAutenticador: centring the footer buttons of a form.
''' </summary>
Public Class cls_funcoes_locais

    ''' <summary>
    ''' Centres the footer's buttons (layout items tagged "btn" and visible) by giving the empty space item on their left
    ''' half of the width the buttons leave free on the form.
    ''' </summary>
    Public Sub CentralizaBotoesMenuNovo(ByVal formulario As Form, ByVal layoutControlBase As DevExpress.XtraLayout.LayoutControl, ByVal lciEspacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem)
        Dim larguraBotoes As Integer = 0
        For Each item As DevExpress.XtraLayout.BaseLayoutItem In layoutControlBase.Items
            If Convert.ToString(item.Tag) = "btn" AndAlso item.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                larguraBotoes += item.Width
            End If
        Next
        Dim espacoRestante As Integer = Math.Max(0, (formulario.Width - larguraBotoes) \ 2)
        lciEspacoEsquerdo.MinSize = New Size(espacoRestante, 0)
        lciEspacoEsquerdo.MaxSize = New Size(espacoRestante, 0)
    End Sub

End Class
