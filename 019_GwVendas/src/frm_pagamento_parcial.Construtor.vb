Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports GwContoles
Imports GwLicenca
Imports GwUtil

Partial Public Class frm_pagamento_parcial
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The item is created with the form, but nothing in this file attaches it to a grid column or
    ''' an editor.
    ''' </summary>
    Public cboQtd As New RepositoryItemComboBox
    ''' <summary>
    ''' This starts as an empty table with no columns and no rows. Its columns must be added before
    ''' any row is added.
    ''' </summary>
    Public dtPagamentoLancados As New DataTable
    ''' <summary>
    ''' This starts at zero for each new instance of the form, because it is an instance field.
    ''' </summary>
    Public contador As Integer = 0

    ''' <summary>
    ''' CriaGrid must stay after InitializeComponent, because the control fields declared above are
    ''' Nothing until InitializeComponent assigns them, and any earlier use of them would throw a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()

        ' Essa chamada é exigida pelo Windows Form Designer
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent()
        CriaGrid()

    End Sub

End Class
