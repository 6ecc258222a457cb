' Adapts a DevExpress ComboBoxEdit to the on-screen keyboard: character and space keys only focus
' it, while backspace focuses it and clears all its text.
Imports DevExpress.XtraEditors

Public Class cls_comboEdit
    Inherits cls_controle
    Private _controle As DevExpress.XtraEditors.ComboBoxEdit

    Public Sub New(Combo As ComboBoxEdit)
        _controle = Combo
    End Sub
    Public Overrides Sub Escrever()
        _controle.Focus()

    End Sub

    Public Overrides Sub Apagar()
        _controle.Focus()
        _controle.Text = ""
    End Sub

    Public Overrides Sub Espacar()
        _controle.Focus()
    End Sub
End Class
