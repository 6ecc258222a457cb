' Declares part of a designer-generated Windows Forms form: DevExpress labels, a password text
' edit and five buttons, each placed through its own layout item, plus three private fields
' holding a configuration object and two Funcoes references.
Imports System.ComponentModel

Imports DevExpress.Skins
Imports MySql.Data.MySqlClient
Imports Newtonsoft
Imports Newtonsoft.Json

Imports GwEnum
Imports GwEnum.Fiscal
Imports GwFiscal.Emissor
Imports GwLicenca.Gw
Imports GwCadastro
Imports MireVel
Imports GwValetDLL
Imports GwUtil.Enumeradores

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_fiscal_nfce_nfe
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so Handles clauses can bind their events, and each is
    ''' paired with a LayoutControlItem that positions it inside the DevExpress layout control.
    ''' </summary>
    Friend WithEvents lblCaminhoCertificadoMultNFCe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciCaminhoCertificadoMultNFCe As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem holds no control; it only reserves blank space in the layout.
    ''' </summary>
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtSenhaCertificadoMultNFCe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciSenhaCertificadoMultNFCe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluirCertMultNFCe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciExcluirCertMultNFCe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAbrirCertMultNFCe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciAbrirCertMultNFCe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConfrmaCertMultNFCe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciConfrmaCertMultNFCe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConsultaLicencaNFCe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciConsultaChaveMultNfce As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEnderecoMult As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciEndereco As DevExpress.XtraLayout.LayoutControlItem

#Region "Variavéis"
  ''' <summary>
  ''' Dim at class level declares a Private field, so configuracoes, fiscal and nfe are all private
  ''' and hold Nothing until assigned.
  ''' </summary>
  Dim configuracoes As cls_configuracao
  Private fiscal As Funcoes
  ''' <summary>
  ''' Shares its type with fiscal, but is a separate reference.
  ''' </summary>
  Private nfe As Funcoes
#End Region

End Class
