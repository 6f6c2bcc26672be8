' Stand-in for SharpMap 0.9 (not served on NuGet): only the members this program calls, drawn with GDI+.
' MapImage: a PictureBox showing a rendered map image; its mouse events carry the world position
' under the cursor (from the control's Map), and the Pan tool drags the shown image while a button is held.

Namespace SharpMap.Forms

    Public Class MapImage
        Inherits PictureBox

        Public Enum Tools
            None
            Pan
        End Enum

        Public Delegate Sub MapMouseEventHandler(ByVal WorldPos As Geometries.Point, ByVal e As MouseEventArgs)

        Public Shadows Event MouseDown As MapMouseEventHandler
        Public Shadows Event MouseMove As MapMouseEventHandler
        Public Shadows Event MouseUp As MapMouseEventHandler

        Private mDragStart As System.Drawing.Point
        Private mDragging As Boolean
        Private mPanOffset As System.Drawing.Point

        ''' <summary>Map used to turn mouse positions into world positions.</summary>
        Public Property Map As SharpMap.Map
        Public Property ActiveTool As Tools = Tools.None
        ''' <summary>Index in Map.Layers of the layer meant for queries; kept as set (the program hit-tests itself).</summary>
        Public Property QueryLayerIndex As Integer

        Private Function WorldPosition(ByVal e As MouseEventArgs) As Geometries.Point
            If Map Is Nothing OrElse Map.Center Is Nothing OrElse Map.Size.Width = 0 Then Return Nothing
            Return Map.ImageToWorld(New PointF(e.X, e.Y))
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then
                mDragging = True
                mDragStart = e.Location
            End If
            RaiseEvent MouseDown(WorldPosition(e), e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            ' Handlers may switch the tool, so it is read after they ran.
            RaiseEvent MouseMove(WorldPosition(e), e)
            If mDragging AndAlso ActiveTool = Tools.Pan AndAlso Image IsNot Nothing Then
                mPanOffset = New System.Drawing.Point(e.X - mDragStart.X, e.Y - mDragStart.Y)
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            RaiseEvent MouseUp(WorldPosition(e), e)
            mDragging = False
            If Not mPanOffset.IsEmpty Then
                mPanOffset = System.Drawing.Point.Empty
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
            If mPanOffset.IsEmpty OrElse Image Is Nothing Then
                MyBase.OnPaint(pe)
            Else
                pe.Graphics.Clear(BackColor)
                pe.Graphics.DrawImageUnscaled(Image, mPanOffset.X, mPanOffset.Y)
            End If
        End Sub

    End Class

End Namespace
