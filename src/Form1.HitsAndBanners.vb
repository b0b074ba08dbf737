Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 被弾・撃墜 "

    ''' <summary>
    ''' Explosion count of the enemies. Each tick an active enemy hit (BonBon 1) counts
    ''' BonBon_Cnt up: an item drops at 8 (MoveItem1_1) and debris flies at 1 to 18
    ''' (MoveTeki1_1_Bakuhatuen1_1_0). Past 18 the enemy is switched off and parked as the bounds
    ''' reset of MoveTeki1_1 does, and the kill is counted.
    ''' </summary>
    Sub BonBonTeki1_1()
        For i As Integer = 0 To ch_Teki1_1_MAX
            If ch_Teki1_1_Active(i) = 1 And ch_Teki1_1_BonBon(i) = 1 Then
                ch_Teki1_1_BonBon_Cnt(i) += 1
                If ch_Teki1_1_BonBon_Cnt(i) > 18 Then
                    ch_Teki1_1_Px(i) = (B360 - 30) / 2
                    ch_Teki1_1_Py(i) = Er6550
                    ch_Teki1_1_Active(i) = 0
                    ch_Teki1_1_BonBon(i) = 0
                    ch_Teki1_1_BonBon_Cnt(i) = 0
                    m_Gekituisuu += 1
                End If
            End If
        Next
        ' The total holds kills and items together.
        m_Totalsuu = m_Gekituisuu + m_Itemusuu
    End Sub

    ''' <summary>
    ''' The ship hit (BonBon 1) by a bullet or an enemy. Unless Muteki Mode is on, a hit while
    ''' BonBon_Cnt is 0 takes one life and starts the blink count, which runs 60 ticks and then
    ''' clears itself and BonBon; hits during the blink take nothing. When the lives are out the
    ''' ship is switched off, its debris bursts (BonBon_Cnt 1 to 18), Game Over shows, and 150
    ''' ticks later the game is back at the title with the lives picked in the Player menu.
    ''' </summary>
    Sub BonBonJiki1_1()
        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 1 And ch_Jiki1_1_BonBon_Cnt = 0 Then
            If m_Muteki_Mode = 1 Then
                ch_Jiki1_1_BonBon = 0
            Else
                m_Jiki_Suu -= 1
                If m_Jiki_Suu <= 0 Then ch_Jiki1_1_Active = 0
            End If
        End If

        If ch_Jiki1_1_BonBon = 1 Then ch_Jiki1_1_BonBon_Cnt += 1

        '天滅終了
        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon_Cnt > 60 Then
            ch_Jiki1_1_BonBon = 0
            ch_Jiki1_1_BonBon_Cnt = 0
        End If

        'ゲームオーバー → タイトル
        If ch_Jiki1_1_Active = 0 And ch_Jiki1_1_BonBon_Cnt > 150 Then
            m_Jiki_Suu = 50000
            For Each item As ToolStripMenuItem In PlayerToolStripMenuItem.DropDownItems
                If item.Checked = True Then m_Jiki_Suu = CInt(Val(item.Text.Substring(9)))
            Next
            m_Back_No = 0
            m_GameTime = 0
            InitData1_1()
        End If
    End Sub

#End Region

#Region " テロップ "

    ''' <summary>
    ''' Moves the banners of the stage flow with their own fields, at the times of the flow in
    ''' Timer1_Tick and MoveJiki1_1: Game Start while the ship flies in (to 290), Warning before
    ''' the strong enemy 54 enters at 2950, Game Clear after stage 5 (3901 to 4100) and then the
    ''' staff roll until the wrap at 5500, Game Over once the ship is switched off. InitData1_1
    ''' parks them all at each stage's start; at the title they stay parked.
    ''' </summary>
    Sub MoveTelop1_1()
        If m_Back_No = 0 Then
            ParkTelop(ch_GameStart1_1_Px, ch_GameStart1_1_Py)
            ParkTelop(ch_Warning1_1_Px, ch_Warning1_1_Py)
            ParkTelop(ch_GameClear1_1_Px, ch_GameClear1_1_Py)
            ParkTelop(ch_GameOver1_1_Px, ch_GameOver1_1_Py)
            ParkTelop(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
            Exit Sub
        End If

        'ゲームスタート: drops in from the top
        If m_GameTime = 202 Then SetTelop(ch_GameStart1_1_Px, ch_GameStart1_1_Py, ch_GameStart1_1_Dx, ch_GameStart1_1_Dy, ch_GameStart1_1_Acnt, ch_GameStart1_1_Acn, picGameStart1_1.Image, -40, 0, 6, 35)
        If m_GameTime = 291 Then ParkTelop(ch_GameStart1_1_Px, ch_GameStart1_1_Py)
        StepTelop(ch_GameStart1_1_Px, ch_GameStart1_1_Py, ch_GameStart1_1_Dx, ch_GameStart1_1_Dy, ch_GameStart1_1_Acnt, ch_GameStart1_1_Acn)

        'Warning: slides in from the right to the centre
        If m_GameTime = 2800 Then
            SetTelop(ch_Warning1_1_Px, ch_Warning1_1_Py, ch_Warning1_1_Dx, ch_Warning1_1_Dy, ch_Warning1_1_Acnt, ch_Warning1_1_Acn, picWarning1_1.Image, 200, -8, 0, (B360 + picWarning1_1.Image.Width) \ 2 \ 8)
            ch_Warning1_1_Px = B360
        End If
        If m_GameTime = 2950 Then ParkTelop(ch_Warning1_1_Px, ch_Warning1_1_Py)
        StepTelop(ch_Warning1_1_Px, ch_Warning1_1_Py, ch_Warning1_1_Dx, ch_Warning1_1_Dy, ch_Warning1_1_Acnt, ch_Warning1_1_Acn)

        'ゲームクリア → スタッフロール
        If m_Back_No = 5 Then
            If m_GameTime = 3901 Then SetTelop(ch_GameClear1_1_Px, ch_GameClear1_1_Py, ch_GameClear1_1_Dx, ch_GameClear1_1_Dy, ch_GameClear1_1_Acnt, ch_GameClear1_1_Acn, picGameClear1_1.Image, -40, 0, 6, 35)
            If m_GameTime = 4101 Then
                ParkTelop(ch_GameClear1_1_Px, ch_GameClear1_1_Py)
                ch_StaffRoll1_1_Px = (B360 - picEndText0_1.Image.Width) \ 2
                ch_StaffRoll1_1_Py = B480
                ch_StaffRoll1_1_Dx = 0
                ch_StaffRoll1_1_Dy = -1
            End If
            StepTelop(ch_GameClear1_1_Px, ch_GameClear1_1_Py, ch_GameClear1_1_Dx, ch_GameClear1_1_Dy, ch_GameClear1_1_Acnt, ch_GameClear1_1_Acn)
            If m_GameTime > 4101 Then
                ch_StaffRoll1_1_Px += ch_StaffRoll1_1_Dx
                ch_StaffRoll1_1_Py += ch_StaffRoll1_1_Dy
            End If
        End If

        'ゲームオーバー: drops in once the ship is switched off
        If ch_Jiki1_1_Active = 0 And ch_GameOver1_1_Acn = 0 Then SetTelop(ch_GameOver1_1_Px, ch_GameOver1_1_Py, ch_GameOver1_1_Dx, ch_GameOver1_1_Dy, ch_GameOver1_1_Acnt, ch_GameOver1_1_Acn, picGameOver1_1.Image, -40, 0, 6, 35)
        StepTelop(ch_GameOver1_1_Px, ch_GameOver1_1_Py, ch_GameOver1_1_Dx, ch_GameOver1_1_Dy, ch_GameOver1_1_Acnt, ch_GameOver1_1_Acn)
    End Sub

    ''' <summary>
    ''' Places a banner centred across B360 at height y, to move by x_step, y_step for steps ticks.
    ''' </summary>
    Sub SetTelop(ByRef Px As Integer, ByRef Py As Integer, ByRef Dx As Integer, ByRef Dy As Integer, ByRef Acnt As Integer, ByRef Acn As Integer, ByVal img As Image, ByVal y As Integer, ByVal x_step As Integer, ByVal y_step As Integer, ByVal steps As Integer)
        Px = (B360 - img.Width) \ 2
        Py = y
        Dx = x_step
        Dy = y_step
        Acnt = 0
        Acn = steps
    End Sub

    Sub StepTelop(ByRef Px As Integer, ByRef Py As Integer, ByVal Dx As Integer, ByVal Dy As Integer, ByRef Acnt As Integer, ByVal Acn As Integer)
        If Acnt < Acn Then
            Px += Dx
            Py += Dy
            Acnt += 1
        End If
    End Sub

    ''' <summary>
    ''' Parks a banner off screen where InitData1_1 parks it.
    ''' </summary>
    Sub ParkTelop(ByRef Px As Integer, ByRef Py As Integer)
        Px = -2550
        Py = -3550
    End Sub

#End Region

End Class
