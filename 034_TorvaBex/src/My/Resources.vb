' My.Resources of TorvaBex: the images its forms name. The pictures are not in the project, so each is a blank placeholder.
Namespace My.Resources

    ''' <summary>
    ''' Every property in this module reads through Imagem, so all the images share one creation
    ''' path. The module is Friend, which keeps them inside this assembly.
    ''' </summary>
    Friend Module Resources

        ''' <summary>
        ''' A new Bitmap(width, height) uses the 32-bit ARGB pixel format with every pixel zero, so
        ''' the result is fully transparent. Nothing is cached: each call allocates a separate GDI+
        ''' image. A width or height of zero or less makes the Bitmap constructor throw
        ''' ArgumentException.
        ''' </summary>
        Private Function Imagem(largura As Integer, altura As Integer) As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(largura, altura)
        End Function

        ''' <summary>
        ''' Each read of a property returns a new object, so two reads of calc0 are not the same
        ''' reference. A caller that reads one repeatedly, for example on every repaint, creates a
        ''' new image each time and should dispose the ones it stops using.
        ''' </summary>
        Friend ReadOnly Property calc0() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc01() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc02() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc03() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc04() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc05() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc06() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc07() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc08() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        ''' <summary>
        ''' calc0 to calc09 all return identical blank 32 by 32 images, so the digit a property is
        ''' named after has no effect on its content.
        ''' </summary>
        Friend ReadOnly Property calc09() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_carrega() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_close() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_divisao() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        ''' <summary>
        ''' The _ativo properties build the same blank image as their plain counterparts, so
        ''' switching a control between the two produces no visible change.
        ''' </summary>
        Friend ReadOnly Property calc_divisao_ativo() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_help() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_igual() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_limpa() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_multiplica() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_multiplica_ativo() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_porcentagem() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        ''' <summary>
        ''' Like the others, calc_print takes its size from the literal arguments here, so changing
        ''' one image's size means editing only that property's call to Imagem.
        ''' </summary>
        Friend ReadOnly Property calc_print() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_soma() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_soma_ativo() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_subtrai() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_subtrai_ativo() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        Friend ReadOnly Property calc_virgula() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

        ''' <summary>
        ''' The 32x32 in this name matches the arguments passed, but the size comes only from those
        ''' arguments, which are 32 by 32 in every property of the module.
        ''' </summary>
        Friend ReadOnly Property finalizaPadrao32x32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem(32, 32)
            End Get
        End Property

    End Module

End Namespace
