Partial Public Class frm_cupons_emitidos

    ''' <summary>
    ''' Prepares the seven lists of the form (terminals, receipts, their products and payments, and the excluded
    ''' ones): read-only, without the group panel. Their columns come from the tables bound to them.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            For Each grdView As DevExpress.XtraGrid.Views.Grid.GridView In New DevExpress.XtraGrid.Views.Grid.GridView() {
                    grdViewPos, grdViewCupons, grdViewProdutos, grdViewPagamentos,
                    grdViewCuponsExcluidos, grdViewProdutosExcluidos, grdViewRecebimentosExcluidos}
                If IsNothing(grdView) Then Continue For
                grdView.OptionsBehavior.Editable = False
                grdView.OptionsView.ShowGroupPanel = False
            Next
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
