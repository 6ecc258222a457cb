' Lists work sectors in a grid and lets the user add, edit or delete one. The grid columns are
' built once in the constructor, and the rows are reloaded and the edit boxes cleared whenever the
' description box's visibility changes while the form is shown. Clicking the grid copies the
' focused row's id and name into the boxes. Saving or deleting hands those values to a new
' cls_configuracao, then reloads the list and clears the boxes.
Imports DevExpress.XtraGrid.Views.Grid

Public Class frm_comanda_android_ios_setores

    ''' <summary>
    ''' Lives only for a single load, save or delete: each of those creates it and sets it back to
    ''' Nothing once its call is done.
    ''' </summary>
    Private configuracao As cls_configuracao

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CriaGrid()

    End Sub

    ''' <summary>
    ''' PreencheFormItemSelecionado reads the id and setor fields from the focused row, so those
    ''' field names must exist in the data that CarregaGridListagem binds.
    ''' </summary>
    Sub CriaGrid()
        Try
            UtilitariosDll.CriaColunaGridGeral(grdViewSetor, grdControlSetor, True, "id", "ID", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0.0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewSetor, grdControlSetor, False, "setor", "Setor de Trabalho", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0.0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewSetor, grdControlSetor, False, "datahora", "Data Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            UtilitariosDll.CriaColunaGridGeral(grdViewSetor, grdControlSetor, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewSetor.BestFitColumns()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub NovoForm()
        Try
            CarregaGridListagem()
            ' Clearing runs after loading so the grid is current when focus lands on the
            ' description box.
            LimpaForm()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub LimpaForm()
        Try
            ' An empty id is what ExcluiSetor treats as nothing selected, and GravaSetor passes it
            ' on as is.
            txtId.Text = ""
            txtDescricaoSetor.Text = ""
            txtDescricaoSetor.Focus()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaGridListagem()
        Try

            configuracao = New cls_configuracao

            grdControlSetor.DataSource = configuracao.ComandaAndroidIos.CarregaSetoresTrabalho


            ' Columns are fitted again here because their widths now depend on the loaded rows.
            grdViewSetor.BestFitColumns()

            configuracao = Nothing

            ' With zero rows the delete button is disabled, so it is only clickable when there is
            ' something to pick.
            If grdViewSetor.RowCount > 0 Then
                btnExcluir.Enabled = True
            Else
                btnExcluir.Enabled = False
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub PreencheFormItemSelecionado()
        Try

            If grdViewSetor.RowCount <= 0 Then
                Exit Sub
            End If

            Dim drwSetorTrabalho As DataRow

            ' The focused row can yield Nothing when it is not a data row, which the next check
            ' handles.
            drwSetorTrabalho = grdViewSetor.GetFocusedDataRow

            If IsNothing(drwSetorTrabalho) Then
                Exit Sub
            End If

            ' CDec turns the stored id into a number and the result is shown as text, so an id of
            ' 7 appears as "7". A null id makes CDec throw, and the error is logged.
            txtId.Text = CDec(drwSetorTrabalho("id"))
            txtDescricaoSetor.Text = drwSetorTrabalho("setor").ToString

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub GravaSetor()
        Try

            ' Only an exactly empty box is refused; a name made only of spaces is still saved.
            If txtDescricaoSetor.Text = "" Then
                MsgBox("Informe o nome do Setor de Trabalho!", MsgBoxStyle.Critical, "Cydarel")
                txtDescricaoSetor.Focus()
                Exit Sub
            End If

            configuracao = New cls_configuracao

            ' A row picked from the grid is written back under its own id, while after LimpaForm
            ' the id passed is empty.
            configuracao.ComandaAndroidIos.IdSetor = txtId.Text
            configuracao.ComandaAndroidIos.Setores = txtDescricaoSetor.Text

            configuracao.ComandaAndroidIos.GravaSetor()

            configuracao = Nothing

            ' Reloading shows the saved change at once, and clearing ensures the next save doesn't
            ' reuse this id.
            CarregaGridListagem()
            LimpaForm()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub ExcluiSetor()
        Try

            If txtId.Text = "" Then
                MsgBox("Selecione o Setor que Deseja Excluir!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' DefaultButton2 makes "No" the default, so pressing Enter in the dialog does not
            ' delete.
            If MsgBox("Você confirma a exclusão deste registro?" & vbCrLf & vbCrLf &
                      "Id: " & txtId.Text & vbCrLf &
                      "Descrição: " & txtDescricaoSetor.Text,
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then

                configuracao = New cls_configuracao

                configuracao.ComandaAndroidIos.IdSetor = txtId.Text

                configuracao.ComandaAndroidIos.ExcluiSetor()

                configuracao = Nothing

                CarregaGridListagem()
                LimpaForm()

            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub


#Region "Form"

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        LimpaForm()
    End Sub

    ''' <summary>
    ''' Hiding the form also fires this event, but the Me.Visible check means only showing it
    ''' reloads the list.
    ''' </summary>
    Private Sub txtDescricaoSetor_VisibleChanged(sender As Object, e As EventArgs) Handles txtDescricaoSetor.VisibleChanged
        If Me.Visible = True Then
            NovoForm()
        End If
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        GravaSetor()
    End Sub

    ''' <summary>
    ''' The boxes are filled from whichever row is focused after the click.
    ''' </summary>
    Private Sub grdControlSetor_Click(sender As Object, e As EventArgs) Handles grdControlSetor.Click
        PreencheFormItemSelecionado()
    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        ExcluiSetor()
    End Sub

    ''' <summary>
    ''' Pressing Enter saves through the same path as the Gravar button, including the empty-name
    ''' check.
    ''' </summary>
    Private Sub txtDescricaoSetor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoSetor.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaSetor()
        End If
    End Sub

#End Region

End Class
