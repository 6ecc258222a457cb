' Holds the designer-generated control fields of a Windows Forms form built from DevExpress
' layout, editor and grid controls. Each control is a Friend WithEvents field, so any method with
' a Handles clause on it is wired to whatever object the field currently holds, and assigning a
' new object moves those handlers to it. The Imports add no behaviour; they only let the class
' name types from those namespaces unqualified.
Imports DevExpress.XtraEditors
Imports MireVel
Imports GwDllImpressor
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports CytaRio

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_comanda_android_ios
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Layout groups and items arrange and caption the editors rather than hold data; a
    ''' LayoutControlItem wraps one control and an EmptySpaceItem reserves blank room inside its
    ''' group.
    ''' </summary>
    Friend WithEvents abaCopia As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblIpCopia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Every field starts as Nothing, so reading a combo's EditValue before the field is assigned a
    ''' control throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents cmbModeloCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbIpCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBipCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbEspacamentoCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbComunicacaoCaixa As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' A handler declared with Handles btnTestCaixa.Click fires only while this field refers to the
    ''' button actually placed on the form.
    ''' </summary>
    Friend WithEvents btnTestCaixa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents abaImpressoraCaixa As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblIpCaixa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmbSetorTrabalho As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents abaListagem As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The grid control is the container that takes the DataSource, while grdViewComanda is the
    ''' view that column settings and row events address.
    ''' </summary>
    Friend WithEvents grdControlComanda As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewComanda As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbSetorEstoque As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCmbSetorEstoque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboColunasCaixa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciColunasCaixa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboColunasProducao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Dim at class level makes this field Private and not WithEvents, so Handles clauses cannot
    ''' subscribe to its events, and it stays Nothing until assigned.
    ''' </summary>
    Dim configuracao As cls_configuracao

End Class
