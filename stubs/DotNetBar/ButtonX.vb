' Stand-in for DevComponents.DotNetBar.ButtonX (commercial WinForms control library, not available here):
' a plain WinForms Button, so Click, Text and Image work; the DotNetBar look (colour table, shape, style) is kept as plain properties.
Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits System.Windows.Forms.Button

        Private _image As Image
        Private _imageFixedSize As Size = Size.Empty
        Private _imagePosition As eImagePosition
        Private _textAlignment As eButtonTextAlignment

        Public Sub New()
            ' The designers give most buttons a transparent BackColor.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public Property ColorTable As eButtonColor
        Public Property FocusCuesEnabled As Boolean = True
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property ImageTextSpacing As Integer
        Public Property Shape As Object
        Public Property Style As eDotNetBarStyle
        Public Property SymbolColor As Color = Color.Empty

        ' The text colour is the button's ForeColor.
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        ' Shown by the Button, scaled to ImageFixedSize when that is set.
        Public Shadows Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                ShowImage()
            End Set
        End Property

        Public Property ImageFixedSize As Size
            Get
                Return _imageFixedSize
            End Get
            Set(value As Size)
                _imageFixedSize = value
                ShowImage()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                ' Any value other than Right or Top, including 0 and any value cast from a number,
                ' puts the image before the text. The stub declares no Bottom position, whereas
                ' DotNetBar's ButtonX can place the image below the text.
                Select Case value
                    Case eImagePosition.Right : TextImageRelation = TextImageRelation.TextBeforeImage
                    Case eImagePosition.Top : TextImageRelation = TextImageRelation.ImageAboveText
                    Case Else : TextImageRelation = TextImageRelation.ImageBeforeText
                End Select
            End Set
        End Property

        Public Property TextAlignment As eButtonTextAlignment
            Get
                Return _textAlignment
            End Get
            Set(value As eButtonTextAlignment)
                _textAlignment = value
                TextAlign = If(value = eButtonTextAlignment.Right OrElse value = eButtonTextAlignment.Far,
                               ContentAlignment.MiddleRight, ContentAlignment.MiddleCenter)
            End Set
        End Property

        Private Sub ShowImage()
            If _image IsNot Nothing AndAlso _imageFixedSize.Width > 0 AndAlso _imageFixedSize.Height > 0 Then
                MyBase.Image = New Bitmap(_image, _imageFixedSize)
            Else
                MyBase.Image = _image
            End If
        End Sub

    End Class

End Namespace
