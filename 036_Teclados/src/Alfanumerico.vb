' Shows an on-screen alphanumeric keyboard as a user control. VarrerControles must run first,
' storing the target control and input flags in Propriedades. Each listed key button's click is
' then handed to Propriedades.Escrever, and clicking the keyboard's background returns focus to
' the stored target.
Imports Microsoft.VisualStudio.Shell

<ProvideToolboxControl("Teclados.Alfanumerico", False)>
Public Class Alfanumerico
    Inherits System.Windows.Forms.UserControl
    Public Propriedades As New cls_teclado_alfanumerico
    Private _containerObj As New Object
    Private _container As System.Windows.Forms.IContainerControl
    ''' <summary>
    ''' Until VarrerControles runs, this is a new control with no parent, so a background click
    ''' focuses nothing useful.
    ''' </summary>
    Private _controle As New Windows.Forms.Control

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This only records the target and flags, so call it again whenever the field being edited
    ''' changes.
    ''' </summary>
    Public Sub VarrerControles(ByVal Controle As Windows.Forms.Control,
                              Optional ByVal CampoNumerico As Boolean = False,
                              Optional ByVal CampoMoeda As Boolean = False,
                              Optional ByVal UsarSendKeys As Boolean = False)
        Try
            Propriedades.CampoNumerico = CampoNumerico
            Propriedades.CampoMoeda = CampoMoeda
            Propriedades.ActiveControl = Controle
            Propriedades.UsarSendKeys = UsarSendKeys
            _controle = Controle
        Catch ex As Exception
            ' A failed assignment is shown in a message box and not rethrown.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnVirgula_Click(sender As Object, e As EventArgs) Handles btnVirgula.Click,
        btn0.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click,
        btnA.Click, btnB.Click, btnC.Click, btnComBr.Click, btnArroba.Click, btnBackspace.Click, btnD.Click, btnE.Click,
        btnEnter.Click, btnF.Click, btnG.Click, btnH.Click, btnI.Click, btnJ.Click, btnK.Click, btnL.Click, btnM.Click,
        btnN.Click, btnO.Click, btnP.Click, btnPonto.Click, btnQ.Click, btnR.Click, btnS.Click, btnSpace.Click, btnT.Click,
        btnU.Click, btnUnderline.Click, btnV.Click, btnW.Click, btnX.Click, btnY.Click, btnZ.Click
        ' The clicked button itself is passed, so Escrever receives the key's own control.
        Propriedades.Escrever(sender)
    End Sub

    Private Sub Alfanumerico_Click(sender As Object, e As EventArgs) Handles Me.Click
        ' Returns focus to the target field so typing continues there.
        _controle.Focus()
    End Sub

End Class
