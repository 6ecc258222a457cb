' Keeps the receipt and pre-bill message settings in memory and moves them to and from the
' database through UtilitariosGlobal.RealizaConecaoMysqlDataTable, which runs the SQL text built
' here. CarregaCampos copies one row's columns into the private fields behind the properties, and
' Gravar writes those same fields back with one UPDATE. The two methods share only these fields,
' so whatever they hold when Gravar runs is what reaches the row.
Imports MySql.Data.MySqlClient

''' <summary>
''' Holds the three fiscal receipt messages, the three pre-bill messages and one print switch for
''' each group, read from and written to one mirevel row.
''' </summary>
Public Class cls_configuracao_fiscal_mensagens

    Private _msg1Fiscal As String
    Private _msg2Fiscal As String
    Private _msg3Fiscal As String

    Private _msg1PreConta As String
    Private _msg2PreConta As String
    Private _msg3PreConta As String

    Private _habilitaMsgPreConta As Boolean
    Private _habilitaMsgCupom As Boolean

    Property Msg1Fiscal As String
        Get
            Return _msg1Fiscal
        End Get
        Set(value As String)
            _msg1Fiscal = value
        End Set
    End Property

    Property Msg2Fiscal As String
        Get
            Return _msg2Fiscal
        End Get
        Set(value As String)
            _msg2Fiscal = value
        End Set
    End Property

    Property Msg3Fiscal As String
        Get
            Return _msg3Fiscal
        End Get
        Set(value As String)
            _msg3Fiscal = value
        End Set
    End Property

    Property Msg1PreConta As String
        Get
            Return _msg1PreConta
        End Get
        Set(value As String)
            _msg1PreConta = value
        End Set
    End Property

    Property Msg2PreConta As String
        Get
            Return _msg2PreConta
        End Get
        Set(value As String)
            _msg2PreConta = value
        End Set
    End Property

    Property Msg3PreConta As String
        Get
            Return _msg3PreConta
        End Get
        Set(value As String)
            _msg3PreConta = value
        End Set
    End Property

    Property HabilitaMsgPreConta As Boolean
        Get
            Return _habilitaMsgPreConta
        End Get
        Set(value As Boolean)
            _habilitaMsgPreConta = value
        End Set
    End Property

    Property HabilitaMsgCupom As Boolean
        Get
            Return _habilitaMsgCupom
        End Get
        Set(value As Boolean)
            _habilitaMsgCupom = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing or an empty string unchanged and escapes any other text with MySqlHelper; in
    ''' Gravar's concatenation Nothing becomes an empty string, so an unset message is written as
    ''' ''.
    ''' </summary>
    Private Shared Function Escapar(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then
            Return valor
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub Gravar(ByVal idLancamento As Integer)
        Try
            ' IIf turns each Boolean into 1 or 0 inside quotes, so HabilitaMsgCupom True gives
            ' imprimir_msg_fiscal='1'; the id is quoted the same way, and an id that matches no
            ' row changes nothing.
            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update mirevel set mensagem1='" & Escapar(_msg1Fiscal) & "', mensagem2='" & Escapar(_msg2Fiscal) & "', mensagem3='" & Escapar(_msg3Fiscal) & "', msg1_conta='" & Escapar(_msg1PreConta) & "', msg2_conta='" & Escapar(_msg2PreConta) & "', msg3_conta='" & Escapar(_msg3PreConta) & "',imprimir_msg_fiscal='" & IIf(_habilitaMsgCupom, 1, 0) & "', imprimir_msg_conta='" & IIf(_habilitaMsgPreConta, 1, 0) & "' where id='" & idLancamento & "'")
        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message text.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub CarregaCampos(ByVal idLancamento As Integer)
        Try
            Dim dt As DataTable = UtilitariosGlobal.RealizaConecaoMysqlDataTable("Select * from mirevel where id='" & idLancamento & "'")
            ' When no row has this id the method returns early, and every field keeps its previous
            ' value.
            If dt.Rows.Count < 1 Then
                Exit Sub
            End If
            _msg1Fiscal = dt.Rows(0)("mensagem1")
            _msg2Fiscal = dt.Rows(0)("mensagem2")
            _msg3Fiscal = dt.Rows(0)("mensagem3")
            _msg1PreConta = dt.Rows(0)("msg1_conta")
            _msg2PreConta = dt.Rows(0)("msg2_conta")
            _msg3PreConta = dt.Rows(0)("msg3_conta")
            ' The flag columns convert by Visual Basic rules, so a stored 1 gives True and 0 gives
            ' False.
            _habilitaMsgCupom = dt.Rows(0)("imprimir_msg_fiscal")
            _habilitaMsgPreConta = dt.Rows(0)("imprimir_msg_conta")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
