Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' m_Back_No selects the scene. DrawTelop1_1 draws the title and ship pick at 0, the Next Stage
    ''' record between stages at 1 to 4, and the staff roll at 5. DisplayImage maps 2, 3, 4 and 5 to
    ''' their own base backgrounds; every other value keeps picBack0_0_0. DrawTeki1_1 clamps it to
    ''' 1..5 for the boss picture, so the title's 0 uses the first one. m_Jiki_No places the pick
    ''' frame at B360 * m_Jiki_No \ 4, so 1, 2 and 3 give x = 90, 180 and 270, the centres of the
    ''' three cards. m_Jiki_Suu is printed after "JIKI".
    ''' </summary>
    Dim m_Back_No As Integer = 0, m_Jiki_No As Integer = 1, m_Jiki_Suu As Integer = 50000
    ''' <summary>
    ''' DisplayImage draws the lock marks only while m_Lock_On is 1 and the lock laser segments only
    ''' while m_Laser_On is 1; any other value hides them without touching their arrays.
    ''' </summary>
    Dim m_Lock_On As Integer = 1, m_Lock_On_No As Integer = 1, m_Laser_On As Integer = 1, m_Laser_On_No As Integer = 1

    ''' <summary>
    ''' m_GameTime is the tick clock that the drawing code keys on. The title switches picture after
    ''' tick 100, the ship pick shows from 101, and Next Stage shows from 3901 to 4100, swapping
    ''' picture every 10 ticks. For example, 3915 \ 10 = 391 is odd, so picNextStage1_2 is shown.
    ''' m_Score and m_HiScore are printed on every frame; m_Gekituisuu, m_Itemusuu and m_Totalsuu
    ''' appear only in the record as KILLS, ITEMS and TOTAL.
    ''' </summary>
    Dim m_GameTime As Integer = 0, m_Score As Integer = 0, m_Gekituisuu As Integer = 0, m_Itemusuu As Integer = 0, m_CoinItemusuu As Integer = 0, m_Totalsuu As Integer = 0 _
    , m_HiScore As Integer = 0
    Dim WG1366 As Integer = 1366, HG768 As Integer = 768
    ''' <summary>
    ''' B360 by B480 is the size of the bitmap DisplayImage builds each tick. DrawBack wraps at
    ''' B480, and the card columns, Next Stage centring and gauge position derive from B360. For
    ''' example, the gauge frame starts at 360 - 80 = 280 and its 72-pixel width ends at 352.
    ''' Pictures are drawn at their own size, so changing these values moves the layout but does not
    ''' rescale the art.
    ''' </summary>
    Dim B360 As Integer = 360, B480 As Integer = 480
    ''' <summary>
    ''' igs1_1 at its default of -1 leaves the frame upright. A value of 6 to 10 rotates the
    ''' finished 360 by 480 bitmap into 480 by 360 after everything, text included, is drawn. When
    ''' D2_1D is 1, DrawTeki1_1 stretches enemies by their Sx/Sy counters and DrawJiki1_1 squeezes
    ''' and skews the ship.
    ''' </summary>
    Dim igs1_1 As Integer = -1, igs_max1_1 As Integer = 0, iwfs1_1 As Integer = 0, D2_1D As Integer = 1 _
    , Click_Jiki_No As Integer = 0, Click_Shot_No As Integer = 0
    Dim Tenmetu As Integer = 1, m_Muteki_Mode As Integer = 0, m_SpeedUp_On As Integer = 1, m_BackFire_On As Integer = 1

    Dim Er5550 As Integer = -5550, Er6550 As Integer = -6550
    Dim On_Cnt As Integer = 0, On_Px As Integer = 0, On_Py As Integer = 0 '円周リサージェンス判定

    ''' <summary>
    ''' When this is 1, picLayerImage1_1 is stretched over the whole play area at alpha 0.3, after
    ''' the banners but before the score text, so the text stays fully opaque. The same
    ''' ImageAttributes object is reused, which is why this is the last effect drawn with it.
    ''' </summary>
    Dim m_Di_Blend_On As Integer = 0 'シーンブレンド　（単一色透過波動）
    ''' <summary>
    ''' When 1, DisplayImage draws the SPEED gauge, filled 12 pixels per point of
    ''' ch_Item1_1_Jiki1_1_Speed inside a 72-pixel frame. A value of 6 fills the frame exactly, and
    ''' 3 fills half.
    ''' </summary>
    Dim m_Gage_On As Integer = 0 'HP%表示

    ''' <summary>
    ''' m_Teki_Bakuen_On gates only the enemy smoke; the ship's smoke is drawn regardless.
    ''' m_Blend_Level sets the effects' alpha to 1 - 0.25 * level, so 0 gives 1.0, the default 2
    ''' gives 0.5, and 3 gives 0.25. m_Back_Object_Level counts the extra background layers drawn
    ''' over the base: 1 adds picBack1_0_0, and 2 or more adds picBack2_0_0 as well.
    ''' </summary>
    Dim m_Mouse_On As Integer = 1, m_Game_Level As Integer = 5 _
    , m_AutoPlay_On As Integer = 0, m_RePlay_Memo_On As Integer = 0, m_RePlay_On As Integer = 0 _
    , m_Teki_Bakuen_On As Integer = 1, m_Blend_Level As Integer = 2, m_Back_Speed_Level As Integer = 0 _
    , m_Back_Object_Level As Integer = 2, m_Jiki_Speed_Level As Integer = 0, m_Itemu_On As Integer = 1

    ''' <summary>
    ''' When 1, DrawJiki1_1 draws picJiki1_1_Kou1_1_1 at its own size, centred on the ship's centre,
    ''' before the ship itself, so the ship lies on top of it.
    ''' </summary>
    Dim m_Jiki_BladeCircle As Integer = 1 'JAVA版と同じ範囲円（配列円＞円の範囲設定）ね

    ''' <summary>
    ''' When this is 1, the ship blinks for as long as it stays set, not only after a hit. The
    ''' second picture is used when (m_GameTime \ 2) Mod 2 = 1, that is on ticks 2, 3, 6, 7 and so
    ''' on, so each picture holds for two ticks.
    ''' </summary>
    Dim m_Jiki1_1_Tenmetu1_1 As Integer = 0

    ''' <summary>
    ''' Each replay array is declared with upper bound 240000, so it holds 240001 Integer entries,
    ''' index 0 through 240000. The 23 replay arrays on these lines together take 23 × 240001 × 4
    ''' bytes, about 22 MB, allocated when the form is constructed whether or not replay is used.
    ''' Keep all their bounds equal if one index walks them together.
    ''' </summary>
    Dim ch_Jiki1_1_Replay_Px(ch_Jiki1_1_Replay_MAX) As Integer, ch_Jiki1_1_Replay_Py(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_1_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer, ch_Jiki1_1_Shot1_1_Replay_No(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_2_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer, ch_Jiki1_1_Shot1_2_Replay_No(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_3_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer, ch_Jiki1_1_Shot1_3_Replay_No(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_4_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer, ch_Jiki1_1_Shot1_4_Replay_No(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_5_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer, ch_Jiki1_1_Shot1_5_Replay_No(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_6_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer, ch_Jiki1_1_Shot1_6_Replay_No(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_7_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer, ch_Jiki1_1_Shot1_7_Replay_No(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_J_Laser1_1_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_J_Laser1_1_Hn1_1_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_J_Laser1_1_Hn1_2_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_J_Laser1_1_Bn1_1_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_J_Laser1_1_Bn1_2_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_J_Laser1_1_Bn1_3_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer
    Dim ch_Jiki1_1_J_Laser1_1_Bn1_4_Replay_Ft(ch_Jiki1_1_Replay_MAX) As Integer
    ''' <summary>
    ''' Its bound of 0 gives a single entry, at index 0.
    ''' </summary>
    Dim ch_Jiki1_1_Replay_Mem(0) As Integer

    ''' <summary>
    ''' A bound of 9 gives 10 slots per shot array. The first dimension of this kind's Stb array and
    ''' the middle dimension of its Stb1_1 arrays use the same bound, so resizing the pool means
    ''' resizing those too.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Px(ch_Jiki1_1_Shot1_1_MAX) As Integer, ch_Jiki1_1_Shot1_1_Py(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' For drawing, DrawShot reads only Px, Py and Active of this pool. It loops to Active.Length -
    ''' 1 and indexes Px and Py with the same i, so those two arrays must be at least as long as
    ''' Active.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Dx(ch_Jiki1_1_Shot1_1_MAX) As Integer, ch_Jiki1_1_Shot1_1_Dy(ch_Jiki1_1_Shot1_1_MAX) As Integer, ch_Jiki1_1_Shot1_1_Drt(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Only the value 1 in Active makes DrawShot draw a slot; any other value, such as the default
    ''' 0, leaves it hidden, so clearing a shot means setting its flag to something other than 1.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Dr(ch_Jiki1_1_Shot1_1_MAX) As Double, ch_Jiki1_1_Shot1_1_Active(ch_Jiki1_1_Shot1_1_MAX) As Integer, ch_Jiki1_1_Shot1_1_Acnt(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Stb(9, 245) pairs each of the 10 shot slots with each of the 246 ch_Teki1_1 slots, since the
    ''' ch_Teki1_1 arrays also use bound 245.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Stf(ch_Jiki1_1_Shot1_1_MAX) As Integer, ch_Jiki1_1_Shot1_1_Stb(ch_Jiki1_1_Shot1_1_MAX, ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' ch_Jiki1_1_Shot1_1_No chooses the picture for every shot of this kind. Values 1 to 6 index
    ''' the six shot pictures in DrawShot, for example 4 gives picMyshot1ygr_s. Any other value, 0
    ''' included, falls back to picMyshot1yg_h.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_No As Integer = 1, ch_Jiki1_2_Shot1_1_No As Integer = 1
    ''' <summary>
    ''' Bounds (245, 9, 6) give 246 × 10 × 7 = 17,220 entries per array. The first bound matches the
    ''' ch_Teki1_1 arrays and the middle one matches the Shot1_1 pool.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' DrawStb walks all three dimensions of Active using its GetUpperBound values and indexes Px
    ''' and Py with the same (i, j, k), so all three arrays must keep the same shape. Kinds 1 to 3
    ''' cycle three spark pictures by k Mod 3, so sparks 0, 3 and 6 share the first picture.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Active(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' This pool has the same layout as Shot1_1, and its sparks are drawn with the same three
    ''' pictures.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_2_Px(ch_Jiki1_1_Shot1_2_MAX) As Integer, ch_Jiki1_1_Shot1_2_Py(ch_Jiki1_1_Shot1_2_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_2_Dx(ch_Jiki1_1_Shot1_2_MAX) As Integer, ch_Jiki1_1_Shot1_2_Dy(ch_Jiki1_1_Shot1_2_MAX) As Integer, ch_Jiki1_1_Shot1_2_Drt(ch_Jiki1_1_Shot1_2_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_2_Dr(ch_Jiki1_1_Shot1_2_MAX) As Double, ch_Jiki1_1_Shot1_2_Active(ch_Jiki1_1_Shot1_2_MAX) As Integer, ch_Jiki1_1_Shot1_2_Acnt(ch_Jiki1_1_Shot1_2_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_2_Stf(ch_Jiki1_1_Shot1_2_MAX) As Integer, ch_Jiki1_1_Shot1_2_Stb(ch_Jiki1_1_Shot1_2_MAX, ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Like ch_Jiki1_1_Shot1_1_No, this picks the picture for every shot of kind 2, with the same
    ''' fallback outside 1 to 6.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_2_No As Integer = 1, ch_Jiki1_2_Shot1_2_No As Integer = 1
    Dim ch_Jiki1_1_Stb1_1_Shot1_2_Px(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_2_MAX, ch_Jiki1_1_Stb1_1_Shot1_2_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_2_Py(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_2_MAX, ch_Jiki1_1_Stb1_1_Shot1_2_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_2_Dx(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_2_MAX, ch_Jiki1_1_Stb1_1_Shot1_2_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_2_Dy(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_2_MAX, ch_Jiki1_1_Stb1_1_Shot1_2_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_2_Active(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_2_MAX, ch_Jiki1_1_Stb1_1_Shot1_2_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_2_Sxyct(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_2_MAX, ch_Jiki1_1_Stb1_1_Shot1_2_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_3_Px(ch_Jiki1_1_Shot1_3_MAX) As Integer, ch_Jiki1_1_Shot1_3_Py(ch_Jiki1_1_Shot1_3_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_3_Dx(ch_Jiki1_1_Shot1_3_MAX) As Integer, ch_Jiki1_1_Shot1_3_Dy(ch_Jiki1_1_Shot1_3_MAX) As Integer, ch_Jiki1_1_Shot1_3_Drt(ch_Jiki1_1_Shot1_3_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_3_Dr(ch_Jiki1_1_Shot1_3_MAX) As Double, ch_Jiki1_1_Shot1_3_Active(ch_Jiki1_1_Shot1_3_MAX) As Integer, ch_Jiki1_1_Shot1_3_Acnt(ch_Jiki1_1_Shot1_3_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_3_Stf(ch_Jiki1_1_Shot1_3_MAX) As Integer, ch_Jiki1_1_Shot1_3_Stb(ch_Jiki1_1_Shot1_3_MAX, ch_Teki1_1_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_3_No As Integer = 1, ch_Jiki1_2_Shot1_3_No As Integer = 1
    Dim ch_Jiki1_1_Stb1_1_Shot1_3_Px(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_3_MAX, ch_Jiki1_1_Stb1_1_Shot1_3_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_3_Py(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_3_MAX, ch_Jiki1_1_Stb1_1_Shot1_3_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_3_Dx(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_3_MAX, ch_Jiki1_1_Stb1_1_Shot1_3_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_3_Dy(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_3_MAX, ch_Jiki1_1_Stb1_1_Shot1_3_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_3_Active(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_3_MAX, ch_Jiki1_1_Stb1_1_Shot1_3_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_3_Sxyct(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_3_MAX, ch_Jiki1_1_Stb1_1_Shot1_3_MAX) As Integer
    ''' <summary>
    ''' This shot kind has a pool of 50 (bound 49), and its Stb and Stb1_1 arrays use 49 in the
    ''' matching position. Each three-dimensional array holds 246 × 50 × 7 = 86,100 entries.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_4_Px(ch_Jiki1_1_Shot1_4_MAX) As Integer, ch_Jiki1_1_Shot1_4_Py(ch_Jiki1_1_Shot1_4_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_4_Dx(ch_Jiki1_1_Shot1_4_MAX) As Integer, ch_Jiki1_1_Shot1_4_Dy(ch_Jiki1_1_Shot1_4_MAX) As Integer, ch_Jiki1_1_Shot1_4_Drt(ch_Jiki1_1_Shot1_4_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_4_Dr(ch_Jiki1_1_Shot1_4_MAX) As Double, ch_Jiki1_1_Shot1_4_Active(ch_Jiki1_1_Shot1_4_MAX) As Integer, ch_Jiki1_1_Shot1_4_Acnt(ch_Jiki1_1_Shot1_4_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_4_Stf(ch_Jiki1_1_Shot1_4_MAX) As Integer, ch_Jiki1_1_Shot1_4_Stb(ch_Jiki1_1_Shot1_4_MAX, ch_Teki1_1_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_4_No As Integer = 1, ch_Jiki1_2_Shot1_4_No As Integer = 1
    ''' <summary>
    ''' The sparks of kind 4 cycle picFlw1_0, picFlw1_1 and picFlw1_2 by k Mod 3, under the same
    ''' blend alpha as the other effects.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_4_Px(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_4_MAX, ch_Jiki1_1_Stb1_1_Shot1_4_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_4_Py(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_4_MAX, ch_Jiki1_1_Stb1_1_Shot1_4_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_4_Dx(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_4_MAX, ch_Jiki1_1_Stb1_1_Shot1_4_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_4_Dy(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_4_MAX, ch_Jiki1_1_Stb1_1_Shot1_4_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_4_Active(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_4_MAX, ch_Jiki1_1_Stb1_1_Shot1_4_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_4_Sxyct(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_4_MAX, ch_Jiki1_1_Stb1_1_Shot1_4_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_5_Px(ch_Jiki1_1_Shot1_5_MAX) As Integer, ch_Jiki1_1_Shot1_5_Py(ch_Jiki1_1_Shot1_5_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_5_Dx(ch_Jiki1_1_Shot1_5_MAX) As Integer, ch_Jiki1_1_Shot1_5_Dy(ch_Jiki1_1_Shot1_5_MAX) As Integer, ch_Jiki1_1_Shot1_5_Drt(ch_Jiki1_1_Shot1_5_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_5_Dr(ch_Jiki1_1_Shot1_5_MAX) As Double, ch_Jiki1_1_Shot1_5_Active(ch_Jiki1_1_Shot1_5_MAX) As Integer, ch_Jiki1_1_Shot1_5_Acnt(ch_Jiki1_1_Shot1_5_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_5_Stf(ch_Jiki1_1_Shot1_5_MAX) As Integer, ch_Jiki1_1_Shot1_5_Stb(ch_Jiki1_1_Shot1_5_MAX, ch_Teki1_1_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_5_No As Integer = 1, ch_Jiki1_2_Shot1_5_No As Integer = 1
    ''' <summary>
    ''' Kind 5 passes two pictures to DrawStb, so its sparks alternate: even k gives picFlhst1_2 and
    ''' odd k gives picFlhst2_2.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_5_Px(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_5_MAX, ch_Jiki1_1_Stb1_1_Shot1_5_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_5_Py(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_5_MAX, ch_Jiki1_1_Stb1_1_Shot1_5_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_5_Dx(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_5_MAX, ch_Jiki1_1_Stb1_1_Shot1_5_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_5_Dy(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_5_MAX, ch_Jiki1_1_Stb1_1_Shot1_5_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_5_Active(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_5_MAX, ch_Jiki1_1_Stb1_1_Shot1_5_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_5_Sxyct(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_5_MAX, ch_Jiki1_1_Stb1_1_Shot1_5_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_6_Px(ch_Jiki1_1_Shot1_6_MAX) As Integer, ch_Jiki1_1_Shot1_6_Py(ch_Jiki1_1_Shot1_6_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_6_Dx(ch_Jiki1_1_Shot1_6_MAX) As Integer, ch_Jiki1_1_Shot1_6_Dy(ch_Jiki1_1_Shot1_6_MAX) As Integer, ch_Jiki1_1_Shot1_6_Drt(ch_Jiki1_1_Shot1_6_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_6_Dr(ch_Jiki1_1_Shot1_6_MAX) As Double, ch_Jiki1_1_Shot1_6_Active(ch_Jiki1_1_Shot1_6_MAX) As Integer, ch_Jiki1_1_Shot1_6_Acnt(ch_Jiki1_1_Shot1_6_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_6_Stf(ch_Jiki1_1_Shot1_6_MAX) As Integer, ch_Jiki1_1_Shot1_6_Stb(ch_Jiki1_1_Shot1_6_MAX, ch_Teki1_1_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_6_No As Integer = 1, ch_Jiki1_2_Shot1_6_No As Integer = 1
    ''' <summary>
    ''' Kind 6 also alternates two pictures, picSflhv1_1 for even k and picSflhv1_2 for odd k.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_6_Px(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_6_MAX, ch_Jiki1_1_Stb1_1_Shot1_6_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_6_Py(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_6_MAX, ch_Jiki1_1_Stb1_1_Shot1_6_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_6_Dx(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_6_MAX, ch_Jiki1_1_Stb1_1_Shot1_6_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_6_Dy(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_6_MAX, ch_Jiki1_1_Stb1_1_Shot1_6_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_6_Active(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_6_MAX, ch_Jiki1_1_Stb1_1_Shot1_6_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_6_Sxyct(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_6_MAX, ch_Jiki1_1_Stb1_1_Shot1_6_MAX) As Integer
    ''' <summary>
    ''' This shot kind has a pool of 80 (bound 79), and its Stb and Stb1_1 arrays use 79 in the
    ''' matching position. Each Stb1_1 array below holds 246 × 80 × 7 = 137,760 Integers, about 551
    ''' KB, so the six of them take about 3.3 MB.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_7_Px(ch_Jiki1_1_Shot1_7_MAX) As Integer, ch_Jiki1_1_Shot1_7_Py(ch_Jiki1_1_Shot1_7_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_7_Dx(ch_Jiki1_1_Shot1_7_MAX) As Integer, ch_Jiki1_1_Shot1_7_Dy(ch_Jiki1_1_Shot1_7_MAX) As Integer, ch_Jiki1_1_Shot1_7_Drt(ch_Jiki1_1_Shot1_7_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_7_Dr(ch_Jiki1_1_Shot1_7_MAX) As Double, ch_Jiki1_1_Shot1_7_Active(ch_Jiki1_1_Shot1_7_MAX) As Integer, ch_Jiki1_1_Shot1_7_Acnt(ch_Jiki1_1_Shot1_7_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_7_Stf(ch_Jiki1_1_Shot1_7_MAX) As Integer, ch_Jiki1_1_Shot1_7_Stb(ch_Jiki1_1_Shot1_7_MAX, ch_Teki1_1_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_7_No As Integer = 1, ch_Jiki1_2_Shot1_7_No As Integer = 1
    ''' <summary>
    ''' Kind 7 passes a single picture, so k Mod 1 is always 0 and every spark of this kind looks
    ''' the same.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_7_Px(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_7_MAX, ch_Jiki1_1_Stb1_1_Shot1_7_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_7_Py(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_7_MAX, ch_Jiki1_1_Stb1_1_Shot1_7_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_7_Dx(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_7_MAX, ch_Jiki1_1_Stb1_1_Shot1_7_MAX) As Integer, ch_Jiki1_1_Stb1_1_Shot1_7_Dy(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_7_MAX, ch_Jiki1_1_Stb1_1_Shot1_7_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_7_Active(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_7_MAX, ch_Jiki1_1_Stb1_1_Shot1_7_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_7_Sxyct(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_7_MAX, ch_Jiki1_1_Stb1_1_Shot1_7_MAX) As Integer

    ''' <summary>
    ''' The Ray2 arrays hold 22 entries (bound 21) per ch_Teki1_1 slot. The RayShot1_1 arrays below
    ''' share the bounds 245 and 21 and add a third bound of 6, which gives 246 × 22 × 7 = 37,884
    ''' entries each.
    ''' </summary>
    Dim sp_bl_1y_Ray2_ww1_x(ch_Teki1_1_MAX, 21) As Double, sp_bl_1y_Ray2_ww1_y(ch_Teki1_1_MAX, 21) As Double, sp_bl_1y_Ray2_ww1_active(ch_Teki1_1_MAX, 21) As Integer
    Dim bl_Ray2_ww1_Dr(ch_Teki1_1_MAX, 21) As Double, bl_Ray2_ww1_Dr2(ch_Teki1_1_MAX, 21) As Double, bl_Ray2_ww1_D_Mt(ch_Teki1_1_MAX, 21) As Double
    ''' <summary>
    ''' DisplayImage takes x and y as a segment's centre and rot as degrees clockwise for
    ''' RotateTransform, then resets the transform after each segment. It reads only slots 0 to 55
    ''' and segments 0 to 19, so entries 20 and 21 and slots above 55 are not drawn. Segment j uses
    ''' laser picture j Mod 3.
    ''' </summary>
    Dim sp_bl_1y_Ray2_ww1_rot(ch_Teki1_1_MAX, 21) As Double, bl_Ray2_ww1_dx(ch_Teki1_1_MAX, 21) As Double, bl_Ray2_ww1_dy(ch_Teki1_1_MAX, 21) As Double
    Dim bl_Ray2_ww1_D_Mv(ch_Teki1_1_MAX, 21) As Double
    'Ray2の初期設定
    Dim bl_Ray2_ww1_St(ch_Teki1_1_MAX) As Integer, bl_Ray2_ww1_Set_Active(ch_Teki1_1_MAX) As Integer
    Dim bl_Ray2_ww1_On(ch_Teki1_1_MAX) As Double, bl_Ray2_ww1_Suugi100(ch_Teki1_1_MAX) As Double, bl_Ray2_ww1_Suugi100_2(ch_Teki1_1_MAX) As Double 'ray2を使用するかどうか

    Dim ch_jiki1_Ray2_ww1_x(ch_Teki1_1_MAX) As Double, ch_jiki1_Ray2_ww1_y(ch_Teki1_1_MAX) As Double

    '切断用
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Px(ch_Teki1_1_MAX, 21, ch_Jiki1_1_Stb1_1_RayShot1_1_MAX) As Integer, ch_Jiki1_1_Stb1_1_RayShot1_1_Py(ch_Teki1_1_MAX, 21, ch_Jiki1_1_Stb1_1_RayShot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(ch_Teki1_1_MAX, 21, ch_Jiki1_1_Stb1_1_RayShot1_1_MAX) As Integer, ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(ch_Teki1_1_MAX, 21, ch_Jiki1_1_Stb1_1_RayShot1_1_MAX) As Integer
    ''' <summary>
    ''' DrawStb cycles four pictures for these sparks by k Mod 4, so k = 4 shows the first picture
    ''' again. The middle dimension, 22 wide, is walked in full here, unlike the 20 laser segments
    ''' that are drawn.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Active(ch_Teki1_1_MAX, 21, ch_Jiki1_1_Stb1_1_RayShot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Sxyct(ch_Teki1_1_MAX, 21, ch_Jiki1_1_Stb1_1_RayShot1_1_MAX) As Integer

    ''' <summary>
    ''' There is one lock entry per ch_Teki1_1 slot, with the same bound of 245.
    ''' </summary>
    Dim ch_Jiki1_1_Lock1_1_x(ch_Teki1_1_MAX) As Integer, ch_Jiki1_1_Lock1_1_y(ch_Teki1_1_MAX) As Integer, ch_Jiki1_1_Lock1_1_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' A lock mark is drawn only while both m_Lock_On and Active(i) are 1. It is a square of side
    ''' 20 + cn centred on x, y, unlike the top-left positions used elsewhere. For example, cn = 10
    ''' gives a 30 by 30 mark starting at x - 15. A cn of -20 or less makes the side 0 or negative,
    ''' which DrawCentred skips.
    ''' </summary>
    Dim ch_Jiki1_1_Lock1_1_cn(ch_Teki1_1_MAX) As Integer, ch_Jiki1_1_Lock1_1_Active(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Bound 64 gives 65 burst entries. The ch_Teki1_1 burst arrays below use the same 64 for their
    ''' second dimension.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer, ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dx(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer, ch_Jiki1_1_Bakuhatuen1_1_0_dy(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dr(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Double, ch_Jiki1_1_Bakuhatuen1_1_0_drt(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_acnt(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer, ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' The ship's smoke is drawn with picZbak5bb and the blend alpha whenever an entry is 1,
    ''' whatever m_Teki_Bakuen_On holds.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer, ch_Jiki1_1_Bakuhatuen1_1_0_active(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer


    ''' <summary>
    ''' Px and Py are the enemy's top-left corner. DrawTeki1_1 centres on Px + img.Width \ 2 using
    ''' the unstretched size, so any growth spreads evenly around that centre. The explosion flash
    ''' is centred at Px + 15, Py + 15 regardless of the enemy's picture.
    ''' </summary>
    Dim ch_Teki1_1_Px(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Py(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Dx(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Dy(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' An enemy is drawn only while Active is 1. While BonBon_Cnt is 1 or more, the flash is drawn
    ''' over it, with picZsBon_h13 on odd counts and picZsBon_h14 on even ones, so 3 gives h13 and 4
    ''' gives h14.
    ''' </summary>
    Dim ch_Teki1_1_BonBon(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_BonBon_Cnt(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Active(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Mrt1_1(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Mr1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Drt1_1(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Dr1_1(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rot1_1(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Rt1_2(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Rot1_2(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_3(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Rot1_3(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Rt1_4(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_5(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Rt1_6(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Rt1_7(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_8(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Sxyt1_1(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Sx1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' When D2_1D is 1, width grows by (Sx1_1 - Sx1_2) \ 4 and height by (Sy1_1 - Sy1_2) \ 4. The \
    ''' operator truncates toward zero, so 20 and 4 add 4 pixels, while 0 and 6 give -6 \ 4 = -1.
    ''' </summary>
    Dim ch_Teki1_1_Sx1_2(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Sy1_1(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Sy1_2(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' BkfCnt1_1 adds BkfCnt \ 2 to both sides of the drawn size, so 7 adds 3 pixels. For slots 31
    ''' to 33, a count of 5 or more also switches the picture to picTeki1_0_8o.
    ''' </summary>
    Dim ch_Teki1_1_BkfCt1_1(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_BkfCnt1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Acnt1_1(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_Acn1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Bound 16 gives 17 entries per slot, and the one-dimensional _cnt array beside each group
    ''' keeps one value per first-dimension slot. The V_Val group uses 71 (72 entries) and the V4_1
    ''' group uses 9 (10 entries) in the same way.
    ''' </summary>
    Dim ch_Teki1_1_M_Val1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer, ch_Teki1_1_M_Val1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer, ch_Teki1_1_M_Val1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Double, ch_Teki1_1_M_Val1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer, ch_Teki1_1_M_Val1_1_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer, ch_Teki1_1_M_Val1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_cnt(ch_Teki1_1_MAX) As Integer, ch_Teki1_1_M_Val1_1_1_x(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_y(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer, ch_Teki1_1_M_Val1_1_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer, ch_Teki1_1_M_Val1_1_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Double
    Dim ch_Teki1_1_M_Val1_1_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer, ch_Teki1_1_M_Val1_1_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer, ch_Teki1_1_M_Val1_1_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_active(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer, ch_Teki1_1_M_Val1_1_1_cnt(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_V_Val1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Integer, ch_Teki1_1_V_Val1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Integer
    Dim ch_Teki1_1_V_Val1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Integer, ch_Teki1_1_V_Val1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Integer
    Dim ch_Teki1_1_V_Val1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Double, ch_Teki1_1_V_Val1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Integer
    Dim ch_Teki1_1_V_Val1_1_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Integer, ch_Teki1_1_V_Val1_1_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Integer
    ''' <summary>
    ''' DisplayImage draws each active V_Val bullet as picVal15 with its top-left at x, y. It loops
    ''' over all enemy slots without checking ch_Teki1_1_Active, so bullets keep showing after their
    ''' enemy goes inactive.
    ''' </summary>
    Dim ch_Teki1_1_V_Val1_1_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Integer, ch_Teki1_1_V_Val1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V_Val1_1_0_MAX) As Integer
    Dim ch_Teki1_1_V_Val1_1_0_cnt(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_V4_1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Integer, ch_Teki1_1_V4_1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V4_1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Integer, ch_Teki1_1_V4_1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V4_1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Double, ch_Teki1_1_V4_1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V4_1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Integer, ch_Teki1_1_V4_1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' V4_1 bullets are drawn in the same loop and with the same picture as the V_Val ones, so on
    ''' screen the two groups cannot be told apart.
    ''' </summary>
    Dim ch_Teki1_1_V4_1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Integer, ch_Teki1_1_V4_1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V4_1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V4_1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer, ch_Teki1_1_Bakuhatuen1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer, ch_Teki1_1_Bakuhatuen1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Double, ch_Teki1_1_Bakuhatuen1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer, ch_Teki1_1_Bakuhatuen1_1_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' Enemy smoke is drawn only when m_Teki_Bakuen_On is 1, and, like the bullets, without
    ''' checking whether its enemy slot is still active.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer, ch_Teki1_1_Bakuhatuen1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' DisplayImage reads this only for the gauge width of 12 pixels per point, so a value above 6
    ''' draws past the 72-pixel frame.
    ''' </summary>
    Dim ch_Item1_1_Jiki1_1_Speed As Integer = 0
    ''' <summary>
    ''' Each of the 246 slots carries 9 item entries (bound 8).
    ''' </summary>
    Dim ch_Item1_1_x(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer, ch_Item1_1_y(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer, ch_Item1_1_dx(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer, ch_Item1_1_dy(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' While Active2 is 1, cn1_1 is added to the item's 32-pixel size, and the item is centred at x
    ''' + 16, y + 16, so x, y is the top-left of the unswollen 32 by 32 box. For example, cn = 8
    ''' gives a 40 by 40 picture starting at x - 4, y - 4.
    ''' </summary>
    Dim ch_Item1_1_cnt1_1(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer, ch_Item1_1_cn1_1(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer, ch_Item1_1_dr1_1(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' An item is drawn only while Active is 1; Active2 only decides whether cn1_1 swells it, so an
    ''' entry with Active2 set but Active not 1 stays hidden.
    ''' </summary>
    Dim ch_Item1_1_acnt(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer, ch_Item1_1_Active(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer, ch_Item1_1_Active2(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer

    ''' <summary>
    ''' In Visual Basic, the field initialisers above, the large arrays included, run before the
    ''' constructor body. The arrays therefore exist before InitializeComponent creates the picture
    ''' controls that DisplayImage reads.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
