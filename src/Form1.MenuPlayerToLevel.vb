Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicking the 40 entry stores 40 in m_Jiki_Suu and clears the marks of the other lives
    ''' entries. The handlers for 40, 50, 100, 1000, 5000 and 50000 that follow share this body and
    ''' differ only in the number written and in which entry is left off the list of entries to
    ''' uncheck.
    ''' </summary>
    Private Sub JikiSuu40ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu40ToolStripMenuItem.Click
        ' Every radio-style group in this form follows the same pattern. The setting is written
        ' only when the clicked entry ends up checked, and then every other entry in the group is
        ' unchecked. If the click leaves the entry unchecked, the setting keeps its previous
        ' value. Setting Checked from code raises CheckedChanged but not Click, so unchecking the
        ' other entries does not run their handlers and cannot loop back here.
        If JikiSuu40ToolStripMenuItem.Checked = True Then
            ' The number is written as it stands, so after this line m_Jiki_Suu holds 40 whatever
            ' it held before; nothing here checks the old value or limits the new one.
            m_Jiki_Suu = 40
        End If
        ' This list must name every other lives entry. An entry added to the menu has to be added
        ' to each handler's list too, or two entries can show as checked at the same time.
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        ' The 40 entry does not appear in this list, so the handler never clears the mark of the
        ' entry that was just clicked.
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Same shape as the 40 handler: it writes 50, and its list swaps the 50 entry for the 40
    ''' entry.
    ''' </summary>
    Private Sub JikiSuu50ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu50ToolStripMenuItem.Click
        ' The If reads Checked as it stands when Click is raised. The unchecking lines sit outside
        ' the If, so they run on every click, including one that leaves this entry unchecked and
        ' m_Jiki_Suu unchanged.
        If JikiSuu50ToolStripMenuItem.Checked = True Then
            ' Example: with 40 picked before, a click that leaves this entry checked turns
            ' m_Jiki_Suu from 40 into 50, and the line below for the 40 entry removes the old
            ' mark.
            m_Jiki_Suu = 50
        End If
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        ' This line moves the single check mark away from 40 when 50 is chosen.
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 100. The unchecking lines only assign False, and assigning Checked in code raises no
    ''' Click, so their order has no effect on the result.
    ''' </summary>
    Private Sub JikiSuu100ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu100ToolStripMenuItem.Click
        If JikiSuu100ToolStripMenuItem.Checked = True Then
            ' After this line m_Jiki_Suu is 100; the previous lives value is overwritten, not
            ' added to.
            m_Jiki_Suu = 100
        End If
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 1000, ten times the 100 entry; the list leaves out the 1000 entry and names the other
    ''' twelve.
    ''' </summary>
    Private Sub JikiSuu1000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu1000ToolStripMenuItem.Click
        If JikiSuu1000ToolStripMenuItem.Checked = True Then
            ' m_Jiki_Suu takes 1000 only when the entry ends up checked, so reading the field
            ' later gives the value from the last click that left its entry checked, not from the
            ' last entry clicked.
            m_Jiki_Suu = 1000
        End If
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu5000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 5000; as in the other lives handlers, the twelve lines after the If run on every
    ''' click.
    ''' </summary>
    Private Sub JikiSuu5000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu5000ToolStripMenuItem.Click
        If JikiSuu5000ToolStripMenuItem.Checked = True Then
            ' Example: picking 5000 while 1000 is checked sets m_Jiki_Suu to 5000, and the 1000
            ' line below clears the old mark, leaving only this entry checked.
            m_Jiki_Suu = 5000
        End If
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 50000, the largest value this file puts into m_Jiki_Suu; its list ends with the 5000
    ''' entry instead of the 50000 entry.
    ''' </summary>
    Private Sub JikiSuu50000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu50000ToolStripMenuItem.Click
        If JikiSuu50000ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 50000
        End If
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JIkiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu30ToolStripMenuItem.Checked = False
        JikiSuu40ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        ' After the last line the twelve listed entries are all unchecked, so this entry is the
        ' only one of the thirteen named here that can still carry a mark.
        JikiSuu5000ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Version1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Version1ToolStripMenuItem.Click
        ' Show opens the window modelessly, so the game form stays usable while the window is
        ' open.
        Version1.Show()
    End Sub

    Private Sub TextDocument1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextDocument1ToolStripMenuItem.Click
        ' This window also opens modelessly, like the version window above.
        TextDocument1.Show()
    End Sub

    ''' <summary>
    ''' Picks the first normal shot by writing a Py_Ft flag and a No number into each of seven
    ''' slots. Across the six shot handlers, an active slot always pairs Py_Ft 1 with a nonzero No,
    ''' and an inactive slot sets both to 0. Normal Shot 1 uses slots 1 to 3 with No 1, Normal Shot
    ''' 2 uses the same slots with 2, and Power Shot uses them with 3. Front Back uses slots 1 and 4
    ''' with 4. Wave uses slots 1, 4, 5 and 6 with 4, 4, 5 and 5. Bom uses slot 7 with 6.
    ''' </summary>
    Private Sub NormalShot1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalShot1ToolStripMenuItem.Click

        ' Here the If guards all fourteen writes, so a click that leaves this entry unchecked
        ' changes no slot, and every slot keeps what the last written pattern set.
        If NormalShot1ToolStripMenuItem.Checked = True Then
            ' Each shot handler writes all seven slot pairs, and it writes 0 into the unused ones,
            ' so a pattern picked earlier leaves no slot active. For example, moving from Normal
            ' Shot 1 to Front Back Shot clears slots 2 and 3 and keeps slots 1 and 4 active.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1 : ch_Jiki1_1_Shot1_1_No = 1
            ch_Jiki1_1_Shot1_2_Py_Ft = 1 : ch_Jiki1_1_Shot1_2_No = 1
            ch_Jiki1_1_Shot1_3_Py_Ft = 1 : ch_Jiki1_1_Shot1_3_No = 1
            ' Slots 4 to 7 are set to 0 so that flags left at 1 by Front Back, Wave or Bom Shot
            ' are cleared.
            ch_Jiki1_1_Shot1_4_Py_Ft = 0 : ch_Jiki1_1_Shot1_4_No = 0
            ch_Jiki1_1_Shot1_5_Py_Ft = 0 : ch_Jiki1_1_Shot1_5_No = 0
            ch_Jiki1_1_Shot1_6_Py_Ft = 0 : ch_Jiki1_1_Shot1_6_No = 0
            ch_Jiki1_1_Shot1_7_Py_Ft = 0 : ch_Jiki1_1_Shot1_7_No = 0
        End If
        ' The shot menu has six entries, and each shot handler unchecks the other five.
        NormalShot2ToolStripMenuItem.Checked = False
        PowerShotToolStripMenuItem.Checked = False
        FrontBackShotToolStripMenuItem.Checked = False
        WaveShotToolStripMenuItem.Checked = False
        ' Normal Shot 1 is the entry being handled, so it is missing from this list and keeps its
        ' mark.
        BomShotToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes the second normal shot; it differs from Normal Shot 1 only in the No number of slots
    ''' 1 to 3.
    ''' </summary>
    Private Sub NormalShot2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalShot2ToolStripMenuItem.Click
        If NormalShot2ToolStripMenuItem.Checked = True Then
            ' This uses the same slots as Normal Shot 1, with slots 1 to 3 active and 4 to 7 off.
            ' Only the number written into each active slot changes, from 1 to 2.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1 : ch_Jiki1_1_Shot1_1_No = 2
            ' Since Normal Shot 1, Normal Shot 2 and Power Shot share slots 1 to 3, switching
            ' among them changes only the No values; the Py_Ft flags stay 1 in slots 1 to 3 and 0
            ' in slots 4 to 7.
            ch_Jiki1_1_Shot1_2_Py_Ft = 1 : ch_Jiki1_1_Shot1_2_No = 2
            ch_Jiki1_1_Shot1_3_Py_Ft = 1 : ch_Jiki1_1_Shot1_3_No = 2
            ch_Jiki1_1_Shot1_4_Py_Ft = 0 : ch_Jiki1_1_Shot1_4_No = 0
            ch_Jiki1_1_Shot1_5_Py_Ft = 0 : ch_Jiki1_1_Shot1_5_No = 0
            ch_Jiki1_1_Shot1_6_Py_Ft = 0 : ch_Jiki1_1_Shot1_6_No = 0
            ch_Jiki1_1_Shot1_7_Py_Ft = 0 : ch_Jiki1_1_Shot1_7_No = 0
        End If
        ' The list names Normal Shot 1 in place of Normal Shot 2, which keeps its mark.
        NormalShot1ToolStripMenuItem.Checked = False
        PowerShotToolStripMenuItem.Checked = False
        FrontBackShotToolStripMenuItem.Checked = False
        WaveShotToolStripMenuItem.Checked = False
        BomShotToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes Power Shot, the third of the patterns that use slots 1 to 3.
    ''' </summary>
    Private Sub PowerShotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerShotToolStripMenuItem.Click
        If PowerShotToolStripMenuItem.Checked = True Then
            ' Power Shot also uses slots 1 to 3, here with the number 3.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1 : ch_Jiki1_1_Shot1_1_No = 3
            ch_Jiki1_1_Shot1_2_Py_Ft = 1 : ch_Jiki1_1_Shot1_2_No = 3
            ' Example: moving from Normal Shot 2 to Power Shot turns No in slots 1 to 3 from 2
            ' into 3; slots 4 to 7 were already 0 and are written as 0 again.
            ch_Jiki1_1_Shot1_3_Py_Ft = 1 : ch_Jiki1_1_Shot1_3_No = 3
            ch_Jiki1_1_Shot1_4_Py_Ft = 0 : ch_Jiki1_1_Shot1_4_No = 0
            ch_Jiki1_1_Shot1_5_Py_Ft = 0 : ch_Jiki1_1_Shot1_5_No = 0
            ch_Jiki1_1_Shot1_6_Py_Ft = 0 : ch_Jiki1_1_Shot1_6_No = 0
            ch_Jiki1_1_Shot1_7_Py_Ft = 0 : ch_Jiki1_1_Shot1_7_No = 0
        End If
        NormalShot1ToolStripMenuItem.Checked = False
        NormalShot2ToolStripMenuItem.Checked = False
        FrontBackShotToolStripMenuItem.Checked = False
        WaveShotToolStripMenuItem.Checked = False
        BomShotToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Front Back Shot uses two slots, 1 and 4, instead of the three consecutive slots of the
    ''' patterns above.
    ''' </summary>
    Private Sub FrontBackShotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrontBackShotToolStripMenuItem.Click
        If FrontBackShotToolStripMenuItem.Checked = True Then
            ' Example: moving from Power Shot to this pattern changes slot 1's No from 3 to 4,
            ' turns slot 4 on with No 4, and clears slots 2 and 3.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1 : ch_Jiki1_1_Shot1_1_No = 4
            ' Front Back Shot uses slots 1 and 4, both with the number 4. The slots are written
            ' out of numeric order, but every slot from 1 to 7 is still set.
            ch_Jiki1_1_Shot1_4_Py_Ft = 1 : ch_Jiki1_1_Shot1_4_No = 4
            ' Clearing slots 2 and 3 undoes the part of the normal and power patterns that this
            ' pattern does not share.
            ch_Jiki1_1_Shot1_2_Py_Ft = 0 : ch_Jiki1_1_Shot1_2_No = 0
            ch_Jiki1_1_Shot1_3_Py_Ft = 0 : ch_Jiki1_1_Shot1_3_No = 0
            ch_Jiki1_1_Shot1_5_Py_Ft = 0 : ch_Jiki1_1_Shot1_5_No = 0
            ch_Jiki1_1_Shot1_6_Py_Ft = 0 : ch_Jiki1_1_Shot1_6_No = 0
            ch_Jiki1_1_Shot1_7_Py_Ft = 0 : ch_Jiki1_1_Shot1_7_No = 0
        End If
        NormalShot1ToolStripMenuItem.Checked = False
        NormalShot2ToolStripMenuItem.Checked = False
        PowerShotToolStripMenuItem.Checked = False
        WaveShotToolStripMenuItem.Checked = False
        BomShotToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Wave Shot has the most active slots of the six patterns, with four slots active.
    ''' </summary>
    Private Sub WaveShotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaveShotToolStripMenuItem.Click
        If WaveShotToolStripMenuItem.Checked = True Then
            ' Slots 1 and 4 receive exactly what Front Back Shot writes, so switching between
            ' these two patterns only changes slots 5 and 6.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1 : ch_Jiki1_1_Shot1_1_No = 4
            ch_Jiki1_1_Shot1_4_Py_Ft = 1 : ch_Jiki1_1_Shot1_4_No = 4
            ' Wave Shot keeps the Front Back pair in slots 1 and 4 and adds slots 5 and 6 with the
            ' number 5, so four slots are active.
            ch_Jiki1_1_Shot1_5_Py_Ft = 1 : ch_Jiki1_1_Shot1_5_No = 5
            ch_Jiki1_1_Shot1_6_Py_Ft = 1 : ch_Jiki1_1_Shot1_6_No = 5
            ' Slots 2, 3 and 7 are the three that Wave leaves off; they are set to 0 so that flags
            ' an earlier pattern left in them are cleared.
            ch_Jiki1_1_Shot1_2_Py_Ft = 0 : ch_Jiki1_1_Shot1_2_No = 0
            ch_Jiki1_1_Shot1_3_Py_Ft = 0 : ch_Jiki1_1_Shot1_3_No = 0
            ch_Jiki1_1_Shot1_7_Py_Ft = 0 : ch_Jiki1_1_Shot1_7_No = 0
        End If
        NormalShot1ToolStripMenuItem.Checked = False
        NormalShot2ToolStripMenuItem.Checked = False
        PowerShotToolStripMenuItem.Checked = False
        FrontBackShotToolStripMenuItem.Checked = False
        BomShotToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Bom Shot is the only pattern with a single active slot.
    ''' </summary>
    Private Sub BomShotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BomShotToolStripMenuItem.Click
        If BomShotToolStripMenuItem.Checked = True Then
            ' Bom Shot is the only pattern that turns slot 7 on, and it turns slots 1 to 6 off.
            ch_Jiki1_1_Shot1_7_Py_Ft = 1 : ch_Jiki1_1_Shot1_7_No = 6
            ' Example: moving from Wave Shot to Bom Shot clears slots 1, 4, 5 and 6, which were
            ' on, and turns on slot 7 with No 6, so four active slots become one.
            ch_Jiki1_1_Shot1_1_Py_Ft = 0 : ch_Jiki1_1_Shot1_1_No = 0
            ch_Jiki1_1_Shot1_2_Py_Ft = 0 : ch_Jiki1_1_Shot1_2_No = 0
            ch_Jiki1_1_Shot1_3_Py_Ft = 0 : ch_Jiki1_1_Shot1_3_No = 0
            ch_Jiki1_1_Shot1_4_Py_Ft = 0 : ch_Jiki1_1_Shot1_4_No = 0
            ch_Jiki1_1_Shot1_5_Py_Ft = 0 : ch_Jiki1_1_Shot1_5_No = 0
            ch_Jiki1_1_Shot1_6_Py_Ft = 0 : ch_Jiki1_1_Shot1_6_No = 0
        End If
        ' As in the other shot handlers, these five lines run even when the click leaves Bom Shot
        ' unchecked, so the menu can then show no shot checked while the slots keep the last
        ' pattern written.
        NormalShot1ToolStripMenuItem.Checked = False
        NormalShot2ToolStripMenuItem.Checked = False
        PowerShotToolStripMenuItem.Checked = False
        FrontBackShotToolStripMenuItem.Checked = False
        WaveShotToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The auto-play group has four entries, three modes and Off, and each handler unchecks the
    ''' other three.
    ''' </summary>
    Private Sub AutoPlay1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay1ToolStripMenuItem.Click
        If AutoPlay1ToolStripMenuItem.Checked = True Then
            ' m_AutoPlay_On takes 1, 2 or 3 from these entries and 0 from the Off entry, so only 0
            ' means auto-play is off.
            m_AutoPlay_On = 1
        End If
        ' AutoPlay1 is left off its own list; these three lines clear the other two modes and Off.
        AutoPlay2ToolStripMenuItem.Checked = False
        AutoPlay3ToolStripMenuItem.Checked = False
        AutoPlayOffToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes mode 2; it matches the mode 1 handler apart from the value and the entry left off the
    ''' list.
    ''' </summary>
    Private Sub AutoPlay2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay2ToolStripMenuItem.Click
        If AutoPlay2ToolStripMenuItem.Checked = True Then
            ' Example: with mode 1 active, a checked click here turns m_AutoPlay_On from 1 into 2,
            ' and the first line after the If clears the mode 1 mark.
            m_AutoPlay_On = 2
        End If
        AutoPlay1ToolStripMenuItem.Checked = False
        AutoPlay3ToolStripMenuItem.Checked = False
        AutoPlayOffToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes mode 3, the highest value m_AutoPlay_On takes in this file.
    ''' </summary>
    Private Sub AutoPlay3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay3ToolStripMenuItem.Click
        If AutoPlay3ToolStripMenuItem.Checked = True Then
            m_AutoPlay_On = 3
        End If
        AutoPlay1ToolStripMenuItem.Checked = False
        AutoPlay2ToolStripMenuItem.Checked = False
        AutoPlayOffToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 0 when Off ends up checked; a click that leaves Off unchecked keeps the mode number
    ''' already stored.
    ''' </summary>
    Private Sub AutoPlayOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlayOffToolStripMenuItem.Click
        If AutoPlayOffToolStripMenuItem.Checked = True Then
            ' Off belongs to the same group as the three modes, so picking it unchecks all three.
            m_AutoPlay_On = 0
        End If
        ' Each of the three mode entries is cleared here, which is the whole group apart from Off.
        AutoPlay1ToolStripMenuItem.Checked = False
        AutoPlay2ToolStripMenuItem.Checked = False
        AutoPlay3ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' m_Di_Blend_On only ever receives 1 or 0 here, matching the entry's Checked value as read
    ''' during the click.
    ''' </summary>
    Private Sub BlendLevel0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlendLevel0ToolStripMenuItem.Click
        If BlendLevel0ToolStripMenuItem.Checked = True Then
            ' This entry works as an on/off switch, not as a member of a radio group. It sets
            ' m_Di_Blend_On from its own checked state and leaves the level entries below
            ' untouched, so the chosen level survives turning blending off and on again.
            m_Di_Blend_On = 1
        End If
        ' This is a second test rather than an Else, but both tests read the same Checked value,
        ' so exactly one of the two assignments runs on each click.
        If BlendLevel0ToolStripMenuItem.Checked = False Then
            ' Example: when blending is on and the click leaves the entry unchecked, the first
            ' test fails and this one writes 0.
            m_Di_Blend_On = 0
        End If
    End Sub

    ''' <summary>
    ''' m_Blend_Level takes 1, 2 or 3, one value for each level entry; no entry in this file writes
    ''' 0 to it.
    ''' </summary>
    Private Sub BlendLevel1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlendLevel1ToolStripMenuItem.Click
        If BlendLevel1ToolStripMenuItem.Checked = True Then
            ' Choosing a level neither changes m_Di_Blend_On nor unchecks BlendLevel0, so the
            ' level and the on/off switch are set independently of each other.
            m_Blend_Level = 1
        End If
        ' Only the three level entries uncheck each other; BlendLevel0 stays outside this group.
        BlendLevel2ToolStripMenuItem.Checked = False
        ' Level 1 is left off its own list, so after a checked click only level 1 of the three
        ' carries a mark.
        BlendLevel3ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes level 2; the two lines after the If clear levels 1 and 3 on every click.
    ''' </summary>
    Private Sub BlendLevel2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlendLevel2ToolStripMenuItem.Click
        If BlendLevel2ToolStripMenuItem.Checked = True Then
            ' Example: with level 3 chosen, a checked click here changes m_Blend_Level from 3 to 2
            ' and clears level 3's mark.
            m_Blend_Level = 2
        End If
        BlendLevel1ToolStripMenuItem.Checked = False
        BlendLevel3ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes level 3, the highest blend level written in this file.
    ''' </summary>
    Private Sub BlendLevel3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlendLevel3ToolStripMenuItem.Click
        If BlendLevel3ToolStripMenuItem.Checked = True Then
            m_Blend_Level = 3
        End If
        BlendLevel1ToolStripMenuItem.Checked = False
        ' Level 2 is the last entry cleared; the handler never touches BlendLevel0 or
        ' m_Di_Blend_On.
        BlendLevel2ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Level 0 here is an ordinary member of the group, unlike BlendLevel0, so choosing it writes 0
    ''' and clears levels 1 to 8.
    ''' </summary>
    Private Sub BackSpeedLevel0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackSpeedLevel0ToolStripMenuItem.Click
        If BackSpeedLevel0ToolStripMenuItem.Checked = True Then
            ' m_Back_Speed_Level receives the number in the name of the clicked entry. The entries
            ' in this group run from 0 to 8.
            m_Back_Speed_Level = 0
        End If
        ' These eight lines clear every back speed level except 0; each handler in the group lists
        ' the eight numbers other than its own.
        BackSpeedLevel1ToolStripMenuItem.Checked = False
        BackSpeedLevel2ToolStripMenuItem.Checked = False
        BackSpeedLevel3ToolStripMenuItem.Checked = False
        BackSpeedLevel4ToolStripMenuItem.Checked = False
        BackSpeedLevel5ToolStripMenuItem.Checked = False
        BackSpeedLevel6ToolStripMenuItem.Checked = False
        BackSpeedLevel7ToolStripMenuItem.Checked = False
        BackSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes back speed 1; the body matches level 0 with 1 in place of 0.
    ''' </summary>
    Private Sub BackSpeedLevel1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackSpeedLevel1ToolStripMenuItem.Click
        If BackSpeedLevel1ToolStripMenuItem.Checked = True Then
            ' Example: picking 1 while 8 is checked changes m_Back_Speed_Level from 8 to 1, and
            ' the level 8 line below removes the old mark.
            m_Back_Speed_Level = 1
        End If
        BackSpeedLevel0ToolStripMenuItem.Checked = False
        BackSpeedLevel2ToolStripMenuItem.Checked = False
        BackSpeedLevel3ToolStripMenuItem.Checked = False
        BackSpeedLevel4ToolStripMenuItem.Checked = False
        BackSpeedLevel5ToolStripMenuItem.Checked = False
        BackSpeedLevel6ToolStripMenuItem.Checked = False
        BackSpeedLevel7ToolStripMenuItem.Checked = False
        BackSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 2 and clears levels 0, 1 and 3 to 8.
    ''' </summary>
    Private Sub BackSpeedLevel2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackSpeedLevel2ToolStripMenuItem.Click
        If BackSpeedLevel2ToolStripMenuItem.Checked = True Then
            m_Back_Speed_Level = 2
        End If
        BackSpeedLevel0ToolStripMenuItem.Checked = False
        BackSpeedLevel1ToolStripMenuItem.Checked = False
        BackSpeedLevel3ToolStripMenuItem.Checked = False
        BackSpeedLevel4ToolStripMenuItem.Checked = False
        BackSpeedLevel5ToolStripMenuItem.Checked = False
        BackSpeedLevel6ToolStripMenuItem.Checked = False
        BackSpeedLevel7ToolStripMenuItem.Checked = False
        BackSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 3; like every handler in the group, its If guards only the one assignment.
    ''' </summary>
    Private Sub BackSpeedLevel3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackSpeedLevel3ToolStripMenuItem.Click
        If BackSpeedLevel3ToolStripMenuItem.Checked = True Then
            m_Back_Speed_Level = 3
        End If
        BackSpeedLevel0ToolStripMenuItem.Checked = False
        BackSpeedLevel1ToolStripMenuItem.Checked = False
        BackSpeedLevel2ToolStripMenuItem.Checked = False
        BackSpeedLevel4ToolStripMenuItem.Checked = False
        BackSpeedLevel5ToolStripMenuItem.Checked = False
        BackSpeedLevel6ToolStripMenuItem.Checked = False
        BackSpeedLevel7ToolStripMenuItem.Checked = False
        BackSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 4, the middle of the 0 to 8 range.
    ''' </summary>
    Private Sub BackSpeedLevel4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackSpeedLevel4ToolStripMenuItem.Click
        If BackSpeedLevel4ToolStripMenuItem.Checked = True Then
            m_Back_Speed_Level = 4
        End If
        BackSpeedLevel0ToolStripMenuItem.Checked = False
        BackSpeedLevel1ToolStripMenuItem.Checked = False
        BackSpeedLevel2ToolStripMenuItem.Checked = False
        BackSpeedLevel3ToolStripMenuItem.Checked = False
        BackSpeedLevel5ToolStripMenuItem.Checked = False
        BackSpeedLevel6ToolStripMenuItem.Checked = False
        BackSpeedLevel7ToolStripMenuItem.Checked = False
        BackSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 5 and clears the other eight levels, whether or not this entry ends up checked.
    ''' </summary>
    Private Sub BackSpeedLevel5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackSpeedLevel5ToolStripMenuItem.Click
        If BackSpeedLevel5ToolStripMenuItem.Checked = True Then
            m_Back_Speed_Level = 5
        End If
        BackSpeedLevel0ToolStripMenuItem.Checked = False
        BackSpeedLevel1ToolStripMenuItem.Checked = False
        BackSpeedLevel2ToolStripMenuItem.Checked = False
        BackSpeedLevel3ToolStripMenuItem.Checked = False
        BackSpeedLevel4ToolStripMenuItem.Checked = False
        BackSpeedLevel6ToolStripMenuItem.Checked = False
        BackSpeedLevel7ToolStripMenuItem.Checked = False
        BackSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 6; the list skips only the level 6 entry.
    ''' </summary>
    Private Sub BackSpeedLevel6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackSpeedLevel6ToolStripMenuItem.Click
        If BackSpeedLevel6ToolStripMenuItem.Checked = True Then
            m_Back_Speed_Level = 6
        End If
        BackSpeedLevel0ToolStripMenuItem.Checked = False
        BackSpeedLevel1ToolStripMenuItem.Checked = False
        BackSpeedLevel2ToolStripMenuItem.Checked = False
        BackSpeedLevel3ToolStripMenuItem.Checked = False
        BackSpeedLevel4ToolStripMenuItem.Checked = False
        BackSpeedLevel5ToolStripMenuItem.Checked = False
        BackSpeedLevel7ToolStripMenuItem.Checked = False
        BackSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 7; its list runs from 0 to 6 and then jumps to 8, skipping its own level.
    ''' </summary>
    Private Sub BackSpeedLevel7ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackSpeedLevel7ToolStripMenuItem.Click
        If BackSpeedLevel7ToolStripMenuItem.Checked = True Then
            m_Back_Speed_Level = 7
        End If
        BackSpeedLevel0ToolStripMenuItem.Checked = False
        BackSpeedLevel1ToolStripMenuItem.Checked = False
        BackSpeedLevel2ToolStripMenuItem.Checked = False
        BackSpeedLevel3ToolStripMenuItem.Checked = False
        BackSpeedLevel4ToolStripMenuItem.Checked = False
        BackSpeedLevel5ToolStripMenuItem.Checked = False
        BackSpeedLevel6ToolStripMenuItem.Checked = False
        BackSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 8, the largest back speed level any entry sets.
    ''' </summary>
    Private Sub BackSpeedLevel8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackSpeedLevel8ToolStripMenuItem.Click
        If BackSpeedLevel8ToolStripMenuItem.Checked = True Then
            m_Back_Speed_Level = 8
        End If
        BackSpeedLevel0ToolStripMenuItem.Checked = False
        BackSpeedLevel1ToolStripMenuItem.Checked = False
        BackSpeedLevel2ToolStripMenuItem.Checked = False
        BackSpeedLevel3ToolStripMenuItem.Checked = False
        BackSpeedLevel4ToolStripMenuItem.Checked = False
        BackSpeedLevel5ToolStripMenuItem.Checked = False
        BackSpeedLevel6ToolStripMenuItem.Checked = False
        ' Level 7 is the last entry cleared, since level 8 is the one handled here.
        BackSpeedLevel7ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The back object group has three entries, 0 to 2, and each handler clears the other two.
    ''' </summary>
    Private Sub BackObjectLevel0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackObjectLevel0ToolStripMenuItem.Click
        If BackObjectLevel0ToolStripMenuItem.Checked = True Then
            ' m_Back_Object_Level takes 0, 1 or 2, one value for each of the three entries.
            m_Back_Object_Level = 0
        End If
        ' Clearing levels 1 and 2 leaves level 0 as the only marked entry of the three after a
        ' checked click.
        BackObjectLevel1ToolStripMenuItem.Checked = False
        BackObjectLevel2ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Example: with level 2 chosen, a checked click here changes m_Back_Object_Level from 2 to 1,
    ''' and the line for level 2 clears its mark.
    ''' </summary>
    Private Sub BackObjectLevel1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackObjectLevel1ToolStripMenuItem.Click
        If BackObjectLevel1ToolStripMenuItem.Checked = True Then
            m_Back_Object_Level = 1
        End If
        BackObjectLevel0ToolStripMenuItem.Checked = False
        BackObjectLevel2ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 2, the highest value m_Back_Object_Level takes in this file.
    ''' </summary>
    Private Sub BackObjectLevel2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackObjectLevel2ToolStripMenuItem.Click
        If BackObjectLevel2ToolStripMenuItem.Checked = True Then
            m_Back_Object_Level = 2
        End If
        BackObjectLevel0ToolStripMenuItem.Checked = False
        BackObjectLevel1ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' This group mirrors the back speed group: each entry is named by a level and writes that
    ''' number into m_Jiki_Speed_Level.
    ''' </summary>
    Private Sub JikiSpeedLevel0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSpeedLevel0ToolStripMenuItem.Click
        If JikiSpeedLevel0ToolStripMenuItem.Checked = True Then
            ' m_Jiki_Speed_Level receives the number in the name of the clicked entry. Each
            ' handler unchecks every other entry from level 0 to level 8.
            m_Jiki_Speed_Level = 0
        End If
        ' This line and the seven after it clear levels 1 to 8 and leave level 0 alone.
        JikiSpeedLevel1ToolStripMenuItem.Checked = False
        JikiSpeedLevel2ToolStripMenuItem.Checked = False
        JikiSpeedLevel3ToolStripMenuItem.Checked = False
        JikiSpeedLevel4ToolStripMenuItem.Checked = False
        JikiSpeedLevel5ToolStripMenuItem.Checked = False
        JikiSpeedLevel6ToolStripMenuItem.Checked = False
        JikiSpeedLevel7ToolStripMenuItem.Checked = False
        JikiSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 1 and clears levels 0 and 2 to 8.
    ''' </summary>
    Private Sub JikiSpeedLevel1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSpeedLevel1ToolStripMenuItem.Click
        If JikiSpeedLevel1ToolStripMenuItem.Checked = True Then
            ' Example: with level 4 chosen, a checked click here changes m_Jiki_Speed_Level from 4
            ' to 1, and the level 4 line below clears the old mark.
            m_Jiki_Speed_Level = 1
        End If
        JikiSpeedLevel0ToolStripMenuItem.Checked = False
        JikiSpeedLevel2ToolStripMenuItem.Checked = False
        JikiSpeedLevel3ToolStripMenuItem.Checked = False
        JikiSpeedLevel4ToolStripMenuItem.Checked = False
        JikiSpeedLevel5ToolStripMenuItem.Checked = False
        JikiSpeedLevel6ToolStripMenuItem.Checked = False
        JikiSpeedLevel7ToolStripMenuItem.Checked = False
        JikiSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 2; the eight lines after the If run on every click.
    ''' </summary>
    Private Sub JikiSpeedLevel2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSpeedLevel2ToolStripMenuItem.Click
        If JikiSpeedLevel2ToolStripMenuItem.Checked = True Then
            m_Jiki_Speed_Level = 2
        End If
        JikiSpeedLevel0ToolStripMenuItem.Checked = False
        JikiSpeedLevel1ToolStripMenuItem.Checked = False
        JikiSpeedLevel3ToolStripMenuItem.Checked = False
        JikiSpeedLevel4ToolStripMenuItem.Checked = False
        JikiSpeedLevel5ToolStripMenuItem.Checked = False
        JikiSpeedLevel6ToolStripMenuItem.Checked = False
        JikiSpeedLevel7ToolStripMenuItem.Checked = False
        JikiSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 3 and clears the eight other levels.
    ''' </summary>
    Private Sub JikiSpeedLevel3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSpeedLevel3ToolStripMenuItem.Click
        If JikiSpeedLevel3ToolStripMenuItem.Checked = True Then
            m_Jiki_Speed_Level = 3
        End If
        JikiSpeedLevel0ToolStripMenuItem.Checked = False
        JikiSpeedLevel1ToolStripMenuItem.Checked = False
        JikiSpeedLevel2ToolStripMenuItem.Checked = False
        JikiSpeedLevel4ToolStripMenuItem.Checked = False
        JikiSpeedLevel5ToolStripMenuItem.Checked = False
        JikiSpeedLevel6ToolStripMenuItem.Checked = False
        JikiSpeedLevel7ToolStripMenuItem.Checked = False
        JikiSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 4, the middle of the 0 to 8 range in this group.
    ''' </summary>
    Private Sub JikiSpeedLevel4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSpeedLevel4ToolStripMenuItem.Click
        If JikiSpeedLevel4ToolStripMenuItem.Checked = True Then
            m_Jiki_Speed_Level = 4
        End If
        JikiSpeedLevel0ToolStripMenuItem.Checked = False
        JikiSpeedLevel1ToolStripMenuItem.Checked = False
        JikiSpeedLevel2ToolStripMenuItem.Checked = False
        JikiSpeedLevel3ToolStripMenuItem.Checked = False
        JikiSpeedLevel5ToolStripMenuItem.Checked = False
        JikiSpeedLevel6ToolStripMenuItem.Checked = False
        JikiSpeedLevel7ToolStripMenuItem.Checked = False
        JikiSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 5; like the rest of the group, it reads only its own Checked value and no other
    ''' entry's.
    ''' </summary>
    Private Sub JikiSpeedLevel5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSpeedLevel5ToolStripMenuItem.Click
        If JikiSpeedLevel5ToolStripMenuItem.Checked = True Then
            m_Jiki_Speed_Level = 5
        End If
        JikiSpeedLevel0ToolStripMenuItem.Checked = False
        JikiSpeedLevel1ToolStripMenuItem.Checked = False
        JikiSpeedLevel2ToolStripMenuItem.Checked = False
        JikiSpeedLevel3ToolStripMenuItem.Checked = False
        JikiSpeedLevel4ToolStripMenuItem.Checked = False
        JikiSpeedLevel6ToolStripMenuItem.Checked = False
        JikiSpeedLevel7ToolStripMenuItem.Checked = False
        JikiSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Writes 6; its list names levels 0 to 5, 7 and 8.
    ''' </summary>
    Private Sub JikiSpeedLevel6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSpeedLevel6ToolStripMenuItem.Click
        If JikiSpeedLevel6ToolStripMenuItem.Checked = True Then
            m_Jiki_Speed_Level = 6
        End If
        JikiSpeedLevel0ToolStripMenuItem.Checked = False
        JikiSpeedLevel1ToolStripMenuItem.Checked = False
        JikiSpeedLevel2ToolStripMenuItem.Checked = False
        JikiSpeedLevel3ToolStripMenuItem.Checked = False
        JikiSpeedLevel4ToolStripMenuItem.Checked = False
        JikiSpeedLevel5ToolStripMenuItem.Checked = False
        JikiSpeedLevel7ToolStripMenuItem.Checked = False
        ' The list ends with level 8, the top of the range this group's handlers clear.
        JikiSpeedLevel8ToolStripMenuItem.Checked = False
    End Sub

End Class
