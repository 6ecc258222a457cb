' Declares the designer-generated part of a DevExpress form, holding a Funcoes object, a thread
' reference and a component container.
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_manutencao
    Inherits DevExpress.XtraEditors.XtraForm

    Dim gwGestor As GwGestorDll.AppEvraFen.Funcoes

    Dim threadModulacao As System.Threading.Thread

    Private components As System.ComponentModel.IContainer

End Class
