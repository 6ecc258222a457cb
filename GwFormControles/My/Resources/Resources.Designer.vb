Namespace My.Resources

    '''<summary>
    '''  The images of the GwFormControles controls, kept as embedded PNG files (Resources/*.png).
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private ReadOnly imagens As New Global.System.Collections.Generic.Dictionary(Of String, Global.System.Drawing.Bitmap)

        Private Function ObterImagem(nome As String) As Global.System.Drawing.Bitmap
            SyncLock imagens
                Dim imagem As Global.System.Drawing.Bitmap = Nothing
                If Not imagens.TryGetValue(nome, imagem) Then
                    Using fluxo = GetType(Resources).Assembly.GetManifestResourceStream("GwFormControles." & nome & ".png")
                        If fluxo IsNot Nothing Then imagem = New Global.System.Drawing.Bitmap(fluxo)
                    End Using
                    imagens(nome) = imagem
                End If
                Return imagem
            End SyncLock
        End Function

        Friend ReadOnly Property fecharForm40x40() As Global.System.Drawing.Bitmap
            Get
                Return ObterImagem("fecharForm40x40")
            End Get
        End Property

        Friend ReadOnly Property FundoTextFocus230x30() As Global.System.Drawing.Bitmap
            Get
                Return ObterImagem("FundoTextFocus230x30")
            End Get
        End Property

        Friend ReadOnly Property FundoTextSemFocus230x30() As Global.System.Drawing.Bitmap
            Get
                Return ObterImagem("FundoTextSemFocus230x30")
            End Get
        End Property

        Friend ReadOnly Property TituloDesconto() As Global.System.Drawing.Bitmap
            Get
                Return ObterImagem("TituloDesconto")
            End Get
        End Property

    End Module

End Namespace
