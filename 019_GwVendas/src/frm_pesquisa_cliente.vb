' A customer search dialog: the user picks one of four search fields, types a criterion, and the
' rows returned by cadastro.Cliente.PesquisaCliente are bound to the grid. Confirming a row writes
' its id into the shared cadastro.Cliente.CodigoCliente and only hides the form, so the caller
' reads the chosen code from that property afterwards. Every time the form becomes visible,
' NovaPesquisa clears that code, the criterion and the grid, so a reused instance starts empty.
' F3, F5, F9 and Escape map to new search, search, confirm and close.
Imports GwCadastro

Public Class frm_pesquisa_cliente
    Public Sub New()
        InitializeComponent()
        configuracao.MelhoraPerfomance(Me)
    End Sub

#Region "FUNÇÕES"

    Public Sub NovoFormLoad()
        Try
            'Cydarel Banner
            tituloForm.lblTituloBrancoSuperior.Text = "   Pesquisa de Cliente"

            ' Locking the editor keeps the combo text to the four listed items, which the Select
            ' Case in PesquisaCliente relies on.
            cboOpcao.cbo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            txtCriterio.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            cboOpcao.cbo.EnterMoveNextControl = True
            CarregaOpcaoPesquisa()
            CarregaTeclado()
            NovaPesquisa()
            txtCriterio.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub CarregaTeclado()
        Try
            ' The keyboard form is hosted as a child control inside pcTeclado. Clearing first
            ' stops a second keyboard from stacking up if this runs again. Only the layout item's
            ' visibility depends on the touch-screen flag.
            Dim f As New frm_teclado_alfanumerico
            f.TopLevel = False
            pcTeclado.Controls.Clear()
            pcTeclado.Controls.Add(f)
            f.Show()
            If vendasFuncoes.Abertura.ETelaTouch = True Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub CarregaOpcaoPesquisa()
        Try
            cboOpcao.cbo.Properties.Items.Clear()
            cboOpcao.cbo.Properties.Items.Add("Nome")
            cboOpcao.cbo.Properties.Items.Add("Cpf/Cnpj")
            cboOpcao.cbo.Properties.Items.Add("Identificação")
            cboOpcao.cbo.Properties.Items.Add("Telefone")
            cboOpcao.cbo.Text = "Nome"
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub NovaPesquisa()
        Try
            ' Set on every reset, so the keyboard sector is restored whenever the form is shown
            ' again.
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PESQUISA_CLIENTE_CRITERIO
            ' A caller sees Nothing here unless ConfirmaCliente runs after this reset, for example
            ' when the dialog is closed without choosing a row.
            cadastro.Cliente.CodigoCliente = Nothing
            txtCriterio.txt.Text = ""
            tituloForm.lblTituloBrancoSuperior.Text = "   Pesquisa de Cliente"
            grdControlResultado.DataSource = Nothing
            txtCriterio.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Overloads Sub Fechar()
        ' Hides instead of closing, so the same instance can be shown again. VisibleChanged then
        ' runs the reset.
        Me.Hide()
    End Sub

    Public Sub PesquisaCliente()
        Dim OpcaoPesquisa As OpcaoPesquisaCliente
        Try
            ' A criterion of only spaces is rejected, but the untrimmed text is what gets sent to
            ' the search.
            If Trim(txtCriterio.txt.Text) = "" Then
                MessageBox.Show("Necessário informar o critério da pesquisa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCriterio.Focus()
                Exit Sub
            End If
            ' The disabled form makes the KeyDown handler ignore keys during the query. Both the
            ' success path and the error path re-enable it.
            Me.Enabled = False

            ' There is no Case Else, so unmatched text would leave OpcaoPesquisa at the enum's
            ' zero value. The locked combo keeps the text to these four options.
            Select Case cboOpcao.cbo.Text
                Case "Nome" : OpcaoPesquisa = OpcaoPesquisaCliente.NOME
                Case "Cpf/Cnpj" : OpcaoPesquisa = OpcaoPesquisaCliente.CPF_CNPJ
                Case "Identificação" : OpcaoPesquisa = OpcaoPesquisaCliente.IDENTIFICACAO
                Case "Telefone" : OpcaoPesquisa = OpcaoPesquisaCliente.TELEFONE
            End Select

            grdControlResultado.DataSource = cadastro.Cliente.PesquisaCliente(OpcaoPesquisa, txtCriterio.txt.Text)

            Me.Enabled = True
            ' For example, three rows give the title "   Pesquisa de Cliente (3)", and focus moves
            ' to the grid so that Enter confirms the row.
            If tvResultado.RowCount > 0 Then
                tituloForm.lblTituloBrancoSuperior.Text = "   Pesquisa de Cliente (" & tvResultado.RowCount & ")"
                tvResultado.Focus()
            Else
                tituloForm.lblTituloBrancoSuperior.Text = "   Pesquisa de Cliente"
            End If
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub ConfirmaCliente()
        Try
            ' With no rows or no focused row, nothing happens and the form stays open.
            If tvResultado.RowCount <= 0 Then : Exit Sub : End If
            Dim dr As DataRow
            dr = tvResultado.GetFocusedDataRow()
            If IsNothing(dr) Then : Exit Sub : End If
            ' The id goes through its string form, so a non-numeric id throws into the handler
            ' below and the form is not hidden.
            cadastro.Cliente.CodigoCliente = CInt(dr("id").ToString)
            Me.Fechar()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#Region "EVENTOS"

    Private Sub frm_pesquisa_cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub
    Private Sub frm_pesquisa_cliente_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If Me.Enabled = False Then : Exit Sub : End If
        If e.KeyCode = Keys.F3 Then : NovaPesquisa() : End If
        If e.KeyCode = Keys.F5 Then : PesquisaCliente() : End If
        If e.KeyCode = Keys.F9 Then : ConfirmaCliente() : End If
        If e.KeyCode = Keys.Escape Then : Fechar() : End If
    End Sub
    ''' <summary>
    ''' Because this also handles VisibleChanged, it runs on every re-show after Fechar, not only on
    ''' the first Shown. The Visible check skips the hide transition.
    ''' </summary>
    Private Sub frm_pesquisa_cliente_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown, MyBase.VisibleChanged
        If Me.Visible = True Then
            NovaPesquisa()
        End If
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then : PesquisaCliente() : End If
    End Sub
    Private Sub grdControlResultado_DoubleClick(sender As Object, e As EventArgs) Handles grdControlResultado.DoubleClick
        ConfirmaCliente()
    End Sub
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovaPesquisa()
    End Sub
    Private Sub btnPesquisar_Click(sender As Object, e As EventArgs) Handles btnPesquisar.Click
        PesquisaCliente()
    End Sub
    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        ConfirmaCliente()
    End Sub
    Private Sub grdControlResultado_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlResultado.KeyDown
        ' Enter in the grid confirms the row, while Enter in the criterion box runs the search.
        If e.KeyCode = Keys.Enter Then : ConfirmaCliente() : End If
    End Sub

#End Region

End Class
