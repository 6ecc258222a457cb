''' <summary>
''' Looks up a customer's photo from a numeric comanda and shows the returned image in pcFoto. When
''' the form is first shown, NovoForm sets captions and alignment, embeds a numeric keypad only on
''' touch-screen setups, and clears the form through NovaVisualizacao. Consultar checks the entry,
''' asks vendasFuncoes.ObterUrlFotoCliente for a URL and starts loading it, keeping the form
''' disabled while it works. The buttons, the F3, F5 and Escape keys, and Enter in the comanda box
''' all call these same routines.
''' </summary>
Public Class frm_visualizar_foto
    Public Sub New()
        InitializeComponent()
        configuracao.MelhoraPerfomance(Me)
    End Sub

#Region "Sub's"
    Public Sub Fechar()
        ' Hides the form instead of closing it, so the instance and its controls stay available
        ' for reuse.
        Me.Hide()
    End Sub
    Public Sub NovoForm()
        Try
            txtTitulo.lblTituloBrancoSuperior.Text = "  Visualização de Foto"
            btnNovo.btn.Text = "Novo" & vbNewLine & "(F3)"
            btnConsultar.btn.Text = "Consultar" & vbNewLine & "(F5)"
            btnConsultar.btn.ImageOptions.Image = My.Resources.confirmacao40x40
            txtComanda.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

            ' The keypad is set up before NovaVisualizacao moves focus to the comanda box.
            IncluiTeclado()
            NovaVisualizacao()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub NovaVisualizacao()
        Try
            txtComanda.txt.Text = ""
            pcFoto.Image = Nothing
            txtComanda.txt.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub IncluiTeclado()
        Try
            ' On non-touch setups the keypad's layout item is hidden and no keypad is created.
            If vendasFuncoes.Abertura.ETelaTouch = False Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Exit Sub
            End If

            ' The keypad sector is set before the keypad is created and shown.
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.VISUALIZACAO_FOTO_CLIENTE

            ' Clearing the panel first keeps repeated calls from stacking keypads in it.
            pcTeclado.Controls.Clear()
            formTecladoVisualizacao = New frm_teclado_numerico
            ' A form needs TopLevel set to False before it can be added as a child control of the
            ' panel.
            formTecladoVisualizacao.TopLevel = False
            pcTeclado.Controls.Add(formTecladoVisualizacao)
            formTecladoVisualizacao.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub Consultar()
        Try
            Dim url As String = ""

            ' TRATAMENTOS QUE IMPEDEM PROSSEGUIR
            If Not IsNumeric(txtComanda.txt.Text) Then
                ' IsNumeric rejects empty text, so an empty entry also stops here.
                MessageBox.Show("Comanda inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtComanda.txt.Focus()
                Exit Sub
            End If

            ' The form stays disabled during the lookup, and the KeyDown handler ignores keys
            ' while it is disabled.
            Me.Enabled = False

            pcFoto.Image = Nothing

            ' For example, the text "123" becomes 123. A number too large for Long makes CLng
            ' throw, and the Catch block re-enables the form and logs the error.
            url = vendasFuncoes.ObterUrlFotoCliente(CLng(txtComanda.txt.Text))

            If url <> "" Then
                ' LoadAsync returns before the image arrives, so the form is re-enabled below
                ' while the download continues.
                pcFoto.LoadAsync(url)
            Else
                Me.Enabled = True

                MessageBox.Show("Nenhuma foto encontrada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtComanda.txt.Text = ""
            End If

            Me.Enabled = True
        Catch ex As Exception
            ' Re-enabling the form before logging keeps a failure from leaving it locked.
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Eventos"
    Private Sub frm_visualizar_foto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoForm()
    End Sub
    Private Sub frm_visualizar_foto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F3 Then
            NovaVisualizacao()
        End If

        If e.KeyCode = Keys.F5 Then
            Consultar()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovaVisualizacao()
    End Sub
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Consultar()
    End Sub
    Private Sub txtComanda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtComanda.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    Private Sub txtComanda_KeyDown(sender As Object, e As KeyEventArgs) Handles txtComanda.KeyDown
        ' Pressing Enter in the comanda box runs the same query as F5 and the Consultar button.
        If e.KeyCode = Keys.Enter Then
            Consultar()
        End If
    End Sub

#End Region

End Class
