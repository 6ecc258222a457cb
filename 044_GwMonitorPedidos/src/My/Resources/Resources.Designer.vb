Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GwMonitorPedidos.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  The project's images are missing from the tree: each image not found gives this blank (transparent) placeholder.
        '''</summary>
        Private Function ImagemEmBranco() As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(16, 16)
        End Function
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bloquear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bloquear", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property confirmacao16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("confirmacao16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property confirmacao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("confirmacao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property delivery() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("delivery", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Finalizar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Finalizar", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property impressao40Col40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("impressao40Col40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loja_status_aviso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loja_status_aviso", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loja_status_error() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loja_status_error", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loja_status_fechado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loja_status_fechado", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loja_status_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loja_status_ok", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loja_virtual() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loja_virtual", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property moto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("moto", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wifi16x16SemConexao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wifi16x16SemConexao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wifi40x40SemConexao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wifi40x40SemConexao", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wifiConexao16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wifiConexao16x16", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wifiConexao40x40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wifiConexao40x40", resourceCulture)
                Return If(CType(obj,System.Drawing.Bitmap), ImagemEmBranco())
            End Get
        End Property
    End Module
End Namespace
