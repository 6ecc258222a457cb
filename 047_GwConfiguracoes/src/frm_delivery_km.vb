' Maintains a table of delivery fees by distance, where each row holds a starting km, an ending km
' and a fee value. The grid's columns are built once in the constructor. The list is reloaded from
' cls_configuracao.DeliveryKm when the form loads or becomes visible, and after each successful
' save or delete. Gravar checks the three text boxes before filling DeliveryKm and calling its
' Gravar, while Excluir takes the record id from the focused grid row. Each operation creates a
' new cls_configuracao rather than reusing one from an earlier call.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Public Class frm_delivery_km

    ''' <summary>
    ''' Holds a cls_configuracao only for the span of one operation; every method that uses it
    ''' assigns a new instance first.
    ''' </summary>
    Dim configuracoes As cls_configuracao


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs once per form instance, so the columns exist before NovoFormLoad first binds data
        ' to the grid.
        CriaGrid()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Called from both Load and VisibleChanged, so every showing of the form starts with empty
    ''' inputs and a freshly fetched list.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            txtKmInicial.Text = ""
            txtKmFinal.Text = ""
            txtValor.Text = ""
            CarregaListagemGrid()
        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CriaGrid()
        Try
            ' Each call adds one column bound by field name to the rows returned by
            ' DeliveryKm.CarregaListagemGrid, so these names must match that data's column names;
            ' the trailing numbers give each column's position, and only this first call passes
            ' True as the third argument.
            Call UtilitariosDll.CriaColunaGridGeral(Me.grdViewKm, Me.grdControlKm, True, "km_inicio", "Km Inicial", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0)                 '0
            Call UtilitariosDll.CriaColunaGridGeral(Me.grdViewKm, Me.grdControlKm, False, "km_final", "Km Final", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)                     '1
            ' The "{0:c2}" format shows the fee as currency with two decimals, for example 7.5 as
            ' 7.50 with the current culture's currency symbol.
            Call UtilitariosDll.CriaColunaGridGeral(Me.grdViewKm, Me.grdControlKm, False, "valor", "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)        '2
            Call UtilitariosDll.CriaColunaGridGeral(Me.grdViewKm, Me.grdControlKm, False, "nome_operador", "Nome Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)           '3
            Call UtilitariosDll.CriaColunaGridGeral(Me.grdViewKm, Me.grdControlKm, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)                          '4
            Call UtilitariosDll.CriaColunaGridGeral(Me.grdViewKm, Me.grdControlKm, False, "id", "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0)                                   '5

            Me.grdViewKm.BestFitColumns()

        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub Gravar()
        Try

            ' The IsNumeric checks must come before the CDbl comparisons below, because CDbl
            ' throws on text that is not numeric.
            If IsNumeric(txtKmInicial.Text) = False Then
                MsgBox("Valor km inicial inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtKmInicial.Focus()
                Return
            End If

            If IsNumeric(txtKmFinal.Text) = False Then
                MsgBox("Valor km Final inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtKmFinal.Focus()
                Return
            End If

            ' Rejects ranges that run backwards: for example, a start of 5 and an end of 3 fails
            ' here.
            If CDbl(txtKmInicial.Text) > CDbl(txtKmFinal.Text) Then
                MsgBox("Km Inicial não pode ser superior ao Km Final!", MsgBoxStyle.Critical, "Cydarel")
                txtKmInicial.Focus()
                Return
            End If

            ' Rejects ranges of zero length: a start of 5 and an end of 5 fails here, while 0 to 5
            ' passes.
            If CDbl(txtKmInicial.Text) = CDbl(txtKmFinal.Text) Then
                MsgBox("Km Inicial não pode ser igual ao Km Final!", MsgBoxStyle.Critical, "Cydarel")
                txtKmInicial.Focus()
                Return
            End If

            If IsNumeric(txtValor.Text) = False Then
                MsgBox("Valor da Taxa Inválida!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Return
            End If

            ' A fee of zero is accepted; only negative values are refused.
            If CDbl(txtValor.Text) < 0 Then
                MsgBox("Valor da Taxa Inválida!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Return
            End If

            configuracoes = New cls_configuracao

            configuracoes.DeliveryKm.KmInicial = CDbl(txtKmInicial.Text)
            configuracoes.DeliveryKm.KmFinal = CDbl(txtKmFinal.Text)
            configuracoes.DeliveryKm.Valor = CDbl(txtValor.Text)

            ' Errors from DeliveryKm.Gravar are shown to the user instead of being logged, and the
            ' inputs are left filled so they can be corrected and saved again.
            Try
                configuracoes.DeliveryKm.Gravar()

                configuracoes = Nothing

                LimparCampos()

                ' Reloads the list so the new range appears, then the focus returns to the first
                ' box for the next entry.
                Me.CarregaListagemGrid()

                MsgBox("Operação realizada com sucesso!", MsgBoxStyle.Information, "Cydarel")
                txtKmInicial.Focus()
            Catch ex As Exception
                configuracoes = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the grid's DataSource with whatever DeliveryKm.CarregaListagemGrid returns, then
    ''' refits the columns to the new contents.
    ''' </summary>
    Public Sub CarregaListagemGrid()
        Try
            configuracoes = New cls_configuracao

            Me.grdControlKm.DataSource = configuracoes.DeliveryKm.CarregaListagemGrid
            Me.grdViewKm.BestFitColumns()

            configuracoes = Nothing
        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Public Sub Excluir()
        Try
            ' The RowCount guard skips everything on an empty grid.
            If grdViewKm.RowCount > 0 Then
                configuracoes = New cls_configuracao
                Dim drwLinha As DataRow = grdViewKm.GetFocusedDataRow
                ' GetFocusedDataRow yields Nothing when the focused row is not a data row, such as
                ' a group row, so nothing is deleted in that case.
                If IsNothing(drwLinha) Then
                    configuracoes = Nothing
                    Return
                End If

                ' DefaultButton2 makes No the default answer, so pressing Enter at the prompt does
                ' not delete the record.
                If MsgBox("Deseja Excluir o registro selecionado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                    ' The id is read from the row's "id" column through its text form and set on
                    ' DeliveryKm before ExcluirKM runs.
                    configuracoes.DeliveryKm.Id = CDbl(drwLinha.Item("id").ToString)

                    ' As in Gravar, errors from the delete itself are shown to the user, while
                    ' unexpected errors elsewhere in the method go to GravaErro.
                    Try
                        configuracoes.DeliveryKm.ExcluirKM()
                        configuracoes = Nothing
                        LimparCampos()
                        CarregaListagemGrid()
                        grdViewKm.Focus()
                    Catch ex As Exception
                        configuracoes = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    End Try
                End If
            End If
        Catch ex As Exception
            configuracoes = Nothing
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Public Sub LimparCampos()
        Try
            txtKmInicial.Text = ""
            txtKmFinal.Text = ""
            txtValor.Text = ""
        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reacts only when the form becomes visible, so hiding it leaves its state as it is.
    ''' </summary>
    Private Sub frm_delivery_km_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub
    ''' <summary>
    ''' Shared by both km boxes: the sender is cast to reach the text of whichever box is being
    ''' typed in, and the typed character is replaced by the one ValidaValorMonetarioDigitacao
    ''' returns.
    ''' </summary>
    Private Sub txtKmInicial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtKmInicial.KeyPress, txtKmFinal.KeyPress
        Try
            Dim txt As TextEdit = CType(sender, TextEdit)
            e.KeyChar = CChar(mdl_formulario.UtilitariosGlobal.ValidaValorMonetarioDigitacao(e, txt.Text))
        Catch ex As Exception
            Call mdl_formulario.ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        ' Applies the same per-keystroke filter to the fee box, using that box's current text.
        e.KeyChar = CChar(mdl_formulario.UtilitariosGlobal.ValidaValorMonetarioDigitacao(e, txtValor.Text))
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Call Me.Gravar()
    End Sub

    Private Sub frm_delivery_km_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Me.NovoFormLoad()
    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        Call Me.Excluir()
    End Sub

    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        ' Pressing Enter in the fee box, the last field, saves the range, so a full entry can be
        ' made from the keyboard.
        If e.KeyCode = Keys.Enter Then
            Call Me.Gravar()
        End If
    End Sub

    Private Sub grdControlKm_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlKm.KeyDown
        ' The Delete key goes through Excluir, so it gets the same focused-row check and
        ' confirmation prompt as the button.
        If e.KeyCode = Keys.Delete Then
            Me.Excluir()
        End If
    End Sub
End Class
