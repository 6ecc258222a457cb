' Form for running a manual stock write-off on a cash-register closing, identified by a store id
' and a closing number. NovoFormLoad resets the fields when the form is shown or btnNovo is
' clicked. Pressing Enter in the closing number field or clicking btnBaixa runs BaixaEstoque,
' which validates, asks for confirmation, calls vendas.FechamentoCaixa.BaixaEstoqueAtivaManual
' with the form disabled, and then resets. Every exception is sent to funcoesLocais.GravaErros
' rather than shown to the user.
Imports System.Windows.Forms
Imports GwFiscal.Classes.NotaFiscal
Public Class frm_estoque_manual
    Sub New()
        'Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()
    End Sub


#Region "Procedimentos"
    Sub NovoFormLoad()
        Try
            ' Prefills the store id from the first client in the licence; if that lookup throws,
            ' the error is logged and the fields keep their previous text.
            txtIdLoja.Text = CStr(licenca.Cliente(0).DadosFiscais.IdLoja)
            txtNumeroFechamento.Text = ""
            txtIdLoja.Focus()
        Catch e As Exception
            funcoesLocais.GravaErros(e)
        End Try
    End Sub

    Sub BaixaEstoque()
        Try
            If Not Valida() Then Return
            If MessageBox.Show("Você confirma a baixa automática deste fechamento?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return

            ' The form stays disabled for the whole call so it cannot be started twice; the Catch
            ' re-enables it if the call throws.
            Enabled = False
            vendas.FechamentoCaixa.BaixaEstoqueAtivaManual(CLng(txtIdLoja.Text), CLng(txtNumeroFechamento.Text))
            Enabled = True

            MessageBox.Show("Operação concluída com sucesso!" + vbNewLine + "VERIFIQUE SE O GERENCIADOR SAT ESTA ABERTO!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Clears the closing number so the same closing is not submitted again by accident.
            NovoFormLoad()
        Catch ex As Exception
            Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    Sub Fechar()
        ' Hide keeps the instance alive instead of disposing it.
        Hide()
    End Sub

    Function Valida() As Boolean
        Try
            If Not IsNumeric(txtIdLoja.Text) Then
                MessageBox.Show("Id da loja inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtIdLoja.Focus()
                Return False
            End If

            ' A value too large for Integer makes CInt throw, and the Catch then logs it and
            ' returns False.
            If CInt(txtIdLoja.Text) <= 0 Then
                MessageBox.Show("Id da loja inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtIdLoja.Focus()
                Return False
            End If

            If Not IsNumeric(txtNumeroFechamento.Text) Then
                MessageBox.Show("Nº fechamento inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNumeroFechamento.Focus()
                Return False
            End If

            If CInt(txtNumeroFechamento.Text) <= 0 Then
                MessageBox.Show("Nº fechamento inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNumeroFechamento.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
            Return False
        End Try
    End Function
#End Region

#Region "Eventos"
    Private Sub frm_estoque_manual_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoFormLoad()
    End Sub

    Private Sub txtIdLoja_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIdLoja.KeyPress, txtNumeroFechamento.KeyPress
        ' One handler serves both text boxes.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtNumeroFechamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroFechamento.KeyDown
        If e.KeyCode = Keys.Enter Then
            BaixaEstoque()
        End If
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoFormLoad()
    End Sub

    Private Sub btnBaixa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBaixa.ItemClick
        BaixaEstoque()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub
#End Region

End Class
