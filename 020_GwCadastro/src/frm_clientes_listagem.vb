' Lets the user pick a client from the tvCliente grid view and exposes the chosen row's id through
' codigoCliente. Every selection path (F9, Enter or double click in the grid, the confirm button,
' a row context button) funnels into ConfirmarSelecao. Escape and the close button only hide the
' form. Because the form hides instead of closing, a caller can read codigoCliente afterwards.
Option Compare Text

Public Class frm_clientes_listagem
    Dim licenca As New GwLicenca.Gw.Licenca()

    ''' <summary>
    ''' Keeps its previous value, 0 at first, when the form is hidden without confirming a row.
    ''' </summary>
    Public codigoCliente As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub NovoFormLoad()
        Try
            If licenca.ObterDadosLicenca() Then
                lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            End If

            ' Focusing row 0 lets Enter or F9 confirm the first client without clicking.
            If tvCliente.RowCount > 0 Then
                tvCliente.FocusedRowHandle = 0
                tvCliente.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    Public Sub Fechar()
        Hide()
    End Sub

    Public Sub ConfirmarSelecao()
        Try
            If tvCliente.RowCount <= 0 Then
                Return
            End If


            Dim data As DataRow = tvCliente.GetFocusedDataRow()

            If IsNothing(data) Then
                Return
            End If

            ' The id text is converted implicitly to Integer; a non-numeric value throws and lands
            ' in the Catch below.
            codigoCliente = data("id").ToString()
            Fechar()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub frm_clientes_listagem_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown fires only on the first display, so later Show calls after Fechar do not rerun
        ' NovoFormLoad.
        If Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_clientes_listagem_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Enabled = False Then
            Return
        End If

        If e.KeyCode = Keys.F9 Then
            ConfirmarSelecao()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnConfirmar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfirmar.ItemClick
        ConfirmarSelecao()
    End Sub

    Private Sub grdControlCliente_DoubleClick(sender As Object, e As EventArgs) Handles grdControlCliente.DoubleClick
        ConfirmarSelecao()
    End Sub

    Private Sub grdControlCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConfirmarSelecao()
        End If
    End Sub

    Private Sub tvCliente_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvCliente.ContextButtonClick
        Try
            Dim nome As String = e.Item.Name

            If nome = "btnConfirmar" Then
                ' Moves focus to the clicked row first, because ConfirmarSelecao reads the focused
                ' row.
                tvCliente.FocusedRowHandle = e.DataItem.RowHandle
                ConfirmarSelecao()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
End Class
