''' <summary>
''' Maps negative status codes from the printer, its port manager, the DLL and the network to a
''' severity level and a Japanese message for display. CreateErrMsgTable fills the shared
''' gtErrMsgTable array with entries 0 through MAX_ERRMSG, each holding a code, a level and a
''' message, and it must run before either lookup is used. GetErrorLevel and GetErrorMsg both scan
''' that table from index 0 for an exact code. If that fails, they scan again with the code's low 16
''' bits cleared, which lets a code fall back to an entry whose own low 16 bits are zero.
''' GetErrorMsg alone first rewrites the code -1 from giNetErrorCode, and the two lookups answer
''' differently for zero and positive codes.
''' </summary>
Module CXError
    '/////////////////////////////////////////////////////////////////////////////
    '///                     エラーコード、エラーメッセージテーブル                ///
    '/////////////////////////////////////////////////////////////////////////////

    '///////////////////////////////////////////////////////////////////////////////
    '///エラーコードに対するエラーメッセージ対応テーブルのサイズ定義            ///
    '///////////////////////////////////////////////////////////////////////////////
    Public Const MAX_ERRMSG As Short = 112

    '///////////////////////////////////////////////////////////////////////////
    '// 内容：エラーコードに対するエラーメッセージテーブルの作成             //
    '///////////////////////////////////////////////////////////////////////////

    Public Sub CreateErrMsgTable()
        '// エラーコード、エラーメッセージテーブル設定

        gtErrMsgTable(0).iErrCode = -16961536
        ' Entries 0 to 8 report printer states: the level 1 and level 2 entries describe ongoing
        ' activity such as preheating, initialising, printing or card transport, while entries 0
        ' and 1 (cards run out, door open or cleaning unit removed) are level 3.
        gtErrMsgTable(0).iErrLevel = 3
        gtErrMsgTable(0).sErrMsg = "カードがなくなりました。カードを補充してください。"
        gtErrMsgTable(1).iErrCode = -16961792
        gtErrMsgTable(1).iErrLevel = 3
        gtErrMsgTable(1).sErrMsg = "プリンタードアが開いているか、クリーニングユニットが取りはずされています。"
        gtErrMsgTable(2).iErrCode = -16962304
        gtErrMsgTable(2).iErrLevel = 2
        gtErrMsgTable(2).sErrMsg = "カード搬送中です。"
        gtErrMsgTable(3).iErrCode = -16962560
        gtErrMsgTable(3).iErrLevel = 2
        gtErrMsgTable(3).sErrMsg = "印刷中です。"
        gtErrMsgTable(4).iErrCode = -16962816
        gtErrMsgTable(4).iErrLevel = 2
        gtErrMsgTable(4).sErrMsg = "印刷とカード搬送中か、再転写中です。"
        gtErrMsgTable(5).iErrCode = -16964096
        gtErrMsgTable(5).iErrLevel = 1
        gtErrMsgTable(5).sErrMsg = "プリヒート中です。"
        gtErrMsgTable(6).iErrCode = -16964352
        gtErrMsgTable(6).iErrLevel = 1
        gtErrMsgTable(6).sErrMsg = "初期化中です。"
        gtErrMsgTable(7).iErrCode = -16964608
        gtErrMsgTable(7).iErrLevel = 1
        gtErrMsgTable(7).sErrMsg = "オフラインテスト中か、クリーニング中です。"
        gtErrMsgTable(8).iErrCode = -16964864
        gtErrMsgTable(8).iErrLevel = 1
        gtErrMsgTable(8).sErrMsg = "操作パネルを使用中か、輸送モードです。"

        ' Entries 9 to 11 mix levels: firmware download refused and password authentication
        ' unfinished are level 3, and power save is level 1.
        gtErrMsgTable(9).iErrCode = -16965120
        gtErrMsgTable(9).iErrLevel = 3
        gtErrMsgTable(9).sErrMsg = "ファームウェアをダウンロードできません。プリンターをダウンロードモードにしてください。"
        gtErrMsgTable(10).iErrCode = -16973056
        gtErrMsgTable(10).iErrLevel = 1
        gtErrMsgTable(10).sErrMsg = "パワーセーブ中です。"
        gtErrMsgTable(11).iErrCode = -16973312  '認証ＮＧ
        gtErrMsgTable(11).iErrLevel = 3
        gtErrMsgTable(11).sErrMsg = "パスワード認証が終了していません。"

        ' Entries 12 to 21 cover card feed failures, jams at named places, retransfer film,
        ' magnetic encode read and write errors and ink ribbon faults; all are level 3 and most
        ' tell the user what to do next.
        gtErrMsgTable(12).iErrCode = -17010688
        gtErrMsgTable(12).iErrLevel = 3
        gtErrMsgTable(12).sErrMsg = "カードの給紙に失敗しました。手順に従って、カードを取り除いてください。"
        gtErrMsgTable(13).iErrCode = -17010944
        gtErrMsgTable(13).iErrLevel = 3
        gtErrMsgTable(13).sErrMsg = "カード反転機付近にカードが詰まりました。手順に従って、カードを取り除いてください。"
        gtErrMsgTable(14).iErrCode = -17011200
        gtErrMsgTable(14).iErrLevel = 3
        gtErrMsgTable(14).sErrMsg = "磁気エンコーダー付近にカードが詰まりました。手順に従って、カードを取り除いてください。"
        gtErrMsgTable(15).iErrCode = -17011456
        gtErrMsgTable(15).iErrLevel = 3
        gtErrMsgTable(15).sErrMsg = "カード搬送ローラーにカードが詰まりました。手順に従って、カードを取り除いてください。"
        gtErrMsgTable(16).iErrCode = -17011712
        gtErrMsgTable(16).iErrLevel = 3
        gtErrMsgTable(16).sErrMsg = "カード排出口付近にカードが詰まりました。手順に従って、カードを取り除いてください。"
        gtErrMsgTable(17).iErrCode = -17015040
        gtErrMsgTable(17).iErrLevel = 3
        gtErrMsgTable(17).sErrMsg = "再転写フィルムが切れているか、再転写フィルムを検出できません。再転写フィルムを正しく取り付けてください。"
        gtErrMsgTable(18).iErrCode = -17018112
        gtErrMsgTable(18).iErrLevel = 3
        gtErrMsgTable(18).sErrMsg = "磁気エンコードデータの書き込みエラーが発生しました。"
        gtErrMsgTable(19).iErrCode = -17018368
        gtErrMsgTable(19).iErrLevel = 3
        gtErrMsgTable(19).sErrMsg = "磁気エンコードデータの読み取りエラーが発生しました。"
        gtErrMsgTable(20).iErrCode = -17018880
        gtErrMsgTable(20).iErrLevel = 3
        gtErrMsgTable(20).sErrMsg = "不正なインクリボンが取り付けられています。インクリボンを正しく取り付けてください。"
        gtErrMsgTable(21).iErrCode = -17019136
        gtErrMsgTable(21).iErrLevel = 3
        gtErrMsgTable(21).sErrMsg = "インクリボンが切れているか、インクリボンを検出できません。インクリボンを正しく取り付けてください。"

        ' Entries 22 to 36 are hardware, heater, thermistor and temperature faults, all level 3.
        ' Apart from entry 35, which asks the user to check the ambient temperature, each message
        ' tells the user to power-cycle the printer.
        gtErrMsgTable(22).iErrCode = -17056768
        gtErrMsgTable(22).iErrLevel = 3
        gtErrMsgTable(22).sErrMsg = "ハードウェアエラーが発生しました。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(23).iErrCode = -17083136
        gtErrMsgTable(23).iErrLevel = 3
        gtErrMsgTable(23).sErrMsg = "磁気エンコーダーの機構部でエラーが発生しました｡プリンターの電源を入れなおしてください。"
        gtErrMsgTable(24).iErrCode = -17083392
        gtErrMsgTable(24).iErrLevel = 3
        gtErrMsgTable(24).sErrMsg = "磁気エンコーダーでハードウェアエラーが発生しました。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(25).iErrCode = -17088768
        gtErrMsgTable(25).iErrLevel = 3
        gtErrMsgTable(25).sErrMsg = "ヒートローラーの動作不良が発生しました。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(26).iErrCode = -17089024
        gtErrMsgTable(26).iErrLevel = 3
        gtErrMsgTable(26).sErrMsg = "反り矯正ヒートローラー、または再転写ヒートローラーの温度が高すぎます。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(27).iErrCode = -17089280
        gtErrMsgTable(27).iErrLevel = 3
        gtErrMsgTable(27).sErrMsg = "内部24v瞬断を検知しました。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(28).iErrCode = -17094656
        gtErrMsgTable(28).iErrLevel = 3
        gtErrMsgTable(28).sErrMsg = "初期化時に、ハードウェアエラーが発生しました。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(29).iErrCode = -17100800
        gtErrMsgTable(29).iErrLevel = 3
        gtErrMsgTable(29).sErrMsg = "再転写ヒートローラーの温度が高すぎます。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(30).iErrCode = -17101056
        gtErrMsgTable(30).iErrLevel = 3
        gtErrMsgTable(30).sErrMsg = "再転写ヒートローラーが故障しています。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(31).iErrCode = -17101312
        gtErrMsgTable(31).iErrLevel = 3
        gtErrMsgTable(31).sErrMsg = "再転写ヒートローラーのサーミスターが故障しています。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(32).iErrCode = -17101568
        gtErrMsgTable(32).iErrLevel = 3
        gtErrMsgTable(32).sErrMsg = "反り矯正ヒートローラーの温度が高すぎます。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(33).iErrCode = -17101824
        gtErrMsgTable(33).iErrLevel = 3
        gtErrMsgTable(33).sErrMsg = "反り矯正ユニットが故障しています。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(34).iErrCode = -17102080
        gtErrMsgTable(34).iErrLevel = 3
        gtErrMsgTable(34).sErrMsg = "反り矯正ヒートローラーのサーミスターが故障しています。プリンターの電源を入れなおしてください。"
        gtErrMsgTable(35).iErrCode = -17102336
        gtErrMsgTable(35).iErrLevel = 3
        gtErrMsgTable(35).sErrMsg = "プリンターの使用環境温度が低すぎます。使用環境温度をご確認ください。"
        gtErrMsgTable(36).iErrCode = -17102848
        gtErrMsgTable(36).iErrLevel = 3
        gtErrMsgTable(36).sErrMsg = "サーマルヘッドの温度が高すぎます。プリンターの電源を入れなおしてください。"

        ' Entries 37 to 49 reject commands or settings, all at level 3. Entries 37, 38, 42 and 43
        ' have different codes but share the same wrong-command text, and the rest cover security
        ' key state, ribbon choice, command order, encode data and missing encoder or option
        ' hardware.
        gtErrMsgTable(37).iErrCode = -17111552
        gtErrMsgTable(37).iErrLevel = 3
        gtErrMsgTable(37).sErrMsg = "プリンターへのコマンドが正しくありません。"
        gtErrMsgTable(38).iErrCode = -17113088
        gtErrMsgTable(38).iErrLevel = 3
        gtErrMsgTable(38).sErrMsg = "プリンターへのコマンドが正しくありません。"
        gtErrMsgTable(39).iErrCode = -17113344
        gtErrMsgTable(39).iErrLevel = 3
        gtErrMsgTable(39).sErrMsg = "セキュリティキーが設定されているため、新たにセキュリティキーを設定できません。"
        gtErrMsgTable(40).iErrCode = -17113600
        gtErrMsgTable(40).iErrLevel = 3
        gtErrMsgTable(40).sErrMsg = "設定されているセキュリティキーと一致しません。"
        gtErrMsgTable(41).iErrCode = -17113856
        gtErrMsgTable(41).iErrLevel = 3
        gtErrMsgTable(41).sErrMsg = "セキュリティキーが設定されていません。セキュリティロック機能が有効ではありません"
        gtErrMsgTable(42).iErrCode = -17114112
        gtErrMsgTable(42).iErrLevel = 3
        gtErrMsgTable(42).sErrMsg = "プリンターへのコマンドが正しくありません。"
        gtErrMsgTable(43).iErrCode = -17114624
        gtErrMsgTable(43).iErrLevel = 3
        gtErrMsgTable(43).sErrMsg = "プリンターへのコマンドが正しくありません。"
        gtErrMsgTable(44).iErrCode = -17114880
        gtErrMsgTable(44).iErrLevel = 3
        gtErrMsgTable(44).sErrMsg = "インクリボンの指定が正しくありません。"
        gtErrMsgTable(45).iErrCode = -17115648
        gtErrMsgTable(45).iErrLevel = 3
        gtErrMsgTable(45).sErrMsg = "プリンターへのコマンド発行順序が正しくありません。"
        gtErrMsgTable(46).iErrCode = -17115904
        gtErrMsgTable(46).iErrLevel = 3
        gtErrMsgTable(46).sErrMsg = "磁気エンコードのデータが正しくありません。"
        gtErrMsgTable(47).iErrCode = -17116160
        gtErrMsgTable(47).iErrLevel = 3
        gtErrMsgTable(47).sErrMsg = "ＩＣエンコーダーは実装されていません。"
        gtErrMsgTable(48).iErrCode = -17116416
        gtErrMsgTable(48).iErrLevel = 3
        gtErrMsgTable(48).sErrMsg = "磁気エンコーダーは実装されていません。"
        gtErrMsgTable(49).iErrCode = -17116672
        gtErrMsgTable(49).iErrLevel = 3
        gtErrMsgTable(49).sErrMsg = "オプション機器が実装されていません。"

        ' Entry 50, a bad download file, is level 3, while entries 51 and 52 only report that the
        ' printer was initialised or powered on and are level 1.
        gtErrMsgTable(50).iErrCode = -17169152
        gtErrMsgTable(50).iErrLevel = 3
        gtErrMsgTable(50).sErrMsg = "プリンターへのダウンロードデータが正しくありません。ファイルを確認してください。"
        gtErrMsgTable(51).iErrCode = -17180672
        gtErrMsgTable(51).iErrLevel = 1
        gtErrMsgTable(51).sErrMsg = "プリンターが初期化されました。"
        gtErrMsgTable(52).iErrCode = -17180928
        gtErrMsgTable(52).iErrLevel = 1
        gtErrMsgTable(52).sErrMsg = "プリンターの電源が入りました。"

        ' These report retransfer film and ink ribbon used up, separate from the broken or
        ' undetected cases in entries 17 and 21.
        gtErrMsgTable(53).iErrCode = -21144064
        gtErrMsgTable(53).iErrLevel = 3
        gtErrMsgTable(53).sErrMsg = "再転写フィルムがなくなりました。新しい再転写フィルムに交換してください。"
        gtErrMsgTable(54).iErrCode = -21148160
        gtErrMsgTable(54).iErrLevel = 3
        gtErrMsgTable(54).sErrMsg = "インクリボンがなくなりました。新しいインクリボンに交換してください。"

        ' Entries 55 to 60 use consecutive codes from -33554433 down to -33554438. The two
        ' printer-not-found codes (58, 60) are level 1 and the other port manager failures are
        ' level 4. Entries 61 to 63 are different: -33619968, -33685504 and -33751040 are
        ' FDFF0000, FDFE0000 and FDFD0000 in hex, so their low 16 bits are zero and the masked
        ' retry can land on them. For example, -33619963 (FDFF0005) masks to -33619968 and yields
        ' entry 61 at level 3.
        gtErrMsgTable(55).iErrCode = -33554433
        gtErrMsgTable(55).iErrLevel = 4
        gtErrMsgTable(55).sErrMsg = "CX Port Managerで障害が発生しました。メモリー不足です。"
        gtErrMsgTable(56).iErrCode = -33554434
        gtErrMsgTable(56).iErrLevel = 4
        gtErrMsgTable(56).sErrMsg = "CX Port Managerで障害が発生しました。ビジー状態のため命令を受け付けません。"
        gtErrMsgTable(57).iErrCode = -33554435
        gtErrMsgTable(57).iErrLevel = 4
        gtErrMsgTable(57).sErrMsg = "CX Port Managerで障害が発生しました。コマンドが強制終了しました。"
        gtErrMsgTable(58).iErrCode = -33554436
        gtErrMsgTable(58).iErrLevel = 1
        gtErrMsgTable(58).sErrMsg = "プリンターが見つかりません。接続を確認してください。"
        gtErrMsgTable(59).iErrCode = -33554437
        gtErrMsgTable(59).iErrLevel = 4
        gtErrMsgTable(59).sErrMsg = "CX Port Managerで障害が発生しました。プリンター用ポートが見つかりません。"
        gtErrMsgTable(60).iErrCode = -33554438
        gtErrMsgTable(60).iErrLevel = 1
        gtErrMsgTable(60).sErrMsg = "プリンターが見つかりません。接続を確認してください。"
        gtErrMsgTable(61).iErrCode = -33619968
        gtErrMsgTable(61).iErrLevel = 3
        gtErrMsgTable(61).sErrMsg = "CX Port Managerで障害が発生しました。SRBステータスが異常です。"
        gtErrMsgTable(62).iErrCode = -33685504
        gtErrMsgTable(62).iErrLevel = 3
        gtErrMsgTable(62).sErrMsg = "CX Port Managerで障害が発生しました。HAステータスが異常です。"
        gtErrMsgTable(63).iErrCode = -33751040
        gtErrMsgTable(63).iErrLevel = 4
        gtErrMsgTable(63).sErrMsg = "CX Port Managerで障害が発生しました。Targetステータスが異常です。"

        ' Entries 64 to 68 are DLL-side failures with consecutive codes from -150994945. Entry 65,
        ' printer not found, is level 1 like entries 58 and 60; the others are level 3 or 4.
        gtErrMsgTable(64).iErrCode = -150994945
        gtErrMsgTable(64).iErrLevel = 3
        gtErrMsgTable(64).sErrMsg = "DLLで障害が発生しました。パラメーターが不正です。"
        gtErrMsgTable(65).iErrCode = -150994946
        gtErrMsgTable(65).iErrLevel = 1
        gtErrMsgTable(65).sErrMsg = "プリンターが見つかりません。接続を確認してください。"
        gtErrMsgTable(66).iErrCode = -150994947
        gtErrMsgTable(66).iErrLevel = 4
        gtErrMsgTable(66).sErrMsg = "DLLで障害が発生しました。メモリー不足です。"
        gtErrMsgTable(67).iErrCode = -150994948
        gtErrMsgTable(67).iErrLevel = 4
        gtErrMsgTable(67).sErrMsg = "DLLで障害が発生しました。ファイルの読み取りに失敗しました。"
        gtErrMsgTable(68).iErrCode = -150994949
        gtErrMsgTable(68).iErrLevel = 4
        gtErrMsgTable(68).sErrMsg = "DLLで障害が発生しました。イメージの取得に失敗しました。"

        gtErrMsgTable(69).iErrCode = -17114880
        gtErrMsgTable(69).iErrLevel = 3
        gtErrMsgTable(69).sErrMsg = "インクリボンの指定が正しくありません。"

        ' Entries 70 to 75 hold small network and DLL codes. -1 has no entry because GetErrorMsg
        ' replaces -1 before searching, and -6 is one of its replacement values, so that rewrite
        ' lands on entry 74. GetErrorLevel does no such rewrite, so -1 gets level 0 there.
        gtErrMsgTable(70).iErrCode = -2
        gtErrMsgTable(70).iErrLevel = 3
        gtErrMsgTable(70).sErrMsg = "ネットワークで障害が発生しました。Windows Socketのエラーです。"
        gtErrMsgTable(71).iErrCode = -3
        gtErrMsgTable(71).iErrLevel = 1
        gtErrMsgTable(71).sErrMsg = "ネットワークが切断されました。"
        gtErrMsgTable(72).iErrCode = -4
        gtErrMsgTable(72).iErrLevel = 4
        gtErrMsgTable(72).sErrMsg = "DLLで障害が発生しました。非サポート機能です。"
        gtErrMsgTable(73).iErrCode = -5
        gtErrMsgTable(73).iErrLevel = 1
        gtErrMsgTable(73).sErrMsg = "ネットワークで障害が発生しました。応答待ちタイムアウトです。"
        gtErrMsgTable(74).iErrCode = -6
        gtErrMsgTable(74).iErrLevel = 4
        gtErrMsgTable(74).sErrMsg = "未定義のメッセージを受信しました。"
        gtErrMsgTable(75).iErrCode = -16
        gtErrMsgTable(75).iErrLevel = 1
        gtErrMsgTable(75).sErrMsg = "ネットワークの送受信でエラーが発生しました。"

        ' Entries 76 to 105 concern a laminator (feed, jams, upper and lower film, door, cassette,
        ' heaters, rollers, encoders), all at level 3. Their codes run one apart from -83886160 to
        ' -83886193, plus -83886205 for other errors. Codes in the gaps, such as -83886171 to
        ' -83886175, mask to -83951616, which is not in the table, so they get level 0 and an
        ' empty message.
        gtErrMsgTable(76).iErrCode = -83886160
        gtErrMsgTable(76).iErrLevel = 3
        gtErrMsgTable(76).sErrMsg = "カードの給紙に失敗しました。"
        gtErrMsgTable(77).iErrCode = -83886161
        gtErrMsgTable(77).iErrLevel = 3
        gtErrMsgTable(77).sErrMsg = "カード搬送ローラーにカードが詰まりました。"
        gtErrMsgTable(78).iErrCode = -83886162
        gtErrMsgTable(78).iErrLevel = 3
        gtErrMsgTable(78).sErrMsg = "カード排出口付近にカードが詰まりました。"
        gtErrMsgTable(79).iErrCode = -83886163
        gtErrMsgTable(79).iErrLevel = 3
        gtErrMsgTable(79).sErrMsg = "上側フィルムがなくなりました。"
        gtErrMsgTable(80).iErrCode = -83886164
        gtErrMsgTable(80).iErrLevel = 3
        gtErrMsgTable(80).sErrMsg = "下側フィルムがなくなりました。"
        gtErrMsgTable(81).iErrCode = -83886165
        gtErrMsgTable(81).iErrLevel = 3
        gtErrMsgTable(81).sErrMsg = "上側フィルムが切れているか、上側フィルムを検出できません。"
        gtErrMsgTable(82).iErrCode = -83886166
        gtErrMsgTable(82).iErrLevel = 3
        gtErrMsgTable(82).sErrMsg = "下側フィルムが切れているか、下側フィルムを検出できません。"
        gtErrMsgTable(83).iErrCode = -83886167
        gtErrMsgTable(83).iErrLevel = 3
        gtErrMsgTable(83).sErrMsg = "上側フィルムのマークを検出できません。"
        gtErrMsgTable(84).iErrCode = -83886168
        gtErrMsgTable(84).iErrLevel = 3
        gtErrMsgTable(84).sErrMsg = "下側フィルムのマークを検出できません。"
        gtErrMsgTable(85).iErrCode = -83886169
        gtErrMsgTable(85).iErrLevel = 3
        gtErrMsgTable(85).sErrMsg = "ラミネータードアが開いています。"
        gtErrMsgTable(86).iErrCode = -83886170
        gtErrMsgTable(86).iErrLevel = 3
        gtErrMsgTable(86).sErrMsg = "フィルムカセットがありません。"

        ' Upper and lower variants of each heater, roller and encoder fault sit on adjacent codes,
        ' upper first.
        gtErrMsgTable(87).iErrCode = -83886176
        gtErrMsgTable(87).iErrLevel = 3
        gtErrMsgTable(87).sErrMsg = "サーモスタットが断線しました。"
        gtErrMsgTable(88).iErrCode = -83886177
        gtErrMsgTable(88).iErrLevel = 3
        gtErrMsgTable(88).sErrMsg = "上側ヒートローラーの温度が高すぎます。"
        gtErrMsgTable(89).iErrCode = -83886178
        gtErrMsgTable(89).iErrLevel = 3
        gtErrMsgTable(89).sErrMsg = "下側ヒートローラーの温度が高すぎます。"
        gtErrMsgTable(90).iErrCode = -83886179
        gtErrMsgTable(90).iErrLevel = 3
        gtErrMsgTable(90).sErrMsg = "上側ヒーターの内部温度が高すぎます。"
        gtErrMsgTable(91).iErrCode = -83886180
        gtErrMsgTable(91).iErrLevel = 3
        gtErrMsgTable(91).sErrMsg = "下側ヒーターの内部温度が高すぎます。"
        gtErrMsgTable(92).iErrCode = -83886181
        gtErrMsgTable(92).iErrLevel = 3
        gtErrMsgTable(92).sErrMsg = "上側ヒーターでハードウェアエラーが発生しました。"
        gtErrMsgTable(93).iErrCode = -83886182
        gtErrMsgTable(93).iErrLevel = 3
        gtErrMsgTable(93).sErrMsg = "下側ヒーターでハードウェアエラーが発生しました。"
        gtErrMsgTable(94).iErrCode = -83886183
        gtErrMsgTable(94).iErrLevel = 3
        gtErrMsgTable(94).sErrMsg = "上側ヒートローラーのサーミスターが故障しています。"
        gtErrMsgTable(95).iErrCode = -83886184
        gtErrMsgTable(95).iErrLevel = 3
        gtErrMsgTable(95).sErrMsg = "下側ヒートローラーのサーミスターが故障しています。"
        gtErrMsgTable(96).iErrCode = -83886185
        gtErrMsgTable(96).iErrLevel = 3
        gtErrMsgTable(96).sErrMsg = "上側ヒートローラーの温度設定でエラーが発生しました。"
        gtErrMsgTable(97).iErrCode = -83886186
        gtErrMsgTable(97).iErrLevel = 3
        gtErrMsgTable(97).sErrMsg = "下側ヒートローラーの温度設定でエラーが発生しました。"
        gtErrMsgTable(98).iErrCode = -83886187
        gtErrMsgTable(98).iErrLevel = 3
        gtErrMsgTable(98).sErrMsg = "上側ヒートローラーでカムエラーが発生しました。"
        gtErrMsgTable(99).iErrCode = -83886188
        gtErrMsgTable(99).iErrLevel = 3
        gtErrMsgTable(99).sErrMsg = "下側ヒートローラーでカムエラーが発生しました。"
        gtErrMsgTable(100).iErrCode = -83886189
        gtErrMsgTable(100).iErrLevel = 3
        gtErrMsgTable(100).sErrMsg = "ラミネーターの使用環境温度が低すぎます。"
        gtErrMsgTable(101).iErrCode = -83886190
        gtErrMsgTable(101).iErrLevel = 3
        gtErrMsgTable(101).sErrMsg = "上側フィルム供給エンコーダーでエラーが発生しました。"
        gtErrMsgTable(102).iErrCode = -83886191
        gtErrMsgTable(102).iErrLevel = 3
        gtErrMsgTable(102).sErrMsg = "下側フィルム供給エンコーダーでエラーが発生しました。"
        gtErrMsgTable(103).iErrCode = -83886192
        gtErrMsgTable(103).iErrLevel = 3
        gtErrMsgTable(103).sErrMsg = "上側フィルム巻取りエンコーダーでエラーが発生しました。"
        gtErrMsgTable(104).iErrCode = -83886193
        gtErrMsgTable(104).iErrLevel = 3
        gtErrMsgTable(104).sErrMsg = "下側フィルム巻取りエンコーダーでエラーが発生しました。"
        gtErrMsgTable(105).iErrCode = -83886205
        gtErrMsgTable(105).iErrLevel = 3
        gtErrMsgTable(105).sErrMsg = "その他のエラーが発生しました。"

        ' Entries 106 to 112 are printer codes placed out of numeric order. Because the lookup is
        ' a linear scan for an exact or masked value, order only decides which entry answers when
        ' two entries hold the same code.
        gtErrMsgTable(106).iErrCode = -17011968
        gtErrMsgTable(106).iErrLevel = 3
        gtErrMsgTable(106).sErrMsg = "再転写ヒートローラー付近にカードが詰まりました。手順に従い、カードを取り除いてください。"
        gtErrMsgTable(107).iErrCode = -17016832
        gtErrMsgTable(107).iErrLevel = 3
        gtErrMsgTable(107).sErrMsg = "磁気エンコードの自己診断で書き込みエラーが発生しました。"
        gtErrMsgTable(108).iErrCode = -16963328
        gtErrMsgTable(108).iErrLevel = 3
        gtErrMsgTable(108).sErrMsg = "輸送モードにできません。"
        gtErrMsgTable(109).iErrCode = -16963840
        gtErrMsgTable(109).iErrLevel = 3
        gtErrMsgTable(109).sErrMsg = "クリーニングできません。"
        gtErrMsgTable(110).iErrCode = -16986112
        gtErrMsgTable(110).iErrLevel = 3
        gtErrMsgTable(110).sErrMsg = "インクエンコードテストエラーが発生しました。"
        gtErrMsgTable(111).iErrCode = -16986624
        gtErrMsgTable(111).iErrLevel = 3
        gtErrMsgTable(111).sErrMsg = "フィルムセンサー調整に失敗しました。"
        ' Index 112 equals MAX_ERRMSG and is the last index either lookup visits. A new entry
        ' needs MAX_ERRMSG raised, or the loops will never see it, and gtErrMsgTable must have
        ' room for that index.
        gtErrMsgTable(112).iErrCode = -16986880
        gtErrMsgTable(112).iErrLevel = 3
        gtErrMsgTable(112).sErrMsg = "インクセンサー調整に失敗しました。"

    End Sub


    '*=====================================================================*
    '|  int GetErrorLevel(int iErrorCode)
    '|
    '|  Description  :
    '|
    '|     言語ポート・モニターエラー コードからエラーレベル取得関数
    '|
    '|  Parameters   :
    '|        in :    iErrorCode   ... エラーコード
    '|
    '|        out:    none
    '|
    '|  Return values: エラーレベル
    '|          0       登録がない、または正常
    '|
    '|  Date         :   2012/06/28
    '|
    '|=====================================================================*
    Public Function GetErrorLevel(ByVal iErrorCode As Integer) As Integer
        Dim iI As Integer  'int
        Dim iTmp As Integer   'int
        ' Starts at 0 so that a non-negative code, or a negative one matched by neither search,
        ' returns 0. The table itself only uses levels 1 to 4.
        Dim iRet As Integer = 0 'int
        Dim bFlag As Boolean  'boolean
        '//異常時 
        If iErrorCode < 0 Then
            ' Records whether the exact search hit, so the masked retry runs only after a miss.
            bFlag = False
            ' Inclusive bound: visits indices 0 through 112, the entries CreateErrMsgTable fills,
            ' and depends on that method having run first.
            For iI = 0 To MAX_ERRMSG
                If (iErrorCode = gtErrMsgTable(iI).iErrCode) Then
                    'エラーコードとエラーレベルのセット
                    iRet = gtErrMsgTable(iI).iErrLevel
                    bFlag = True
                    ' Stops at the first match, so if two entries carried the same code, the lower
                    ' index would decide the level.
                    Exit For
                End If
            Next iI
            If (Not bFlag) Then
                '//下位2バイトをクリアする
                iTmp = (iErrorCode And &HFFFF0000)
                ' Same scan as above, using the masked code; no flag is needed afterwards because
                ' a miss simply leaves iRet at 0.
                For iI = 0 To MAX_ERRMSG  'コード探し
                    If (iTmp = gtErrMsgTable(iI).iErrCode) Then
                        'エラーコードとエラーレベルのセット
                        iRet = gtErrMsgTable(iI).iErrLevel
                        Exit For
                    End If
                Next iI
            End If
        End If
        ' Callers get 0 for no-error codes and unknown codes alike, so the result cannot tell them
        ' apart.
        Return iRet
    End Function



    '*=====================================================================*
    '|  void GetErrorMsg(int iErrorCode, char *sMsg)
    '|
    '|  Description  :
    '|
    '|     言語ポート・モニターエラー コードからエラーメッセージ取得関数
    '|
    '|  Parameters   :
    '|        in :    iErrorCode   ... エラーコード
    '|
    '|        out:    sMsg         ... エラーメッセージ
    '|
    '|  Date         :   2012/06/28
    '|
    '|=====================================================================*
    Public Sub GetErrorMsg(ByVal iErrorCode As Integer, ByRef sMsg As String)
        Dim iI As Integer  'int
        Dim iTmp As Integer    'int
        Dim bFlag As Boolean       'boolean

        ' Cleared first so the caller gets an empty string, not its earlier value, when a negative
        ' code matches nothing.
        sMsg = ""
        '//異常時 
        If iErrorCode < 0 Then
            ' ネットワークでの障害
            If (iErrorCode = -1) Then

                '//基底層での障害の場合、コードをセット
                If ((giNetErrorCode And &HFF000000) = 0) Then iErrorCode = -(giNetErrorCode + &H1000000)
                ' DLLでの障害
                If ((giNetErrorCode And &HFFFFFF) = 0) Then iErrorCode = -6
            End If
            ' By this point a -1 code has been rewritten from giNetErrorCode. If its top byte is
            ' zero, adding &H1000000 (16777216) and negating gives a printer-style code, for
            ' example &H2D000 (184320) becomes -16961536, entry 0. The second test runs after the
            ' first and overrides it, so when the low 24 bits are zero, including giNetErrorCode
            ' 0, the code becomes -6. If neither test holds, -1 stays and finds no entry.
            bFlag = False
            For iI = 0 To MAX_ERRMSG
                If (iErrorCode = gtErrMsgTable(iI).iErrCode) Then
                    sMsg = gtErrMsgTable(iI).sErrMsg 'エラーメッセージのセット
                    bFlag = True
                    Exit For
                End If
            Next iI
            ' Runs only when the exact search missed, and can reach only table entries whose low
            ' 16 bits are zero.
            If (Not bFlag) Then
                '//下位2バイトをクリアする
                iTmp = iErrorCode And &HFFFF0000
                For iI = 0 To MAX_ERRMSG  'コード探し
                    If (iTmp = gtErrMsgTable(iI).iErrCode) Then
                        ' A miss here leaves sMsg as the empty string set at the start.
                        sMsg = gtErrMsgTable(iI).sErrMsg
                        Exit For
                    End If
                Next iI
            End If

        Else
            ' Zero and positive codes all get the printer-busy text, whereas GetErrorLevel returns
            ' 0 for them. For these codes the two lookups disagree: level 0, but a non-empty
            ' message.
            sMsg = "プリンターがビジー状態です"
        End If

    End Sub

End Module
