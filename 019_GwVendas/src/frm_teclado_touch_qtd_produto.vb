Imports DevExpress.XtraEditors

''' <summary>
''' Touch keypad for the quantity of the next product launched from frm_touch_subgrupos_produtos_obs: the numeric
''' keyboard (frm_teclado_numerico) types into txtQuantidade; Enter (its confirm key) accepts a quantity above zero,
''' which is left in Quantidade with DialogResult OK.
''' </summary>
Public Class frm_teclado_touch_qtd_produto
    Inherits XtraForm

    Friend WithEvents txtQuantidade As TextEdit
    Friend WithEvents pnlTeclado As PanelControl
    Private teclaLocal As frm_teclado_numerico

    ''' <summary>The quantity accepted; 0 while none was.</summary>
    Public Property Quantidade As Double

    Public Sub New()
        Me.Text = "Quantidade"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(320, 420)
        Me.ShowInTaskbar = False
        Me.KeyPreview = True

        txtQuantidade = New TextEdit With {.Name = "txtQuantidade", .Dock = DockStyle.Top}
        txtQuantidade.Properties.Appearance.Font = New Font("Roboto", 20.0!, FontStyle.Bold)
        pnlTeclado = New PanelControl With {.Name = "pnlTeclado", .Dock = DockStyle.Fill}

        Me.Controls.Add(pnlTeclado)
        Me.Controls.Add(txtQuantidade)
        configuracao.MelhoraPerfomance(Me)
    End Sub

    ''' <summary>Shows the keypad with the current quantity typed in.</summary>
    Public Sub NovoFormLoad(ByVal quantidadeAtual As String)
        Try
            Quantidade = 0
            txtQuantidade.Text = quantidadeAtual
            If IsNothing(teclaLocal) Then teclaLocal = New frm_teclado_numerico
            pnlTeclado.Controls.Clear()
            teclaLocal.TopLevel = False
            teclaLocal.Dock = DockStyle.Fill
            teclaLocal.txt = txtQuantidade
            teclaLocal.posicao = txtQuantidade.Text.Length
            pnlTeclado.Controls.Add(teclaLocal)
            teclaLocal.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>Accepts the typed quantity when it is a number above zero; otherwise says so and keeps the keypad open.</summary>
    Public Function Confirmar() As Boolean
        Dim valor As Double
        If Double.TryParse(txtQuantidade.Text, valor) AndAlso valor > 0 Then
            Quantidade = valor
            Me.DialogResult = DialogResult.OK
            Me.Close()
            Return True
        End If
        MessageBox.Show("Quantidade inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        txtQuantidade.Text = ""
        If Not IsNothing(teclaLocal) Then
            teclaLocal.posicao = 0
            teclaLocal.Show()
        End If
        Return False
    End Function

    Private Sub txtQuantidade_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantidade.KeyDown
        If e.KeyCode = Keys.Enter Then Confirmar()
    End Sub

    Private Sub frm_teclado_touch_qtd_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If
    End Sub

End Class
