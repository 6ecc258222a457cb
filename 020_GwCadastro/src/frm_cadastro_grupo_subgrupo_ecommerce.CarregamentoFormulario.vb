' Sets up and closes the screen that edits e-commerce groups and subgroups for one store. Callers
' set the public store, operator and tablet-menu fields, then call NovoFormLoad. It loads license
' data, switches to that store, logs the access, applies the tablet styling and fills the grid and
' combos, in that order. Fechar asks for confirmation, logs the exit and hides the form rather
' than closing it. Each routine catches its own exceptions and passes them to the shared error
' logger instead of letting them reach the caller.
Imports GwEnum.Gw
Imports CytaRio
Imports GwLicenca.Gw
Partial Public Class frm_cadastro_grupo_subgrupo_ecommerce
    Inherits DevExpress.XtraEditors.XtraForm

    Dim utilitarios As New Funcoes
    Dim licenca As New Licenca
    Dim cadastro As New Operacoes
    ''' <summary>
    ''' Store passed to AlteraDadosEmpresa; it must be set before NovoFormLoad, or store 0 is
    ''' requested.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    Public NomeOperadorLogado As String = ""
    Public CodigoOperadorLogado As Integer = 0
    ''' <summary>
    ''' When True, StyleCardapioDigital removes the ribbon, border and status bar, and
    ''' CarregarCardapioDigital may load products for setorCardapio.
    ''' </summary>
    Public cardapioTablet As Boolean = False
    Public setorCardapio As String = ""
    Dim dtProdutoFast As New DataTable
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The category grid is built once here, after InitializeComponent has created the
        ' controls; NovoFormLoad only fills it.
        CriaGridEcommerceCategoria()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()

            ' If the store cannot be selected, loading stops before any label, log entry or grid
            ' is touched.
            If Not licenca.AlteraDadosEmpresa(idLojaCadastro) Then
                MsgBox("Não foi possível obter dados da loja informada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            GravarLog("O operador " & NomeOperadorLogado & " abriu a tela subgrupo ecommerce no cadastro de grupo e subgrupo.", OperacoesFormularioEnum.acesso, 0, 0)
            StyleCardapioDigital()
            AtivarCamposHorario()
            CarregaGridEcommerceCategoria()
            cmbGrupo.Properties.Items.Clear()
            CarregaComboGrupo(False)
            CarregaComboCategoriaEcommerce()
            Novo(True)
            cmbGrupo.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    Public Sub StyleCardapioDigital()
        Try
            If cardapioTablet Then
                RibbonControl1.Visible = False
                Me.FormBorderStyle = FormBorderStyle.None
                RibbonStatusBar1.Visible = False
                lciCmbCategoria.Text = "SubMenu"
                ' Lets pending messages run so the stripped layout is shown before the slower
                ' loading steps in NovoFormLoad.
                Application.DoEvents()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub

    Public Sub CarregarCardapioDigital()
        Try
            ' Both conditions must hold; otherwise dtProdutoFast keeps whatever table it held
            ' before.
            If cardapioTablet And Not String.IsNullOrEmpty(setorCardapio) Then
                dtProdutoFast = cadastro.Produtos.GrupoSubgrupo.CarregarProdutoFast(idLojaCadastro, setorCardapio)

            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub


    Public Sub AtivarDiaDaSemana()
        Try
            ' Mirrors the checked state of the first header button of the Sunday group in that
            ' button's caption.
            If grpDomingo.CustomHeaderButtons.Item(0).IsChecked Then
                grpDomingo.CustomHeaderButtons.Item(0).Properties.Caption = "Ativado"
            Else
                grpDomingo.CustomHeaderButtons.Item(0).Properties.Caption = "Desativado"
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Sub
    Public Function Fechar() As Boolean
        Try
            ' A hidden form, or an exception, falls through and returns the Boolean default False,
            ' the same result as the user answering No.
            If Me.Visible Then
                If MsgBox("Deseja sair?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = vbYes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou a tela subgrupo ecommerce no cadastro de grupo e subgrupo.", OperacoesFormularioEnum.saida, 0, 0)
                    Me.Hide()
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, 0, True)
        End Try
    End Function
End Class
