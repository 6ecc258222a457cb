' Lets the user type a count for each coin and note field, with an on-screen numeric keypad shown
' inside the form. NovoFormLoad prepares the window: it sets the title, centers the footer
' buttons, embeds the keypad, then calls NovaContagem to empty the entry fields and reset the two
' public result fields. The form is hidden rather than closed, so a caller can still read
' confirmacaoValor and valorConfirmado from the same instance afterwards.
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors

Partial Public Class frm_contador_moeda
    Inherits DevExpress.XtraEditors.XtraForm

    'Para uso no comando
    Public confirmacaoValor As Boolean = False
    Public valorConfirmado As Decimal = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub NovoFormLoad()
        Try


            Me.tituloForm.lblTituloBrancoSuperior.Text = "   Contador de Moedas e Notas"

            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdoRodape)

            CarregaTeclado()

            NovaContagem()

            txtUmCentavo.Select()


        Catch ex As Exception

            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    Public Sub CarregaTeclado()
        Try

            Dim qwe As New frm_teclado_numerico
            ' This must be False before the form can be added as a child control of pcTeclado.
            qwe.TopLevel = False
            ' Children are disposed from the last index down because disposing a control removes
            ' it from the collection, which would shift the indexes in a forward loop. Repeated
            ' calls therefore replace the keypad instead of stacking copies.
            For i As Integer = Me.pcTeclado.Controls.Count - 1 To 0 Step -1
                Me.pcTeclado.Controls(i).Dispose()
            Next
            Me.pcTeclado.Controls.Clear()
            Me.pcTeclado.Controls.Add(qwe)
            ' A form that is not top-level stays invisible until it is shown.
            qwe.Show()

        Catch ex As Exception

            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    Public Sub NovaContagem()
        Try

            confirmacaoValor = False
            valorConfirmado = 0

            ' Pressing Enter moves focus to the next field for these denominations.
            txtCincoCentavos.txt.EnterMoveNextControl = True
            txtDezCentavos.txt.EnterMoveNextControl = True
            txtVinteCincoCentavos.txt.EnterMoveNextControl = True
            txtCinquentaCentavos.txt.EnterMoveNextControl = True
            txtUmReal.txt.EnterMoveNextControl = True
            txtDoisReais.txt.EnterMoveNextControl = True
            txtCincoReais.txt.EnterMoveNextControl = True
            txtDezReais.txt.EnterMoveNextControl = True
            txtVinteReais.txt.EnterMoveNextControl = True
            txtCinquentaReais.txt.EnterMoveNextControl = True

            txtUmCentavo.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtCincoCentavos.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtDezCentavos.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtVinteCincoCentavos.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtCinquentaCentavos.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtUmReal.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtDoisReais.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtCincoReais.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtDezReais.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtVinteReais.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtCinquentaReais.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txtCemReais.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center

            txtUmCentavo.txt.Text = ""
            txtCincoCentavos.txt.Text = ""
            txtDezCentavos.txt.Text = ""
            txtVinteCincoCentavos.txt.Text = ""
            txtCinquentaCentavos.txt.Text = ""
            txtUmReal.txt.Text = ""
            txtDoisReais.txt.Text = ""
            txtCincoReais.txt.Text = ""
            txtDezReais.txt.Text = ""
            txtVinteReais.txt.Text = ""
            txtCinquentaReais.txt.Text = ""
            txtCemReais.txt.Text = ""


            ' This runs after every field is emptied, so whatever it derives reflects a blank
            ' count.
            CalculaValor()

            txtUmCentavo.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hiding keeps the instance and its public result fields alive.
        Me.Hide()
    End Sub

End Class
