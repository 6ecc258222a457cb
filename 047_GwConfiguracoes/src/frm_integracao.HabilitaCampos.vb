' Adjusts the integration form's layout to the delivery or app provider chosen in cmbAppEmpresa.
' HabilitaCampos first puts every shared control back to a baseline: buttons shown, observation
' and store-name items hidden, default captions, no combo width cap, and the club, turnstile and
' ERP groups following their checkboxes. It then lets one case of the provider switch decide which
' inputs are shown or enabled and what their captions say. The same case also decides which
' grdViewApp columns are visible, in what order and under which captions. Any exception is passed
' to ErroGeral.GravaErro, and the remaining steps are skipped.
Imports DevExpress.XtraSplashScreen
Imports GwEnum
Imports GwFiscal

Partial Public Class frm_integracao
    Inherits System.Windows.Forms.Form

#Region "FUNÇÕES USUÁRIO"
    Public Sub HabilitaCampos()
        Try
            lciTxtIfoodMerchantId.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciBtnGravarApp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciBtnNovo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciBtnObterUserCode.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciTxtObs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ' A zero in a WinForms MaximumSize means no limit, so this undoes the 124-pixel width
            ' cap that the IFOOD_2 case sets when the user switches providers.
            cmbAppEmpresa.MaximumSize = New Size(0, 0)
            ' The OPEN DELIVERY and RAPPI cases rename these items, so the default captions are
            ' restored here before the switch runs.
            lciTxtIfoodUserName.Text = "Usuário"
            lciTxtIfoodPassword.Text = "Senha"
            ' CheckState converts to Boolean, so Unchecked (0) disables the group, while Checked
            ' (1) and Indeterminate (2) both enable it.
            grpCatraca.Enabled = chkCatraca.CheckState
            grpControleDeClube.Enabled = chkControleClube.CheckState
            grpErp.Enabled = lciChkERP.CheckState
            lciTxtIfoodMerchantId.Text = ("Merchant Id")
            ' This runs before the switch, so each case only has to set Visible and VisibleIndex
            ' on the columns it wants shown.
            Call OcultarColunasGridApp()
            lciTxtNomeLoja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


            ' SelectedItem is compared as text against each provider name. An item that matches no
            ' case leaves the form in the baseline state set above.
            Select Case cmbAppEmpresa.SelectedItem

                ' For these providers only the user-name input is editable, and the grid shows
                ' that value captioned as the store name.
                Case "GW MOBILE", "EVRAFEN", "APP TERCEIROS"
                    ' TIPO ANTIGO GWMOBILE 
                    txtIfoodUserName.Enabled = True
                    txtIfoodPassword.Enabled = False
                    txtIfoodMerchantId.Enabled = False
                    grdViewApp.Columns("id").VisibleIndex = 0
                    grdViewApp.Columns("empresa").VisibleIndex = 1
                    grdViewApp.Columns("user_name").VisibleIndex = 2
                    grdViewApp.Columns("user_name").Caption = "Nome Loja"
                    grdViewApp.Columns("id").Visible = True
                    grdViewApp.Columns("empresa").Visible = True
                    grdViewApp.Columns("user_name").Visible = True

                ' Unlike the other cases, IFOOD shows all three credential inputs and the raw
                ' password column in the grid.
                Case "IFOOD"
                    txtIfoodUserName.Enabled = True
                    txtIfoodPassword.Enabled = True
                    txtIfoodMerchantId.Enabled = True
                    lciTxtIfoodMerchantId.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciTxtIfoodPassword.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciTxtIfoodUserName.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    grdViewApp.Columns("id").VisibleIndex = 0
                    grdViewApp.Columns("user_name").VisibleIndex = 1
                    grdViewApp.Columns("password").VisibleIndex = 2
                    grdViewApp.Columns("id").Visible = True
                    grdViewApp.Columns("user_name").Visible = True
                    grdViewApp.Columns("password").Visible = True

                ' For ANOTA AI the merchant-id input is the only enabled field, and its stored
                ' value is presented in the grid as a token.
                Case "ANOTA AI"
                    txtIfoodUserName.Enabled = False
                    txtIfoodPassword.Enabled = False
                    grdViewApp.Columns("id").VisibleIndex = 0
                    grdViewApp.Columns("merchant_id").VisibleIndex = 1
                    grdViewApp.Columns("merchant_id").Caption = "Token Id"
                    grdViewApp.Columns("id").Visible = True
                    grdViewApp.Columns("merchant_id").Visible = True
                    txtIfoodMerchantId.Enabled = True

                ' IFOOD_2 hides all three credential inputs and narrows the provider combo to 124
                ' pixels wide.
                Case "IFOOD_2"
                    lciTxtIfoodMerchantId.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    ' An empty txtId means no record is loaded yet. The save button is then
                    ' swapped for the user-code button, and the two swap back once an id exists.
                    If txtId.Text = "" Then
                        lciBtnGravarApp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        lciBtnObterUserCode.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        lciBtnGravarApp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lciBtnObterUserCode.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                    lciBtnNovo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciTxtIfoodMerchantId.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciTxtIfoodPassword.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciTxtIfoodUserName.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    cmbAppEmpresa.MaximumSize = New Size(124, 0)
                    grdViewApp.Columns("id").VisibleIndex = 0
                    grdViewApp.Columns("user_name").VisibleIndex = 1
                    grdViewApp.Columns("id").Visible = True
                    grdViewApp.Columns("user_name").Visible = True

                ' OPEN DELIVERY reuses the three credential inputs and the observation field as
                ' platform, client secret, client id and API base URL, and renames both the layout
                ' items and the grid columns to match.
                Case "OPEN DELIVERY"
                    ' med is the average width of the three inputs: for example, widths 150, 100
                    ' and 51 give 301 / 3 ≈ 100.33, which becomes 100 when converted to an Integer
                    ' for Size.
                    Dim med As Double = (txtIfoodPassword.Size.Width + txtIfoodUserName.Size.Width + txtIfoodMerchantId.Size.Width) / 3
                    ' Only the password and user-name inputs are capped at this width; the
                    ' merchant-id input keeps its own size.
                    txtIfoodPassword.MaximumSize = New Size(med, 0)
                    txtIfoodUserName.MaximumSize = New Size(med, 0)

                    ' The layout item's control limit is set to the same value, so the layout does
                    ' not stretch the control past the cap applied above.
                    lciTxtIfoodPassword.ControlMaxSize = New Size(med, 0)
                    lciTxtIfoodUserName.ControlMaxSize = New Size(med, 0)
                    lciTxtIfoodMerchantId.Text = ("Plataforma")
                    lciTxtIfoodMerchantId.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    txtIfoodMerchantId.Enabled = True
                    lciTxtIfoodPassword.Text = ("Client Secret")
                    lciTxtIfoodPassword.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    txtIfoodPassword.Enabled = True
                    lciTxtIfoodUserName.Text = ("Client Id")
                    lciTxtIfoodUserName.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    txtIfoodUserName.Enabled = True
                    lciTxtObs.Text = ("URL Base da API")
                    lciTxtObs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    ' txtObs is enabled only in this case, because its layout item is hidden by
                    ' the baseline for every other provider.
                    txtObs.Enabled = True
                    grdViewApp.Columns("id").VisibleIndex = 0
                    grdViewApp.Columns("user_name").VisibleIndex = 1
                    grdViewApp.Columns("password").VisibleIndex = 2
                    grdViewApp.Columns("merchant_id").VisibleIndex = 3
                    grdViewApp.Columns("obs").VisibleIndex = 4
                    grdViewApp.Columns("user_name").Caption = "Client Id"
                    grdViewApp.Columns("merchant_id").Caption = "Plataforma"
                    grdViewApp.Columns("password").Caption = "Client Secret"
                    grdViewApp.Columns("obs").Caption = "URL Base"
                    grdViewApp.Columns("id").Visible = True
                    grdViewApp.Columns("user_name").Visible = True
                    grdViewApp.Columns("merchant_id").Visible = True
                    grdViewApp.Columns("password").Visible = True
                    grdViewApp.Columns("obs").Visible = True

                ' RAPPI uses the user-name and password inputs as client id and client secret and
                ' hides the merchant-id item.
                Case "RAPPI"
                    lciTxtIfoodMerchantId.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciTxtIfoodUserName.Text = "Client Id"
                    lciTxtIfoodPassword.Text = "Client Secret"
                    lciTxtIfoodPassword.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciTxtIfoodUserName.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    txtIfoodUserName.Enabled = True
                    txtIfoodPassword.Enabled = True
                    grdViewApp.Columns("id").VisibleIndex = 0
                    grdViewApp.Columns("user_name").VisibleIndex = 1
                    grdViewApp.Columns("password").VisibleIndex = 2
                    grdViewApp.Columns("user_name").Caption = "Client Id"
                    grdViewApp.Columns("password").Caption = "Client Secret"
                    grdViewApp.Columns("id").Visible = True
                    grdViewApp.Columns("user_name").Visible = True
                    grdViewApp.Columns("password").Visible = True

                ' DELIVERY DIRETO is the only case that shows the store-name item, which the
                ' baseline hides, and the only one that adds the nome_loja grid column.
                Case "DELIVERY DIRETO"
                    lciTxtNomeLoja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciTxtIfoodUserName.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    txtIfoodUserName.Enabled = False
                    txtIfoodPassword.Enabled = False
                    grdViewApp.Columns("id").VisibleIndex = 0
                    grdViewApp.Columns("merchant_id").VisibleIndex = 1
                    grdViewApp.Columns("nome_loja").VisibleIndex = 2
                    grdViewApp.Columns("merchant_id").Caption = "Token Id"
                    grdViewApp.Columns("id").Visible = True
                    grdViewApp.Columns("merchant_id").Visible = True
                    grdViewApp.Columns("nome_loja").Visible = True

                    ' The merchant-id input stays editable here because it carries the token shown
                    ' in the grid's Token Id column.
                    txtIfoodMerchantId.Enabled = True

            End Select

        Catch ex As Exception
            ' The error is recorded rather than rethrown, so a failure partway through, such as an
            ' unknown column name, leaves the form half-configured but still open.
            Call ErroGeral.GravaErro(ex)
        End Try
    End Sub


#End Region

End Class
