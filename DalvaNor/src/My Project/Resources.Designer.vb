Namespace My.Resources

    ''' <summary>
    ''' The images the forms show on their buttons. The original pictures are not in the files, so
    ''' each is a blank placeholder of the size its name gives.
    ''' </summary>
    Friend Module Resources

        Private Function Blank(ByVal size As Integer) As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(size, size)
        End Function

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return Blank(16)
            End Get
        End Property

        Friend ReadOnly Property add124() As System.Drawing.Bitmap
            Get
                Return Blank(24)
            End Get
        End Property

        Friend ReadOnly Property alarm32() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property back24() As System.Drawing.Bitmap
            Get
                Return Blank(24)
            End Get
        End Property

        Friend ReadOnly Property bubble() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property close32() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property computer24() As System.Drawing.Bitmap
            Get
                Return Blank(24)
            End Get
        End Property

        Friend ReadOnly Property configure32() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property delete16() As System.Drawing.Bitmap
            Get
                Return Blank(16)
            End Get
        End Property

        Friend ReadOnly Property delete32() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property document() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property document_inspector() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property edit32() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property fileexplorer32() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property forward24() As System.Drawing.Bitmap
            Get
                Return Blank(24)
            End Get
        End Property

        Friend ReadOnly Property import24() As System.Drawing.Bitmap
            Get
                Return Blank(24)
            End Get
        End Property

        Friend ReadOnly Property info32() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property man64() As System.Drawing.Bitmap
            Get
                Return Blank(64)
            End Get
        End Property

        Friend ReadOnly Property photo_add() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property save1() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property search() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property table_tab() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property toolbox() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

        Friend ReadOnly Property warning() As System.Drawing.Bitmap
            Get
                Return Blank(32)
            End Get
        End Property

    End Module

End Namespace
