' Lets the user pick an account plan from a tree-shaped lookup and shows the chosen path in a
' label. The caller sets idLoja and setorFinanceiro before the form loads. On Load, the plan tree
' for that store and financial sector is bound to the combo, and the selection is cleared. Each
' change of the combo's value rebuilds the label and PlanoSelecionado. Option Compare Text makes
' the string comparisons below case-insensitive.
Option Compare Text
Imports System.Windows.Forms
Imports GwEnum

Public Class frm_objeto_plano_conta

#Region "Atributos"

    Dim cadastro As Operacoes
    Dim utilitarios As CytaRio.Funcoes
    ''' <summary>
    ''' Read only in CarregaPlanoConta, which runs on Load, so this and setorFinanceiro must be
    ''' assigned before the form is first shown.
    ''' </summary>
    Public idLoja As Int64
    Public PlanoSelecionado As String = ""
    Public setorFinanceiro As Enuns.SetorFinanceiro

#End Region

#Region "Metodos Construtores"

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().

        ' cria instancia a fabrica e demais objetos
        cadastro = New Operacoes
        utilitarios = New CytaRio.Funcoes

    End Sub

#End Region

#Region "Metodos Publicos"

    ''' <summary>
    ''' Hides rather than disposes, so the fields and the loaded tree survive until the form is
    ''' shown again.
    ''' </summary>
    Public Sub Fechar()
        Hide()
    End Sub

    ''' <summary>
    ''' Setting EditValue raises EditValueChanged, which runs StatusPlanoConta. That call clears
    ''' PlanoSelecionado and then rebuilds it from the new value.
    ''' </summary>
    Public Sub PreencheCombo()
        Try
            cboPlanoConta.EditValue = PlanoSelecionado
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' The data source must be bound before Limpar runs, so that clearing acts on a populated
    ''' combo.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            CarregaPlanoConta()
            Limpar()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub Limpar()
        Try
            cboPlanoConta.Text = ""
            lblPlanoSelecionado.Text = ""
            PlanoSelecionado = ""
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub SetPlano(plano As String)
        Try
            cboPlanoConta.EditValue = plano
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' The tree nests rows by linking each row's "chave" to a parent row's "id". The combo displays
    ''' "plano" and keeps "id" as its edit value.
    ''' </summary>
    Public Sub CarregaPlanoConta()
        Try
            cboPlanoConta.Properties.DataSource = cadastro.Financeiro.PlanoConta.ObterPlanoContaArvore(idLoja, setorFinanceiro)
            cboPlanoConta.Properties.KeyMember = "chave"
            cboPlanoConta.Properties.DisplayMember = "plano"
            cboPlanoConta.Properties.ValueMember = "id"
            cboPlanoConta.Properties.AutoComplete = True
            cboPlanoConta.Properties.ImmediatePopup = True
            cboPlanoConta.Properties.PopupSizeable = True
            cboPlanoConta.Properties.ShowFooter = True
            TreeListLookUpEdit1TreeList.ParentFieldName = "chave"
            TreeListLookUpEdit1TreeList.PreviewFieldName = "Plano"
            TreeListLookUpEdit1TreeList.KeyFieldName = "id"
            TreeListLookUpEdit1TreeList.OptionsView.ShowAutoFilterRow = True
            TreeListLookUpEdit1TreeList.OptionsView.ShowColumns = True
            TreeListLookUpEdit1TreeList.OptionsView.ShowIndicator = True
            TreeListLookUpEdit1TreeList.OptionsView.EnableAppearanceEvenRow = True
            TreeListLookUpEdit1TreeList.OptionsView.EnableAppearanceOddRow = True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub StatusPlanoConta()
        Try
            lblPlanoSelecionado.Text = ""
            PlanoSelecionado = ""

            ' The placeholder text and empty values leave both outputs blank.
            If cboPlanoConta.EditValue <> "Selecione o Plano de Conta" Then
                If Not String.IsNullOrEmpty(cboPlanoConta.EditValue) Then
                    Dim splitBarra() As String = Split(cboPlanoConta.EditValue, "|", -1, CompareMethod.Text)
                    ' A value with no "|" leaves the label empty. For "A|B", the label becomes "A
                    ' / B".
                    If splitBarra.Length > 1 Then
                        For i As Integer = 0 To splitBarra.Length - 1
                            lblPlanoSelecionado.Text += IIf(String.IsNullOrEmpty(lblPlanoSelecionado.Text), splitBarra(i), " / " & splitBarra(i))
                            PlanoSelecionado += IIf(String.IsNullOrEmpty(PlanoSelecionado), splitBarra(i), " / " & splitBarra(i))
                        Next

                        ' Replaces the " / "-joined text built above with the raw value, so "A|B"
                        ' stays "A|B".
                        PlanoSelecionado = cboPlanoConta.EditValue

                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Form Events"


    Private Sub frm_selecao_plano_conta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    Private Sub cboPlanoConta_EditValueChanged(sender As Object, e As EventArgs) Handles cboPlanoConta.EditValueChanged
        StatusPlanoConta()
    End Sub

    ''' <summary>
    ''' Delete blanks only the label. PlanoSelecionado keeps its last value until EditValue changes.
    ''' </summary>
    Private Sub cboPlanoConta_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPlanoConta.KeyDown
        If e.KeyCode = Keys.Delete Then
            lblPlanoSelecionado.Text = ""
        End If
    End Sub

#End Region

End Class
