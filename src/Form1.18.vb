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
                    ch_Teki1_1_Px(i) = (B270 - 30) / 2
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

End Class
