' Routes on-screen keyboard buttons to whichever control is set as ActiveControl. Each
' SimpleButton carries its key in Tag, with "ENTER", "BACKSPACE" and "SPACE" as special names.
' With UsarSendKeys off, each press builds a wrapper matching the control's type, copies the flags
' into it and calls Escrever, Espacar or Apagar. With UsarSendKeys on, the control is focused and
' the key is typed through SendKeys. ENTER goes through SendKeys in both modes.
Imports System.Windows.Forms.Control
Imports System.Windows.Forms.SendKeys
Imports DevExpress.XtraEditors


Public Class cls_teclado_alfanumerico
    ''' <summary>
    ''' Starts as a new Control rather than Nothing, so the Nothing checks fail only once
    ''' ActiveControl is set to Nothing.
    ''' </summary>
    Private _controle As New System.Windows.Forms.Control
    Private _campoNumerico As Boolean = False
    Private _campoMoeda As Boolean = False
    ''' <summary>
    ''' Rebuilt on each key in wrapper mode, so a new ActiveControl or flag value applies from the
    ''' next press.
    ''' </summary>
    Private Controle As cls_controle
    Private _usarSendKeys As Boolean = False

    Public Property UsarSendKeys As Boolean
        Get
            Return _usarSendKeys
        End Get
        Set(value As Boolean)
            _usarSendKeys = value
        End Set
    End Property

    Public Property CampoMoeda() As Boolean
        Get
            Return _campoMoeda
        End Get
        Set(ByVal value As Boolean)
            _campoMoeda = value
        End Set
    End Property

    Public Property CampoNumerico() As Boolean
        Get
            Return _campoNumerico
        End Get
        Set(ByVal value As Boolean)
            _campoNumerico = value
        End Set
    End Property

    Public Property ActiveControl As System.Windows.Forms.Control
        Get
            Return _controle
        End Get
        Set(ByVal value As System.Windows.Forms.Control)
            _controle = value
        End Set
    End Property

    ''' <summary>
    ''' Focuses the target first so that the queued Enter keystroke lands on it.
    ''' </summary>
    Private Sub Enter(Optional ByVal CampoAcionaMetodo As Boolean = False)
        Try

            If IsNothing(_controle) Then
                Throw New Exception("Nenhum objeto ou campo informado no parâmetro Controle!")
            End If

            _controle.Focus()

            System.Windows.Forms.SendKeys.Send("{ENTER}")

        Catch ex As Exception
            ' Every error, including the Nothing check, reaches the caller as a plain Exception
            ' carrying only the message.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub Escrever(ByVal tecla As SimpleButton)
        Try
            If IsNothing(_controle) Then
                Throw New Exception("Nenhum objeto ou campo informado no parâmetro Controle!")
            End If

            If Not UsarSendKeys Then
                ' Wrappers read the key from Texto, so it is stored there before Escrever runs.
                InstanciaTipoDeControle()

                If tecla.Tag <> "ENTER" And tecla.Tag <> "BACKSPACE" And tecla.Tag <> "SPACE" Then
                    Controle.Texto = (tecla.Tag)
                    Controle.Escrever()
                End If

                If tecla.Tag = "SPACE" Then
                    Controle.Espacar()
                End If

                If tecla.Tag = "BACKSPACE" Then
                    Controle.Apagar()
                End If

                If tecla.Tag = "ENTER" Then
                    Enter()
                End If
            Else
                _controle.Focus()

                ' Tags reach SendKeys unchanged, so characters it treats as codes, such as +, ^,
                ' %, ~ and braces, act as modifiers or key names rather than as literal text.
                If tecla.Tag <> "ENTER" And tecla.Tag <> "BACKSPACE" And tecla.Tag <> "SPACE" Then System.Windows.Forms.SendKeys.Send(tecla.Tag)
                If tecla.Tag = "SPACE" Then System.Windows.Forms.SendKeys.Send(" ")
                If tecla.Tag = "BACKSPACE" Then System.Windows.Forms.SendKeys.Send("{BACKSPACE}")
                If tecla.Tag = "ENTER" Then Enter()

            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Private Sub InstanciaTipoDeControle()
        Try
            If IsNothing(_controle) Then
                Throw New Exception("Nenhum objeto ou campo informado no parâmetro Controle!")
            End If

            ' TypeOf also matches derived classes. DateEdit and ComboBoxEdit derive from TextEdit,
            ' so they are excluded from the first test.
            If TypeOf _controle Is TextEdit AndAlso Not TypeOf _controle Is DateEdit AndAlso Not TypeOf _controle Is ComboBoxEdit Then
                Controle = New cls_textedit(_controle)
            Else
                If TypeOf _controle Is System.Windows.Forms.TextBox Then
                    Controle = New cls_textBox(_controle)
                Else
                    If TypeOf _controle Is DateEdit Then
                        Controle = New cls_dateEdit(_controle)
                    Else
                        If TypeOf _controle Is ComboBoxEdit Then
                            Controle = New cls_comboEdit(_controle)
                        Else
                            Controle = New cls_controle
                        End If
                    End If
                End If
            End If
            ' An unmatched type gets the base wrapper, which ignores the keys, so the previous
            ' wrapper is never reused.
            Controle.CampoMoeda = _campoMoeda
            ' Only cls_textedit acts on these flags: its Escrever validates keys when
            ' CampoNumerico is set, and CampoMoeda widens what it accepts.
            Controle.CampoNumerico = _campoNumerico

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
