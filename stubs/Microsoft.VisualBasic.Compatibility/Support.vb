' STAND-IN: a small replacement for Microsoft's VB6 compatibility library, which this machine does not
' have. It holds only the members that this program calls. There is no COM and no window handle: the
' picture is this file's own class, which implements stdole.StdPicture over a managed Image.

Namespace VB6

    Public Module Support

        ''' <summary>
        ''' Twips per screen pixel across: 1440 twips to the inch over the screen's DPI.
        ''' </summary>
        Public Function TwipsPerPixelX() As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return 1440 / g.DpiX
            End Using
        End Function

        ''' <summary>
        ''' Twips per screen pixel down: 1440 twips to the inch over the screen's DPI.
        ''' </summary>
        Public Function TwipsPerPixelY() As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return 1440 / g.DpiY
            End Using
        End Function

        Public Function ImageToIPicture(ByVal image As Image) As Object
            Return New ImagePicture(image)
        End Function

        Public Function IPictureToImage(ByVal picture As Object) As Image
            Return CType(picture, ImagePicture).Image
        End Function

    End Module

    ''' <summary>
    ''' A bitmap picture whose Width and Height are in HIMETRIC (2540 to the inch) at the screen's DPI.
    ''' </summary>
    Friend Class ImagePicture
        Implements stdole.StdPicture

        Friend ReadOnly Image As Image

        Friend Sub New(ByVal image As Image)
            Me.Image = image
        End Sub

        Public ReadOnly Property Width() As Integer Implements stdole.Picture.Width
            Get
                Return Image.Width * TwipsPerPixelX() * 2540 / 1440
            End Get
        End Property

        Public ReadOnly Property Height() As Integer Implements stdole.Picture.Height
            Get
                Return Image.Height * TwipsPerPixelY() * 2540 / 1440
            End Get
        End Property

        Public ReadOnly Property Handle() As Integer Implements stdole.Picture.Handle
            Get
                Return 0
            End Get
        End Property

        Public Property hPal() As Integer Implements stdole.Picture.hPal

        'PICTYPE_BITMAP
        Public ReadOnly Property Type() As Short Implements stdole.Picture.Type
            Get
                Return 1
            End Get
        End Property

        Public Sub Render(ByVal hdc As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal cxSrc As Integer, ByVal cySrc As Integer, ByVal prcWBounds As IntPtr) Implements stdole.Picture.Render
            Throw New NotSupportedException("This stand-in draws no pictures on a device context.")
        End Sub

    End Class

End Namespace
