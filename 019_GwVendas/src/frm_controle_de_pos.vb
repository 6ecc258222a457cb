' Shows a grid of point-of-sale terminals and a grid of the coupons issued by whichever terminal
' row has focus. When the form is shown, NovoFormLoad loads the terminals first, then the coupons
' for the focused row. Every failure is caught and logged through utilitarios.GravaErroGeral.
Imports GwLicenca
Imports DevExpress.XtraEditors

Public Class frm_controle_de_pos

    Public Sub New()
        InitializeComponent()
        ' The error logger is created here only if it doesn't exist yet, so every later catch
        ' block can log through it.
        If IsNothing(utilitarios) Then
            utilitarios = New CytaRio.Funcoes
        End If
        CriadGrid()
    End Sub

    Public Sub CriadGrid()
        Try

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub Fechar()
        Me.Hide()
    End Sub

    Public Sub NovoFormLoad()
        Try
            ' The terminal list must load first, because the coupon list reads the focused
            ' terminal row.
            CarregaListagemPos()
            CarregaListagemCupons()
            CarregaListagemProdutos()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub CarregaListagemProdutos()
        Try

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub CarregaListagemCupons()
        Try
            ' Clearing first means that when there are no terminals or no focused row, the coupon
            ' grid is left empty rather than showing stale rows.
            grdControlCupons.DataSource = Nothing
            If grdViewPos.RowCount <= 0 Then Exit Sub

            Dim l_dr As DataRow = grdViewPos.GetFocusedDataRow

            If IsNothing(l_dr) Then Exit Sub

            ' A numero_caixa value that isn't numeric makes CLng throw, which is caught and logged
            ' below.
            grdControlCupons.DataSource = vendasFuncoes.CarregaCuponsEmitidosListagem(False, CLng(l_dr("numero_caixa").ToString), GwEnum.Enuns.FiltroCupom.Todos)
            grdViewCupons.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub CarregaListagemPos()
        Try
            grdControlPos.DataSource = vendasFuncoes.CarregaListagemPosPdv()
            grdViewPos.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    Private Sub frm_controle_de_pos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub
End Class
