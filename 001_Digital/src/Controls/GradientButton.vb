' A button that paints itself: a vertical two-colour gradient chosen by enabled, selected and
' hover state, optional blue edges, an image centred on x = 18 and text starting at x = 36.
' GradientStyle picks the resting colours from three presets, while the selected and hover colours
' stay fixed. The mouse handlers keep IsHovering in step and repaint only when it changes.
' Selected and the border flags take effect at the next paint.
Namespace Controls
    Public Class GradientButton
        Inherits Button

        ''' <summary>
        ''' Custom matches no preset, so setting it leaves the resting colours as they were.
        ''' </summary>
        Public Enum GradientStyleValue
            Silver = 1
            Olive = 2
            Blue = 3
            Custom = 4
        End Enum
        ''' <summary>
        ''' Set through Selected; it decides both the gradient colours and whether the text is bold.
        ''' </summary>
        Private IsSelected As Boolean
        Private IsHovering As Boolean
        Private Gradient As GradientStyleValue
        ''' <summary>
        ''' The initial resting pair equals the Olive preset, but the constructor switches to Blue
        ''' before the first paint.
        ''' </summary>
        Private GradientButtonSelectedDark As Color = Color.FromArgb(239, 150, 21)
        Private GradientButtonSelectedLight As Color = Color.FromArgb(251, 230, 148)
        Private GradientButtonHoverLight As Color = Color.FromArgb(255, 255, 220)
        Private GradientButtonNormalLight As Color = Color.FromArgb(234, 240, 207)
        Private GradientButtonHoverDark As Color = Color.FromArgb(247, 192, 91)
        Private GradientButtonNormalDark As Color = Color.FromArgb(178, 193, 140)
        Private BorderLeftValue As Boolean
        Private BorderRightValue As Boolean
        Private BorderTopValue As Boolean
        Private BorderBottomValue As Boolean

        Public Sub New()
            GradientStyle = GradientStyleValue.Blue
            BorderBottom = True
            BorderTop = True
            BorderLeft = True
            BorderRight = True
        End Sub

        ''' <summary>
        ''' MouseEnter and MouseHover share this logic: whichever comes first sets the flag and
        ''' repaints, and the other returns early.
        ''' </summary>
        Private Sub GradientButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
            If IsHovering Then
                Return
            End If

            IsHovering = True
            Me.Invalidate()
        End Sub

        Private Sub GradientButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover
            If IsHovering Then
                Return
            End If

            IsHovering = True
            Me.Invalidate()
        End Sub

        Private Sub GradientButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
            If Not IsHovering Then
                Return
            End If

            IsHovering = False
            Me.Invalidate()
        End Sub

        Public Property BorderLeft() As Boolean
            Get
                Return BorderLeftValue
            End Get
            Set(ByVal Value As Boolean)
                BorderLeftValue = Value
            End Set
        End Property
        Public Property BorderRight() As Boolean
            Get
                Return BorderRightValue
            End Get
            Set(ByVal Value As Boolean)
                BorderRightValue = Value
            End Set
        End Property
        Public Property BorderTop() As Boolean
            Get
                Return BorderTopValue
            End Get
            Set(ByVal Value As Boolean)
                BorderTopValue = Value
            End Set
        End Property
        Public Property BorderBottom() As Boolean
            Get
                Return BorderBottomValue
            End Get
            Set(ByVal Value As Boolean)
                BorderBottomValue = Value
            End Set
        End Property
        ''' <summary>
        ''' Runs from the Paint event and covers the display rectangle. The 90 degree angle runs
        ''' each gradient from its first colour at the top to its second at the bottom.
        ''' </summary>
        Private Sub GradientButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
            Dim drawBrush As System.Drawing.Brush
            Dim drawRectangle As New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height)
            Dim FontTextCust As Font

            If Me.Enabled Then


                ' Selected buttons reverse their gradient under the mouse: dark-to-light when
                ' hovered, light-to-dark otherwise.
                If IsSelected Then
                    If IsHovering Then
                        drawBrush = New System.Drawing.Drawing2D.LinearGradientBrush(drawRectangle, GradientButtonSelectedDark, GradientButtonSelectedLight, 90.0F)
                    Else
                        drawBrush = New System.Drawing.Drawing2D.LinearGradientBrush(drawRectangle, GradientButtonSelectedLight, GradientButtonSelectedDark, 90.0F)
                    End If
                Else

                    If IsHovering Then
                        drawBrush = New System.Drawing.Drawing2D.LinearGradientBrush(drawRectangle, GradientButtonHoverLight, GradientButtonHoverDark, 90.0F)
                    Else
                        drawBrush = New System.Drawing.Drawing2D.LinearGradientBrush(drawRectangle, GradientButtonNormalLight, GradientButtonNormalDark, 90.0F)
                    End If
                End If

            Else

                ' A disabled button shows the resting gradient whatever its selection or hover
                ' state.
                drawBrush = New System.Drawing.Drawing2D.LinearGradientBrush(drawRectangle, GradientButtonNormalLight, GradientButtonNormalDark, 90.0F)

            End If

            e.Graphics.FillRectangle(drawBrush, 0, 0, Me.DisplayRectangle.Width, Me.DisplayRectangle.Height)
            If BorderLeft Then
                e.Graphics.DrawLine(Pens.Blue, 0, 0, 0, Me.Height)
            End If
            If BorderRight Then
                ' The right and bottom edges sit at width minus one and height minus one, the last
                ' pixel row and column inside the control.
                e.Graphics.DrawLine(Pens.Blue, Me.DisplayRectangle.Width - 1, 0, Me.DisplayRectangle.Width - 1, Me.Height)
            End If
            If BorderTop Then
                e.Graphics.DrawLine(Pens.Blue, 0, 0, Me.DisplayRectangle.Width - 1, 0)
            End If
            If BorderBottom Then
                e.Graphics.DrawLine(Pens.Blue, 0, Me.DisplayRectangle.Height - 1, Me.DisplayRectangle.Width - 1, Me.DisplayRectangle.Height - 1)
            End If
            ' A brush is created on every paint, so it is disposed every time.
            drawBrush.Dispose()

            If Me.Text.Length > 0 Then
                ' A selected button draws with a new bold copy of the font, disposed after
                ' drawing; the control's own Font is never disposed here.
                If Selected Then FontTextCust = New Font(Font.FontFamily, Font.Size, FontStyle.Bold)
                If Not Selected Then FontTextCust = Font

                ' Text starts at x = 36 and is centred vertically by font height: a 30-pixel
                ' button with a 13-pixel font puts it at y = 8.5.
                e.Graphics.DrawString(Me.Text, FontTextCust, Brushes.Black, 36, CSng((Me.Height / 2) - (Me.Font.Height / 2)))
                If Selected Then FontTextCust.Dispose()
            End If

            If Me.Image IsNot Nothing Then
                ' The image is centred on x = 18 and vertically: a 16 by 16 image in a 30-pixel
                ' button lands at (10, 7), left of the text.
                e.Graphics.DrawImage(Me.Image, CSng((18 - (Me.Image.Width / 2))), CSng((Me.Height / 2) - Me.Image.Height / 2), CSng(Me.Image.Width), CSng(Me.Image.Height))
            End If

        End Sub
        Public Property GradientStyle() As GradientStyleValue
            Get
                Return Gradient
            End Get
            Set(ByVal Value As GradientStyleValue)
                Gradient = Value
                ' Only the resting pair changes here; the selected and hover colours keep their
                ' field defaults.
                Select Case Gradient
                    Case GradientStyleValue.Blue
                        GradientButtonNormalDark = Color.FromArgb(126, 166, 225)
                        GradientButtonNormalLight = Color.FromArgb(203, 225, 252)

                    Case GradientStyleValue.Olive
                        GradientButtonNormalDark = Color.FromArgb(178, 193, 140)
                        GradientButtonNormalLight = Color.FromArgb(234, 240, 207)

                    Case GradientStyleValue.Silver
                        GradientButtonNormalDark = Color.FromArgb(150, 148, 178)
                        GradientButtonNormalLight = Color.FromArgb(225, 226, 236)

                End Select
            End Set
        End Property

        ''' <summary>
        ''' Setting it does not repaint; the new look appears at the next paint.
        ''' </summary>
        Public Property Selected() As Boolean
            Get
                Return IsSelected
            End Get
            Set(ByVal Value As Boolean)
                IsSelected = Value
            End Set
        End Property
    End Class
End Namespace
