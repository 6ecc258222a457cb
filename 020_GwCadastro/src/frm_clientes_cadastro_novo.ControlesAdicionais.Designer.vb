Partial Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cmbTipoContatosAdicionais As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtRedeSocialContatosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmailContatosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRamalContatosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelefoneContatosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDddContatosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNomeContatosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcgrpBaseGrpCtrlContatosAdicionais As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTxtNomeContatosAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtDddContatosAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtTelefoneContatosAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtRamalContatosAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtEmailContatosAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtRedeSocialContatosAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCmbTipoContatosAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnLimparCamposContatosAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlContatosAdicionais As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewContatosAdicionais As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciGrdContatosAdicionais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseTabenderecosAdicionais As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseTabEnderecosAdicionais As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpCtrlEnderecosAdicionais As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtTaxaEnderecosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkEnderecoAtivoAdicional As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCodigoEnderecosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnBuscarCepEnderecosAdicionais As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLimparCamposEnderecosAdicionais As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodigoMunicipioEnderecosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbEstadoEnderecosAdicionais As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtCidadeEnderecosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBairroEnderecosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbRegiaoEnderecosAdicionais As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtReferenciaEnderecosAdiconais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtComplementosEnderecosAdiconais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumeroEnderecosAdicionais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEnderecosAdicionais As DevExpress.XtraEditors.TextEdit
End Class
