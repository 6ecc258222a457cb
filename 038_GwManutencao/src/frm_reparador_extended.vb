' Runs MySQL REPAIR TABLE with the EXTENDED option on every table returned by SHOW TABLES FROM
' EVRAFEN, one table at a time. The repair button or F9 starts it, and Escape or the close button
' hides the form. A failure on one table is logged and the loop moves on to the next.
Imports CytaRio

Public Class frm_reparador_extended
    Dim allTables As System.Data.DataTable

    Sub Repadador()
        ListaBD.Items.Clear()
        ' The table list is loaded before the backup prompt, so answering No still leaves the list
        ' cleared.
        allTables = mdlFormularios.utilitarios.RealizaConecaoMysqlDataTable("SHOW TABLES FROM EVRAFEN", TipoConexaoBancoDados.ConexaoGW, "", "evrafen")

        ProgressBar.Properties.Maximum = allTables.Rows.Count


        If MessageBox.Show("Já realizou o backup do banco?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        For index As Long = 0 To allTables.Rows.Count - 1
            ListaBD.Items.Add("REPARANDO TABELA " & allTables.Rows(index).ItemArray(0).ToString.ToUpper)
            ListaBD.SelectedIndex = index
            ' The bar is set before each repair, so it shows how many tables are finished; with 3
            ' tables it reads 2 while the third runs.
            ProgressBar.EditValue = index
            ProgressBar.Update()
            ProgressBar.Refresh()

            ListaBD.Refresh()
            ListaBD.Update()
            Try

                ' Backticks are doubled, so a table named a`b is sent as `a``b`.
                mdlFormularios.utilitarios.RealizaConecaoMysqlDataTable("REPAIR TABLE `" & allTables.Rows(index).ItemArray(0).ToString.Replace("`", "``") & "` EXTENDED", TipoConexaoBancoDados.ConexaoGW, "", "evrafen")

            Catch ex As Exception
                mdlFormularios.utilitarios.GravaErroGeral(ex, ModuloSistema.Manutencao_Reparar, True)
            End Try
        Next

        ' Puts the bar back to 0 when the loop ends.
        ProgressBar.EditValue = 0


    End Sub

    Sub Fechar()
        If Me.Visible = True Then
            ' Hides the form without disposing it, so the same instance can be shown again.
            Me.Hide()
        End If
    End Sub

    Private Sub btn_fechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_fechar.ItemClick
        Fechar()
    End Sub

    Private Sub btn_reparar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_reparar.ItemClick
        Repadador()
    End Sub

    Private Sub frm_reparador_extended_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

        If e.KeyCode = Keys.F9 Then
            Repadador()
        End If
    End Sub
End Class
