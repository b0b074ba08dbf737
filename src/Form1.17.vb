Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The renderer: Timer1_Tick calls it every tick. It draws the play area, B270 by B480, back to
    ''' front into a new bitmap that PicOnScreen1 shows (StretchImage scales it to the layout).
    ''' </summary>
    Sub DisplayImage()
        Dim bmp As New Bitmap(B270, B480)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Black)

            '背景
            DrawBack(g, picBack0_0_0.Image, ch_Back0_0_0_Px, ch_Back0_0_0_Py)
            DrawBack(g, picBack1_0_0.Image, ch_Back1_0_0_Px, ch_Back1_0_0_Py)
            DrawBack(g, picBack2_0_0.Image, ch_Back2_0_0_Px, ch_Back2_0_0_Py)

            '自機
            If ch_Jiki1_1_Active = 1 Then DrawSprite(g, picJiki1_1.Image, ch_Jiki1_1_Px, ch_Jiki1_1_Py)
        End Using

        Dim old As Image = PicOnScreen1.Image
        PicOnScreen1.Image = bmp
        If old IsNot Nothing Then old.Dispose()
    End Sub

    ''' <summary>
    ''' A background layer scrolls down by Py and wraps at B480: it is drawn at Py and once more
    ''' B480 above it.
    ''' </summary>
    Sub DrawBack(ByVal g As Graphics, ByVal img As Image, ByVal Px As Integer, ByVal Py As Integer)
        DrawSprite(g, img, Px, Py)
        DrawSprite(g, img, Px, Py - B480)
    End Sub

    ''' <summary>
    ''' Draws a picture at its own size with its top-left corner at Px, Py.
    ''' </summary>
    Sub DrawSprite(ByVal g As Graphics, ByVal img As Image, ByVal Px As Integer, ByVal Py As Integer)
        If img Is Nothing Then Exit Sub
        g.DrawImage(img, Px, Py, img.Width, img.Height)
    End Sub

End Class
