Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The renderer: Timer1_Tick calls it every tick. It draws the play area, B360 by B480, back to
    ''' front into a new bitmap that PicOnScreen1 shows (StretchImage scales it to the layout).
    ''' Positions are top-left corners; only what is active is drawn.
    ''' </summary>
    Sub DisplayImage()
        Dim bmp As New Bitmap(B360, B480)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Black)

            ' Level > Alpha Blend Level 1-3 makes the effects (sparks, laser, explosions) more
            ' transparent; level 0 draws them opaque.
            Dim fx As New ImageAttributes()
            Dim cm As New ColorMatrix()
            cm.Matrix33 = 1.0F - 0.25F * m_Blend_Level
            fx.SetColorMatrix(cm)

            '背景 (Level > Back Object Level: how many layers above the first)
            Dim back0 As Image = picBack0_0_0.Image
            If m_Back_No = 2 Then back0 = picBack0_0_1.Image
            If m_Back_No = 3 Then back0 = picBack3_0_1.Image
            If m_Back_No = 4 Then back0 = picBack4_0_1.Image
            If m_Back_No = 5 Then back0 = picKiti0_0_0.Image
            DrawBack(g, back0, ch_Back0_0_0_Px, ch_Back0_0_0_Py)
            If m_Back_Object_Level >= 1 Then DrawBack(g, picBack1_0_0.Image, ch_Back1_0_0_Px, ch_Back1_0_0_Py)
            If m_Back_Object_Level >= 2 Then DrawBack(g, picBack2_0_0.Image, ch_Back2_0_0_Px, ch_Back2_0_0_Py)

            '敵
            For i As Integer = 0 To ch_Teki1_1_MAX
                If ch_Teki1_1_Active(i) = 1 Then DrawTeki1_1(g, i)
            Next

            '敵弾
            For i As Integer = 0 To ch_Teki1_1_MAX
                For j As Integer = 0 To ch_Teki1_1_V_Val1_1_0_MAX
                    If ch_Teki1_1_V_Val1_1_0_active(i, j) = 1 Then DrawSprite(g, picVal15.Image, ch_Teki1_1_V_Val1_1_0_x(i, j), ch_Teki1_1_V_Val1_1_0_y(i, j))
                Next
                For j As Integer = 0 To ch_Teki1_1_V4_1_Val0_0_0_MAX
                    If ch_Teki1_1_V4_1_Val0_0_0_active(i, j) = 1 Then DrawSprite(g, picVal15.Image, ch_Teki1_1_V4_1_Val0_0_0_x(i, j), ch_Teki1_1_V4_1_Val0_0_0_y(i, j))
                Next
            Next

            '爆発煙 (Option > Enemy Bakuen)
            If m_Teki_Bakuen_On = 1 Then
                For i As Integer = 0 To ch_Teki1_1_MAX
                    For j As Integer = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                        If ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 1 Then DrawSprite(g, picZbak5b.Image, ch_Teki1_1_Bakuhatuen1_1_0_x(i, j), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j), fx)
                    Next
                Next
            End If
            For j As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
                If ch_Jiki1_1_Bakuhatuen1_1_0_active(j) = 1 Then DrawSprite(g, picZbak5bb.Image, ch_Jiki1_1_Bakuhatuen1_1_0_x(j), ch_Jiki1_1_Bakuhatuen1_1_0_y(j), fx)
            Next

            'アイテム (swelling by cn1_1 while being collected)
            For i As Integer = 0 To ch_Teki1_1_MAX
                For j As Integer = 0 To ch_Item1_1_MAX
                    If ch_Item1_1_Active(i, j) = 1 Then
                        Dim cn As Integer = 0
                        If ch_Item1_1_Active2(i, j) = 1 Then cn = ch_Item1_1_cn1_1(i, j)
                        DrawCentred(g, picItem1_1.Image, ch_Item1_1_x(i, j) + 16, ch_Item1_1_y(i, j) + 16, 32 + cn, 32 + cn)
                    End If
                Next
            Next

            '自機
            If ch_Jiki1_1_Active = 1 Then DrawJiki1_1(g)

            'ショット
            DrawShot(g, ch_Jiki1_1_Shot1_1_Px, ch_Jiki1_1_Shot1_1_Py, ch_Jiki1_1_Shot1_1_Active, ch_Jiki1_1_Shot1_1_No)
            DrawShot(g, ch_Jiki1_1_Shot1_2_Px, ch_Jiki1_1_Shot1_2_Py, ch_Jiki1_1_Shot1_2_Active, ch_Jiki1_1_Shot1_2_No)
            DrawShot(g, ch_Jiki1_1_Shot1_3_Px, ch_Jiki1_1_Shot1_3_Py, ch_Jiki1_1_Shot1_3_Active, ch_Jiki1_1_Shot1_3_No)
            DrawShot(g, ch_Jiki1_1_Shot1_4_Px, ch_Jiki1_1_Shot1_4_Py, ch_Jiki1_1_Shot1_4_Active, ch_Jiki1_1_Shot1_4_No)
            DrawShot(g, ch_Jiki1_1_Shot1_5_Px, ch_Jiki1_1_Shot1_5_Py, ch_Jiki1_1_Shot1_5_Active, ch_Jiki1_1_Shot1_5_No)
            DrawShot(g, ch_Jiki1_1_Shot1_6_Px, ch_Jiki1_1_Shot1_6_Py, ch_Jiki1_1_Shot1_6_Active, ch_Jiki1_1_Shot1_6_No)
            DrawShot(g, ch_Jiki1_1_Shot1_7_Px, ch_Jiki1_1_Shot1_7_Py, ch_Jiki1_1_Shot1_7_Active, ch_Jiki1_1_Shot1_7_No)

            '火花
            DrawStb(g, ch_Jiki1_1_Stb1_1_Shot1_1_Px, ch_Jiki1_1_Stb1_1_Shot1_1_Py, ch_Jiki1_1_Stb1_1_Shot1_1_Active, fx, picSflh1_0.Image, picSflh1_1.Image, picSflh1_2.Image)
            DrawStb(g, ch_Jiki1_1_Stb1_1_Shot1_2_Px, ch_Jiki1_1_Stb1_1_Shot1_2_Py, ch_Jiki1_1_Stb1_1_Shot1_2_Active, fx, picSflh1_0.Image, picSflh1_1.Image, picSflh1_2.Image)
            DrawStb(g, ch_Jiki1_1_Stb1_1_Shot1_3_Px, ch_Jiki1_1_Stb1_1_Shot1_3_Py, ch_Jiki1_1_Stb1_1_Shot1_3_Active, fx, picSflh1_0.Image, picSflh1_1.Image, picSflh1_2.Image)
            DrawStb(g, ch_Jiki1_1_Stb1_1_Shot1_4_Px, ch_Jiki1_1_Stb1_1_Shot1_4_Py, ch_Jiki1_1_Stb1_1_Shot1_4_Active, fx, picFlw1_0.Image, picFlw1_1.Image, picFlw1_2.Image)
            DrawStb(g, ch_Jiki1_1_Stb1_1_Shot1_5_Px, ch_Jiki1_1_Stb1_1_Shot1_5_Py, ch_Jiki1_1_Stb1_1_Shot1_5_Active, fx, picFlhst1_2.Image, picFlhst2_2.Image)
            DrawStb(g, ch_Jiki1_1_Stb1_1_Shot1_6_Px, ch_Jiki1_1_Stb1_1_Shot1_6_Py, ch_Jiki1_1_Stb1_1_Shot1_6_Active, fx, picSflhv1_1.Image, picSflhv1_2.Image)
            DrawStb(g, ch_Jiki1_1_Stb1_1_Shot1_7_Px, ch_Jiki1_1_Stb1_1_Shot1_7_Py, ch_Jiki1_1_Stb1_1_Shot1_7_Active, fx, picFbom1_1.Image)
            DrawStb(g, ch_Jiki1_1_Stb1_1_RayShot1_1_Px, ch_Jiki1_1_Stb1_1_RayShot1_1_Py, ch_Jiki1_1_Stb1_1_RayShot1_1_Active, fx, picSflh1_0g.Image, picSflh1_1g.Image, picSflh1_2g.Image, picFlhst1_2g.Image)

            'ロックオンマーク (PlayStyle > Lock Mark), growing with cn
            If m_Lock_On = 1 Then
                For i As Integer = 0 To ch_Teki1_1_MAX
                    If ch_Jiki1_1_Lock1_1_Active(i) = 1 Then
                        Dim s As Integer = 20 + ch_Jiki1_1_Lock1_1_cn(i)
                        DrawCentred(g, picLockMk1_1.Image, ch_Jiki1_1_Lock1_1_x(i), ch_Jiki1_1_Lock1_1_y(i), s, s)
                    End If
                Next
            End If

            'ロックレーザー (PlayStyle > Lock Laser), each segment turned by its rot
            If m_Laser_On = 1 Then
                Dim ray() As Image = {picJ_L_1_1.Image, picJ_L_1_2.Image, picJ_L_1_3.Image}
                For i As Integer = 0 To 55
                    If bl_Ray2_ww1_Set_Active(i) <> 1 Then Continue For
                    For j As Integer = 0 To 19
                        If sp_bl_1y_Ray2_ww1_active(i, j) = 1 Then
                            Dim img As Image = ray(j Mod 3)
                            g.TranslateTransform(CSng(sp_bl_1y_Ray2_ww1_x(i, j)), CSng(sp_bl_1y_Ray2_ww1_y(i, j)))
                            g.RotateTransform(CSng(sp_bl_1y_Ray2_ww1_rot(i, j)))
                            g.DrawImage(img, New Rectangle(-img.Width \ 2, -img.Height \ 2, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, fx)
                            g.ResetTransform()
                        End If
                    Next
                Next
            End If

            '撃墜中の敵 (its explosion count runs)
            For i As Integer = 0 To ch_Teki1_1_MAX
                If ch_Teki1_1_Active(i) = 1 And ch_Teki1_1_BonBon_Cnt(i) >= 1 Then
                    Dim img As Image = picZsBon_h13.Image
                    If ch_Teki1_1_BonBon_Cnt(i) Mod 2 = 0 Then img = picZsBon_h14.Image
                    DrawCentred(g, img, ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15, img.Width, img.Height, fx)
                End If
            Next

            'テロップ
            DrawTelop1_1(g)

            ' Display > Blend lays the layer picture over the scene, translucent.
            If m_Di_Blend_On = 1 Then
                Dim lm As New ColorMatrix()
                lm.Matrix33 = 0.3F
                fx.SetColorMatrix(lm)
                DrawCentred(g, picLayerImage1_1.Image, B360 \ 2, B480 \ 2, B360, B480, fx)
            End If
            fx.Dispose()

            'スコア
            Using f As New Font(FontFamily.GenericSansSerif, 9.0F, FontStyle.Bold)
                g.DrawString("SCORE " & m_Score & "   HI " & m_HiScore, f, Brushes.White, 4, 4)
                g.DrawString("JIKI " & m_Jiki_Suu, f, Brushes.White, 4, 20)
                ' Display > Gage: the ship's speed bonus from the items (0 to 6).
                If m_Gage_On = 1 Then
                    g.DrawString("SPEED", f, Brushes.White, B360 - 130, 20)
                    g.FillRectangle(Brushes.Lime, B360 - 80, 24, 12 * ch_Item1_1_Jiki1_1_Speed, 8)
                    g.DrawRectangle(Pens.White, B360 - 80, 24, 72, 8)
                End If
            End Using
        End Using

        ' Layouts 6-10 turn the picture a quarter clockwise: up in the game is right on the screen.
        If igs1_1 >= 6 And igs1_1 <= 10 Then bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)

        Dim old As Image = PicOnScreen1.Image
        PicOnScreen1.Image = bmp
        If old IsNot Nothing Then old.Dispose()
    End Sub

    ''' <summary>
    ''' The stage flow: the title with the ship type pick (stage 0), the banners where
    ''' MoveTelop1_1 puts them, Next Stage with the record as the ship flies out of stages 1-4,
    ''' and after stage 5 the staff roll with the ranking and the hi-score.
    ''' </summary>
    Sub DrawTelop1_1(ByVal g As Graphics)
        Using f As New Font(FontFamily.GenericSansSerif, 10.0F, FontStyle.Bold)
            If m_Back_No = 0 Then
                If m_GameTime <= 100 Then DrawSprite(g, picTitle01.Image, 0, 0) Else DrawSprite(g, picTitle02.Image, 0, 0)
                ' Ticks 101-200: the three ship types, the picked one framed.
                If m_GameTime >= 101 Then
                    Dim cd() As Image = {picCd_Im_0_1.Image, picCd_Im_0_2.Image, picCd_Im_0_3.Image}
                    For k As Integer = 0 To 2
                        DrawCentred(g, cd(k), B360 * (k + 1) \ 4, 360, cd(k).Width, cd(k).Height)
                    Next
                    DrawCentred(g, picCd_Im_0_4.Image, B360 * m_Jiki_No \ 4, 360, picCd_Im_0_4.Image.Width, picCd_Im_0_4.Image.Height)
                End If
            End If

            DrawSprite(g, picGameStart1_1.Image, ch_GameStart1_1_Px, ch_GameStart1_1_Py)
            DrawSprite(g, picWarning1_1.Image, ch_Warning1_1_Px, ch_Warning1_1_Py)
            DrawSprite(g, picGameClear1_1.Image, ch_GameClear1_1_Px, ch_GameClear1_1_Py)
            DrawSprite(g, picGameOver1_1.Image, ch_GameOver1_1_Px, ch_GameOver1_1_Py)

            If m_Back_No >= 1 And m_Back_No <= 4 And m_GameTime >= 3901 And m_GameTime <= 4100 Then
                Dim ns As Image = picNextStage1_1.Image
                If (m_GameTime \ 10) Mod 2 = 1 Then ns = picNextStage1_2.Image
                DrawSprite(g, ns, (B360 - ns.Width) \ 2, 100)
                Dim kx As Integer = (B360 - picKiroku0_1.Image.Width) \ 2
                DrawSprite(g, picKiroku0_1.Image, kx, 160)
                g.DrawString("SCORE " & m_Score & vbCrLf & "KILLS " & m_Gekituisuu & vbCrLf & "ITEMS " & m_Itemusuu & vbCrLf & "TOTAL " & m_Totalsuu, f, Brushes.Black, kx + 10, 166)
            End If

            If m_Back_No = 5 And ch_StaffRoll1_1_Dy <> 0 Then
                DrawSprite(g, picEndText0_1.Image, ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
                DrawSprite(g, picEndText0_2.Image, ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 150)
                DrawSprite(g, picEndText0_3.Image, ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 300)
                ' The ranking rolls up behind the texts and stays in the middle.
                Dim ry As Integer = Math.Max(ch_StaffRoll1_1_Py + 500, 180)
                Dim rx As Integer = (B360 - picRanking0_1.Image.Width) \ 2
                DrawSprite(g, picRanking0_1.Image, rx, ry)
                g.DrawString("HI-SCORE " & m_HiScore, f, Brushes.Black, rx + 10, ry + 10)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Enemy i: the strong enemies (40, 41, 54) by stage, the others by slot, growing with
    ''' BkfCnt1_1; with 2.1D on stretched by Sx1_1/Sy1_1 against Sx1_2/Sy1_2.
    ''' </summary>
    Sub DrawTeki1_1(ByVal g As Graphics, ByVal i As Integer)
        Dim img As Image
        If i = 40 Or i = 41 Or i = 54 Then
            Dim boss() As Image = {picTeki2_0_11.Image, picTeki2_0_12.Image, picTeki2_0_13.Image, picTeki2_0_14.Image, picTeki2_0_15.Image}
            img = boss(Math.Min(Math.Max(m_Back_No, 1), 5) - 1)
        Else
            Select Case i
                Case 0 To 6 : img = picTeki1_0_1.Image
                Case 7 To 10 : img = picTeki1_0_2.Image
                Case 11 To 14 : img = picTeki1_0_3.Image
                Case 15 To 18 : img = picTeki1_0_4.Image
                Case 19 To 22 : img = picTeki1_0_5.Image
                Case 23 To 27 : img = picTeki1_0_6.Image
                Case 28 To 30 : img = picTeki1_0_7.Image
                Case 31 To 33
                    img = picTeki1_0_8.Image
                    If ch_Teki1_1_BkfCnt1_1(i) >= 5 Then img = picTeki1_0_8o.Image
                Case 50, 51 : img = picTeki1_0_9.Image
                Case 52 : img = picTeki1_0_10.Image
                Case 55 : img = picTeki1_0_11.Image
                Case Else : img = picTeki1_0_12.Image
            End Select
        End If
        Dim w As Integer = img.Width + ch_Teki1_1_BkfCnt1_1(i) \ 2
        Dim h As Integer = img.Height + ch_Teki1_1_BkfCnt1_1(i) \ 2
        If D2_1D = 1 Then
            w += (ch_Teki1_1_Sx1_1(i) - ch_Teki1_1_Sx1_2(i)) \ 4
            h += (ch_Teki1_1_Sy1_1(i) - ch_Teki1_1_Sy1_2(i)) \ 4
        End If
        DrawCentred(g, img, ch_Teki1_1_Px(i) + img.Width \ 2, ch_Teki1_1_Py(i) + img.Height \ 2, w, h)
    End Sub

    ''' <summary>
    ''' The ship with its blade circle (Option > Blade Circle). It blinks with its second picture
    ''' when Option > Jiki1 Tenmetu1 is on and while the blink count after a hit runs. With 2.1D on
    ''' it leans by its tilt counters: narrower and skewed toward the side it moves to.
    ''' </summary>
    Sub DrawJiki1_1(ByVal g As Graphics)
        Dim img As Image = picJiki1_1.Image
        If m_Jiki1_1_Tenmetu1_1 = 1 Or ch_Jiki1_1_BonBon_Cnt >= 1 Then
            If (m_GameTime \ 2) Mod 2 = 1 Then img = picJiki1_1_t1_1.Image
        End If
        If m_Jiki_BladeCircle = 1 Then
            Dim k As Image = picJiki1_1_Kou1_1_1.Image
            DrawCentred(g, k, ch_Jiki1_1_Px + img.Width \ 2, ch_Jiki1_1_Py + img.Height \ 2, k.Width, k.Height)
        End If
        Dim squeeze As Integer = 0, skew As Integer = 0
        If D2_1D = 1 Then
            squeeze = (ch_Jiki1_1_Sx1_1 + ch_Jiki1_1_Sx1_2) \ 2
            skew = (ch_Jiki1_1_Sy1_1 - ch_Jiki1_1_Sy1_2) \ 4
        End If
        Dim left As Integer = ch_Jiki1_1_Px + squeeze \ 2
        Dim right As Integer = ch_Jiki1_1_Px + img.Width - squeeze \ 2
        Dim pts() As Point = {New Point(left + skew, ch_Jiki1_1_Py), New Point(right + skew, ch_Jiki1_1_Py), New Point(left, ch_Jiki1_1_Py + img.Height)}
        g.DrawImage(img, pts)
    End Sub

    ''' <summary>
    ''' One shot kind: every active shot, in the picture of the kind's pattern number.
    ''' </summary>
    Sub DrawShot(ByVal g As Graphics, ByVal px() As Integer, ByVal py() As Integer, ByVal active() As Integer, ByVal no As Integer)
        Dim shot() As Image = {picMyshot1yg.Image, picMyshot1ygy.Image, picMyshot1ygb.Image, picMyshot1ygr_s.Image, picMyshot1ygg.Image, picMyshot1ygg_l.Image}
        Dim img As Image = picMyshot1yg_h.Image
        If no >= 1 And no <= 6 Then img = shot(no - 1)
        For i As Integer = 0 To active.Length - 1
            If active(i) = 1 Then DrawSprite(g, img, px(i), py(i))
        Next
    End Sub

    ''' <summary>
    ''' The hit sparks of one shot kind (enemy, shot, spark): every active one, the pictures taken
    ''' in turn by the spark's number.
    ''' </summary>
    Sub DrawStb(ByVal g As Graphics, ByVal px(,,) As Integer, ByVal py(,,) As Integer, ByVal active(,,) As Integer, ByVal fx As ImageAttributes, ByVal ParamArray pics() As Image)
        For i As Integer = 0 To active.GetUpperBound(0)
            For j As Integer = 0 To active.GetUpperBound(1)
                For k As Integer = 0 To active.GetUpperBound(2)
                    If active(i, j, k) = 1 Then DrawSprite(g, pics(k Mod pics.Length), px(i, j, k), py(i, j, k), fx)
                Next
            Next
        Next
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
    Sub DrawSprite(ByVal g As Graphics, ByVal img As Image, ByVal Px As Integer, ByVal Py As Integer, Optional ByVal ia As ImageAttributes = Nothing)
        If img Is Nothing Then Exit Sub
        g.DrawImage(img, New Rectangle(Px, Py, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)
    End Sub

    ''' <summary>
    ''' Draws a picture w by h centred on Cx, Cy.
    ''' </summary>
    Sub DrawCentred(ByVal g As Graphics, ByVal img As Image, ByVal Cx As Integer, ByVal Cy As Integer, ByVal w As Integer, ByVal h As Integer, Optional ByVal ia As ImageAttributes = Nothing)
        If img Is Nothing Or w <= 0 Or h <= 0 Then Exit Sub
        g.DrawImage(img, New Rectangle(Cx - w \ 2, Cy - h \ 2, w, h), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)
    End Sub

End Class
