' A label that paints a vertical gradient in its resting colours and draws blue edges only when
' BorderStyle is not None. Its text is centred only for MiddleCenter alignment, and an image is
' centred on x = 18. GradientStyle chooses the colours from the same three presets as
' GradientButton. The border flags and the style take effect at the next paint.
Namespace Controls
Public Class GradientLabel
    Inherits Label

    Public Enum GradientStyleValue
        Silver = 1
        Olive = 2
        Blue = 3
        Custom = 4
    End Enum
    Private Gradient As GradientStyleValue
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
        ' Starts with the Blue preset and all four edges enabled; the edges still need a border
        ' style to show.
        GradientStyle = GradientStyleValue.Blue
        BorderBottom = True
        BorderTop = True
        BorderLeft = True
        BorderRight = True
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
    Private Sub GradientLabel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim drawBrush As System.Drawing.Brush
        Dim drawRectangle As New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height)
        Dim P As New Point
        Dim StrSize As SizeF

        ' The gradient always runs from the light resting colour at the top to the dark one at the
        ' bottom.
        drawBrush = New System.Drawing.Drawing2D.LinearGradientBrush(drawRectangle, GradientButtonNormalLight, GradientButtonNormalDark, 90.0F)

        e.Graphics.FillRectangle(drawBrush, 0, 0, Me.DisplayRectangle.Width, Me.DisplayRectangle.Height)

        ' With BorderStyle None no edge is drawn, even when every per-edge flag is set.
        If Me.BorderStyle <> BorderStyle.None Then
            If BorderLeft Then
                e.Graphics.DrawLine(Pens.Blue, 0, 0, 0, Me.Height)
            End If
            If BorderRight Then
                e.Graphics.DrawLine(Pens.Blue, Me.DisplayRectangle.Width - 1, 0, Me.DisplayRectangle.Width - 1, Me.Height)
            End If
            If BorderTop Then
                e.Graphics.DrawLine(Pens.Blue, 0, 0, Me.DisplayRectangle.Width - 1, 0)
            End If
            If BorderBottom Then
                e.Graphics.DrawLine(Pens.Blue, 0, Me.DisplayRectangle.Height - 1, Me.DisplayRectangle.Width - 1, Me.DisplayRectangle.Height - 1)
            End If
        End If
        drawBrush.Dispose()

        StrSize = e.Graphics.MeasureString(Text, Font)

        ' Only MiddleCenter is positioned, and every other TextAlign leaves P at (0, 0), the
        ' top-left corner. For a 100 by 20 label and text measuring 40 by 14, P becomes (30, 3).
        Select Case TextAlign
            Case ContentAlignment.MiddleCenter
                P = New Point(CInt((Me.Width - StrSize.Width) / 2), CInt((Me.Height - StrSize.Height) / 2))

        End Select

        e.Graphics.DrawString(Me.Text, Font, Brushes.Black, P.X, P.Y)

        If Me.Image IsNot Nothing Then
            ' The image is centred on x = 18 whatever TextAlign is, so it can overlap text drawn
            ' at the left.
            e.Graphics.DrawImage(Me.Image, CSng((18 - (Me.Image.Width / 2))), CSng((Me.Height / 2) - Me.Image.Height / 2), CSng(Me.Image.Width), CSng(Me.Image.Height))
        End If

    End Sub
    Public Property GradientStyle() As GradientStyleValue
        Get
            Return Gradient
        End Get
        Set(ByVal Value As GradientStyleValue)
            Gradient = Value
            ' Custom leaves the resting colours unchanged; each other case sets its preset pair.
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

End Class
End Namespace
