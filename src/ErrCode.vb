''' <summary>
''' Defines, as compile-time constants, a table of error codes and the severity level that goes with
''' each. Each ERRCODE constant is the negative of the hexadecimal number in its name. Its ERRLEVEL
''' partner with the same suffix holds one of the ERR_LEVEL values. The module has no state and no
''' methods, so nothing here looks up a level from a code at run time. A caller pairs the two
''' constants by their shared suffix, and a new code needs both constants added.
''' </summary>
Module ErrCode

#Region "Constant"
    ' Level
    Public Const ERR_LEVEL_N As Int16 = 0S    ' (レベル未定義）
    ''' <summary>
    ''' Level 0 is the undefined level, and no ERRLEVEL constant in the table uses it. Level 1,
    ''' marked green, goes to entries such as the Print Timeout and the SFF and SFC HDD warnings.
    ''' </summary>
    Public Const ERR_LEVEL_D As Int16 = 1S    ' (緑)
    ''' <summary>
    ''' Level 2, marked yellow, is used by only three codes: 0102D300, 0102D400 and 0102D500.
    ''' </summary>
    Public Const ERR_LEVEL_A As Int16 = 2S    ' (黄)
    ''' <summary>
    ''' Level 3, marked red, is the level of most codes, including every entry from 05000050 through
    ''' 0500007D.
    ''' </summary>
    Public Const ERR_LEVEL_R As Int16 = 3S    ' (赤)
    ''' <summary>
    ''' Level 4, marked purple, goes to CPU handler entries 02000001, 02000002, 02000003 and
    ''' 02000005, to TRAPV, to the Init and LCD Resume timeouts, and to 09000003 through 09000005.
    ''' So a warning entry can still carry level 4.
    ''' </summary>
    Public Const ERR_LEVEL_P As Int16 = 4S    ' (紫)

    ' Single
    Public Const ERR_OFFSET_PRT As Int16 = 1S
    ''' <summary>
    ''' These offsets share the Int16 type of the level constants but are not error codes. They are
    ''' kept apart from the ERRCODE and ERRLEVEL pairs below.
    ''' </summary>
    Public Const ERR_OFFSET_LAMI As Int16 = 5S

#End Region

#Region "ErrCode"
    ''' <summary>
    ''' Each value is the name's hex number read as unsigned and then negated. 0x0102D000 is
    ''' 16961536, so the constant is -16961536. Every code is therefore negative, and none is zero.
    ''' All of them fit in Int32.
    ''' </summary>
    Public Const ERRCODE_0102D000 As Int32 = -16961536
    Public Const ERRLEVEL_0102D000 As Int16 = 3S
    Public Const ERRCODE_0102D100 As Int32 = -16961792
    Public Const ERRLEVEL_0102D100 As Int16 = 3S
    Public Const ERRCODE_0102D300 As Int32 = -16962304
    Public Const ERRLEVEL_0102D300 As Int16 = 2S
    Public Const ERRCODE_0102D400 As Int32 = -16962560
    Public Const ERRLEVEL_0102D400 As Int16 = 2S
    Public Const ERRCODE_0102D500 As Int32 = -16962816
    Public Const ERRLEVEL_0102D500 As Int16 = 2S
    Public Const ERRCODE_0102D700 As Int32 = -16963328
    Public Const ERRLEVEL_0102D700 As Int16 = 3S
    Public Const ERRCODE_0102D900 As Int32 = -16963840
    Public Const ERRLEVEL_0102D900 As Int16 = 3S
    ''' <summary>
    ''' The run from 0102DA00 to 0102DD00 is at level 1, between level-3 neighbours, so level does
    ''' not follow numeric order.
    ''' </summary>
    Public Const ERRCODE_0102DA00 As Int32 = -16964096
    Public Const ERRLEVEL_0102DA00 As Int16 = 1S
    Public Const ERRCODE_0102DB00 As Int32 = -16964352
    Public Const ERRLEVEL_0102DB00 As Int16 = 1S
    Public Const ERRCODE_0102DC00 As Int32 = -16964608
    Public Const ERRLEVEL_0102DC00 As Int16 = 1S
    Public Const ERRCODE_0102DD00 As Int32 = -16964864
    Public Const ERRLEVEL_0102DD00 As Int16 = 1S
    Public Const ERRCODE_0102DE00 As Int32 = -16965120
    Public Const ERRLEVEL_0102DE00 As Int16 = 3S
    ''' <summary>
    ''' 0x0102FD00 is 16777216 + 195840 = 16973056, giving -16973056. It is level 1, while the next
    ''' code, 0102FE00, is level 3.
    ''' </summary>
    Public Const ERRCODE_0102FD00 As Int32 = -16973056
    Public Const ERRLEVEL_0102FD00 As Int16 = 1S
    Public Const ERRCODE_0102FE00 As Int32 = -16973312
    Public Const ERRLEVEL_0102FE00 As Int16 = 3S
    Public Const ERRCODE_01033000 As Int32 = -16986112
    Public Const ERRLEVEL_01033000 As Int16 = 3S
    Public Const ERRCODE_01033200 As Int32 = -16986624
    Public Const ERRLEVEL_01033200 As Int16 = 3S
    Public Const ERRCODE_01033300 As Int32 = -16986880
    Public Const ERRLEVEL_01033300 As Int16 = 3S
    Public Const ERRCODE_01039000 As Int32 = -17010688
    Public Const ERRLEVEL_01039000 As Int16 = 3S
    Public Const ERRCODE_01039100 As Int32 = -17010944
    Public Const ERRLEVEL_01039100 As Int16 = 3S
    Public Const ERRCODE_01039200 As Int32 = -17011200
    Public Const ERRLEVEL_01039200 As Int16 = 3S
    Public Const ERRCODE_01039300 As Int32 = -17011456
    Public Const ERRLEVEL_01039300 As Int16 = 3S
    Public Const ERRCODE_01039400 As Int32 = -17011712
    Public Const ERRLEVEL_01039400 As Int16 = 3S
    Public Const ERRCODE_01039500 As Int32 = -17011968
    Public Const ERRLEVEL_01039500 As Int16 = 3S
    Public Const ERRCODE_0103A100 As Int32 = -17015040
    Public Const ERRLEVEL_0103A100 As Int16 = 3S
    Public Const ERRCODE_0103A800 As Int32 = -17016832
    Public Const ERRLEVEL_0103A800 As Int16 = 3S
    Public Const ERRCODE_0103AD00 As Int32 = -17018112
    Public Const ERRLEVEL_0103AD00 As Int16 = 3S
    Public Const ERRCODE_0103AE00 As Int32 = -17018368
    Public Const ERRLEVEL_0103AE00 As Int16 = 3S
    Public Const ERRCODE_0103B000 As Int32 = -17018880
    Public Const ERRLEVEL_0103B000 As Int16 = 3S
    Public Const ERRCODE_0103B100 As Int32 = -17019136
    Public Const ERRLEVEL_0103B100 As Int16 = 3S
    Public Const ERRCODE_01044400 As Int32 = -17056768
    Public Const ERRLEVEL_01044400 As Int16 = 3S
    Public Const ERRCODE_0104AB00 As Int32 = -17083136
    Public Const ERRLEVEL_0104AB00 As Int16 = 3S
    Public Const ERRCODE_0104AC00 As Int32 = -17083392
    Public Const ERRLEVEL_0104AC00 As Int16 = 3S
    Public Const ERRCODE_0104C100 As Int32 = -17088768
    Public Const ERRLEVEL_0104C100 As Int16 = 3S
    Public Const ERRCODE_0104C200 As Int32 = -17089024
    Public Const ERRLEVEL_0104C200 As Int16 = 3S
    Public Const ERRCODE_0104C300 As Int32 = -17089280
    Public Const ERRLEVEL_0104C300 As Int16 = 3S
    Public Const ERRCODE_0104D800 As Int32 = -17094656
    Public Const ERRLEVEL_0104D800 As Int16 = 3S
    Public Const ERRCODE_0104F000 As Int32 = -17100800
    Public Const ERRLEVEL_0104F000 As Int16 = 3S
    Public Const ERRCODE_0104F100 As Int32 = -17101056
    Public Const ERRLEVEL_0104F100 As Int16 = 3S
    Public Const ERRCODE_0104F200 As Int32 = -17101312
    Public Const ERRLEVEL_0104F200 As Int16 = 3S
    Public Const ERRCODE_0104F300 As Int32 = -17101568
    Public Const ERRLEVEL_0104F300 As Int16 = 3S
    Public Const ERRCODE_0104F400 As Int32 = -17101824
    Public Const ERRLEVEL_0104F400 As Int16 = 3S
    Public Const ERRCODE_0104F500 As Int32 = -17102080
    Public Const ERRLEVEL_0104F500 As Int16 = 3S
    Public Const ERRCODE_0104F600 As Int32 = -17102336
    Public Const ERRLEVEL_0104F600 As Int16 = 3S
    Public Const ERRCODE_0104F800 As Int32 = -17102848
    Public Const ERRLEVEL_0104F800 As Int16 = 3S
    Public Const ERRCODE_01051A00 As Int32 = -17111552
    Public Const ERRLEVEL_01051A00 As Int16 = 3S
    Public Const ERRCODE_01052000 As Int32 = -17113088
    Public Const ERRLEVEL_01052000 As Int16 = 3S
    Public Const ERRCODE_01052100 As Int32 = -17113344
    Public Const ERRLEVEL_01052100 As Int16 = 3S
    Public Const ERRCODE_01052200 As Int32 = -17113600
    Public Const ERRLEVEL_01052200 As Int16 = 3S
    Public Const ERRCODE_01052300 As Int32 = -17113856
    Public Const ERRLEVEL_01052300 As Int16 = 3S
    Public Const ERRCODE_01052400 As Int32 = -17114112
    Public Const ERRLEVEL_01052400 As Int16 = 3S
    Public Const ERRCODE_01052600 As Int32 = -17114624
    Public Const ERRLEVEL_01052600 As Int16 = 3S
    Public Const ERRCODE_01052700 As Int32 = -17114880
    Public Const ERRLEVEL_01052700 As Int16 = 3S
    Public Const ERRCODE_01052A00 As Int32 = -17115648
    Public Const ERRLEVEL_01052A00 As Int16 = 3S
    Public Const ERRCODE_01052B00 As Int32 = -17115904
    Public Const ERRLEVEL_01052B00 As Int16 = 3S
    Public Const ERRCODE_01052C00 As Int32 = -17116160
    Public Const ERRLEVEL_01052C00 As Int16 = 3S
    Public Const ERRCODE_01052D00 As Int32 = -17116416
    Public Const ERRLEVEL_01052D00 As Int16 = 3S
    Public Const ERRCODE_01052E00 As Int32 = -17116672
    Public Const ERRLEVEL_01052E00 As Int16 = 3S
    Public Const ERRCODE_0105FB00 As Int32 = -17169152
    Public Const ERRLEVEL_0105FB00 As Int16 = 3S
    ''' <summary>
    ''' 01062800 and 01062900 close the 0106 group at level 1, unlike the level-3 code 0105FB00
    ''' before them.
    ''' </summary>
    Public Const ERRCODE_01062800 As Int32 = -17180672
    Public Const ERRLEVEL_01062800 As Int16 = 1S
    Public Const ERRCODE_01062900 As Int32 = -17180928
    Public Const ERRLEVEL_01062900 As Int16 = 1S
    ''' <summary>
    ''' 0x0142A200 is 21144064. The next entry, 0142B200, lies 0x1000 further, which is 4096, so its
    ''' value is -21148160.
    ''' </summary>
    Public Const ERRCODE_0142A200 As Int32 = -21144064    ' ブックレット折り５中折りユニット　紙詰まりエラー(BM)
    Public Const ERRLEVEL_0142A200 As Int16 = 3S
    Public Const ERRCODE_0142B200 As Int32 = -21148160    ' ブックレット折り５中折りユニット　トレイ先端用紙検知ミスエラー(BM)
    Public Const ERRLEVEL_0142B200 As Int16 = 3S
    ''' <summary>
    ''' The low digit separates the CPU handler entries: 0x02000001 is 33554433, giving -33554433,
    ''' and each following entry is one lower.
    ''' </summary>
    Public Const ERRCODE_02000001 As Int32 = -33554433    ' CPU handler error(fatal)
    Public Const ERRLEVEL_02000001 As Int16 = 4S
    Public Const ERRCODE_02000002 As Int32 = -33554434    ' CPU handler error(warning)
    Public Const ERRLEVEL_02000002 As Int16 = 4S
    Public Const ERRCODE_02000003 As Int32 = -33554435    ' CPU handler SFF error(fatal)
    Public Const ERRLEVEL_02000003 As Int16 = 4S
    ''' <summary>
    ''' This SFF warning is level 1, but its fatal partner 02000003 is level 4. The SFC HDD pair
    ''' 02000005 and 02000006 splits the same way.
    ''' </summary>
    Public Const ERRCODE_02000004 As Int32 = -33554436    ' CPU handler SFF error(warning)
    Public Const ERRLEVEL_02000004 As Int16 = 1S
    Public Const ERRCODE_02000005 As Int32 = -33554437    ' CPU handler SFC HDD error(fatal)
    Public Const ERRLEVEL_02000005 As Int16 = 4S
    Public Const ERRCODE_02000006 As Int32 = -33554438    ' CPU handler SFC HDD error(warning)
    Public Const ERRLEVEL_02000006 As Int16 = 1S
    ''' <summary>
    ''' These CPU codes step by 0x10000 in the third byte: 0x02010000 is 33619968, and 02030000 is
    ''' 33751040.
    ''' </summary>
    Public Const ERRCODE_02010000 As Int32 = -33619968    ' CPU Address Error
    Public Const ERRLEVEL_02010000 As Int16 = 3S
    Public Const ERRCODE_02020000 As Int32 = -33685504    ' CPU Bus Error
    Public Const ERRLEVEL_02020000 As Int16 = 3S
    Public Const ERRCODE_02030000 As Int32 = -33751040    ' CPU TRAPV Instruction 
    Public Const ERRLEVEL_02030000 As Int16 = 4S
    ''' <summary>
    ''' 0x09000001 is 150994945, so the code is -150994945. The entries up to 09000005 count down by
    ''' one from there.
    ''' </summary>
    Public Const ERRCODE_09000001 As Int32 = -150994945   ' RTCDタイムオーバーエラー
    Public Const ERRLEVEL_09000001 As Int16 = 3S
    Public Const ERRCODE_09000002 As Int32 = -150994946   ' RTCDエラー
    Public Const ERRLEVEL_09000002 As Int16 = 1S
    Public Const ERRCODE_09000003 As Int32 = -150994947   ' LANDRVエラー
    Public Const ERRLEVEL_09000003 As Int16 = 4S
    Public Const ERRCODE_09000004 As Int32 = -150994948   ' ネットワークエラー
    Public Const ERRLEVEL_09000004 As Int16 = 4S
    Public Const ERRCODE_09000005 As Int32 = -150994949   ' swioエラー
    Public Const ERRLEVEL_09000005 As Int16 = 4S
    ''' <summary>
    ''' Both constants have the same value as ERRCODE_09000002, so a received code alone cannot tell
    ''' these three names apart. These two have no ERRLEVEL partner of their own.
    ''' </summary>
    Public Const ERRCODE_NO_PRINTER As Int32 = -150994946   ' プリンタ未定義
    Public Const ERRCODE_NOT_NETPRT As Int32 = -150994946   ' プリンタ未定義
    ''' <summary>
    ''' The suffix is still hex, so the timeouts are just -2 to -6. They are the only codes in the
    ''' table with a magnitude below 0x10.
    ''' </summary>
    Public Const ERRCODE_00000002 As Int32 = -2   ' Resume Timeout
    Public Const ERRLEVEL_00000002 As Int16 = 3S
    Public Const ERRCODE_00000003 As Int32 = -3   ' Print Timeout
    Public Const ERRLEVEL_00000003 As Int16 = 1S
    Public Const ERRCODE_00000004 As Int32 = -4   ' Init Timeout
    Public Const ERRLEVEL_00000004 As Int16 = 4S
    Public Const ERRCODE_00000005 As Int32 = -5   ' LCD Timeout
    Public Const ERRLEVEL_00000005 As Int16 = 1S
    Public Const ERRCODE_00000006 As Int32 = -6   ' LCD Resume Timeout
    Public Const ERRLEVEL_00000006 As Int16 = 4S
    ''' <summary>
    ''' The suffix 00000010 is hexadecimal 16, not decimal 10, so the value is -16. It is level 1.
    ''' </summary>
    Public Const ERRCODE_00000010 As Int32 = -16   'JAM Cover Open
    Public Const ERRLEVEL_00000010 As Int16 = 1S
    ''' <summary>
    ''' 0x05000050 is 83886080 + 80 = 83886160. The suffixes then count in hex, so 0500005A follows
    ''' 05000059 as -83886170.
    ''' </summary>
    Public Const ERRCODE_05000050 As Int32 = -83886160
    Public Const ERRLEVEL_05000050 As Int16 = 3S
    Public Const ERRCODE_05000051 As Int32 = -83886161
    Public Const ERRLEVEL_05000051 As Int16 = 3S
    Public Const ERRCODE_05000052 As Int32 = -83886162
    Public Const ERRLEVEL_05000052 As Int16 = 3S
    Public Const ERRCODE_05000053 As Int32 = -83886163
    Public Const ERRLEVEL_05000053 As Int16 = 3S
    Public Const ERRCODE_05000054 As Int32 = -83886164
    Public Const ERRLEVEL_05000054 As Int16 = 3S
    Public Const ERRCODE_05000055 As Int32 = -83886165
    Public Const ERRLEVEL_05000055 As Int16 = 3S
    Public Const ERRCODE_05000056 As Int32 = -83886166
    Public Const ERRLEVEL_05000056 As Int16 = 3S
    Public Const ERRCODE_05000057 As Int32 = -83886167
    Public Const ERRLEVEL_05000057 As Int16 = 3S
    Public Const ERRCODE_05000058 As Int32 = -83886168
    Public Const ERRLEVEL_05000058 As Int16 = 3S
    Public Const ERRCODE_05000059 As Int32 = -83886169
    Public Const ERRLEVEL_05000059 As Int16 = 3S
    Public Const ERRCODE_0500005A As Int32 = -83886170
    Public Const ERRLEVEL_0500005A As Int16 = 3S
    ''' <summary>
    ''' 0x05000060 is 83886176. The suffixes 5B to 5F are not defined, so the values jump from
    ''' -83886170 to -83886176.
    ''' </summary>
    Public Const ERRCODE_05000060 As Int32 = -83886176    ' qilm w[obN@J[gbN紙ジャム(JBM)
    Public Const ERRLEVEL_05000060 As Int16 = 3S
    Public Const ERRCODE_05000061 As Int32 = -83886177    ' qilm Zp[M[m@J[ \2s^}[Y[tg^}[Y
    Public Const ERRLEVEL_05000061 As Int16 = 3S
    Public Const ERRCODE_05000062 As Int32 = -83886178    ' qilm Zp[\2s^}[Y[t_ŐMCbp[OΉ}[Y
    Public Const ERRLEVEL_05000062 As Int16 = 3S
    Public Const ERRCODE_05000063 As Int32 = -83886179    ' qilm Zp[け[ie@}[Y[tg_ŸʼnIJmF
    Public Const ERRLEVEL_05000063 As Int16 = 3S
    Public Const ERRCODE_05000064 As Int32 = -83886180    ' qilm Zp[け[ie@ABOy[___ŐMCbp[O}[(2s^}[Y[t3cAC^}[Y)
    Public Const ERRLEVEL_05000064 As Int16 = 3S
    Public Const ERRCODE_05000065 As Int32 = -83886181    ' qilm Zp[\2s^}[Y[t_ŐMCbp[O}[
    Public Const ERRLEVEL_05000065 As Int16 = 3S
    Public Const ERRCODE_05000066 As Int32 = -83886182    ' qilm Zp[Zp[^gpAʃ`FbNG[
    Public Const ERRLEVEL_05000066 As Int16 = 3S
    Public Const ERRCODE_05000067 As Int32 = -83886183    ' qilm Zp[(lft)n[tFh[xȖMCbp[}[
    Public Const ERRLEVEL_05000067 As Int16 = 3S
    Public Const ERRCODE_05000068 As Int32 = -83886184    ' qilm Zp[(lft)n[tFh[xȖMCbp[OΉ}[
    Public Const ERRLEVEL_05000068 As Int16 = 3S
    Public Const ERRCODE_05000069 As Int32 = -83886185    ' qilm Zp[(rgt)n[tFh[xȖMCbp[}[
    Public Const ERRLEVEL_05000069 As Int16 = 3S
    Public Const ERRCODE_0500006A As Int32 = -83886186    ' qilm Zp[(rgt)n[tFh[xȖMCbp[OΉ}[
    Public Const ERRLEVEL_0500006A As Int16 = 3S
    Public Const ERRCODE_0500006B As Int32 = -83886187    ' qilm Zp[ؖۯ(ABO jbgp)qؖۯ(t^mpO)n[tFh[xȖMCbp[}[
    Public Const ERRLEVEL_0500006B As Int16 = 3S
    Public Const ERRCODE_0500006C As Int32 = -83886188    ' qilm Zp[ác[t@Ctd_̊SɂȂnłՓ˂ُ킪
    Public Const ERRLEVEL_0500006C As Int16 = 3S
    Public Const ERRCODE_0500006D As Int32 = -83886189    ' qilm Zp[}[hIʂi㕔jAobt@}[
    Public Const ERRLEVEL_0500006D As Int16 = 3S
    Public Const ERRCODE_0500006E As Int32 = -83886190    ' qilm Zp[zgAINPUT}[
    Public Const ERRLEVEL_0500006E As Int16 = 3S
    Public Const ERRCODE_0500006F As Int32 = -83886191    ' qilm Zp[en@rbA}[̎_œנ[Ԉُ
    Public Const ERRLEVEL_0500006F As Int16 = 3S
    Public Const ERRCODE_05000070 As Int32 = -83886192    ' qilm Zp[̓[[^̎_œԈُ
    Public Const ERRLEVEL_05000070 As Int16 = 3S
    Public Const ERRCODE_05000071 As Int32 = -83886193    ' qilm Zp[NbvݒuOIɁANbvgU
    Public Const ERRLEVEL_05000071 As Int16 = 3S
    ''' <summary>
    ''' 0x0500007D is 83886205. Suffixes 72 to 7C have no constants, so this entry does not follow
    ''' 05000071 by one.
    ''' </summary>
    Public Const ERRCODE_0500007D As Int32 = -83886205    ' qilm Zp[H֏el@О
    Public Const ERRLEVEL_0500007D As Int16 = 3S
#End Region

End Module
