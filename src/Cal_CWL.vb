''' <summary>
''' Holds the shared input and result records for longitudinal girder design and runs their section
''' checks by either the allowable stress method or the limit state method, chosen by CWL.GK_SW in
''' Cal_CWL_. For each girder record the code tries reinforcing bar indices 0 through 9, rebuilding
''' the section and its checks until one candidate passes. Each record therefore ends holding the
''' first passing candidate, or the last one tried. On the limit state path the sized girder records
''' are then copied into span records of CWh, where stresses at ng span sections feed fatigue sums
''' for concrete, reinforcement and shear. All routines read and write the module variables CWL,
''' CWk, CWg, CWt and CWh, whose arrays must be allocated and whose Init methods must be called
''' before calculation.
''' </summary>
Module Cal_CWL
	''' <summary>
	''' Global switches and limits for the whole check; sw_Eg(0), sw_Eg(1), sw_Sg(0) and sw_Sg(1)
	''' are read by the limit state checks, and a value of 1 makes the matching check report a pass
	''' while its numbers are still computed and stored.
	''' </summary>
	Structure CWL_Data
		Dim kozo_sw As Int32 '0:桁の向きSW　1:まくらぎの向き
		Dim cw_ccl As Int32 '縦桁の本数　0:1本　1:２本　2:全断面　一応０ー６まで
		Dim GK_SW As Int32 '部材の計算方法SW　0:許容応力度法　1:限界状態
		Dim sw_Cwl As Int32 '検討対象の面　　0:面外方向　1:面内方向
		Dim sw_TKK_cwl As Int32 '断面形状の計算方法　0:当方計算　1:手入力  2:不可視(全断面形状)

		Dim TKK_cwl() As Int32'各要素ごとの断面形状　'1:T形　2:逆L形　3:L字形
		Dim Hiro_keisan As Int32 '計算方法 0:21年基本方針 1:前基本方針
		Dim Epf As Double	'標準軸ひずみの値
		Dim Wlim As Double 'Wlim　ひびわれ幅制限値の最大値
		Dim TKsg As Double '0:Tn 1:Ps 2:Pp 3:Psh  (Tn計算面内)
		Dim mdK2 As Double '設計方向モーメント入力欄　上の２つがNG用
		Dim W_C As Double '有効幅W_C(m)　＞面外方向のPsh計算用（端部対称横梁で使用)
		Dim m_dGcb As Double 'f'cbk(N/mm2)　＞面外方向のPsh計算用（端部対称横梁で使用)
		Dim m_dBe As Double 'Be(m)　＞面外方向のPsh計算用（端部対称横梁で使用)
		Dim Cb_c As Double '枝桁の中心間隔(m)　＞面外方向のPp計算用（枝桁配置で使用）
		Dim Cbr_ck As Double '枝桁の載荷長  ＞面外方向のPp計算用（枝桁配置で使用)
		Dim sw_CLCAL As Int32 '変形に対する制限値計算　0:許容値を設定　1:値を計算
		Dim sw_DDCAL As Int32 '変形に対する制限値計算　0:請負比　1:実施比　(sw_CLCAL=1の場合)
		Dim sw_Ckval As Int32 '変形に対する制限値計算　1:Ｃｋ値を入力　0:ｋａ値を入力
		Dim sw_DKCAL As Int32 '変形に対する制限値計算　0:SP-VII  1:その他　(not sw_Ckvalの場合)
		Dim m_dGcl As Double 'γ'c・γ'　(SI単位)
		Dim m_dGsp As Double 'γ'sp・γ'　(SI単位)
		Dim m_dGic As Double 'γ'i・γ'c　(SI単位)
		Dim Clim As Double '制限値
		Dim C0 As Double '実施における制限値
		Dim Dk As Double '検討桁位置（支間長に対する比）
		Dim D0 As Double '実施における検討桁位置（支間長に対する比）
		Dim ka As Double 'kaの値
		Dim nen As Double '列車頻度による割増係数


		Dim g_Cnt As Int32 '荷重の数
		Dim sw_Eg() As Int32 'sw_g計算必要SW 0:しない 1:する
		Dim sw_Sg() As Int32 'sw_g計算必要SW 0:しない 1:する
		Dim sw_Hg() As Int32 'sw_g計算必要SW 0:しない 1:する

		''' <summary>
		''' ReDim gives upper bounds, so TKK_cwl and sw_Eg get two elements and sw_Sg and sw_Hg
		''' three; the limit state checks index sw_Eg and sw_Sg, so Init must run before they read
		''' them.
		''' </summary>
		Public Sub Init()
			ReDim TKK_cwl(1)
			ReDim sw_Eg(1)
			ReDim sw_Sg(2)
			ReDim sw_Hg(2)

		End Sub
	End Structure
	''' <summary>
	''' One allowable-stress record per girder: Md, Sd, dd, pitch, sgca and sgsa are inputs set
	''' elsewhere, and Cal_CWL_Kyy_Kei overwrites kei, kNm, Ask, Ass, pw, kk, jj, sgc, sgs and tau
	''' on each candidate it tries.
	''' </summary>
	Structure CWL_Kyy_Data '許容応力度法の縦桁の部材力などのデータ
		Dim nami_name As String '文字列
		Dim nm_tks As Double '軌道スラブの厚さ
		Dim jyo_ji_sw As Int32 '0:上側引張り1:下側引張り
		Dim swz As Int32 'SW　２：中央　１：面外端部　０：面内端部
		Dim wd As Double '縦桁にかかる分布幅
		Dim ld As Double '縦桁の荷重分布の作用位置
		Dim Mmax1 As Double '縦桁のMmax1
		Dim Mmax2 As Double '縦桁のMmax2
		Dim Md As Double '設計曲げモーメント
		Dim Sd As Double '設計せん断力
		Dim nm_ya_sw As Int32 '0:仮定縦桁高さを用いる　1:縦桁高さを入力する
		Dim hd As Double '縦桁高さ
		Dim dd As Double '縦桁の有効高さ
		Dim pitch As Double 'ピッチ
		Dim Ask As Double 'As計算用縦桁の幅
		Dim Ass As Double '１ピッチ内のAs
		Dim kei As Int32 '鉄筋の径
		Dim kNm As Int32 '鉄筋の径番号
		Dim pw As Double '引張鉄筋比
		Dim kk As Double 'ｋ
		Dim jj As Double 'ｊ
		Dim sgc As Double 'コンクリートの応力度
		Dim sgs As Double '鉄筋の応力度
		Dim tau As Double 'せん断応力度
		Dim sgca As Double '許容コンクリート応力度
		Dim sgsa As Double '許容鉄筋応力度
		Dim taua As Double '許容せん断応力度
	End Structure
	''' <summary>
	''' One limit-state record per girder. In the two-dimensional arrays the first index 0 serves
	''' the out-of-plane checks Ma and Sa and index 1 the checks Mb and Sb; the second index is the
	''' load case 0 to swc.
	''' </summary>
	Structure CWL_Gnk_Data '限界状態設計法の縦桁の部材力などのデータ
		Dim nnm As String '名前
		Dim swa, swb, swc As Int32
		Dim HL As Double
		Dim pa As Double 'カバー
		Dim pb As Double
		Dim pc As Double
		Dim pd As Double '追加カバー
		Dim hh As Double '全高さ
		Dim ll As Double '縦桁の支間長
		Dim tg As Double
		Dim KH As Double
		Dim gmf(,) As Double 'γ f
		Dim gmi(,) As Double 'γ i
		Dim gba(,) As Double 'γ b 鉄筋の曲げのγｂ
		Dim gbb(,) As Double 'γ b 鉄筋のせん断のγｂ
		Dim gmc() As Double 'γ c
		Dim gms() As Double 'γ s
		Dim fck As Double 'fck
		Dim fcd() As Double 'fcd
		Dim fyk As Double 'fyk
		Dim fyd() As Double 'fyd
		Dim pp(,) As Double 'P'　
		Dim md(,) As Double 'Md(N・mm)
		Dim mp(,,) As Double 'MP'　
		Dim sd(,) As Double 'Vd(N)
		Dim sp(,,) As Double 'VP'
		Dim bb As Double '有効幅(m)
		Dim da As Double 'd'a鉄筋の有効高さ
		Dim db As Double 'd'b
		Dim dd As Double 'd'
		Dim tki As Int32 '鉄筋の太さ
		Dim tkd As Double 'd'
		Dim kNm As Int32 '鉄筋の径番号
		Dim np As Int32 'A'sをA'si で除した切り上げ値
		Dim pt As Double 'p't
		Dim Ass As Double 'A's
		Dim pw As Double 'p'w
		Dim Mud() As Double
		Dim hta() As Double
		Dim btd As Double
		Dim btp As Double
		Dim btn As Double
		Dim fvcd() As Double
		Dim Vcd(,) As Double
		Dim htb() As Double

		Dim k1 As Double
		Dim k2 As Double
		Dim k3 As Double
		Dim kk As Double
		Dim jj As Double
		Dim se As Double
		Dim ef As Double
		Dim ww As Double
		Dim ks As Double
		Dim wl As Double
		Dim Es As Double
		Dim Ec As Double
		Dim nn As Double
		Dim Vcd7 As Double
		Dim htd As Double
		Dim dcw As Double
		Dim dwl As Double
		Dim Ddd As Double
		Dim Cdd As Double
		Dim htc As Double
		Dim Cnn As Double
		Public Mud_t As Double
		Public hta_t As Double
		Public fvcd_t As Double
		Public Vcd_t As Double
		Public htb_t As Double

		''' <summary>
		''' Every array gets upper bound 1 per dimension, so swc may be at most 1 for the load-case
		''' loops in Cal_CWL_Gnk_Kei_G_Ma and Cal_CWL_Gnk_Kei_G_Sa to stay in range.
		''' </summary>
		Public Sub Init()
            ReDim gmf(1, 1)
            ReDim gmi(1, 1)
            ReDim pp(1, 1)
            ReDim md(1, 1)
            ReDim sd(1, 1)
            ReDim mp(1, 1, 1)
            ReDim sp(1, 1, 1)
            ReDim gba(1, 1)
            ReDim gbb(1, 1)
			ReDim fcd(1)
			ReDim fyd(1)
			ReDim fvcd(1)
			ReDim gmc(1)
			ReDim gms(1)
			ReDim Mud(1)
			ReDim hta(1)
			ReDim Vcd(1, 1)
			ReDim htb(1)

		End Sub

	End Structure
	''' <summary>
	''' Span record for the limit-state stress and fatigue checks; the row index i runs over span
	''' sections 0 to ng-1 and the column j over the two cases 0 and 1, with ni(i) weighting each
	''' section's cycle count.
	''' </summary>
	Structure CWL_GKH_Data '限界状態法のコン側と鉄筋側の支間部の値
		Dim ng As Int32 '支間部断面要素数　20
		Dim hag() As Double '縦桁高さε　hag(i)：支間i/20の位置の縦桁高さ (i:1～20+1)
		Dim ni() As Double '1断面要素の幅εｎi　ni(i):i/20の位置における1断面要素の幅　(i:1～20)
		Dim mxp(,) As Double 'M'x　中間点ごとの値？
		Dim mdg(,) As Double 'Mdg　set 'mdglsb  'mdgrsb
		Dim sdg(,) As Double 'Vdg　set 'vdgs2
		Dim ll As Double '支間部の長さ　(m)
		Dim Asa As Double '支間部の断面寸法　(m2-left side) 鉄筋側
		Dim Asb As Double '支間部の断面寸法　(m2-right side) 未使用
		Dim da As Double '支間部左端の有効高さ　da(m)
		Dim db As Double '支間部左端の縦桁下面から座面間での橋軸方向最大カバー
		Dim bb As Double '支間部における横桁との接触幅　(m)
		Dim pwa As Double '鉄筋比　(%)　(m2-left side) 鉄筋側
		Dim pwb As Double '鉄筋比　(%)　(m2-right side) 未使用
		Dim nn As Double '鉄筋とコンクリートのα値
		Dim kk As Double 'コンクリートの圧縮合力が作用する点の断面上縁からの距離　(%)

		Dim sgc1(,) As Double 'σｃ1 σg　コンクリートに発生する応力　(N/mm2)　(MPa)
		Dim sgc2(,) As Double 'σｃ2 Ksg　鉄筋に発生する応力　(N/mm2)　(MPa)
		Dim sgs1(,) As Double 'σｓ1　鉄筋に発生する応力　(N/mm2)　(MPa)
		Dim sgs2(,) As Double 'σｓ2　鉄筋に発生する応力　(N/mm2)　(MPa)

		Dim sgrd(,) As Double 'σｇｒd（下付き3文字）　(N/mm2)　(MPa)
		Dim sgrdn(,) As Integer 'σｇｒdの位置i　(N/mm2)　(MPa)

		Dim sgcri(,) As Double 'σｃｒi（下付き4文字）　set 'secrisg
		Dim sgsri(,) As Double 'σｓｒi（下付き4文字）　set 'secrisg
		Dim gmc As Double 'コンクリートの安全率 γｃ　set 'gmc
		Dim fck As Double '設計基準強度fｃk　(N/mm2)　(MPa)
		Dim fcd As Double 'コンクリートの設計基準強度? fｃｄ　(N/mm2)　(MPa)
		Dim k1 As Double 'k1
		Dim ka As Double 'ｋa
		Dim sgcp As Double 'σｃp　(N/mm2)
		Dim nica(,) As Double 'N'c*i　(回)
		Dim nicj(,) As Double '繰り返し回数の判定(1=繰り返し>200万回)
		Dim nicb(,) As Double 'N'c（下付き1）　(回)
		Dim znic() As Double 'ΣN'c（下付き1）　(回)
		Public fcrd() As Double 'σ'crd（下付き4文字）　(N/mm2)
		Dim jdc() As Double 'σｃｒd/γｃ・σ'cｒd（下付き8文字）
		Dim gmi As Double 'γｉ
		Dim gmb As Double '荷重による材料係数?　全断面コンクリートの安全率　set 'gmb
		Dim gms As Double '鉄筋の安全率　γｓ
		Dim fuk As Double '主鉄筋の特性値　fｕｋ　(N/mm2)　(MPa)
		Dim fud As Double 'fｕd　(N/mm2)　(MPa)
		Dim fai As Double '主鉄筋の直径　φ　(mm)
		Dim alf As Double 'α
		Dim k0 As Double 'K0
		Dim kb As Double 'kb
		Dim sgsp As Double 'σsp　(N/mm2)
		Dim nisa(,) As Double 'N'si　(回)
		Dim nisj(,) As Integer '繰り返し回数の判定
		Dim nisb(,) As Double 'N'si　(回)
		Dim znis() As Double 'ΣN'si　(回)
		Public fsrd() As Double 'fsrd　(N/mm2)　(MPa)
		Dim jds() As Double 'σsrd / γs・fsrd
		Dim fvcd As Double 'f'vcd　(N/mm2)　(MPa)
		Dim btd As Double
		Dim btp As Double
		Dim btn As Double
		Public vcd As Double 'V'cd（支間部のせん断力用コンクリード負担力）　(N)
		Dim gmbs As Double 'せん断に対する部材係数　γｂｓ(γbs)　set 'gmbs
		Dim vri(,) As Double 'Vｒd（下付き3文字）　(N)
		Dim vrd() As Double 'Vｒd（下付き3文字）　(N)
		Dim vrdn() As Integer
		Dim vpd As Double '?　　未使用
		Dim niva(,) As Double 'N'vi　(回)
		Dim nivj(,) As Integer '繰り返し回数の判定
		Dim nivb(,) As Double 'N'vi　(回)
		Dim zniv() As Double 'Σｎ'vi
		Dim vrcd() As Double 'Vｒｃd(N)
		Dim jdv() As Double 'V'vi/γb・v'cd

		''' <summary>
		''' Rows are sized 0 to 20, so ng must be at most 21; ng itself, the values of mdg, sdg and
		''' ni, and the material factors are not set here and must be filled before Cal_CWL_GKH_Kei.
		''' </summary>
		Public Sub Init()
			ReDim hag(20)
			ReDim ni(20)
			ReDim mxp(20, 1)
			ReDim mdg(20, 1)
			ReDim sdg(20, 1)

			ReDim sgc1(20, 1)
			ReDim sgc2(20, 1)
			ReDim sgs1(20, 1)
			ReDim sgs2(20, 1)

			ReDim sgrd(1, 1)
			ReDim sgrdn(1, 1)

			ReDim sgcri(20, 1)
			ReDim sgsri(20, 1)
			ReDim nica(20, 1)
			ReDim nicj(20, 1)
			ReDim nicb(20, 1)
			ReDim znic(1)
			ReDim fcrd(1)
			ReDim jdc(1)
			ReDim nisa(20, 1)
			ReDim nisj(20, 1)
			ReDim nisb(20, 1)
			ReDim znis(1)
			ReDim fsrd(1)
			ReDim jds(1)
			ReDim vri(20, 1)
			ReDim vrd(1)
			ReDim vrdn(1)
			ReDim niva(20, 1)
			ReDim nivj(20, 1)
			ReDim nivb(20, 1)
			ReDim zniv(1)
			ReDim vrcd(1)
			ReDim jdv(1)
		End Sub

	End Structure
	''' <summary>
	''' Cross-beam data; within this module only Tr_sw, md_t and sd_t are read, by the limit state
	''' bending and shear checks.
	''' </summary>
	Structure CWL_Tr_Data '横桁の部材力などのデータ
		Dim Tr_sw As Int32 '端部横桁　0:無　1:有
		Dim ly_sw As Int32 '縦桁の本数の割合　0:1/3　1:1/5
		Dim lcw_yd() As Double '横断面　境界の間隔
		Dim B_ritsu As Double '縦桁の本数当りの枝桁の本数
		Dim Mr_Atsu As Double '横桁の慣性モーメントの割合　(t/n)3/(a・bp・hp3)　
		Dim ycw_pit() As Double 'φr/φb
		Dim ycw_kab() As Double 'kb/ssl　=(1/Eb*Vs)/(1/Er*Vs_s)
		Dim cw_jj As Double '横桁間の相互関係による係数
		Dim cw_tt As Double '縦桁の間隔/まくらぎの間隔
		Dim cw_yk As Double '列車直角方向の縦桁の間隔　＞未使用
		Dim cw_pw As Double '縦桁の間隔に対する横桁の間隔
		Dim cw_py As Double 'cw_pw/cw_tt
		Dim hh_yt As Double '横桁の高さ
		Dim bb_yt As Double '横桁の幅
		Dim da_yt() As Double '横桁の有効高さ
		Dim db_yt() As Double '横桁の鉄筋断面の図心位置
		Dim dd_yt() As Double '横桁の鉄筋断面の明り
		Dim tki_yt() As Int32 '横桁の鉄筋の太さ
		Dim tkd_yt() As Double '横桁の鉄筋の太さ
		Dim np_yt() As Int32 '横桁の断面の本数
		Dim pt_yt() As Double '鉄筋比
		Dim As_yt() As Double '鉄筋断面積
		Dim pw_yt() As Double '鉄筋量の比
		Dim cw_A_hg() As Double '枝桁の設定位置　＞限界状態の荷重入力時に使う

		Dim kkD() As Double
		Dim skkD() As Double 'kkDを並び替え

		Dim pp_t As Double 'P't 　軌道スラブのpw値
		Dim md_t As Double '軌道スラブの設計曲げモーメント値（Nmm）
		Dim sd_t As Double '軌道スラブの設計せん断力（N）
		Dim gba_t As Double '曲げに対するγｂ
		Dim gbb_t As Double 'せん断に対するγｂ
		Dim fcd_t As Double '設計基準強度　fcd(N/mm2)
		Dim fyd_t As Double '鉄筋の設計基準強度　fyd(N/mm2)
		Dim gmc_t As Double ' 安全率
		Dim gms_t As Double ' 安全率
		Dim gmi_t As Double ' 安全率

		Dim gb_yt As Double 'γｂ　面外と面内の中で大きい方
		Dim gi_yt As Double 'γi
        Dim pp_yt() As Double 'P'　(N)
		Dim md_yt(,) As Double 'Md　(Mm)
		Dim sd_yt(,) As Double 'VD　(N)
		Dim md_yt_m() As Double 'Md(+)　面外と面内の中で大きい(+)側のMd　(N・mm)
		Dim sd_yt_m() As Double 'Vd　面外と面内の中で大きい方のVd　(N)
		Dim Mud_yt() As Double '面外と面内の中で大きい方のMyu_d　(N・mm)
		Dim hta_yt() As Double 'γi*Md/Mud
		Dim btd_yt() As Double 'βｄ
		Dim btp_yt() As Double 'βｐ
		Dim btn_yt() As Double 'βｎ
		Dim fvcd_yt As Double 'fvcd (N/mm2)
		Dim Vcd_yt() As Double 'Vcd　面外と面内の中で大きい方のVcd　(N)
		Dim htb_yt() As Double 'γi*Vd/Vcd

		Public Sub Init()
			ReDim lcw_yd(1)
			ReDim ycw_pit(1)
			ReDim ycw_kab(1)
			ReDim da_yt(1)
			ReDim db_yt(1)
            ReDim dd_yt(1)
            ReDim tki_yt(1)
            ReDim tkd_yt(1)
			ReDim np_yt(1)
			ReDim As_yt(1)
			ReDim pw_yt(1)
			ReDim cw_A_hg(1)

			ReDim kkD(1)
			ReDim skkD(1)

            ReDim pp_yt(1)
            ReDim md_yt(1, 1)
            ReDim sd_yt(1, 1)
            ReDim pt_yt(1)
            ReDim md_yt_m(1)
            ReDim sd_yt_m(1)

            ReDim Mud_yt(1)
            ReDim hta_yt(1)
            ReDim btd_yt(1)
            ReDim btp_yt(1)
            ReDim btn_yt(1)
            ReDim Vcd_yt(1)
            ReDim htb_yt(1)
		End Sub
	End Structure
    ''' <summary>
    ''' Module state shared by every routine here. CWh needs entry 0 when cw_ccl is 0 and entries 0
    ''' and 1 otherwise, because Cal_CWL_Gnk writes span results only there.
    ''' </summary>
    Public CWL As CWL_Data
    Public CWk() As CWL_Kyy_Data
    Public CWg() As CWL_Gnk_Data
    Public CWt As CWL_Tr_Data
    Public CWh() As CWL_GKH_Data

    ''' <summary>
    ''' GK_SW 0 picks the allowable stress path; any other value, not only 1, picks the limit state
    ''' path.
    ''' </summary>
    Public Sub Cal_CWL_()
		If CWL.GK_SW = 0 Then
			Call Cal_CWL_Kyy()
		Else
			Call Cal_CWL_Gnk()
		End If
	End Sub
	Public Sub Cal_CWL_Kyy()
		' Each girder record 0 to cw_ccl is sized on its own; both sw_TKK_cwl branches make the
		' same call.
		Dim i As Int32
		' CWk and CWg need cw_ccl+1 entries.
		For i = 0 To CWL.cw_ccl
			If CWL.sw_TKK_cwl = 0 Then
				Call Cal_CWL_Kyy_Kei(CWk(i))
			Else
				Call Cal_CWL_Kyy_Kei(CWk(i))
			End If
		Next i
	End Sub
	''' <summary>
	''' kNm starts at 0, the Int32 default, and is raised after each failing candidate. Example: if
	''' indices 0 to 3 fail and 4 passes, the record keeps the results for 4; if all fail, kNm
	''' becomes 10 after the try at 9, the loop ends, and the record keeps index 9's failing
	''' results. The record is ByRef, so the caller's array element is updated.
	''' </summary>
	Public Sub Cal_CWL_Kyy_Kei(ByRef cww As CWL_Kyy_Data)
		Dim kNm As Int32
		Do
			If Cal_CWL_Kyy_Kei(cww, kNm) = 0 Then
				Exit Do
			Else
				kNm += 1
			End If
		Loop Until kNm > 9
	End Sub
	''' <summary>
	''' Sizes candidate n into cww and returns 0 when concrete and steel stresses are both strictly
	''' below their allowable values, else 1; tau is stored but does not affect the result. The ten
	''' candidate values ascend, so the caller's search moves to larger values.
	''' </summary>
	Public Function Cal_CWL_Kyy_Kei(ByRef cww As CWL_Kyy_Data, n As Int32) As Int32
		Dim kake As Int32
		Dim KaSosu() As Int32
		ReDim KaSosu(9)
		KaSosu(0) = 13
		KaSosu(1) = 16
		KaSosu(2) = 19
		KaSosu(3) = 22
		KaSosu(4) = 25
		KaSosu(5) = 29
		KaSosu(6) = 32
		KaSosu(7) = 35
		KaSosu(8) = 38
		KaSosu(9) = 41
		' Area for one bar of the chosen size from CalTool.Set_As, scaled by 100, kept as Ask.
		Dim a As Double = CalTool.Set_As(KaSosu(n)) * 100
		cww.kei = KaSosu(n)
		cww.kNm = n
        cww.Ask = a

        ' Switch 0 spreads bars proportionally over a 1000 width; otherwise Int keeps only whole
        ' bars. Example with pitch 150: 1000/150 gives 6.667 bars and Int gives 6, so Ass is
        ' a·6.667 against a·6.
        If Include.Eltenia.cwl.sw_TKh_keta = 0 Then
            cww.Ass = a * 1000 / cww.pitch
        Else
            cww.Ass = a * Int(1000 / cww.pitch)
        End If
        cww.pw = cww.Ass / 1000 / cww.dd
		' Neutral axis ratio of a cracked section with a fixed ratio of 15: with np = 15·pw, kk =
		' sqrt(2·np + np²) − np. Example pw 0.01: np 0.15, sqrt(0.3225) = 0.5679, kk = 0.418 and
		' jj = 1 − kk/3 = 0.861.
		cww.kk = System.Math.Sqrt(30 * cww.pw + (15 * cww.pw) ^ 2) - 15 * cww.pw
		cww.jj = 1 - cww.kk / 3
		' Concrete stress 2M/(k·j·b·d²) and steel stress M/(As·j·d) over a 1000 wide strip; the
		' 1000 factors bring Md into the units of dd and Ass.
		cww.sgc = cww.Md * 1000 ^ 2 * 2 / cww.kk / cww.jj / 1000 / cww.dd / cww.dd
		cww.sgs = cww.Md * 1000 ^ 2 / cww.Ass / cww.jj / cww.dd
		cww.tau = cww.Sd * 1000 / 1000 / cww.jj / cww.dd

        ' Strict comparisons: a stress equal to its allowable counts as failing and moves the
        ' search to the next size.
        If cww.sgc < cww.sgca And cww.sgs < cww.sgsa Then
            kake = 0
        Else
            kake = 1
        End If
		Return kake
	End Function
	'［限界状態法による当方計算］***************************************************************
	Public Sub Cal_CWL_Gnk()
		' Sizes every girder record first, then builds span records, because Cal_CWL_GKH_Kei reads
		' Ass, dd, db, bb, nn and tkd that the sizing leaves in CWg.
		Dim i As Int32
		For i = 0 To CWL.cw_ccl
			If CWL.sw_TKK_cwl = 0 Then
				Call Cal_CWL_Gnk_Kei(CWg(i))
			Else
				Call Cal_CWL_Gnk_Kei(CWg(i))
			End If
		Next i
		' A single girder supplies both layers of its span record. With two or more, CWh(0) takes
		' Asa from girder 0 and Asb from girder 1 and CWh(1) the reverse, with geometry from the
		' first argument; records above index 1 never reach a span record.
		If CWL.cw_ccl = 0 Then
			Call Cal_CWL_GKH_Kei(CWh(0), CWg(0), CWg(0))
		Else
			Call Cal_CWL_GKH_Kei(CWh(0), CWg(0), CWg(1))
			Call Cal_CWL_GKH_Kei(CWh(1), CWg(1), CWg(0))
		End If
	End Sub
	''' <summary>
	''' Same first-pass search as the allowable stress sizing: index 0 up to 9, stopping at the
	''' first candidate whose checks all pass, otherwise leaving index 9's results.
	''' </summary>
	Public Sub Cal_CWL_Gnk_Kei(ByRef cww As CWL_Gnk_Data)
		Dim kNm As Int32
		Do
			If Cal_CWL_Gnk_Kei(cww, kNm) = 0 Then
				Exit Do
			Else
				kNm += 1
			End If
		Loop Until kNm > 9
	End Sub
	''' <summary>
	''' Builds the section for bar index n from Cal_Hky, runs the four checks and returns 0 only
	''' when none reports failure.
	''' </summary>
	Public Function Cal_CWL_Gnk_Kei(ByRef cww As CWL_Gnk_Data, n As Int32) As Int32
		Dim i, kake As Int32
		Dim a, pi As Double
		Dim kNms(5) As Int32
		pi = 3.141592653589793

        ' Bar count from width bb and spacing pt: Round takes the nearest count, Int truncates.
        ' Example bb·10/pt = 66.67 gives 67 or 66; Math.Round sends a midpoint such as 66.5 to the
        ' even 66.
        If Include.Eltenia.cwl.sw_TKh_keta = 0 Then
            cww.np = System.Math.Round(cww.bb * 10 / cww.pt)
        Else
            cww.np = Int(cww.bb * 10 / cww.pt)
        End If
		' Bar centroid depth db adds 1 and floor(diameter/20) to da; example diameter 25 gives
		' floor(1.25) = 1, so db = da + 2, and the effective depth dd = hh − db.
		cww.db = cww.da + 1 + System.Math.Floor(Cal_Hky.d_kei(n) / 20)
		cww.dd = cww.hh - cww.db
		cww.tki = Cal_Hky.i_kei(n)
		cww.tkd = Cal_Hky.d_kei(n)
		cww.kNm = n
		cww.dcw = cww.da
		' Single bar area π·d²/4 divided by 100 for the units of Ass, then multiplied by the bar
		' count np.
		a = Cal_Hky.d_kei(n) * Cal_Hky.d_kei(n) * pi / 4 / 100
		cww.Ass = Marume.rnd455(a * cww.np, 2, 0)
		cww.pw = cww.Ass / cww.bb / cww.dd
		' Order matters: G_Sa stores btd, btp and btn that G_Sb reuses, and G_Mb stores nn that
		' Cal_CWL_GKH_Kei later copies.
		kNms(1) = Cal_CWL_Gnk_Kei_G_Ma(cww)
		kNms(2) = Cal_CWL_Gnk_Kei_G_Sa(cww)
		kNms(3) = Cal_CWL_Gnk_Kei_G_Mb(cww)
		kNms(4) = Cal_CWL_Gnk_Kei_G_Sb(cww)
		' kNms(5) is never assigned and stays 0, so the sum counts failures of the four checks
		' only.
		kNms(0) = 0
		For i = 1 To 5
			kNms(0) += kNms(i)
		Next
		If kNms(0) = 0 Then
			kake = 0
		Else
			kake = 1
		End If
		Return kake
	End Function
	''<summary>
	''面外方向の主方向の曲げに対する照査（Mdに対する照査）
	''</summary> 
	Public Function Cal_CWL_Gnk_Kei_G_Ma(ByRef cww As CWL_Gnk_Data) As Int32
		' Bending capacity Mud = As·fyd·d·(1 − pw·fyd/(1.7·fcd))/γb for each load case, then the
		' ratio hta = γi·Md/Mud; any ratio above 1 fails. Example: γi 1.2, Md 50, Mud 80 gives
		' 0.75, a pass.
		Dim i, kake, kake2 As Int32
		kake = 0
		For i = 0 To cww.swc
			cww.Mud(i) = cww.Ass * cww.fyd(0) * cww.dd * (1 - cww.pw * cww.fyd(0) / 1.7 / cww.fcd(0)) / cww.gba(0, i)
			cww.Mud(i) = Marume.rnd455(cww.Mud(i) / 1000, 3, 0)
			cww.hta(i) = cww.gmi(0, i) * cww.md(0, i) / cww.Mud(i)
			If cww.hta(i) > 1 Then
				kake = 1
			End If
		Next i
		' With end cross-beams (Tr_sw not 0) the same capacity with factor 1 is also checked
		' against the cross-beam moment CWt.md_t.
		If CWt.Tr_sw <> 0 Then
			cww.Mud_t = cww.Ass * cww.fyd(0) * cww.dd * (1 - cww.pw * cww.fyd(0) / 1.7 / cww.fcd(0)) / 1 '1はガンマンソリ　
			cww.Mud_t = Marume.rnd455(cww.Mud_t / 1000, 3, 0)
			cww.hta_t = 1 * CWt.md_t / cww.Mud_t
			If cww.hta_t > 1 Then
				kake = 1
			End If
		End If
		' sw_Eg(0) = 1 waives this check: the ratios are still stored but the function returns 0.
		If CWL.sw_Eg(0) = 1 Then
			kake2 = 0
		Else
			kake2 = kake
		End If
		Return kake2
	End Function
	''<summary>
	''面外方向の主方向のせん断に対する照査（Vｄに対する照査）
	''</summary> 
	Public Function Cal_CWL_Gnk_Kei_G_Sa(ByRef cww As CWL_Gnk_Data) As Int32
		Dim i, kake, kake2 As Int32
		kake = 0
		' Shear factors, kept in the record for G_Sb: btd = (100/dd)^0.25 and btp =
		' (100·pw)^(1/3). Example dd 400 and pw 0.008 give 0.707 and 0.928.
		cww.btd = Marume.rnd455((100 / cww.dd) ^ 0.25, 3, 0)
		cww.btp = Marume.rnd455((100 * cww.pw) ^ (1 / 3), 3, 0)
		cww.btn = 1
		For i = 0 To cww.swc
			' Concrete shear capacity per load case, divided by γb and by 10 for units; htb =
			' γi·Vd/Vcd above 1 fails.
			cww.Vcd(0, i) = Marume.rnd455(cww.btd * cww.btp * cww.btn * cww.fvcd(0) * cww.bb * cww.dd / cww.gbb(0, i) / 10, 3, 0)
			cww.htb(i) = cww.gmi(0, i) * cww.sd(0, i) / cww.Vcd(0, i)
			If cww.htb(i) > 1 Then
				kake = 1
			End If
        Next i
        ' The cross-beam shear CWt.sd_t is checked against the same capacity without γb.
        If CWt.Tr_sw <> 0 Then
			cww.Vcd_t = Marume.rnd455(cww.btd * cww.btp * cww.btn * cww.fvcd(0) * cww.bb * cww.dd / 10, 3, 0)
			cww.htb_t = 1 * CWt.sd_t / cww.Vcd_t '1はガンマンソリ　
			If cww.htb_t > 1 Then
				kake = 1
			End If
		End If
		' sw_Eg(1) = 1 waives the shear result while keeping the stored ratios.
		If CWL.sw_Eg(1) = 1 Then
			kake2 = 0
		Else
			kake2 = kake
		End If
		Return kake2
	End Function
	''<summary>
	''面外方向の主方向の圧縮に対する照査（コンクリートの応力度に対する照査）
	''</summary> 
	Public Function Cal_CWL_Gnk_Kei_G_Mb(ByRef cww As CWL_Gnk_Data) As Int32
		' Crack width check: steel stress se under md(1,0) with a cracked-section lever arm from
		' the ratio Es/Ec, then width ww compared with the limit Wlim·da.
		Dim kake As Int32
		Dim a As Double
		cww.nn = cww.Es / cww.Ec
		a = cww.nn * cww.pw
		' Same kk formula as the allowable stress path but with nn = Es/Ec in place of a fixed 15.
		cww.kk = Marume.rnd455(System.Math.Sqrt(2 * a + a * a) - a, 6, 0)
		cww.jj = Marume.rnd455(1 - cww.kk / 3, 6, 0)
		cww.se = Marume.rnd455(cww.md(1, 0) / cww.Ass / cww.jj / cww.dd * 1000, 3, 0)


		cww.ef = CWL.Epf

		' Hiro_keisan 1 uses factor 1 and k1 only; any other value uses 1.1 and k1·k2·k3. The
		' strain term adds the steel strain se/Es/1000 to the fixed strain Epf.
		If CWL.Hiro_keisan = 1 Then 'True
			a = 1
			cww.ww = a * cww.k1 * (4 * cww.da + 0.7 * (cww.pt / 10 - cww.tkd / 10)) * (cww.se / cww.Es / 1000 + cww.ef)
		Else 'False
			a = 1.1
			cww.ww = a * cww.k1 * cww.k2 * cww.k3 * (4 * cww.da + 0.7 * (cww.pt / 10 - cww.tkd / 10)) * (cww.se / cww.Es / 1000 + cww.ef)
		End If
		cww.ww = Marume.rnd455(cww.ww, 6, 0)


		cww.ks = CWL.Wlim
		cww.wl = cww.ks * cww.da
		' sw_Sg(0) = 1 waives the result; otherwise ww must be strictly below wl, so equality
		' fails.
		If CWL.sw_Sg(0) = 1 Then
			kake = 0
		ElseIf cww.ww < cww.wl Then
			kake = 0
		Else
			kake = 1
		End If

		Return kake
	End Function
	''<summary>
	''面内方向の主方向のせん断力に対する照査（Vd(または、Tn)に対する照査）
	''</summary> 
	Public Function Cal_CWL_Gnk_Kei_G_Sb(ByRef cww As CWL_Gnk_Data) As Int32
		' In-plane shear: capacity Vcd(1,0) uses fvcd(1) and gbb(1,0) but reuses btd, btp and btn
		' from G_Sa, so G_Sa must run first on the same record.
		Dim kake As Int32

		cww.Vcd(1, 0) = Marume.rnd455(cww.btd * cww.btp * cww.btn * cww.fvcd(1) * cww.bb * cww.dd / cww.gbb(1, 0), 3, 0) 'N
		cww.Vcd(1, 0) = Marume.rnd455(cww.Vcd(1, 0) / 10, 3, 0) 'KN
		' Only 70 percent of the capacity is used and no γi multiplies sd(1,0); a ratio of exactly
		' 1 passes, above 1 fails unless sw_Sg(1) = 1.
		cww.Vcd7 = Marume.rnd455(cww.Vcd(1, 0) * 0.7, 3, 0)
		cww.htd = cww.sd(1, 0) / cww.Vcd7 ' Vcdは割っているが、Phiはガンマンソリ
		If CWL.sw_Sg(1) = 1 Then
			kake = 0
		ElseIf cww.htd > 1 Then
			kake = 1
		Else : kake = 0
		End If

		Return kake
	End Function
	''' <summary>
	''' Fills one span record from two sized girders and computes fatigue ratios jdc, jds and jdv
	''' per case j. mdg, sdg, ni, ng, fcd, fud, gmi, gmb, gms and gmbs must already be in gkh; gkh
	''' is ByRef so results land in CWh.
	''' </summary>
	Public Sub Cal_CWL_GKH_Kei(ByRef gkh As CWL_GKH_Data, cw1 As CWL_Gnk_Data, cw2 As CWL_Gnk_Data)
		Dim i, j As Int32
		Dim a As Double
		gkh.ll = cw1.ll
		gkh.Asa = cw1.Ass
		gkh.Asb = cw2.Ass
		gkh.da = cw1.dd '変更済み（＋1引く)
		gkh.db = cw1.db
		gkh.bb = cw1.bb
		gkh.nn = cw1.nn
		gkh.pwa = Marume.rnd455(gkh.Asa / gkh.bb / gkh.da, 6, 0)
		gkh.pwb = Marume.rnd455(gkh.Asb / gkh.bb / gkh.da, 6, 0)
		' Both steel ratios use da = cw1.dd; kk = sqrt(n²(pwa+pwb)² + 2n(pwa + pwb·db/da)) −
		' n(pwa+pwb) treats Asb as a second layer at depth db.
		gkh.kk = Marume.rnd455(System.Math.Sqrt(gkh.nn * gkh.nn * (gkh.pwa + gkh.pwb) ^ 2 + 2 * gkh.nn * (gkh.pwa + gkh.pwb * gkh.db / gkh.da)) - gkh.nn * (gkh.pwa + gkh.pwb), 3, 0)
        For i = 0 To gkh.ng - 1
            For j = 0 To 1
                ' Concrete stress per section and case, taken as an absolute value; sgc2 is 75
                ' percent of it. The steel stresses swap formulas between j = 0 and j = 1: the
                ' −n·σc·(1−k)/k form goes to sgs1 for j 0 and to sgs2 for j 1, the other getting
                ' n·σc·(1 − db/(k·da)).
                gkh.sgc1(i, j) = System.Math.Abs(Marume.rnd455(gkh.mdg(i, j) / gkh.bb / gkh.da / gkh.da * 1 / (gkh.kk / 2 * (1 - gkh.kk / 3) + gkh.nn * gkh.pwb / gkh.kk * (gkh.kk - gkh.db / gkh.da) * (1 - gkh.db / gkh.da)) * 1000, 3, 0)) '変更
                gkh.sgc2(i, j) = Marume.rnd455(0.75 * gkh.sgc1(i, j), 3, 0)
                'd''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
                If j = 0 Then
                    gkh.sgs1(i, j) = -gkh.nn * gkh.sgc1(i, j) * (1 - gkh.kk) / gkh.kk
                Else
                    gkh.sgs1(i, j) = gkh.nn * gkh.sgc1(i, j) * (1 - gkh.db / gkh.kk / gkh.da)
                End If
                gkh.sgs1(i, j) = Marume.rnd455(gkh.sgs1(i, j), 3, 0)
                'Vd'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
                If j = 0 Then
                    gkh.sgs2(i, j) = gkh.nn * gkh.sgc1(i, j) * (1 - gkh.db / gkh.kk / gkh.da)
                Else
                    gkh.sgs2(i, j) = -gkh.nn * gkh.sgc1(i, j) * (1 - gkh.kk) / gkh.kk
                End If
                gkh.sgs2(i, j) = Marume.rnd455(gkh.sgs2(i, j), 3, 0)
            Next j
        Next i

        ' Largest sgc2 over sections per case, with its section in sgrdn; starting from 0 means an
        ' all-zero column leaves sgrdn unchanged.
        gkh.sgrd(0, 0) = 0
        gkh.sgrd(0, 1) = 0
        For i = 0 To gkh.ng - 1
            For j = 0 To 1
				gkh.sgcri(i, j) = gkh.sgc2(i, j)
				If gkh.sgrd(0, j) < gkh.sgcri(i, j) Then
					gkh.sgrd(0, j) = gkh.sgcri(i, j)
					gkh.sgrdn(0, j) = i
				End If
			Next j
		Next i

		gkh.sgrd(1, 0) = 0
		gkh.sgrd(1, 1) = 0
		' Steel stress range per section is the absolute difference between cases 0 and 1, column
		' 0 from sgs1 and column 1 from sgs2; its maximum per column goes into sgrd(1, j).
		For i = 0 To gkh.ng - 1
			For j = 0 To 1
				If j = 0 Then
					gkh.sgsri(i, j) = System.Math.Abs(gkh.sgs1(i, 0) - gkh.sgs1(i, 1))
				Else
					gkh.sgsri(i, j) = System.Math.Abs(gkh.sgs2(i, 0) - gkh.sgs2(i, 1))
				End If

				If gkh.sgrd(1, j) < gkh.sgsri(i, j) Then
					gkh.sgrd(1, j) = gkh.sgsri(i, j)
					gkh.sgrdn(1, j) = i
				End If
			Next j
		Next i

		' Fixed concrete fatigue constants, with no permanent stress sgcp.
		gkh.k1 = 0.85
		gkh.ka = 10

		gkh.sgcp = 0
		gkh.znic(0) = 0
		gkh.znic(1) = 0

		For i = 0 To gkh.ng - 1
			For j = 0 To 1
				' Fatigue life at each section: 10^(ka·(1 − σ/(k1·(fcd − σp)))). Example
				' σ/(0.85·fcd) = 0.5 gives 10^5 = 100000, not above 2000000, so nicj = 1 and the
				' section counts.
				a = gkh.ka - gkh.ka * gkh.sgcri(i, j) / (gkh.k1 * (gkh.fcd - gkh.sgcp))
				gkh.nica(i, j) = 10 ^ a
				If gkh.nica(i, j) > 2000000 Then
					gkh.nicj(i, j) = 0
				Else
					gkh.nicj(i, j) = 1
				End If
				' Equivalent cycles at the maximum stress: since σi ≤ sgrd(0, j), the exponent is
				' not positive and nicb never exceeds ni(i); only sections with nicj = 1 enter
				' znic.
				a = gkh.ka / (gkh.k1 * gkh.fcd * (1 - gkh.sgcp / gkh.fcd)) * (gkh.sgcri(i, j) - gkh.sgrd(0, j))
				gkh.nicb(i, j) = gkh.ni(i) * 10 ^ a
				If gkh.nicj(i, j) = 1 Then
					gkh.znic(j) += gkh.nicb(i, j)
				End If
			Next j
		Next i

		' A zero sum leaves fcrd and jdc for that case as they were. fcrd scales k1·fcd by 1 −
		' Log10(ΣN)/ka, so a sum whose logarithm is 3 gives 0.85·fcd·0.7.
		For j = 0 To 1
			If gkh.znic(j) > 0 Then
				gkh.fcrd(j) = Marume.rnd455(gkh.k1 * gkh.fcd * (1 - gkh.sgcp / gkh.fcd) * (1 - Marume.Log10(gkh.znic(j)) / gkh.ka), 3, 0)
				gkh.jdc(j) = gkh.gmi * gkh.sgrd(0, j) / (gkh.fcrd(j) / gkh.gmb)
			End If
		Next j

		' Steel fatigue constants from the bar diameter tkd; example diameter 25 gives alf = 0.81
		' − 0.075 = 0.735.
		gkh.fai = cw1.tkd
		gkh.k0 = 1
		gkh.kb = 0.12
		gkh.alf = Marume.rnd455(gkh.k0 * (0.81 - 0.003 * gkh.fai), 3, 0)
		gkh.sgsp = 0.00
		gkh.znis(0) = 0
		gkh.znis(1) = 0

		For i = 0 To gkh.ng - 1
			For j = 0 To 1
				' Steel life (190·10^alf/σr·(1 − σsp/fud)/γs)^(1/kb), with 1/kb about 8.33. A zero
				' range gives an infinite Double, which exceeds 2000000 and so is left out of the
				' sum.
				a = 190 * 10 ^ gkh.alf / gkh.sgsri(i, j) * (1 - gkh.sgsp / gkh.fud) / gkh.gms
				gkh.nisa(i, j) = a ^ (1 / gkh.kb)

				If gkh.nisa(i, j) > 2000000 Then
					gkh.nisj(i, j) = 0
				Else
					gkh.nisj(i, j) = 1
				End If

				' Each section's cycles are scaled to the largest range by (σr/σmax)^(1/kb).
				a = gkh.sgsri(i, j) / gkh.sgrd(1, j)
				gkh.nisb(i, j) = gkh.ni(i) * a ^ (1 / gkh.kb)
				If gkh.nisj(i, j) = 1 Then
					gkh.znis(j) += gkh.nisb(i, j)
				End If
			Next j
		Next i

		' Design steel fatigue strength from the summed cycles, and the ratio γi·σmax/(fsrd/γb);
		' skipped when the sum is 0.
		For j = 0 To 1
			If gkh.znis(j) > 0 Then
				gkh.fsrd(j) = Marume.rnd455(190 * 10 ^ gkh.alf / gkh.znis(j) ^ gkh.kb * (1 - gkh.sgsp / gkh.fud) / gkh.gms, 3, 0)
				gkh.jds(j) = gkh.gmi * gkh.sgrd(1, j) / (gkh.fsrd(j) / gkh.gmb)
			End If
		Next j

		' Span shear strength: fvcd = 0.2·fcd^(1/3), so fcd 27 gives 0.6; btp here uses only pwa.
		gkh.fvcd = Marume.rnd455(0.2 * gkh.fcd ^ (1 / 3), 3, 0)
		gkh.btd = Marume.rnd455((100 / gkh.da) ^ 0.25, 3, 0)
		gkh.btp = Marume.rnd455((100 * gkh.pwa) ^ (1 / 3), 3, 0)
		gkh.btn = 1


        gkh.vcd = Marume.rnd455(gkh.btd * gkh.btp * gkh.btn * gkh.fvcd * gkh.bb * gkh.da / gkh.gmbs / 10, 3, 0)
		gkh.vrd(0) = 0
		gkh.vrd(1) = 0
		' Shear magnitude per section and its maximum per case, with the section stored in vrdn.
		For i = 0 To gkh.ng - 1
			For j = 0 To 1
				gkh.vri(i, j) = System.Math.Abs(gkh.sdg(i, j))
				If gkh.vrd(j) < gkh.vri(i, j) Then
					gkh.vrd(j) = gkh.vri(i, j)
					gkh.vrdn(j) = i
				End If
			Next j
		Next i

		gkh.zniv(0) = 0
		gkh.zniv(1) = 0
		For i = 0 To gkh.ng - 1
			For j = 0 To 1
				' Shear fatigue life 10^(11·(1 − V/vcd)); example V/vcd 0.5 gives 10^5.5, about
				' 316000, so the section counts. nivb scales ni(i) by 10^(11·(Vi − Vmax)/vcd),
				' never above ni(i).
				a = 11 * (1 - gkh.vri(i, j) / gkh.vcd)
				gkh.niva(i, j) = 10 ^ a
				If gkh.niva(i, j) > 2000000 Then
					gkh.nivj(i, j) = 0
				Else
					gkh.nivj(i, j) = 1
				End If
				a = 11 / (1 * gkh.vcd) * (gkh.vri(i, j) - gkh.vrd(j))
				gkh.nivb(i, j) = gkh.ni(i) * 10 ^ a
				If gkh.nivj(i, j) = 1 Then
					gkh.zniv(j) += gkh.nivb(i, j)
				End If
			Next j
		Next i

		For j = 0 To 1
			If gkh.zniv(j) > 0 Then
				' As with concrete and steel, a zero sum leaves vrcd and jdv unchanged; otherwise
				' capacity falls by Log10(ΣN)/11 and jdv = γi·Vrd/(vrcd/γbs).
				gkh.vrcd(j) = Marume.rnd455(gkh.vcd * (1 - gkh.vpd / gkh.vcd) * (1 - Marume.Log10(gkh.zniv(j)) / 11), 3, 0)
				gkh.jdv(j) = gkh.gmi * gkh.vrd(j) / (gkh.vrcd(j) / gkh.gmbs)
			End If
		Next j
    End Sub
End Module
