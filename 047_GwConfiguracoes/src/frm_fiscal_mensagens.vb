' Edits the fiscal receipt and pre-bill messages, three text lines each, plus a flag per group
' that turns those messages on. Each time the form becomes visible, NovoFormLoad reads the stored
' values through cls_configuracao, fills the controls and then enables each group from its
' checkbox. The save button runs Gravar, which copies the controls back and saves them under the
' same configuration id. Both paths build a fresh configuracao and clear it afterwards, and any
' exception goes to ErroGeral.GravaErro.
Imports MireVel
Imports GwConfiguracoes.mdl_formulario
Public Class frm_fiscal_mensagens

#Region "Atributos"
    ''' <summary>
    ''' Holds no state between calls: CarregaCampos and Gravar each create it and set it to Nothing
    ''' on success and on error.
    ''' </summary>
    Private configuracao As cls_configuracao
#End Region

#Region "Construtor"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Interface usuário"
    Public Sub NovoFormLoad()
        Try

            ' Loading must come first so HabilitaCampos sees the stored flags. The explicit call
            ' is still needed because CheckedChanged does not fire when a loaded value equals the
            ' current one.
            Call Me.CarregaCampos()

            Call Me.HabilitaCampos()


        Catch ex As Exception
            Call ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Public Sub CarregaCampos()
        Try
            configuracao = New cls_configuracao
            ' The id must be fetched before the next line, which uses it as the key to read the
            ' messages.
            Call configuracao.ObtemIdConfiguracao()
            configuracao.FiscalMensagens.CarregaCampos(configuracao.IdConfiguracao)


            Me.txtMsgCupomFiscal1.Text = configuracao.FiscalMensagens.Msg1Fiscal
            Me.txtMsgCupomFiscal2.Text = configuracao.FiscalMensagens.Msg2Fiscal
            Me.txtMsgCupomFiscal3.Text = configuracao.FiscalMensagens.Msg3Fiscal

            Me.txtMsgPreConta1.Text = configuracao.FiscalMensagens.Msg1PreConta
            Me.txtMsgPreConta2.Text = configuracao.FiscalMensagens.Msg2PreConta
            Me.txtMsgPreConta3.Text = configuracao.FiscalMensagens.Msg3PreConta

            Me.chkMsgCupomFiscal.Checked = configuracao.FiscalMensagens.HabilitaMsgCupom
            Me.chkMsgPreConta.Checked = configuracao.FiscalMensagens.HabilitaMsgPreConta

            configuracao = Nothing
        Catch ex As Exception
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub
    Public Sub Gravar()
        Try
            configuracao = New cls_configuracao
            ' The save writes under this id, so it targets the same record CarregaCampos read.
            Call configuracao.ObtemIdConfiguracao()
            configuracao.FiscalMensagens.Msg1Fiscal = Me.txtMsgCupomFiscal1.Text
            configuracao.FiscalMensagens.Msg2Fiscal = Me.txtMsgCupomFiscal2.Text
            configuracao.FiscalMensagens.Msg3Fiscal = Me.txtMsgCupomFiscal3.Text

            configuracao.FiscalMensagens.Msg1PreConta = Me.txtMsgPreConta1.Text
            configuracao.FiscalMensagens.Msg2PreConta = Me.txtMsgPreConta2.Text
            configuracao.FiscalMensagens.Msg3PreConta = Me.txtMsgPreConta3.Text

            configuracao.FiscalMensagens.HabilitaMsgCupom = Me.chkMsgCupomFiscal.Checked
            configuracao.FiscalMensagens.HabilitaMsgPreConta = Me.chkMsgPreConta.Checked

            configuracao.FiscalMensagens.Gravar(configuracao.IdConfiguracao)
            configuracao = Nothing
            ' Shown only when the save returns normally; on an exception the error is logged and
            ' no message appears.
            MsgBox("Operação concluída com Sucesso!", vbInformation, "Cydarel")

        Catch ex As Exception
            configuracao = Nothing
            Call ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A disabled group keeps its text, and Gravar still saves those lines along with the unchecked
    ''' flag.
    ''' </summary>
    Public Sub HabilitaCampos()
        Try
            'vai marcado no checkbox para permitir utilizar ou não as mensagens.
            If Me.chkMsgPreConta.Checked Then
                Me.layoutControlGrupoPreConta.Enabled = True
            Else
                Me.layoutControlGrupoPreConta.Enabled = False
            End If

            If Me.chkMsgCupomFiscal.Checked Then
                Me.layoutGrupoCupomFiscal.Enabled = True
            Else
                Me.layoutGrupoCupomFiscal.Enabled = False
            End If

        Catch ex As Exception
            Call ErroGeral.GravaErro(ex)
        End Try
    End Sub

#End Region

#Region "Eventos"
    Private Sub frm_fiscal_mensagens_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ' Unsaved edits are discarded each time the form is shown again; hiding it does nothing.
        If Me.Visible Then
            Call NovoFormLoad()
        End If
    End Sub
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Wired to SimpleButton1, not a control named btnSalvar.
        Call Gravar()
    End Sub
    Private Sub chkMsgPreConta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgPreConta.CheckedChanged
        ' Either checkbox rechecks both groups.
        Call HabilitaCampos()
    End Sub
    Private Sub chkMsgCupomFiscal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgCupomFiscal.CheckedChanged
        Call HabilitaCampos()
    End Sub
#End Region


End Class
