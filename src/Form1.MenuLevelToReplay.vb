' Menu click handlers on the main form turn checkable menu items into game setting fields: speed
' level, difficulty, replay recording, replay playback and a blink flag. Each handler reads its
' own item's Checked state when it runs, writes the matching field, then unchecks the other items
' in its group so at most one stays checked. Recording and playback exclude each other, so
' choosing one clears the other item and its flag.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub JikiSpeedLevel7ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSpeedLevel7ToolStripMenuItem.Click

        ' If the item is unchecked, the level keeps its previous value while every other speed
        ' item is still cleared. For example, unchecking item 7 leaves no item checked but the
        ' level stays 7.
        If JikiSpeedLevel7ToolStripMenuItem.Checked = True Then
            m_Jiki_Speed_Level = 7
        End If
        JikiSpeedLevel0ToolStripMenuItem.Checked = False
        JikiSpeedLevel1ToolStripMenuItem.Checked = False
        JikiSpeedLevel2ToolStripMenuItem.Checked = False
        JikiSpeedLevel3ToolStripMenuItem.Checked = False
        JikiSpeedLevel4ToolStripMenuItem.Checked = False
        JikiSpeedLevel5ToolStripMenuItem.Checked = False
        JikiSpeedLevel6ToolStripMenuItem.Checked = False
        JikiSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' Same pattern as level 7, clearing items 0 through 7 instead.
    ''' </summary>
    Private Sub JikiSpeedLevel8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSpeedLevel8ToolStripMenuItem.Click

        If JikiSpeedLevel8ToolStripMenuItem.Checked = True Then
            m_Jiki_Speed_Level = 8
        End If
        JikiSpeedLevel0ToolStripMenuItem.Checked = False
        JikiSpeedLevel1ToolStripMenuItem.Checked = False
        JikiSpeedLevel2ToolStripMenuItem.Checked = False
        JikiSpeedLevel3ToolStripMenuItem.Checked = False
        JikiSpeedLevel4ToolStripMenuItem.Checked = False
        JikiSpeedLevel5ToolStripMenuItem.Checked = False
        JikiSpeedLevel6ToolStripMenuItem.Checked = False
        JikiSpeedLevel7ToolStripMenuItem.Checked = False
    End Sub
    Private Sub VeryEasyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeryEasyToolStripMenuItem.Click

        ' Very Easy and Easy form a pair mapping to levels 0 and 1. The other item is cleared
        ' whether or not this one ended up checked.
        If VeryEasyToolStripMenuItem.Checked = True Then
            m_Game_Level = 0
        End If
        EasyToolStripMenuItem.Checked = False
    End Sub
    Private Sub EasyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EasyToolStripMenuItem.Click

        If EasyToolStripMenuItem.Checked = True Then
            m_Game_Level = 1
        End If
        VeryEasyToolStripMenuItem.Checked = False
    End Sub
    Private Sub RePlayMemoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplayMemoToolStripMenuItem.Click

        ' Two separate tests keep the flag equal to the item's state: 1 when checked, 0 when not.
        ' Recording always turns playback off.
        If ReplayMemoToolStripMenuItem.Checked = True Then
            m_RePlay_Memo_On = 1
        End If
        If ReplayMemoToolStripMenuItem.Checked = False Then
            m_RePlay_Memo_On = 0
        End If
        ReplayStartToolStripMenuItem.Checked = False
        m_RePlay_On = 0
    End Sub
    ' ha18, 3.6 2.2.3　コマンドの受付 
    Private Sub RePlayStartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplayStartToolStripMenuItem.Click

        ' Switching playback on zeroes the game time and decrements m_Back_No each time it is
        ' turned on.
        If ReplayStartToolStripMenuItem.Checked = True Then
            m_RePlay_On = 1
            ch_Jiki1_1_Replay_Mem(0) = 0 ' read start
            m_GameTime = 0
            m_Back_No -= 1
        End If
        ' Turning playback off also rewinds the read position, so a later start begins from
        ' element 0.
        If ReplayStartToolStripMenuItem.Checked = False Then
            m_RePlay_On = 0
            ch_Jiki1_1_Replay_Mem(0) = 0 ' read start
        End If
        ReplayMemoToolStripMenuItem.Checked = False
        m_RePlay_Memo_On = 0
    End Sub

    Private Sub Jiki1Tenmetu1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jiki1Tenmetu1ToolStripMenuItem.Click

        ' The blink flag mirrors the item exactly, 1 or 0.
        If Jiki1Tenmetu1ToolStripMenuItem.Checked = True Then
            m_Jiki1_1_Tenmetu1_1 = 1
        End If
        If Jiki1Tenmetu1ToolStripMenuItem.Checked = False Then
            m_Jiki1_1_Tenmetu1_1 = 0

        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
