' Shows a dialog where the user picks one negotiation reason from a list set by the caller and may
' type details, then returns both through public fields. When the form is shown, the combo box is
' filled with each listed reason's enum description. Changing the selection maps that description
' back into Motivo. Confirming, by F5 or the button, stores the reason and the memo text and
' closes. Going back, by Escape or the button, clears both and closes.
Imports DevExpress.XtraBars
Imports GwDllMonitorPedido
Imports CytaRio

Public Class frm_motivo_aceito_recusa
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Stays Nothing until a selection is made, and Voltar sets it back to Nothing.
    ''' </summary>
    Public Motivo As Ifood.Renegociacao.NegotiationReasons? = Nothing
    ''' <summary>
    ''' Must be set before the form is shown, because CarregaComboMotivo loops over it.
    ''' </summary>
    Public MotivosAceitos As List(Of Ifood.Renegociacao.NegotiationReasons)
    Public Detalhes As String
    Public Sub NewNew()
        Me.InitializeComponent()
    End Sub
    Private Sub NovoForm()
        Try
            CarregaComboMotivo()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedidos, True)
        End Try
    End Sub
    Private Sub CarregaComboMotivo()
        cmbMotivo.Properties.Items.Clear()
        Dim tipoMotivo As Ifood.Renegociacao.NegotiationReasons
        For Each motivoAceito As Ifood.Renegociacao.NegotiationReasons In MotivosAceitos
            If [Enum].TryParse(motivoAceito, tipoMotivo) Then
                cmbMotivo.Properties.Items.Add(utilitarios.GetDescricaoEnum(tipoMotivo))
            End If
        Next
        ' Selecting the first item fires cmbMotivo_SelectedIndexChanged, so Motivo holds the first
        ' listed reason before the user changes anything.
        cmbMotivo.SelectedIndex = 0
    End Sub
    Private Sub Confirmar()
        Try
            ' This check reads the value that the selection handler already set, before the next
            ' line reads it again from the combo text.
            If Motivo = Ifood.Renegociacao.NegotiationReasons.OTHER_REASONS Then
                If String.IsNullOrEmpty(memoDetalhes.Text) Then
                    MessageBox.Show("Informe mais detalhes do motivo.", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
            End If
            Motivo = utilitarios.GetEnumPelaDescricao(Of Ifood.Renegociacao.NegotiationReasons)(cmbMotivo.Text)
            Detalhes = memoDetalhes.Text
            Me.Close()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedidos, True)
        End Try
    End Sub
    Private Sub Voltar()
        Try
            Motivo = Nothing
            Detalhes = ""
            Me.Close()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedidos, True)
        End Try
    End Sub

    Private Sub frm_motivo_aceito_recusa_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoForm()
    End Sub

    Private Sub frm_motivo_aceito_recusa_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then Confirmar()
        If e.KeyCode = Keys.Escape Then Voltar()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub btnConfirmar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnConfirmar.ItemClick
        Confirmar()
    End Sub

    Private Sub cmbMotivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMotivo.SelectedIndexChanged
        Dim cmb As DevExpress.XtraEditors.ComboBoxEdit = Nothing
        Try
            cmb = sender
            ' If the description can't be mapped, the exception is swallowed and Motivo keeps its
            ' previous value.
            Motivo = utilitarios.GetEnumPelaDescricao(Of Ifood.Renegociacao.NegotiationReasons)(cmb.Text)
        Catch ex As Exception

        End Try
    End Sub
End Class
