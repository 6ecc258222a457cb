' Holds the current user's identity and profile, and checks a code and password pair.
' ValidacaoSenha fills the private fields that the properties expose. A master password match
' skips the database. Otherwise the user is looked up in gw_usuarios by store, code and password,
' and access also needs a gw_perfil row with configuracoes enabled for that profile.
Imports MySql.Data.MySqlClient
Imports System.Data

Public Class cls_usuario
    ''' <summary>
    ''' Double, so both database codes and the master password converted with CDbl fit here.
    ''' </summary>
    Private _codigo As Double
    Private _nome As String
    Private _sobreNome As String
    Private _nomeCompleto As String
    Private _perfil As String
    Private _senhaMaster As String
    Private _senhaUsuario As String

    Sub New()

    End Sub
    Public Property SenhaMaster() As String
        Get
            SenhaMaster = _senhaMaster
        End Get
        Set(ByVal value As String)
            _senhaMaster = value
        End Set
    End Property

    Public Property SenhaUsuario() As String
        Get
            SenhaUsuario = _senhaUsuario
        End Get
        Set(ByVal value As String)
            _senhaUsuario = value
        End Set
    End Property
    Public Property Perfil() As String
        Get
            Perfil = _perfil
        End Get
        Set(ByVal value As String)
            _perfil = value
        End Set
    End Property
    Public Property NomeCompleto() As String
        Get
            NomeCompleto = _nomeCompleto
        End Get
        Set(ByVal value As String)
            _nomeCompleto = value
        End Set
    End Property

    Public Property SobreNome() As String
        Get
            SobreNome = _sobreNome
        End Get
        Set(ByVal value As String)
            _sobreNome = value
        End Set
    End Property

    Public Property Nome() As String
        Get
            Nome = _nome
        End Get
        Set(ByVal value As String)
            _nome = value
        End Set
    End Property

    Public Property Codigo() As Double
        Get
            Codigo = _codigo
        End Get
        Set(ByVal value As Double)
            _codigo = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True only for the master pair or for a non-deleted user whose profile has
    ''' configuracoes=1. With no As clause, the result is an Object holding a Boolean.
    ''' </summary>
    Public Function ValidacaoSenha(codigo As Integer, senha As Integer)

        Try

            ' Both arguments must equal SenhaMaster read as a number. For example, with "999",
            ' only codigo=999 and senha=999 pass. A non-numeric SenhaMaster makes CDbl throw,
            ' which lands in the Catch.
            If codigo = CDbl(mdl_formulario.Usuario.SenhaMaster) And senha = CDbl(mdl_formulario.Usuario.SenhaMaster) Then
                _codigo = CDbl(mdl_formulario.Usuario.SenhaMaster)
                _nome = "USUÁRIO"
                _sobreNome = "MASTER"
                _nomeCompleto = "USUÁRIO MASTER SISTEMA"
                _perfil = "MASTER"

                Return True
            End If

            Dim dt As New DataTable
            dt = mdl_formulario.UtilitariosGlobal.RealizaConecaoMysqlDataTable("select idloja,codigo,nome,sobrenome,senha,perfil,excluido from gw_usuarios where idloja='" & CStr(mdl_formulario.DadosEmpresa.IdLoja) & "' and codigo='" & CStr(codigo) & "' and senha='" & CStr(senha) & "' and excluido=0")
            If dt.Rows.Count = 0 Then
                Return False
            Else
                ' The fields are filled before the profile check, so they stay set even when that
                ' check returns False.
                _codigo = CDbl(dt.Rows(0)("codigo"))
                _nome = CStr(dt.Rows(0)("nome"))
                _sobreNome = CStr(dt.Rows(0)("sobrenome"))
                _nomeCompleto = CStr(dt.Rows(0)("nome") & " " & dt.Rows(0)("sobrenome"))
                _perfil = CStr(dt.Rows(0)("perfil"))

                'SE EXISTE PERFIL VERIFICAR AQUI

                dt = mdl_formulario.UtilitariosGlobal.RealizaConecaoMysqlDataTable("select idloja,configuracoes,perfil,excluido from gw_perfil where idloja='" & CStr(mdl_formulario.DadosEmpresa.IdLoja) & "' and configuracoes=1 and perfil='" & _perfil & "' and excluido=0")
                If dt.Rows.Count = 0 Then
                    Return False
                Else
                    Return True
                End If

            End If


        Catch ex As Exception
            ' Rethrows as a new Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
