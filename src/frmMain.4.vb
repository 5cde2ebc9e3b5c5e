' Detects which sections of the large input screen have changed by comparing the current data in
' Eltenia, field by field, against the saved snapshot in CWs. Each ChkTabData_ function covers one
' section, returns 0 or -1, and then copies that section of Eltenia into CWs. Each function
' compares first and copies afterwards, so its snapshot is up to date for the next call. Per-pile
' data is walked over Eltenia.kjk.k_n entries, and any count field that differs skips that element
' loop. Some data is shared between sections: ChkTabData_Cal calls ChkTabData_Dst, and Fsk2 row 1
' is compared and copied by both the Kui and Hky checks, so call order decides which one reports a
' change.
Option Compare Text
Option Strict Off
Option Explicit On

Imports ExcelCreator.XlsCreator
Imports ExcelCreator.XlsFile
Imports ExcelCreator.XlsConst
Imports ExcelCreator.XlsUnit
Imports ExcelCreator.Graphics

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region "大入力画面_柱梁"
	'-------------------------------------------------------------------------------
	'   大入力の比較処理(杭)
	'-------------------------------------------------------------------------------
	Private Function ChkTabData_Kui() As Integer

		' Every ChkTabData_ function follows the same contract: it returns 0 when its section of
		' Eltenia matches the saved copy CWs, and -1 when any field differs. It never returns early,
		' so all comparisons run and the section's copy is refreshed before returning. A second
		' call with unchanged input therefore returns 0.
		Dim i As Integer
		Dim j As Integer

		ChkTabData_Kui = 0

		If Eltenia.kus.knk <> CWs.kus.knk Then ChkTabData_Kui = -1
		If Eltenia.fsk.dbk <> CWs.fsk.dbk Then ChkTabData_Kui = -1
		If Eltenia.fsk.dbn <> CWs.fsk.dbn Then ChkTabData_Kui = -1
		If Eltenia.fsk.nen <> CWs.fsk.nen Then ChkTabData_Kui = -1

		If Eltenia.kus.CutSw <> CWs.kus.CutSw Then ChkTabData_Kui = -1

		' Both Eltenia and CWs arrays are indexed with the same pile index, so each must hold at
		' least k_n entries. When k_n is 0, the per-pile comparisons and the per-pile Fsk2 copy
		' are skipped entirely.
		For i = 0 To Eltenia.kjk.k_n - 1

			If Eltenia.kus.Kuihon(i) <> CWs.kus.Kuihon(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.sa(i) <> CWs.kus.sa(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.sb(i) <> CWs.kus.sb(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.sc(i) <> CWs.kus.sc(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.sd(i) <> CWs.kus.sd(i) Then ChkTabData_Kui = -1
			' Only the active pair of values is compared. With Kei_sw = 0, tp and tp2 are checked;
			' with any other value, htp and htp2 are checked. An edit to the inactive pair is not
			' reported, although Copy_Kui still runs afterwards.
			If (Eltenia.kjk.Kei_sw = 0) Then
				If Eltenia.kus.tp(i) <> CWs.kus.tp(i) Then ChkTabData_Kui = -1
				If Eltenia.kus.tp2(i) <> CWs.kus.tp2(i) Then ChkTabData_Kui = -1
			Else
				If Eltenia.kus.htp(i) <> CWs.kus.htp(i) Then ChkTabData_Kui = -1
				If Eltenia.kus.htp2(i) <> CWs.kus.htp2(i) Then ChkTabData_Kui = -1
			End If
			If Eltenia.kus.ktlog(i) <> CWs.kus.ktlog(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.sg(i) <> CWs.kus.sg(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.ta(i) <> CWs.kus.ta(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.tb(i) <> CWs.kus.tb(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.H(i) <> CWs.kus.H(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.B(i) <> CWs.kus.B(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.t1(i) <> CWs.kus.t1(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.t2(i) <> CWs.kus.t2(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.sHk(i) <> CWs.kus.sHk(i) Then ChkTabData_Kui = -1      '11/12/27 SRC断面,RC断面主筋位置比較追加
			If Eltenia.kus.tl(i) <> CWs.kus.tl(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.K_tku(i) <> CWs.kus.K_tku(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.Teigen(i) <> CWs.kus.Teigen(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.sTeign(i) <> CWs.kus.sTeign(i) Then ChkTabData_Kui = -1
			If Eltenia.kus.sTegn2(i) <> CWs.kus.sTegn2(i) Then ChkTabData_Kui = -1    '繰り返し計算のため追加 12.02.2015

			' When the counts differ, the section is already known to have changed. The jump skips
			' the per-level loop so that CWs rows are not read past their old count. Example: with
			' 3 levels now and 2 saved, the function returns -1 without reading level index 2 of
			' the saved row.
			If Eltenia.kus.Jtn_N(i) <> CWs.kus.Jtn_N(i) Then
				ChkTabData_Kui = -1
				GoTo DO_NEXT02
			End If

			For j = 0 To Eltenia.kus.Jtn_N(i) - 1
				If Eltenia.kus.JtnHyoko(i, j) <> CWs.kus.JtnHyoko(i, j) Then ChkTabData_Kui = -1
				If Eltenia.kus.Jtn_Hnti(i, j) <> CWs.kus.Jtn_Hnti(i, j) Then ChkTabData_Kui = -1
			Next j
DO_NEXT02:

			' The same count-first rule applies to the point list of Fsk2 row 1. Only row 1 is
			' compared in this function.
			If Eltenia.Fsk2(1, i).np <> CWs.Fsk2(1, i).np Then
				ChkTabData_Kui = -1
				GoTo DO_NEXT01
			End If

			For j = 0 To Eltenia.Fsk2(1, i).np - 1
				If Eltenia.Fsk2(1, i).StLv(j) <> CWs.Fsk2(1, i).StLv(j) Then ChkTabData_Kui = -1
				If Eltenia.Fsk2(1, i).Dval(j) <> CWs.Fsk2(1, i).Dval(j) Then ChkTabData_Kui = -1
				If Eltenia.Fsk2(1, i).Bsyk(j) <> CWs.Fsk2(1, i).Bsyk(j) Then ChkTabData_Kui = -1
			Next j

DO_NEXT01:

			' Both paths reach this line, the matching one and the one that jumped past the point
			' loop, so the pile's Fsk2 row 1 is refreshed in either case.
			Call CWs.Fsk2(1, i).Copy(Eltenia.Fsk2(1, i))
		Next i

		' YIT is compared and refreshed only when ELTENIA_SW(5) = 1. Otherwise CWs.YIT is left as it
		' was and is not included in the result.
		If ELTENIA_SW(5) = 1 Then
			' Under Option Compare Text, string inequality ignores letter case. A name that
			' changes only in case is therefore not reported as a change.
			If Eltenia.YIT.name <> CWs.YIT.name Then ChkTabData_Kui = -1
			If Eltenia.YIT.I <> CWs.YIT.I Then ChkTabData_Kui = -1
			If Eltenia.YIT.Z <> CWs.YIT.Z Then ChkTabData_Kui = -1
			If Eltenia.YIT.A <> CWs.YIT.A Then ChkTabData_Kui = -1
			If Eltenia.YIT.kyoyou <> CWs.YIT.kyoyou Then ChkTabData_Kui = -1
			'20091201追加
			If Eltenia.YIT.koufk <> CWs.YIT.koufk Then ChkTabData_Kui = -1

			If Eltenia.YIT.np <> CWs.YIT.np Then ChkTabData_Kui = -1

			' i is reused here because the per-pile loop has already finished. It now indexes the
			' YIT level entries.
			For i = 0 To Eltenia.YIT.np - 1
				If (Eltenia.YIT.Lv(i) <> CWs.YIT.Lv(i)) Then ChkTabData_Kui = -1
				If (Eltenia.YIT.ita(i) <> CWs.YIT.ita(i)) Then ChkTabData_Kui = -1
			Next i
			' This copy is inside the switch block, so CWs.YIT stays frozen while ELTENIA_SW(5) is
			' not 1.
			Call CWs.YIT.Copy(Eltenia.YIT)
		End If

		' The bulk copies run only after every comparison above, because copying first would make
		' Eltenia and CWs equal and hide every change.
		Call CWs.kus.Copy_Kui(Eltenia.kus)
		' fsk was compared field by field at the top of the function (dbk, dbn and nen) and is
		' refreshed only here, at the end.
		Call CWs.fsk.Copy(Eltenia.fsk)
	End Function

	'-------------------------------------------------------------------------------
	'   大入力の比較処理(土開削用)
	'-------------------------------------------------------------------------------
	Private Function ChkTabData_Dst() As Integer

		' The ground excavation section is small and scalar only. ChkTabData_Cal also calls this
		' function, so its result and its Copy_sko refresh take effect there too.
		ChkTabData_Dst = 0

		If Eltenia.kuk.dsw <> CWs.kuk.dsw Then ChkTabData_Dst = -1
		If Eltenia.kuk.Bane <> CWs.kuk.Bane Then ChkTabData_Dst = -1
		If Eltenia.kuk.sw_Kv <> CWs.kuk.sw_Kv Then ChkTabData_Dst = -1
		If Eltenia.kuk.nk_tp <> CWs.kuk.nk_tp Then ChkTabData_Dst = -1
		If Eltenia.kuk.nk_tp_29 <> CWs.kuk.nk_tp_29 Then ChkTabData_Dst = -1      'H29 from H21 02/08/16

		' Copy_sko runs after the five comparisons. Calling the function a second time with no
		' edits returns 0 for these fields.
		Call CWs.kuk.Copy_sko(Eltenia.kuk)
	End Function

	'-------------------------------------------------------------------------------
	'   大入力の比較処理(土圧データ)
	'-------------------------------------------------------------------------------
	Private Function ChkTabData_Dos() As Integer

		Dim i As Integer
		Dim j As Integer

		ChkTabData_Dos = 0

		' These are the section-wide earth pressure settings. The index pairs cs_sw and Dalph are
		' checked entry by entry, for entries 0 and 1.
		If Eltenia.Dos.Kcs <> CWs.Dos.Kcs Then ChkTabData_Dos = -1
		If Eltenia.Dos.N_a <> CWs.Dos.N_a Then ChkTabData_Dos = -1
		If Eltenia.Dos.N_z <> CWs.Dos.N_z Then ChkTabData_Dos = -1
		If Eltenia.Dos.Nas <> CWs.Dos.Nas Then ChkTabData_Dos = -1
		If Eltenia.Dos.Nzs <> CWs.Dos.Nzs Then ChkTabData_Dos = -1
		If Eltenia.Dos.cs_sw(0) <> CWs.Dos.cs_sw(0) Then ChkTabData_Dos = -1    '前面
		If Eltenia.Dos.cs_sw(1) <> CWs.Dos.cs_sw(1) Then ChkTabData_Dos = -1    '後面
		If Eltenia.Dos.sw_Nmm <> CWs.Dos.sw_Nmm Then ChkTabData_Dos = -1
		If Eltenia.Dos.K_teigen <> CWs.Dos.K_teigen Then ChkTabData_Dos = -1
		If Eltenia.Dos.Dalph(0) <> CWs.Dos.Dalph(0) Then ChkTabData_Dos = -1
		If Eltenia.Dos.Dalph(1) <> CWs.Dos.Dalph(1) Then ChkTabData_Dos = -1
		If Eltenia.Dos.qu_Bunbo <> CWs.Dos.qu_Bunbo Then ChkTabData_Dos = -1  '2005/12/08 if add

		' Ground data is compared per pile, over the first Eltenia.kjk.k_n entries.
		For i = 0 To Eltenia.kjk.k_n - 1
			If Eltenia.jib(i).cokjn <> CWs.jib(i).cokjn Then ChkTabData_Dos = -1
			' A changed layer count marks the pile as changed and skips the layer-by-layer loop.
			' The pile's ground data is still copied at DO_NEXT01.
			If Eltenia.jib(i).ns <> CWs.jib(i).ns Then
				ChkTabData_Dos = -1
				GoTo DO_NEXT01
			End If

			For j = 0 To Eltenia.jib(i).ns - 1
				If Eltenia.jib(i).hh(j) <> CWs.jib(i).hh(j) Then ChkTabData_Dos = -1
				If Eltenia.jib(i).c0(j) <> CWs.jib(i).c0(j) Then ChkTabData_Dos = -1
				If Eltenia.jib(i).kk(j) <> CWs.jib(i).kk(j) Then ChkTabData_Dos = -1
				If Eltenia.jib(i).fsw(j) <> CWs.jib(i).fsw(j) Then ChkTabData_Dos = -1
				If Eltenia.jib(i).Ksw(j) <> CWs.jib(i).Ksw(j) Then ChkTabData_Dos = -1
				If Eltenia.jib(i).nn(j) <> CWs.jib(i).nn(j) Then ChkTabData_Dos = -1
				If Eltenia.jib(i).kh(j) <> CWs.jib(i).kh(j) Then ChkTabData_Dos = -1
				If Eltenia.jib(i).ee(j) <> CWs.jib(i).ee(j) Then ChkTabData_Dos = -1
			Next j
DO_NEXT01:
			' The refresh runs per pile inside the loop, so only the first k_n ground entries are
			' copied. CWs.Dos is copied once after the loop.
			Call CWs.jib(i).Copy(Eltenia.jib(i))
		Next i

		Call CWs.Dos.Copy(Eltenia.Dos)
	End Function

	'-------------------------------------------------------------------------------
	'   大入力の比較処理(gai)
	'-------------------------------------------------------------------------------
	Private Function ChkTabData_Gyk() As Integer

		Dim i As Integer
		Dim j As Integer
		Dim k As Integer

		' The loop sizes are fixed rather than taken from a count field. The 2 x 4 x 2 grid gives
		' 16 cells with five values each, which makes 80 comparisons, plus 2 x 4 x 2 = 16 switch
		' comparisons for ny_sw and nt_sw.
		ChkTabData_Gyk = 0

		For i = 0 To 1
			For j = 0 To 3
				For k = 0 To 1
					If Eltenia.gai(i).NM(j, k) <> CWs.gai(i).NM(j, k) Then ChkTabData_Gyk = -1
					If Eltenia.gai(i).xx(j, k) <> CWs.gai(i).xx(j, k) Then ChkTabData_Gyk = -1
					If Eltenia.gai(i).yy(j, k) <> CWs.gai(i).yy(j, k) Then ChkTabData_Gyk = -1
					If Eltenia.gai(i).vv(j, k) <> CWs.gai(i).vv(j, k) Then ChkTabData_Gyk = -1
					If Eltenia.gai(i).hh(j, k) <> CWs.gai(i).hh(j, k) Then ChkTabData_Gyk = -1
				Next k
				If Eltenia.gai(i).ny_sw(j) <> CWs.gai(i).ny_sw(j) Then ChkTabData_Gyk = -1
				If Eltenia.gai(i).nt_sw(j) <> CWs.gai(i).nt_sw(j) Then ChkTabData_Gyk = -1
			Next j
			' Each gai entry is copied as soon as its own comparisons are done. Entry 0 is
			' refreshed before entry 1 is examined, which is harmless because the two entries are
			' independent.
			Call CWs.gai(i).Copy(Eltenia.gai(i))
		Next i
	End Function

	'-------------------------------------------------------------------------------
	'   大入力の比較処理(計算条件)
	'-------------------------------------------------------------------------------
	Private Function ChkTabData_Cal() As Integer

		Dim i As Integer
		Dim j As Integer

		' This function gathers several groups: earthquake, snow, frame, dynamic points,
		' calculation items, pile rows and footing shape. It also folds in the result of
		' ChkTabData_Dst. All of its copies run together at the end.
		ChkTabData_Cal = 0

		'地震動データ
		If Eltenia.snd.khData <> CWs.snd.khData Then ChkTabData_Cal = -1
		If Eltenia.snd.sw_snd <> CWs.snd.sw_snd Then ChkTabData_Cal = -1
		'積雪荷重
		For i = 0 To 2
			' Three snow load values are compared, at indices 0, 1 and 2.
			If (Eltenia.snd.ksu(i) <> CWs.snd.ksu(i)) Then ChkTabData_Cal = -1
		Next i

		'計算フレーム
		If Eltenia.blg.Cal_Fp <> CWs.blg.Cal_Fp Then ChkTabData_Cal = -1
		If Eltenia.blg.Cal_Sp <> CWs.blg.Cal_Sp Then ChkTabData_Cal = -1
		If Eltenia.blg.sw_cju <> CWs.blg.sw_cju Then ChkTabData_Cal = -1
		If Eltenia.blg.Gensui <> CWs.blg.Gensui Then ChkTabData_Cal = -1
		If Eltenia.blg.Time_I <> CWs.blg.Time_I Then ChkTabData_Cal = -1

		If Eltenia.blg.GalData <> CWs.blg.GalData Then ChkTabData_Cal = -1
		If Eltenia.blg.SndData <> CWs.blg.SndData Then ChkTabData_Cal = -1
		'add 2017.03.13
		For i = 0 To Eltenia.blg.mdKr.Length - 1
			If Eltenia.blg.mdWr(i) <> CWs.blg.mdWr(i) Then ChkTabData_Cal = -1
			If Eltenia.blg.mdKr(i) <> CWs.blg.mdKr(i) Then ChkTabData_Cal = -1
			If Eltenia.blg.mdTs(i) <> CWs.blg.mdTs(i) Then ChkTabData_Cal = -1
			If Eltenia.blg.DrtH(i) <> CWs.blg.DrtH(i) Then ChkTabData_Cal = -1
			If Eltenia.blg.jsnH(i) <> CWs.blg.jsnH(i) Then ChkTabData_Cal = -1
		Next i

		If Eltenia.blg.Cal_Sp <> CWs.blg.Cal_Sp Then ChkTabData_Cal = -1
		If Eltenia.blg.Cal_Fp <> CWs.blg.Cal_Fp Then ChkTabData_Cal = -1

		'計算ＤＰ

		If Eltenia.spc.np <> CWs.spc.np Then
			ChkTabData_Cal = -1
		Else
			' Gal values are compared only when the point counts match. A count change alone is
			' enough to report -1.
			For i = 0 To Eltenia.spc.np - 1
				If Eltenia.spc.Gal(i) <> CWs.spc.Gal(i) Then ChkTabData_Cal = -1
			Next i
		End If

		'計算項目
		If Eltenia.cal.sw_Kui_Spc <> CWs.cal.sw_Kui_Spc Then ChkTabData_Cal = -1          '杭SPCの計算を行うか？
		If Eltenia.cal.ssw <> CWs.cal.ssw Then ChkTabData_Cal = -1

		If Eltenia.kjk.Cw_jiku_Sw <> CWs.kjk.Cw_jiku_Sw Then ChkTabData_Cal = -1          '連続梁他
		If Eltenia.kjk.Kui_jiku_Sw <> CWs.kjk.Kui_jiku_Sw Then ChkTabData_Cal = -1        '連続杭
		If Eltenia.cal.sw_Cal_Fsk <> CWs.cal.sw_Cal_Fsk Then ChkTabData_Cal = -1      '応力度省略

		For i = 0 To Eltenia.kjk.k_n - 1
			' A changed point count skips this pile's Dp comparison. The saved pD copy is
			' refreshed later, inside the footing-shape loop, not here.
			If Eltenia.pD(i).np <> CWs.pD(i).np Then
				ChkTabData_Cal = -1
				GoTo DO_NEXT20
			Else
				For j = 0 To Eltenia.pD(i).np - 1
					If Eltenia.pD(i).Dp(j) <> CWs.pD(i).Dp(j) Then ChkTabData_Cal = -1
				Next j
			End If

DO_NEXT20:
		Next i

		If Eltenia.kjk.sw_Hky <> CWs.kjk.sw_Hky Then ChkTabData_Cal = -1                  '杭横強度充足率
		If Eltenia.kjk.Fix_Pin_Sw <> CWs.kjk.Fix_Pin_Sw Then ChkTabData_Cal = -1          '柱脚の端部条件(20170117追加）

		If Eltenia.cal.cal_ork <> CWs.cal.cal_ork Then ChkTabData_Cal = -1

		If Eltenia.cal.ZktlSw <> CWs.cal.ZktlSw Then ChkTabData_Cal = -1 '2018 3/19

		If Eltenia.cal.sw_KKa_Fsk <> CWs.cal.sw_KKa_Fsk Then ChkTabData_Cal = -1
		If Eltenia.cal.chk_soh_pic <> CWs.cal.chk_soh_pic Then ChkTabData_Cal = -1
		If Eltenia.cal.nre_sw <> CWs.cal.nre_sw Then ChkTabData_Cal = -1                  '12.04.05

		' Xb_nre and kuijsw each hold two entries, at indices 0 and 1.
		For i = 0 To 1
			If Eltenia.cal.Xb_nre(i) <> CWs.cal.Xb_nre(i) Then ChkTabData_Cal = -1        '12.04.05
			If Eltenia.cal.kuijsw(i) <> CWs.cal.kuijsw(i) Then ChkTabData_Cal = -1        '杭係数
		Next i

		If Eltenia.cal.nk_sw <> CWs.cal.nk_sw Then ChkTabData_Cal = -1
		If Eltenia.cal.syumn_sw <> CWs.cal.syumn_sw Then ChkTabData_Cal = -1

		'大入力（土圧）土開削タブ
		'-------------------------------------------------------------------------------
		If ChkTabData_Dst() = -1 Then ChkTabData_Cal = -1                  '土開削  (03/04/29)

		'大入力（梁・杭・地盤）
		'-------------------------------------------------------------------------------
		For i = 0 To Eltenia.kjk.k_n - 1
			' ChkTabData_Dst, called just above, has already run Copy_sko on CWs.kuk before these
			' per-pile kuk fields are compared.
			If Eltenia.kuk.u_n1(i) <> CWs.kuk.u_n1(i) Then ChkTabData_Cal = -1
			If Eltenia.kuk.u_n2(i) <> CWs.kuk.u_n2(i) Then ChkTabData_Cal = -1
			If Eltenia.kuk.u_a1(i) <> CWs.kuk.u_a1(i) Then ChkTabData_Cal = -1

			If Eltenia.kuk.nk_kr(i) <> CWs.kuk.nk_kr(i) Then ChkTabData_Cal = -1
			If Eltenia.kuk.nk_kn(i) <> CWs.kuk.nk_kn(i) Then ChkTabData_Cal = -1
			If Eltenia.kuk.nk_n1(i) <> CWs.kuk.nk_n1(i) Then ChkTabData_Cal = -1
			If Eltenia.kuk.nk_n2(i) <> CWs.kuk.nk_n2(i) Then ChkTabData_Cal = -1
			If Eltenia.kuk.nk_qu(i) <> CWs.kuk.nk_qu(i) Then ChkTabData_Cal = -1
			If Eltenia.kuk.ng_it(i) <> CWs.kuk.ng_it(i) Then ChkTabData_Cal = -1     '埋込みのタイプの有無

			If Eltenia.kuk.ng_nn(i) <> CWs.kuk.ng_nn(i) Then ChkTabData_Cal = -1     '土の単位体積重量
			If Eltenia.kuk.nk_kn_29(i) <> CWs.kuk.nk_kn_29(i) Then ChkTabData_Cal = -1    'H29 07/24
		Next i

		'   計算項目（設計用地盤条件）
		For i = 0 To 3
			' Four ground reaction type entries are checked, at indices 0 to 3.
			If Eltenia.cal.Ksw(i) <> CWs.cal.Ksw(i) Then ChkTabData_Cal = -1             '軸方向地盤反力係数のタイプ
		Next i

		' 2003/06/03 軸力の方向(付着をチェックする)追加。
		If Eltenia.cal.Masi_jiku_sw <> CWs.cal.Masi_jiku_sw Then ChkTabData_Cal = -1     '付着の向き
		If Eltenia.cal.Masi_Mom_sw <> CWs.cal.Masi_Mom_sw Then ChkTabData_Cal = -1       '付着の向き

		If Eltenia.cal.sw_Jbk_G <> CWs.cal.sw_Jbk_G Then ChkTabData_Cal = -1
		If Eltenia.cal.sw_Cskd <> CWs.cal.sw_Cskd Then ChkTabData_Cal = -1
		If Eltenia.cal.jg_Cskd <> CWs.cal.jg_Cskd Then ChkTabData_Cal = -1

		'フーチング形状
		For i = 0 To Eltenia.kjk.k_n - 1

			' These footing-shape fields belong to kus. They are refreshed by Copy_Tob at the end
			' of this function rather than by the pile check.
			If Eltenia.kus.se(i) <> CWs.kus.se(i) Then ChkTabData_Cal = -1
			If Eltenia.kus.sf(i) <> CWs.kus.sf(i) Then ChkTabData_Cal = -1
			If Eltenia.kus.sh(i) <> CWs.kus.sh(i) Then ChkTabData_Cal = -1
			If Eltenia.kus.si(i) <> CWs.kus.si(i) Then ChkTabData_Cal = -1

			If Eltenia.kus.TKN_hi(i) <> CWs.kus.TKN_hi(i) Then ChkTabData_Cal = -1
			If Eltenia.kus.YK_Tks(i) <> CWs.kus.YK_Tks(i) Then ChkTabData_Cal = -1       '空数

			'2016.02.08 追加
			If Eltenia.kus.SDN_As(i) <> CWs.kus.SDN_As(i) Then ChkTabData_Cal = -1       '空種類
			If Eltenia.kus.Lib_Nm(i) <> CWs.kus.Lib_Nm(i) Then ChkTabData_Cal = -1       '空形状名称
			If Eltenia.kus.Lib_Pt(i) <> CWs.kus.Lib_Pt(i) Then ChkTabData_Cal = -1       '空形状パラメータ
			If Eltenia.kus.Lib_Hb(i) <> CWs.kus.Lib_Hb(i) Then ChkTabData_Cal = -1       '鋼管セルの記号・種別

			' pD is copied here because the earlier Dp loop may jump past its body. This loop
			' visits every pile, so each of the first k_n pD entries is refreshed.
			Call CWs.pD(i).Copy(Eltenia.pD(i)) 'ADD 20150304
		Next i

		'■■計算データの比較■■
		Call CWs.cal.Copy(Eltenia.cal)
		' The bulk copies run after all comparisons. kuk and kus use the section-specific Copy_Cal
		' and Copy_Tob methods instead of a plain Copy.
		Call CWs.snd.Copy(Eltenia.snd)
		Call CWs.blg.Copy(Eltenia.blg)
		Call CWs.spc.Copy(Eltenia.spc)
		' Copy_Cal is the kuk copy used by this section. ChkTabData_Dst uses Copy_sko for its own
		' part of kuk.
		Call CWs.kuk.Copy_Cal(Eltenia.kuk)
		Call CWs.kus.Copy_Tob(Eltenia.kus)

	End Function

	'-------------------------------------------------------------------------------
	'   大入力の比較処理(杭許容支持力パラメータ)
	'-------------------------------------------------------------------------------
	Private Function ChkTabData_Gnk() As Integer

		Dim i As Integer
		Dim j As Integer

		ChkTabData_Gnk = 0

		For i = 0 To 2
			For j = 0 To 1          'j  0-fc 1-fs
				' Eight tables are each compared over a 3 x 2 grid, which makes 48 comparisons.
				' Gmc and Gms add three more each.
				If Eltenia.Azk.Gfa(i, j) <> CWs.Azk.Gfa(i, j) Then ChkTabData_Gnk = -1
				If Eltenia.Azk.Gfb(i, j) <> CWs.Azk.Gfb(i, j) Then ChkTabData_Gnk = -1
				If Eltenia.Azk.Gfc(i, j) <> CWs.Azk.Gfc(i, j) Then ChkTabData_Gnk = -1
				If Eltenia.Azk.Gfd(i, j) <> CWs.Azk.Gfd(i, j) Then ChkTabData_Gnk = -1
				If Eltenia.Azk.Gfe(i, j) <> CWs.Azk.Gfe(i, j) Then ChkTabData_Gnk = -1
				If Eltenia.Azk.Gba(i, j) <> CWs.Azk.Gba(i, j) Then ChkTabData_Gnk = -1
				If Eltenia.Azk.Gbb(i, j) <> CWs.Azk.Gbb(i, j) Then ChkTabData_Gnk = -1
				If Eltenia.Azk.Gia(i, j) <> CWs.Azk.Gia(i, j) Then ChkTabData_Gnk = -1

			Next j

			If Eltenia.Azk.Gmc(i) <> CWs.Azk.Gmc(i) Then ChkTabData_Gnk = -1
			If Eltenia.Azk.Gms(i) <> CWs.Azk.Gms(i) Then ChkTabData_Gnk = -1
		Next i

		If Eltenia.Azk.Ga_s <> CWs.Azk.Ga_s Then ChkTabData_Gnk = -1        ' ガイド表
		If Eltenia.Azk.Gb_s <> CWs.Azk.Gb_s Then ChkTabData_Gnk = -1        ' ガイド表
		If Eltenia.Azk.Gc_s <> CWs.Azk.Gc_s Then ChkTabData_Gnk = -1        ' ガイド表

		For i = 0 To 3                 '軸方向摩擦力データの属性
			' Kgb lives in cal, which this function does not copy; ChkTabData_Cal refreshes
			' CWs.cal. A Kgb edit is therefore reported here only while CWs.cal still holds the
			' old value, for example when this check runs before ChkTabData_Cal.
			If Eltenia.cal.Kgb(i) <> CWs.cal.Kgb(i) Then ChkTabData_Gnk = -1
		Next i

		'杭計算条件（施工による低減）
		If Eltenia.GNs.EpF <> CWs.GNs.EpF Then ChkTabData_Gnk = -1
		' These are the construction reduction settings. sw_eg is checked at two indices and sw_sg
		' and sw_hg at three each, in the loops below.
		If Eltenia.GNs.W_C <> CWs.GNs.W_C Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Wlim <> CWs.GNs.Wlim Then ChkTabData_Gnk = -1
		If Eltenia.GNs.TKsg <> CWs.GNs.TKsg Then ChkTabData_Gnk = -1
		If Eltenia.GNs.mdK2 <> CWs.GNs.mdK2 Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Cb_C <> CWs.GNs.Cb_C Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Cbr_Ck <> CWs.GNs.Cbr_Ck Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Betae <> CWs.GNs.Betae Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Ganmae <> CWs.GNs.Ganmae Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Ganmacb <> CWs.GNs.Ganmacb Then ChkTabData_Gnk = -1
		If Eltenia.GNs.sw5 <> CWs.GNs.sw5 Then ChkTabData_Gnk = -1
		For i = 0 To 1
			If Eltenia.GNs.sw_eg(i) <> CWs.GNs.sw_eg(i) Then ChkTabData_Gnk = -1
		Next i
		For i = 0 To 2
			If Eltenia.GNs.sw_sg(i) <> CWs.GNs.sw_sg(i) Then ChkTabData_Gnk = -1
			If Eltenia.GNs.sw_hg(i) <> CWs.GNs.sw_hg(i) Then ChkTabData_Gnk = -1
		Next i

		'杭計算条件（その他）
		If Eltenia.GNs.SW_CAL <> CWs.GNs.SW_CAL Then ChkTabData_Gnk = -1
		If Eltenia.GNs.SW_DDCAL <> CWs.GNs.SW_DDCAL Then ChkTabData_Gnk = -1
		If Eltenia.GNs.SW_Ckval <> CWs.GNs.SW_Ckval Then ChkTabData_Gnk = -1
		If Eltenia.GNs.SW_DKCAL <> CWs.GNs.SW_DKCAL Then ChkTabData_Gnk = -1
		If Eltenia.GNs.C0 <> CWs.GNs.C0 Then ChkTabData_Gnk = -1
		If Eltenia.GNs.D0 <> CWs.GNs.D0 Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Clim <> CWs.GNs.Clim Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Dk <> CWs.GNs.Dk Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Kk_a <> CWs.GNs.Kk_a Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Ganmasp <> CWs.GNs.Ganmasp Then ChkTabData_Gnk = -1
		If Eltenia.GNs.Ganmacl <> CWs.GNs.Ganmacl Then ChkTabData_Gnk = -1

		'杭計算条件（計算高さ）
		If Eltenia.GNm.Wl <> CWs.GNm.Wl Then ChkTabData_Gnk = -1

		' All three sections compared here (Azk, GNs and GNm) are refreshed together, after every
		' comparison has run.
		Call CWs.Azk.Copy(Eltenia.Azk)
		Call CWs.GNs.Copy(Eltenia.GNs)
		Call CWs.GNm.Copy(Eltenia.GNm)
	End Function
	'-------------------------------------------------------------------------------
	'   大入力の比較処理(杭横強度充足率)
	'-------------------------------------------------------------------------------
	Private Function ChkTabData_Hky() As Integer

		Dim i As Integer
		Dim j As Integer

		' This check uses the same compare-then-copy rule. Its per-pile part also re-examines Fsk2
		' row 1, which ChkTabData_Kui compares and copies as well.
		ChkTabData_Hky = 0

		If Eltenia.Hky.Std_Kyd <> CWs.Hky.Std_Kyd Then ChkTabData_Hky = -1
		If Eltenia.Hky.Yst_cal_sw <> CWs.Hky.Yst_cal_sw Then ChkTabData_Hky = -1
		If Eltenia.Hky.Tpn_shgn_sw <> CWs.Hky.Tpn_shgn_sw Then ChkTabData_Hky = -1

		' Lateral strength data is compared per pile over Eltenia.kjk.k_n entries. Hyoko has two
		' values per pile, both of which are checked.
		For i = 0 To Eltenia.kjk.k_n - 1
			If Eltenia.Hky.Hky(i) <> CWs.Hky.Hky(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.Kzi(i) <> CWs.Hky.Kzi(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.Kei(i) <> CWs.Hky.Kei(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.Hyoko(i, 0) <> CWs.Hky.Hyoko(i, 0) Then ChkTabData_Hky = -1
			If Eltenia.Hky.Hyoko(i, 1) <> CWs.Hky.Hyoko(i, 1) Then ChkTabData_Hky = -1
			If Eltenia.Hky.m_dEss(i) <> CWs.Hky.m_dEss(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.H_Jiju(i) <> CWs.Hky.H_Jiju(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.Atsu_C(i) <> CWs.Hky.Atsu_C(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.TK_Num(i) <> CWs.Hky.TK_Num(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.YkKb(i) <> CWs.Hky.YkKb(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.Std_j(i) <> CWs.Hky.Std_j(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.Std_h(i) <> CWs.Hky.Std_h(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.W_C(i) <> CWs.Hky.W_C(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.Atsu_S(i) <> CWs.Hky.Atsu_S(i) Then ChkTabData_Hky = -1

			If Eltenia.Hky.Yst_nd(i) <> CWs.Hky.Yst_nd(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.YstTgn(i) <> CWs.Hky.YstTgn(i) Then ChkTabData_Hky = -1
			If Eltenia.Hky.sw_C_Kei(i) <> CWs.Hky.sw_C_Kei(i) Then ChkTabData_Hky = -1

			' Fsk2 row 1 is shared with ChkTabData_Kui. Whichever of the two checks runs first
			' sees a change to it and copies it, so the other then finds it equal.
			If Eltenia.Fsk2(1, i).np <> CWs.Fsk2(1, i).np Then
				ChkTabData_Hky = -1
				GoTo DO_NEXT01
			End If

			For j = 0 To Eltenia.Fsk2(1, i).np - 1
				If Eltenia.Fsk2(1, i).StLv(j) <> CWs.Fsk2(1, i).StLv(j) Then ChkTabData_Hky = -1
				If Eltenia.Fsk2(1, i).Dval(j) <> CWs.Fsk2(1, i).Dval(j) Then ChkTabData_Hky = -1
				If Eltenia.Fsk2(1, i).Bsyk(j) <> CWs.Fsk2(1, i).Bsyk(j) Then ChkTabData_Hky = -1
			Next j
DO_NEXT01:
			' Both Fsk2 rows for the pile are refreshed here, row 0 included, even though only row
			' 1 is compared above.
			Call CWs.Fsk2(0, i).Copy(Eltenia.Fsk2(0, i))
			Call CWs.Fsk2(1, i).Copy(Eltenia.Fsk2(1, i))
		Next i

		' The Hky copy runs once after the per-pile loop, so all of its per-pile arrays are
		' compared before any are overwritten.
		Call CWs.Hky.Copy(Eltenia.Hky)
	End Function
#End Region


End Class
