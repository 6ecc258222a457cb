' Shows the stored bina configurations in a grid and lets the user save or delete one, with ports
' identified as COM1 to COM20. The grid columns are built once in the constructor, and the combos
' and listing are refreshed every time the form becomes visible. Each save or delete creates a new
' cls_configuracao, sets DeliveryBina properties, runs the operation, releases the instance and
' then reloads the grid. Errors are passed to ErroGeral.GravaErro, except failures after a delete
' is confirmed, which are shown to the user.
Imports MireVel
Public Class frm_delivery_bina

    ''' <summary>
    ''' Lives for only one operation: each method creates it and sets it back to Nothing, so no
    ''' state carries between calls.
    ''' </summary>
    Dim configuracao As cls_configuracao

    Public Sub New()
        InitializeComponent()
        ' Columns are created here, but data is bound later, so the field names must match the
        ' columns that CarregaListagemBina returns.
        CriaGrid()
    End Sub

    Public Sub CriaGrid()

        Try
            ' The modelo column is created with a Count summary, and the other three use Sum.
            UtilitariosDll.CriaColunaGridGeral(grdViewBina, grdControlBina, True, "modelo", "Modelo Bina", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewBina, grdControlBina, False, "porta", "Porta", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewBina, grdControlBina, False, "data_operacao", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            UtilitariosDll.CriaColunaGridGeral(grdViewBina, grdControlBina, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' No data is bound yet, so the widths fit only the headers; they are fitted again
            ' after binding.
            grdViewBina.BestFitColumns()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Public Sub NovoFormLoad()

        Try

            ' Combos are filled before the listing, so the defaults are reset every time the form
            ' is shown.
            PreencheCombos()
            CarregaListagemBina()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Public Sub CarregaListagemBina()

        Try

            configuracao = New cls_configuracao
            ' Assigning DataSource replaces the whole grid, which is why saves and deletes call
            ' this method afterwards.
            grdControlBina.DataSource = configuracao.DeliveryBina.CarregaListagemBina()
            grdViewBina.BestFitColumns()

            configuracao = Nothing

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Public Sub PreencheCombos()

        Try

            ' Clearing first prevents duplicate entries, since this runs on every show.
            cboModeloBina.Properties.Items.Clear()
            cboModeloBina.Properties.Items.Add("IDENTECH IC-BOX")
            cboModeloBina.Text = "IDENTECH IC-BOX"

            cboPorta.Properties.Items.Clear()
            ' Adds 20 entries, COM1 through COM20.
            For I As Integer = 1 To 20
                cboPorta.Properties.Items.Add("COM" & I)
            Next
            cboPorta.Text = "COM1"

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Public Sub GravaBina()

        Try

            ' Only a blank model stops the save; the model stored below is fixed to
            ' IDENTECH_ICBOX, the combo's only entry.
            If cboModeloBina.Text = "" Then
                MsgBox("Necessário informar o modelo da bina!", MsgBoxStyle.Critical, "Cydarel")
                cboModeloBina.Focus()
                Exit Sub
            End If

            configuracao = New cls_configuracao
            configuracao.DeliveryBina.ModeloBinaConfig = ModeloBina.IDENTECH_ICBOX
            ' The port is read from the combo text, so a typed value outside the list is passed on
            ' as it is.
            configuracao.DeliveryBina.PortaBina = cboPorta.Text
            configuracao.DeliveryBina.GravaBina()
            configuracao = Nothing

            CarregaListagemBina()

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
            cboModeloBina.Focus()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Public Sub ExcluiBina()

        Try

            ' Returns when the grid is empty or when no data row has focus.
            If grdViewBina.RowCount <= 0 Then Exit Sub

            Dim linha As DataRow = grdViewBina.GetFocusedDataRow()
            If IsNothing(linha) Then Exit Sub

            ' DefaultButton2 makes No the default, so pressing Enter does not confirm the
            ' deletion.
            If MsgBox("Você confirma a exclusão deste registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then

                Try

                    configuracao = New cls_configuracao
                    ' The record to delete is identified by its porta value alone.
                    configuracao.DeliveryBina.PortaBina = linha.Item("porta").ToString
                    configuracao.DeliveryBina.ExcluiBina()
                    configuracao = Nothing

                    CarregaListagemBina()

                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")

                Catch ex As Exception
                    ' Shows the failure to the user instead of logging it; errors raised before
                    ' confirmation reach the outer Catch.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                End Try

            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try

    End Sub

    Private Sub frm_delivery_bina_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Reloads each time the form is shown, not only on the first load.
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravaBina()
    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ExcluiBina()
    End Sub

    Private Sub grdControlBina_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlBina.KeyDown
        ' The Delete key follows the same confirmation path as the delete button.
        If e.KeyCode = Keys.Delete Then
            ExcluiBina()
        End If
    End Sub

    Private Sub cboPorta_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPorta.KeyDown
        ' Pressing Enter in the port combo saves straight away.
        If e.KeyCode = Keys.Enter Then
            GravaBina()
        End If
    End Sub
End Class
