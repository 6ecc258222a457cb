' Collects an instalment count and instalment type for the caller. The caller sets qtdParcelas and
' tipoParcelamento, and the Shown event fills the combos from them. Enter, the save button, Escape
' and the close button all end in Fechar, which hides the form so the caller can read
' parcelarSelecionada and tipoParcelamentoSelecionado.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class frm_tef_parcelas

    Public qtdParcelas As Integer
    Public tipoParcelamento As String

    Public tipoParcelamentoSelecionado As String
    Public parcelarSelecionada As Integer

    Public Sub PreencherCombo()
        Try
            cboTipoParcelamento.Text = "ESTABELECIMENTO"

            ' Offers counts 1 through qtdParcelas. A value of zero or less adds no items, but the
            ' text is still set to 1.
            For i As Integer = 1 To Me.qtdParcelas
                Me.cboQtdParcelas.Properties.Items.Add(i)
            Next

            cboQtdParcelas.Text = 1

            'PREENCHE O TIPO DE PARCELAMRNTO SE A TELA ESTIVER TRAVADA NO AMBOS, QUANDO A OPCAO ESTA, SE ABILITA O TIPO DE PARCELAMENTO
            If Me.tipoParcelamento = "AMBOS" Then
                lciTipoParcelamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                cboTipoParcelamento.Properties.Items.Add("ESTABELECIMENTO")
                cboTipoParcelamento.Properties.Items.Add("ADMINISTRADORA")
            Else
                lciTipoParcelamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                cboTipoParcelamento.Text = Me.tipoParcelamento
            End If

            cboTipoParcelamento.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Frente_Caixa, True)
        End Try
    End Sub

    Public Sub Gravar()
        Try
            parcelarSelecionada = cboQtdParcelas.Text
            ' Fechar overwrites this value with the type combo's text.
            tipoParcelamentoSelecionado = cboQtdParcelas.Text

            fechar()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Frente_Caixa, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' Escape before saving leaves the count at its default 0, so this yields 1.
        parcelarSelecionada = IIf(parcelarSelecionada = 0, 1, parcelarSelecionada)
        tipoParcelamentoSelecionado = cboTipoParcelamento.Text
        Me.Hide()
    End Sub

    Private Sub frm_tef_parcelas_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        PreencherCombo()
    End Sub

    Private Sub frm_tef_parcelas_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            fechar()
        End If
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        gravar()
    End Sub

    Private Sub cboTipoParcelamento_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTipoParcelamento.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboQtdParcelas.Focus()
        End If
    End Sub

    Private Sub cboQtdParcelas_KeyDown(sender As Object, e As KeyEventArgs) Handles cboQtdParcelas.KeyDown
        If e.KeyCode = Keys.Enter Then
            gravar()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

End Class
