''' <summary>
''' Appends request and response pairs to the shared dtImpressora table and refreshes the manager
''' form's grid. GravaErro sends an exception both into that grid, as an "ERROR" row, and to the
''' general error log. Each method swallows any exception it hits, so logging does not fail its
''' caller.
''' </summary>
Public Class cls_funcoes_locais
    Dim utilitario As New CytaRio.Funcoes

    Public Sub GravaListagem(solicitacao As String, resposta As String)
        Try
            dtImpressora.Rows.Add(solicitacao, _
                                  resposta, _
                                  Date.Now)
            form_gerenciador.grdControlImpressor.DataSource = dtImpressora
            form_gerenciador.grdViewImpressor.Columns("data").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            form_gerenciador.grdViewImpressor.BestFitColumns()
            ' After the descending sort on the data column, row handle 0 is the top row.
            If form_gerenciador.grdViewImpressor.RowCount > 0 Then
                form_gerenciador.grdViewImpressor.FocusedRowHandle = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub GravaErro(exErro As Exception)
        Try
            If IsNothing(utilitario) Then
                utilitario = New CytaRio.Funcoes
            End If

            ' The grid row is written first, so it still appears if GravaErroGeral throws.
            GravaListagem("ERROR", exErro.Message)
            utilitario.GravaErroGeral(exErro,
                                      CytaRio.ModuloSistema.impressor,
                                      False)
        Catch ex As Exception

        End Try
    End Sub

End Class
