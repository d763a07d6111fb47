' Spawns an enemy into one slot of the ch_Teki1_1 parallel arrays, indexed by ti1_1. If that slot
' is inactive, it copies the caller's position and delta values in and zeroes the slot's timer,
' rotation, scale and counter fields. It marks the slot active last. An occupied slot is left
' untouched.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "マルチチャレンジ (1.2人同時)"


#Region "敵1_MT1_チャレンジ〔チビ〕用 _2"

#Region " 領域"
    'ch_Teki1_1_ 敵1_MT1_チャレンジ〔チビ〕 1
#End Region


#Region " 敵1_MT1_チャレンジ〔チビ〕おきかえ"
    '敵1_MT1_チャレンジ〔チビ〕おきかえ(各敵にあったサブルーチン名に入れ替えること)
    Public Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer) '各敵にあった設定値(最後)
        With Me
            ' Only a free slot is filled; no other index is searched, so a call with an occupied
            ' index does nothing.
            If ch_Teki1_1_Active(ti1_1) = 0 Then '敵の生存フラグが0なら
                ' Position and deltas are stored exactly as passed, with no range checks.
                ch_Teki1_1_Px(ti1_1) = PUT_PX '各敵にあった設定値
                ch_Teki1_1_Py(ti1_1) = PUT_PY
                ch_Teki1_1_Dx(ti1_1) = ADD_DX
                ch_Teki1_1_Dy(ti1_1) = ADD_DY
                'ここから下は各敵にあった設定
                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                ch_Teki1_1_Mr1_1(ti1_1) = 0
                ch_Teki1_1_Drt1_1(ti1_1) = 0 '注意！
                ch_Teki1_1_Dr1_1(ti1_1) = 0 '注意！
                ch_Teki1_1_Rt1_1(ti1_1) = 0
                ch_Teki1_1_Rot1_1(ti1_1) = 0
                ch_Teki1_1_Rt1_2(ti1_1) = 0 '注意！
                ch_Teki1_1_Rot1_2(ti1_1) = 0 '注意！
                ch_Teki1_1_Rt1_3(ti1_1) = 0 '注意！
                ch_Teki1_1_Rot1_3(ti1_1) = 0 '注意！
                ch_Teki1_1_Rt1_4(ti1_1) = 0 '注意！
                ch_Teki1_1_Rt1_5(ti1_1) = 0 '注意！
                ch_Teki1_1_Rt1_6(ti1_1) = 0 '注意！
                ch_Teki1_1_Rt1_7(ti1_1) = 0 '注意！
                ch_Teki1_1_Rt1_8(ti1_1) = 0 '注意！
                ch_Teki1_1_Sxyt1_1(ti1_1) = 0
                ch_Teki1_1_Sx1_1(ti1_1) = 0 '注意！
                ch_Teki1_1_Sx1_2(ti1_1) = 0 '注意！
                ch_Teki1_1_Sy1_1(ti1_1) = 0 '注意！
                ch_Teki1_1_Sy1_2(ti1_1) = 0 '注意！
                ch_Teki1_1_BkfCt1_1(ti1_1) = 0
                ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
                ' The range is inclusive, covering 40 slots: index 130 gets an Acn1_1 of 4, while
                ' 125 or 166 gets 0.
                If (ti1_1 >= 126 And ti1_1 <= 165) Then '1P用ボムなら
                    ch_Teki1_1_Acnt1_1(ti1_1) = 0 '出始めに同時ONのカウンタ1_1
                    ch_Teki1_1_Acn1_1(ti1_1) = 4 '設定秒数
                Else
                    ch_Teki1_1_Acnt1_1(ti1_1) = 0 '出始めに同時ONのカウンタ1_1
                    ch_Teki1_1_Acn1_1(ti1_1) = 0 '設定秒数
                End If
                ch_Teki1_1_BonBon(ti1_1) = 0 '同時ONのカウンタ1_1
                ch_Teki1_1_BonBon_Cnt(ti1_1) = 0 '設定秒数
                ch_Teki1_1_Mem_Set(ti1_1) = 0 '無加速判定
                ch_Teki1_1_Mem_Cnt(ti1_1) = 0 '無加速カウンタ
                ' The flag is set after every field is reset, so the slot never counts as live
                ' with stale values from an earlier enemy.
                ch_Teki1_1_Active(ti1_1) = 1
            End If
        End With
    End Sub
#End Region

#End Region


#End Region

End Class
