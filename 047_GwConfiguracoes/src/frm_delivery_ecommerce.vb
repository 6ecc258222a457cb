' Fills the delivery e-commerce schedule screen from stored configuration. A fresh
' cls_configuracao is created, and its DeliveryEcommerce part loads the saved settings. Each
' weekday's values are then copied into that day's checkboxes and time editors. The load step runs
' before HabilitarCampos, so the enable step sees the loaded values. Any exception during loading
' is reported in a message box instead of being rethrown.
Imports MireVel

Partial Public Class frm_delivery_ecommerce
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any method here
    ''' reads or writes a checkbox or time editor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters here: the controls are filled first, so HabilitarCampos works from the stored
    ''' configuration rather than from the designer defaults.
    ''' </summary>
    Private Sub NovoFormLoad()
        CarregaCamposFormulario()
        HabilitarCampos()
    End Sub

    ''' <summary>
    ''' Copies every stored schedule value into its control and reads nothing back, so this method
    ''' never changes the stored configuration.
    ''' </summary>
    Private Sub CarregaCamposFormulario()
        Try
            Dim ent_configuracao As New cls_configuracao

            ' When CarregarConfiguracao returns False, nothing is assigned and every control keeps
            ' the value it already had.
            If ent_configuracao.DeliveryEcommerce.CarregarConfiguracao() Then
                ' Two checkboxes per weekday: one for the day itself (chkDomingo to chkSabado) and
                ' one for its interval (the ...Intervalo boxes), seven days each.
                Me.chkDomingo.Checked = ent_configuracao.DeliveryEcommerce.Domingo
                Me.chkSegunda.Checked = ent_configuracao.DeliveryEcommerce.Segunda
                Me.chkTerca.Checked = ent_configuracao.DeliveryEcommerce.Terca
                Me.chkQuarta.Checked = ent_configuracao.DeliveryEcommerce.Quarta
                Me.chkQuinta.Checked = ent_configuracao.DeliveryEcommerce.Quinta
                Me.chkSexta.Checked = ent_configuracao.DeliveryEcommerce.Sexta
                Me.chkSabado.Checked = ent_configuracao.DeliveryEcommerce.Sabado
                Me.chkDomIntervalo.Checked = ent_configuracao.DeliveryEcommerce.DomIntervalo
                Me.chkSegIntervalo.Checked = ent_configuracao.DeliveryEcommerce.SegIntervalo
                Me.chkTerIntervalo.Checked = ent_configuracao.DeliveryEcommerce.TerIntervalo
                Me.chkQuaIntervalo.Checked = ent_configuracao.DeliveryEcommerce.QuaIntervalo
                Me.chkQuiIntervalo.Checked = ent_configuracao.DeliveryEcommerce.QuiIntervalo
                Me.chkSexIntervalo.Checked = ent_configuracao.DeliveryEcommerce.SexIntervalo
                Me.chkSabIntervalo.Checked = ent_configuracao.DeliveryEcommerce.SabIntervalo

                ' Each day has four time editors: opening, closing, interval opening and interval
                ' closing. They are filled whether or not that day's checkboxes are checked.
                Me.tmDomAbertura.EditValue = ent_configuracao.DeliveryEcommerce.DomAbertura
                Me.tmDomFechamento.EditValue = ent_configuracao.DeliveryEcommerce.DomFechamento
                Me.tmDomIntervaloAbertura.EditValue = ent_configuracao.DeliveryEcommerce.DomIntervaloAbertura
                Me.tmDomIntervaloFechamento.EditValue = ent_configuracao.DeliveryEcommerce.DomIntervaloFechamento

                Me.tmSegAbertura.EditValue = ent_configuracao.DeliveryEcommerce.SegAbertura
                Me.tmSegFechamento.EditValue = ent_configuracao.DeliveryEcommerce.SegFechamento
                Me.tmSegIntervaloAbertura.EditValue = ent_configuracao.DeliveryEcommerce.SegIntervaloAbertura
                Me.tmSegIntervaloFechamento.EditValue = ent_configuracao.DeliveryEcommerce.SegIntervaloFechamento

                Me.tmTerAbertura.EditValue = ent_configuracao.DeliveryEcommerce.TerAbertura
                Me.tmTerFechamento.EditValue = ent_configuracao.DeliveryEcommerce.TerFechamento
                Me.tmTerIntervaloAbertura.EditValue = ent_configuracao.DeliveryEcommerce.TerIntervaloAbertura
                Me.tmTerIntervaloFechamento.EditValue = ent_configuracao.DeliveryEcommerce.TerIntervaloFechamento

                Me.tmQuaAbertura.EditValue = ent_configuracao.DeliveryEcommerce.QuaAbertura
                Me.tmQuaFechamento.EditValue = ent_configuracao.DeliveryEcommerce.QuaFechamento
                Me.tmQuaIntervaloAbertura.EditValue = ent_configuracao.DeliveryEcommerce.QuaIntervaloAbertura
                Me.tmQuaIntervaloFechamento.EditValue = ent_configuracao.DeliveryEcommerce.QuaIntervaloFechamento

                Me.tmQuiAbertura.EditValue = ent_configuracao.DeliveryEcommerce.QuiAbertura
                Me.tmQuiFechamento.EditValue = ent_configuracao.DeliveryEcommerce.QuiFechamento
                Me.tmQuiIntervaloAbertura.EditValue = ent_configuracao.DeliveryEcommerce.QuiIntervaloAbertura
                Me.tmQuiIntervaloFechamento.EditValue = ent_configuracao.DeliveryEcommerce.QuiIntervaloFechamento

                Me.tmSexAbertura.EditValue = ent_configuracao.DeliveryEcommerce.SexAbertura
                Me.tmSexFechamento.EditValue = ent_configuracao.DeliveryEcommerce.SexFehamento
                Me.tmSexIntervaloAbertura.EditValue = ent_configuracao.DeliveryEcommerce.SexIntervaloAbertura
                Me.tmSexIntervaloFechamento.EditValue = ent_configuracao.DeliveryEcommerce.SexIntervaloFechamento

                Me.tmSabAbertura.EditValue = ent_configuracao.DeliveryEcommerce.SabAbertura
                Me.tmSabFechamento.EditValue = ent_configuracao.DeliveryEcommerce.SabFechamento
                Me.tmSabIntervaloAbertura.EditValue = ent_configuracao.DeliveryEcommerce.SabIntervaloAbertura
                Me.tmSabIntervaloFechamento.EditValue = ent_configuracao.DeliveryEcommerce.SabIntervaloFechamento
            End If
        Catch ex As Exception
            ' Controls assigned before the failing step keep their new values. For example, if a
            ' Wednesday property throws, Sunday through Tuesday stay filled.
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
