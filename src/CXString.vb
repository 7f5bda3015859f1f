''' <summary>
''' Collects, as compile-time constants, the Japanese and English display texts for the child menu,
''' file dialog filters, printer selection list, printer and laminator status values, test-print
''' choices, prompts and error messages, plus the integer codes paired with the test patterns.
''' Nothing here runs or holds state, and callers use the values directly, so changing a text
''' changes every place that shows it. Most status tables share a name prefix and end in a numeric
''' suffix, and those suffixes have gaps, so a table cannot be walked as a dense array. The final
''' block names each error message after an eight-digit hexadecimal code, and several codes share
''' identical text.
''' </summary>
Module CXString

    ''' <summary>
    ''' Font face name written with full-width letters and a full-width space; a font lookup
    ''' compares the name as written, so it must be kept character for character.
    ''' </summary>
    Public Const STR_FONT_NAME As String = "ＭＳ Ｐゴシック"

    '子メニュー表示文字列
    Public Const STR_ICON_EXIT As String = "終了"                          '29/06/2023
    ''' <summary>
    ''' Child-menu texts: this one opens the status monitor window, and STR_ICON_EXIT just above
    ''' quits.
    ''' </summary>
    Public Const STR_ICON_OPEN As String = "ステータスモニターを開く"      '29/06/2023

    'ファイル選択
    Public Const FILE_FIRMWARE As String = "プリンター|*.prf|コンフィグ|*.cfg|テーブル|*.tbl|ラミネーター|*.lmf"
    ''' <summary>
    ''' Dialog filters use the pipe-separated form of description then pattern, so every filter
    ''' string needs an even number of segments, and FilterIndex counts these pairs from 1. In
    ''' FILE_FIRMWARE above, index 3 selects *.tbl, while here index 2 selects the catch-all entry.
    ''' </summary>
    Public Const FILE_IPSEC_K As String = "事前共有キー|*.key|すべて(*.*)|*.*"
    ''' <summary>
    ''' A semicolon inside the pattern lets one entry match two extensions, so .pfx and .p12 files
    ''' both appear under the single certificate description.
    ''' </summary>
    Public Const FILE_IPSEC_P As String = "証明書|*.pfx;*.p12"
    Public Const FILE_IPSEC_C As String = "証明書機関|*.cer"
    ''' <summary>
    ''' Catch-all filter with no typed entry, unlike FILE_IPSEC_K, which puts the key extension
    ''' first and the catch-all second.
    ''' </summary>
    Public Const FILE_IPSEC_X As String = "すべて(*.*)|*.*"

    'プリンター選択コンボボックス表示文字列
    Public Const STR_SEL_NOPRINTER As String = "No Printer"
    ''' <summary>
    ''' Fixed entries of the printer selection combo box, with STR_SEL_NOPRINTER above; unlike most
    ''' texts in this module they are in English.
    ''' </summary>
    Public Const STR_SEL_ADDPRINTER As String = "Add Printer"
    Public Const STR_SEL_DELPRINTER As String = "Delete Printer"
    ''' <summary>
    ''' A run of hyphens that serves as a visual separator line between list entries.
    ''' </summary>
    Public Const STR_SEL_BAR As String = "--------------"
    Public Const STR_SEL_SCANNING As String = "Scan Printer..."

    'プリンターステータス表示文字列
    Public Const STR_CARDQUANTITY_0 As String = "あり"
    ''' <summary>
    ''' Card-quantity texts exist only for suffixes 0 and 2, with no _1; the same gap recurs in
    ''' STR_FILM_CODE, STR_INKCODE and STR_CARDCODE, so code that picks among them has to map each
    ''' value to its constant explicitly.
    ''' </summary>
    Public Const STR_CARDQUANTITY_2 As String = "なし"
    Public Const STR_FILM_CODE_0 As String = "標準1000画面"
    Public Const STR_FILM_CODE_2 As String = "標準750画面"
    ''' <summary>
    ''' Power-save delays are 5, 10, 15, 20, 25, 30, 45 and 60 minutes for suffixes 0 to 7, so the
    ''' steps stop being even after 30, and suffix 8 reads as disabled. The leading space pads the
    ''' one-digit value, making ' 5分' as wide as '10分'.
    ''' </summary>
    Public Const STR_POWERSAVEMODE_0 As String = " 5分"
    Public Const STR_POWERSAVEMODE_1 As String = "10分"
    Public Const STR_POWERSAVEMODE_2 As String = "15分"
    Public Const STR_POWERSAVEMODE_3 As String = "20分"
    Public Const STR_POWERSAVEMODE_4 As String = "25分"
    Public Const STR_POWERSAVEMODE_5 As String = "30分"
    Public Const STR_POWERSAVEMODE_6 As String = "45分"
    Public Const STR_POWERSAVEMODE_7 As String = "60分"
    Public Const STR_POWERSAVEMODE_8 As String = "無効"
    ''' <summary>
    ''' Counter names for display modes 0 to 4: total, head, free, cleaning and error counters.
    ''' </summary>
    Public Const STR_DISPLAYMODE_0 As String = "トータルカウンター"
    Public Const STR_DISPLAYMODE_1 As String = "ヘッドカウンター"
    Public Const STR_DISPLAYMODE_2 As String = "フリーカウンター"
    Public Const STR_DISPLAYMODE_3 As String = "クリーニングカウンター"
    Public Const STR_DISPLAYMODE_4 As String = "エラーカウンター"
    ''' <summary>
    ''' Card material names for types 0 to 2, kept in half-width letters.
    ''' </summary>
    Public Const STR_CARD_TYPE_0 As String = "PVC"
    Public Const STR_CARD_TYPE_1 As String = "PET-G"
    Public Const STR_CARD_TYPE_2 As String = "HR-PET-G"
    ''' <summary>
    ''' Ribbon-type ink codes carry a leading space, as does STR_INKCODE_OTHER, which reads
    ''' 'undefined', so all of them line up when shown in one place.
    ''' </summary>
    Public Const STR_INKCODE_0 As String = " YMCK"
    Public Const STR_INKCODE_2 As String = " YMCK-PO"
    Public Const STR_INKCODE_3 As String = " K"
    Public Const STR_INKCODE_4 As String = " YMCKK"
    Public Const STR_INKCODE_5 As String = " YMCK-UV"
    Public Const STR_INKCODE_6 As String = " K-UV-K"
    ''' <summary>
    ''' Codes 252 to 255 report tag or reader/writer faults rather than a ribbon type: bad tag data,
    ''' bad tag, no tag, and reader/writer failure. Each is bracketed and repeats its own number, so
    ''' the raw value stays visible to the user.
    ''' </summary>
    Public Const STR_INKCODE_252 As String = "(252:TAGデータ不良)"
    Public Const STR_INKCODE_253 As String = "(253:TAG不良)"
    Public Const STR_INKCODE_254 As String = "(254:TAGなし)"
    Public Const STR_INKCODE_255 As String = "(255:R/W不良)"
    Public Const STR_INKCODE_OTHER As String = " 未定義"
    ''' <summary>
    ''' Card thickness texts, standard and thin, again only for suffixes 0 and 2.
    ''' </summary>
    Public Const STR_CARDCODE_0 As String = "標準"
    Public Const STR_CARDCODE_2 As String = "薄型"
    ''' <summary>
    ''' The magnetic and contact IC encoder options share the same three values, none, ISO and JIS,
    ''' for suffixes 0 to 2; every other option below offers only none or present.
    ''' </summary>
    Public Const STR_OPT_MG_0 As String = "なし"
    Public Const STR_OPT_MG_1 As String = "ISO"
    Public Const STR_OPT_MG_2 As String = "JIS"
    Public Const STR_OPT_ICCONTACT_0 As String = "なし"
    Public Const STR_OPT_ICCONTACT_1 As String = "ISO"
    Public Const STR_OPT_ICCONTACT_2 As String = "JIS"
    Public Const STR_OPT_ICRW_0 As String = "なし"
    Public Const STR_OPT_ICRW_1 As String = "あり"
    Public Const STR_OPT_ICANTENA_0 As String = "なし"
    Public Const STR_OPT_ICANTENA_1 As String = "あり"
    Public Const STR_OPT_TURNOVER_0 As String = "なし"
    Public Const STR_OPT_TURNOVER_1 As String = "あり"
    Public Const STR_OPT_BRHEATER_0 As String = "なし"
    Public Const STR_OPT_BRHEATER_1 As String = "あり"
    ''' <summary>
    ''' Security-lock option flag, none or present; the lock state itself is shown through
    ''' STR_SECURIY_LOCK and STR_SECURIY_UNLOCK.
    ''' </summary>
    Public Const STR_OPT_SLOCK_0 As String = "なし"
    Public Const STR_OPT_SLOCK_1 As String = "あり"
    Public Const STR_LAMINATOR_0 As String = "なし"
    Public Const STR_LAMINATOR_1 As String = "あり"
    ''' <summary>
    ''' Laminator values 1 and 2 both read 'present', so the displayed text cannot tell those two
    ''' values apart.
    ''' </summary>
    Public Const STR_LAMINATOR_2 As String = "あり"
    ''' <summary>
    ''' Session timeouts are none for suffix 0, then 10, 20, 30 and 60 minutes, so the last step
    ''' doubles where the earlier ones add ten.
    ''' </summary>
    Public Const STR_SESSIONTIMEOUT_0 As String = "なし"
    Public Const STR_SESSIONTIMEOUT_1 As String = "10分"
    Public Const STR_SESSIONTIMEOUT_2 As String = "20分"
    Public Const STR_SESSIONTIMEOUT_3 As String = "30分"
    Public Const STR_SESSIONTIMEOUT_4 As String = "60分"
    ''' <summary>
    ''' Names of the three IPsec file kinds: 0 pre-shared key, 1 printer certificate, 2
    ''' certificate-authority certificate. In content they match the dialog filters FILE_IPSEC_K,
    ''' FILE_IPSEC_P and FILE_IPSEC_C.
    ''' </summary>
    Public Const STR_IPSECTYPE_0 As String = "事前共有キーのファイル"
    Public Const STR_IPSECTYPE_1 As String = "プリンター用の証明書ファイル"
    Public Const STR_IPSECTYPE_2 As String = "証明機関の証明書ファイル"
    ''' <summary>
    ''' Film cassette texts for suffix 0, absent, and suffix 1, present.
    ''' </summary>
    Public Const STR_LAMI_CASSETTE_0 As String = "フィルムカセットなし"
    Public Const STR_LAMI_CASSETTE_1 As String = "フィルムカセットあり"
    ''' <summary>
    ''' Laminator temperatures rise by 5 ℃ per step from 90, so suffix n shows 90 + 5n: _10 is 90 +
    ''' 50 = 140 and _22 is 200, for 23 entries in all. The leading space on 90 and 95 pads them to
    ''' the width of the three-digit values.
    ''' </summary>
    Public Const STR_LAMI_TEMP_00 As String = " 90℃"
    Public Const STR_LAMI_TEMP_01 As String = " 95℃"
    Public Const STR_LAMI_TEMP_02 As String = "100℃"
    Public Const STR_LAMI_TEMP_03 As String = "105℃"
    Public Const STR_LAMI_TEMP_04 As String = "110℃"
    Public Const STR_LAMI_TEMP_05 As String = "115℃"
    Public Const STR_LAMI_TEMP_06 As String = "120℃"
    Public Const STR_LAMI_TEMP_07 As String = "125℃"
    Public Const STR_LAMI_TEMP_08 As String = "130℃"
    Public Const STR_LAMI_TEMP_09 As String = "135℃"
    Public Const STR_LAMI_TEMP_10 As String = "140℃"
    Public Const STR_LAMI_TEMP_11 As String = "145℃"
    Public Const STR_LAMI_TEMP_12 As String = "150℃"
    Public Const STR_LAMI_TEMP_13 As String = "155℃"
    Public Const STR_LAMI_TEMP_14 As String = "160℃"
    Public Const STR_LAMI_TEMP_15 As String = "165℃"
    Public Const STR_LAMI_TEMP_16 As String = "170℃"
    Public Const STR_LAMI_TEMP_17 As String = "175℃"
    Public Const STR_LAMI_TEMP_18 As String = "180℃"
    Public Const STR_LAMI_TEMP_19 As String = "185℃"
    Public Const STR_LAMI_TEMP_20 As String = "190℃"
    Public Const STR_LAMI_TEMP_21 As String = "195℃"
    Public Const STR_LAMI_TEMP_22 As String = "200℃"
    ''' <summary>
    ''' Laminator speeds rise by 0.5 mm/s per step from 3.0, so suffix n shows 3.0 + 0.5n: _09 is
    ''' 3.0 + 4.5 = 7.5 and _18 is 12.0, for 19 entries. A leading space pads every value below 10.
    ''' </summary>
    Public Const STR_LAMI_SPEED_00 As String = " 3.0mm/s"
    Public Const STR_LAMI_SPEED_01 As String = " 3.5mm/s"
    Public Const STR_LAMI_SPEED_02 As String = " 4.0mm/s"
    Public Const STR_LAMI_SPEED_03 As String = " 4.5mm/s"
    Public Const STR_LAMI_SPEED_04 As String = " 5.0mm/s"
    Public Const STR_LAMI_SPEED_05 As String = " 5.5mm/s"
    Public Const STR_LAMI_SPEED_06 As String = " 6.0mm/s"
    Public Const STR_LAMI_SPEED_07 As String = " 6.5mm/s"
    Public Const STR_LAMI_SPEED_08 As String = " 7.0mm/s"
    Public Const STR_LAMI_SPEED_09 As String = " 7.5mm/s"
    Public Const STR_LAMI_SPEED_10 As String = " 8.0mm/s"
    Public Const STR_LAMI_SPEED_11 As String = " 8.5mm/s"
    Public Const STR_LAMI_SPEED_12 As String = " 9.0mm/s"
    Public Const STR_LAMI_SPEED_13 As String = " 9.5mm/s"
    Public Const STR_LAMI_SPEED_14 As String = "10.0mm/s"
    Public Const STR_LAMI_SPEED_15 As String = "10.5mm/s"
    Public Const STR_LAMI_SPEED_16 As String = "11.0mm/s"
    Public Const STR_LAMI_SPEED_17 As String = "11.5mm/s"
    Public Const STR_LAMI_SPEED_18 As String = "12.0mm/s"
    ''' <summary>
    ''' Cooling times are 0, 5, 7, 10, 15, 20 and 30 seconds for suffixes 0 to 6. The steps are
    ''' uneven, so no formula yields them and each one has to be listed.
    ''' </summary>
    Public Const STR_LAMI_COOL_0 As String = " 0秒"
    Public Const STR_LAMI_COOL_1 As String = " 5秒"
    Public Const STR_LAMI_COOL_2 As String = " 7秒"
    Public Const STR_LAMI_COOL_3 As String = "10秒"
    Public Const STR_LAMI_COOL_4 As String = "15秒"
    Public Const STR_LAMI_COOL_5 As String = "20秒"
    Public Const STR_LAMI_COOL_6 As String = "30秒"

    'テスト印刷パターン選択コンボボックス表示文字列
    Public Const STR_TEST_PAT_0 As String = "標準パターン（片面／両面）"           '13/10/2023 '14/08/2024 
    ''' <summary>
    ''' Test-pattern names pair by suffix with the VAL_TEST_PAT constants below, so the text in
    ''' STR_TEST_PAT_n goes with VAL_TEST_PAT_n. Patterns 1 to 5 each cover one settings group, and
    ''' pattern 6 covers all of them on five cards, one per group.
    ''' </summary>
    Public Const STR_TEST_PAT_1 As String = "印刷／メディア設定値"                 '13/10/2023
    Public Const STR_TEST_PAT_2 As String = "インターフェース設定値"               '13/10/2023
    Public Const STR_TEST_PAT_3 As String = "オプション／ラミネーター設定値"       '13/10/2023
    Public Const STR_TEST_PAT_4 As String = "プリンター情報設定値"                 '13/10/2023
    Public Const STR_TEST_PAT_5 As String = "デバイス設定値"                       '13/10/2023
    Public Const STR_TEST_PAT_6 As String = "すべての設定値（５枚）"               '13/10/2023
    ''' <summary>
    ''' Test-pattern codes are not contiguous: 7, 9, 10, 11, 32, 33 and 44. A list position
    ''' therefore cannot stand in for the code. Position 4, for example, has to become
    ''' VAL_TEST_PAT_4, which is 32, not 4.
    ''' </summary>
    Public Const VAL_TEST_PAT_0 As Integer = 7                                   '13/10/2023
    Public Const VAL_TEST_PAT_1 As Integer = 9                                   '13/10/2023
    Public Const VAL_TEST_PAT_2 As Integer = 10                                  '13/10/2023
    Public Const VAL_TEST_PAT_3 As Integer = 11                                  '13/10/2023
    Public Const VAL_TEST_PAT_4 As Integer = 32                                  '13/10/2023
    Public Const VAL_TEST_PAT_5 As Integer = 33                                  '13/10/2023
    Public Const VAL_TEST_PAT_6 As Integer = 44                                  '13/10/2023

    'メッセージ
    Public Const STR_ERR_BOOT As String = "Boot Mode"
    ''' <summary>
    ''' Headline texts for the overall state: boot mode, printer error, not connected, busy and
    ''' laminator error. STR_ERR_NONE has the same text as STR_PRN_NOTHING further down.
    ''' </summary>
    Public Const STR_ERR_PRT As String = "プリンターエラー"
    Public Const STR_ERR_NONE As String = "プリンターが接続されていません。"
    Public Const STR_ERR_BUSY As String = "動作中ビジー"
    Public Const STR_ERR_LAMI As String = "ラミネーターエラー"             '15/09/2023
    ''' <summary>
    ''' Printer status texts carry three-digit suffixes from 000 to 255 with many gaps; 000 means
    ''' ready to print and 255 reports a fault inside the printer.
    ''' </summary>
    Public Const STR_STT_000 As String = "印刷できます"
    Public Const STR_STT_001 As String = "初期化中"
    Public Const STR_STT_003 As String = "オフライン動作中"
    Public Const STR_STT_004 As String = "輸送モード中"
    Public Const STR_STT_005 As String = "クリーニングモード中"
    Public Const STR_STT_007 As String = "プリヒート中"
    Public Const STR_STT_050 As String = "カード発行中"
    Public Const STR_STT_051 As String = "カードロード中"
    Public Const STR_STT_052 As String = "カード搬送中"
    Public Const STR_STT_053 As String = "磁気エンコード中"
    Public Const STR_STT_055 As String = "接触ICエンコード中"
    Public Const STR_STT_056 As String = "非接触ICエンコード中"
    Public Const STR_STT_057 As String = "再転写中"
    Public Const STR_STT_061 As String = "印刷中"
    Public Const STR_STT_062 As String = "パワーセーブ中"
    Public Const STR_STT_063 As String = "ヒーティング"
    Public Const STR_STT_255 As String = "プリンター内で障害発生"
    ''' <summary>
    ''' Laminator status texts use the SLM prefix and their own three-digit codes: 000 means ready
    ''' to laminate, 001 to 021 are working states, 254 means not connected and 255 is an internal
    ''' fault. Some texts repeat printer ones, such as power save in both STR_SLM_001 and
    ''' STR_STT_062.
    ''' </summary>
    Public Const STR_SLM_000 As String = "ラミネートできます"               '15/09/2023
    Public Const STR_SLM_001 As String = "パワーセーブ中"                   '18/09/2023
    Public Const STR_SLM_002 As String = "低温待機モード"                   '18/09/2023
    Public Const STR_SLM_015 As String = "ダウンロードモード"               '22/09/2023
    Public Const STR_SLM_016 As String = "初期化中"                         '15/09/2023
    Public Const STR_SLM_017 As String = "プリヒート中"                     '15/09/2023
    Public Const STR_SLM_018 As String = "ラミネート中"                     '15/09/2023
    Public Const STR_SLM_019 As String = "クリーニング中"                   '08/08/2024
    Public Const STR_SLM_020 As String = "センサーテスト中"                 '08/08/2024
    Public Const STR_SLM_021 As String = "モーターテスト中"                 '08/08/2024
    ''' <summary>
    ''' For the laminator, the 'not connected' text sits in the status table as code 254, whereas
    ''' the printer's equivalent is in the STR_ERR group.
    ''' </summary>
    Public Const STR_SLM_254 As String = "ラミネーターが接続されていません。"  '15/09/2023
    Public Const STR_SLM_255 As String = "ラミネーター内で障害発生"         '15/09/2023
    ''' <summary>
    ''' Security-lock state texts, locked and unlocked; both names spell SECURIY this way, so
    ''' references must use it as written.
    ''' </summary>
    Public Const STR_SECURIY_LOCK As String = "セキュリティロック 施錠中"       '27/09/2023
    Public Const STR_SECURIY_UNLOCK As String = "セキュリティロック 解除中"     '27/09/2023
    ''' <summary>
    ''' Same text as STR_ERR_NONE, but the two are separate constants, so changing one leaves the
    ''' other as it is.
    ''' </summary>
    Public Const STR_PRN_NOTHING As String = "プリンターが接続されていません。"
    ''' <summary>
    ''' Notices shown before an action: changing or showing settings, clearing the issued-card
    ''' count, starting a test print, downloading firmware and writing log data to a file.
    ''' </summary>
    Public Const STR_PRN_SETTING As String = "プリンターの設定を変更します。"    '25/09/2023
    Public Const STR_RET_ITEM As String = "プリンターの設定を表示します。"
    Public Const STR_COUNTER_CLEAR As String = "発行枚数を初期化します。"
    Public Const STR_PRINT_EXEC As String = "テスト印刷を開始します。"
    Public Const STR_DL_START As String = "ファームウェアをダウンロードします。"
    Public Const STR_UL_START As String = "ログデータをファイルに書き込みます。"
    ''' <summary>
    ''' File-related errors: file not found, no file given to read, overwriting an existing file,
    ''' wrong file name and device not ready.
    ''' </summary>
    Public Const STR_NOT_FIND As String = "指定ファイルがありません。"
    Public Const STR_NOT_FILE As String = "読み取りファイルが指定されていません。"
    Public Const STR_OWR_FILE As String = "すでに存在するファイルに上書きします。"
    Public Const STR_FILENAME_ERR As String = "読み取りファイル名が正しくありません。"
    Public Const STR_DRIVE_ERR As String = "デバイスが準備されていません。"
    ''' <summary>
    ''' An unrecoverable error, followed by the text announcing that the program will end.
    ''' </summary>
    Public Const STR_UNLOAD As String = "修復不能な異常が発生しました。"
    Public Const STR_UNLOAD_OK As String = "プログラムを終了します。"
    ''' <summary>
    ''' Refusal shown while the printer is working, followed by texts for searching connected
    ''' printers, searching one printer under the DIRECT_IP name, and adding or deleting a printer
    ''' in the list.
    ''' </summary>
    Public Const STR_PRN_BUSY As String = "プリンターが動作中のため、実行できません。"
    Public Const STR_PRN_SEARCH As String = "接続しているプリンターを検索します。"
    Public Const STR_PRN_DIRECT_IP As String = "このプリンターを検索します。"
    Public Const STR_PRN_ADDLIST As String = "このプリンターを追加します。"
    Public Const STR_PRN_DELLIST As String = "このプリンターを削除します。"
    ''' <summary>
    ''' Missing port-manager component; the text itself says processing will end.
    ''' </summary>
    Public Const STR_DLL_NOTHING As String = "CX Port Managerが見つかりません。処理を終了します。"
    ''' <summary>
    ''' Failure texts named after printer operations. The LogSelect text says the card count cannot
    ''' be cleared, while UpdateFirmware, Reboot and SendDiagnostic cover firmware download, reboot
    ''' and test print.
    ''' </summary>
    Public Const STR_LogSelect_ERR As String = "発行枚数を初期化できません。"
    Public Const STR_UpdateFirmware_ERR As String = "ファームウェアをダウンロードできません。"
    Public Const STR_Reboot_ERR As String = "プリンターをリブートできません。"
    Public Const STR_SendDiagnostic_ERR As String = "テスト印刷を開始できません。"
    ''' <summary>
    ''' Log retrieval has two outcomes: _NON when there is no log data, and _ERR when the data could
    ''' not be obtained.
    ''' </summary>
    Public Const STR_GetLogMessageAsFile_NON As String = "ログデータがありません。"
    Public Const STR_GetLogMessageAsFile_ERR As String = "ログデータを取得できません。"
    ''' <summary>
    ''' A 'details' label ending in a full-width colon, so detail text can follow it directly.
    ''' </summary>
    Public Const STR_Details As String = "詳細："
    ''' <summary>
    ''' Firmware completion texts: END1 reports the update, END2 asks for a power cycle, END3 says a
    ''' restart is needed, and END4 asks whether to restart, the only one phrased as a yes/no
    ''' question.
    ''' </summary>
    Public Const STR_FIRMLOAD_END1 As String = "ファームウェアを更新しました｡"                                        '17/08/2023
    Public Const STR_FIRMLOAD_END2 As String = "新しいファームウェアでプリンターを動作させるには､プリンターの電源を入れなおしてください。"    '17/08/2023
    Public Const STR_FIRMLOAD_END3 As String = "新しいファームウェアでプリンターを動作させるには､プリンターの再起動が必要です。"            '13/03/2024
    Public Const STR_FIRMLOAD_END4 As String = "プリンターを再起動しますか？"                                          '13/03/2024
    ''' <summary>
    ''' Asks the user to press the printer's RESET button so that changed settings take effect.
    ''' </summary>
    Public Const STR_SETTING_CHANGED As String = "設定した値を有効にするため、プリンター本体のRESETボタンを押してプリンターを初期化してください。"
    ''' <summary>
    ''' Library-missing texts: USBDLL and NETDLL each name one library, and BOTHDLL covers both
    ''' missing; BOTHDLL is the only one of the three that says processing ends.
    ''' </summary>
    Public Const STR_USBDLL_NOTHING As String = "PDR43CX.dllが見つかりません。"                                        '03/10/2024
    Public Const STR_NETDLL_NOTHING As String = "PDR44CX.dllが見つかりません。"                                        '03/10/2024
    Public Const STR_BOTHDLL_NOTHING As String = "PDR43CX.dll と PDR44CX.dllが両方見つかりません。処理を終了します。"    '03/10/2024
    ''' <summary>
    ''' Asks whether to continue when the settings forbid running a second instance of the status
    ''' monitor.
    ''' </summary>
    Public Const STR_2PROCESS As String = "ステータスモニターは二重起動禁止の設定です。継続しますか？"                '13/10/2024

    ' security lock
    Public Const STR_USER_QUESTION As String = "プリンター設定情報を更新する権限はありません。表示のみになりますがよろしいですか？"    '27/09/2023
    ''' <summary>
    ''' Permission texts in rising strictness: STR_USER_QUESTION above offers display-only use,
    ''' LIMITED warns that rights are restricted, and DNOTADMIN asks for an administrator login.
    ''' </summary>
    Public Const STR_USER_LIMITED As String = "プリンター設定情報を更新する権限が制限されています。よろしいですか？"                    '23/08/2023
    Public Const STR_USER_DNOTADMIN As String = "プリンター設定情報を更新する権限がありません。管理者権限でログインしてください。"        '23/08/2023
    ''' <summary>
    ''' General error for a parameter that fails an input check.
    ''' </summary>
    Public Const STR_INPUT_ERROR As String = "入力したパラメーターに誤りがあります。確認してください。"                              '08/09/2023
    Public Const STR_SyncTime_ERR As String = "時刻データの設定に失敗しました。"                                                    '18/02/2024
    ''' <summary>
    ''' Setting and getting the IPsec mode each have their own failure text, and STR_SetIPSecMode_OK
    ''' at the end of this group is its only success message.
    ''' </summary>
    Public Const STR_SetIPSecMode_ERR As String = "IPSecモードの設定に失敗しました。"                                               '08/09/2023
    Public Const STR_GetIPSecMode_ERR As String = "IPSecモードの取得に失敗しました。"                                               '08/09/2023
    ''' <summary>
    ''' The pre-shared key has two failure texts: no key data, and a failed download.
    ''' </summary>
    Public Const STR_PresharedKey_NoPassword_ERR As String = "事前共有キーデータがありません。"                                     '08/09/2023
    Public Const STR_PresharedKey_DownLoad_ERR As String = "事前共有キーデータのダウンロードに失敗しました。"                        '08/09/2023
    ''' <summary>
    ''' Printer-certificate failures cover a missing password, key conversion in the library, and
    ''' three separate downloads, DownLoad1 to DownLoad3, for the public key, private key and
    ''' password, so the message shows which step failed.
    ''' </summary>
    Public Const STR_PrinterCertificate_NoPassword_ERR As String = "証明書のパスワードがありません。"                               '08/09/2023
    Public Const STR_PrinterCertificate_DLL_ERR As String = "プリンター用の証明書の鍵変換(DLL)に失敗しました。"                    '20/09/2023
    Public Const STR_PrinterCertificate_DownLoad1_ERR As String = "公開鍵データのダウンロードに失敗しました。"                       '13/03/2024
    Public Const STR_PrinterCertificate_DownLoad2_ERR As String = "秘密鍵データのダウンロードに失敗しました。"                       '13/03/2024
    Public Const STR_PrinterCertificate_DownLoad3_ERR As String = "パスワードのダウンロードに失敗しました。"                         '13/03/2024
    ''' <summary>
    ''' CA certificate failures cover data conversion in the library, then the download.
    ''' </summary>
    Public Const STR_CACertificate_DLL_ERR As String = "証明機関の証明書のデータ変換(DLL)に失敗しました。"                          '14/09/2023
    Public Const STR_CACertificate_DownLoad_ERR As String = "証明書データのダウンロードに失敗しました。"                            '08/09/2023
    ''' <summary>
    ''' Shown when the entered security-lock password does not match.
    ''' </summary>
    Public Const STR_SecurityLock_Password_ERR As String = "入力されたパスワードは一致しません。"                                   '18/09/2023
    Public Const STR_SetIPSecMode_OK As String = "IPSecの設定に成功しました。"                                                     '07/03/2024

    '-----------------------------------------------------
    '   エラーコードメッセージ
    '   printerDll.vb	GetErrorMessage エラーコードメッセージ取得
    '-----------------------------------------------------

    Public Const ERRMSG_BUSY As String = "プリンターがビジー状態です"
    '   # 0102D000 
    Public Const ERRMSG_0102D000 As String = "カードがなくなりました。カードを補充してください。"
    '   # 0102D100 
    Public Const ERRMSG_0102D100 As String = "プリンタードアが開いているか、クリーニングユニットが取りはずされています。"
    '   # 0102D300 
    Public Const ERRMSG_0102D300 As String = "カード搬送中です。"
    '   # 0102D400 
    Public Const ERRMSG_0102D400 As String = "印刷中です。"
    '   # 0102D500 
    Public Const ERRMSG_0102D500 As String = "印刷とカード搬送中か、再転写中です。"
    '   # 0102D700 
    Public Const ERRMSG_0102D700 As String = "輸送モードにできません。"
    '   # 0102D900 
    Public Const ERRMSG_0102D900 As String = "クリーニングできません。"
    '   # 0102DA00 
    Public Const ERRMSG_0102DA00 As String = "プリヒート中です。"
    '   # 0102DB00 
    Public Const ERRMSG_0102DB00 As String = "初期化中です。"
    '   # 0102DC00 
    Public Const ERRMSG_0102DC00 As String = "オフラインテスト中か、クリーニング中です。"
    '   # 0102DD00 
    Public Const ERRMSG_0102DD00 As String = "操作パネルを使用中か、輸送モードです。"
    '   # 0102DE00 
    Public Const ERRMSG_0102DE00 As String = "ファームウェアをダウンロードできません。プリンターをダウンロードモードにしてください。"
    '   # 0102FD00 
    Public Const ERRMSG_0102FD00 As String = "パワーセーブ中です。"
    '   # 0102FE00 
    Public Const ERRMSG_0102FE00 As String = "パスワード認証が終了していません。"
    '   # 01033000 
    Public Const ERRMSG_01033000 As String = "インクエンコードテストエラーが発生しました。"
    '   # 01033200 
    Public Const ERRMSG_01033200 As String = "フィルムセンサー調整に失敗しました。"
    '   # 01033300 
    Public Const ERRMSG_01033300 As String = "インクセンサー調整に失敗しました。"
    '   # 01039000 
    Public Const ERRMSG_01039000 As String = "カードの給紙に失敗しました。手順に従って、カードを取り除いてください。"
    '   # 01039100 
    Public Const ERRMSG_01039100 As String = "カード反転機付近にカードが詰まりました。手順に従って、カードを取り除いてください。"
    '   # 01039200 
    Public Const ERRMSG_01039200 As String = "磁気エンコーダー付近にカードが詰まりました。手順に従って、カードを取り除いてください。"
    '   # 01039300 
    Public Const ERRMSG_01039300 As String = "カード搬送ローラーにカードが詰まりました。手順に従って、カードを取り除いてください。"
    '   # 01039400 
    Public Const ERRMSG_01039400 As String = "カード排出口付近にカードが詰まりました。手順に従って、カードを取り除いてください。"
    '   # 01039500 
    Public Const ERRMSG_01039500 As String = "再転写ヒートローラー付近にカードが詰まりました。手順に従い、カードを取り除いてください。"
    '   # 0103A000 
    Public Const ERRMSG_0103A000 As String = "不正な再転写フィルムが取り付けられています。再転写フィルムを正しく取り付けてください。"
    '   # 0103A100 
    Public Const ERRMSG_0103A100 As String = "再転写フィルムが切れているか、再転写フィルムを検出できません。再転写フィルムを正しく取り付けてください。"
    '   # 0103A800 
    Public Const ERRMSG_0103A800 As String = "磁気エンコードの自己診断で書き込みエラーが発生しました。"
    '   # 0103AD00 
    Public Const ERRMSG_0103AD00 As String = "磁気エンコードデータの書き込みエラーが発生しました。"
    '   # 0103AE00 
    Public Const ERRMSG_0103AE00 As String = "磁気エンコードデータの読み取りエラーが発生しました。"
    '   # 0103B000 
    Public Const ERRMSG_0103B000 As String = "不正なインクリボンが取り付けられています。インクリボンを正しく取り付けてください。"
    '   # 0103B100 
    Public Const ERRMSG_0103B100 As String = "インクリボンが切れているか、インクリボンを検出できません。インクリボンを正しく取り付けてください。"
    '   # 01044400 
    Public Const ERRMSG_01044400 As String = "ハードウェアエラーが発生しました。プリンターの電源を入れなおしてください。"
    '   # 0104AB00 
    Public Const ERRMSG_0104AB00 As String = "磁気エンコーダーの機構部でエラーが発生しました｡プリンターの電源を入れなおしてください。"
    '   # 0104AC00 
    Public Const ERRMSG_0104AC00 As String = "磁気エンコーダーでハードウェアエラーが発生しました。プリンターの電源を入れなおしてください。"
    '   # 0104C100 
    Public Const ERRMSG_0104C100 As String = "ヒートローラーの動作不良が発生しました。プリンターの電源を入れなおしてください。"
    '   # 0104C200 
    Public Const ERRMSG_0104C200 As String = "反り矯正ヒートローラー、または再転写ヒートローラーの温度が高すぎます。プリンターの電源を入れなおしてください。"
    '   # 0104C300 
    Public Const ERRMSG_0104C300 As String = "内部24v瞬断を検知しました。プリンターの電源を入れなおしてください。"
    '   # 0104D800 
    Public Const ERRMSG_0104D800 As String = "初期化時に、ハードウェアエラーが発生しました。プリンターの電源を入れなおしてください。"
    '   # 0104F000 
    Public Const ERRMSG_0104F000 As String = "再転写ヒートローラーの温度が高すぎます。プリンターの電源を入れなおしてください。"
    '   # 0104F100 
    Public Const ERRMSG_0104F100 As String = "再転写ヒートローラーが故障しています。プリンターの電源を入れなおしてください。"
    '   # 0104F200 
    Public Const ERRMSG_0104F200 As String = "再転写ヒートローラーのサーミスターが故障しています。プリンターの電源を入れなおしてください。"
    '   # 0104F300 
    Public Const ERRMSG_0104F300 As String = "反り矯正ヒートローラーの温度が高すぎます。プリンターの電源を入れなおしてください。"
    '   # 0104F400 
    Public Const ERRMSG_0104F400 As String = "反り矯正ユニットが故障しています。プリンターの電源を入れなおしてください。"
    '   # 0104F500 
    Public Const ERRMSG_0104F500 As String = "反り矯正ヒートローラーのサーミスターが故障しています。プリンターの電源を入れなおしてください。"
    '   # 0104F600 
    Public Const ERRMSG_0104F600 As String = "プリンターの使用環境温度が低すぎます。使用環境温度をご確認ください。"
    '   # 0104F800 
    Public Const ERRMSG_0104F800 As String = "サーマルヘッドの温度が高すぎます。プリンターの電源を入れなおしてください。"
    '   # 01051A00 
    Public Const ERRMSG_01051A00 As String = "プリンターへのコマンドが正しくありません。"
    '   # 01052000 
    Public Const ERRMSG_01052000 As String = "プリンターへのコマンドが正しくありません。"
    '   # 01052100 
    Public Const ERRMSG_01052100 As String = "セキュリティキーが設定されているため、新たにセキュリティキーを設定できません。"
    '   # 01052200 
    Public Const ERRMSG_01052200 As String = "設定されているセキュリティキーと一致しません。"
    '   # 01052300 
    Public Const ERRMSG_01052300 As String = "セキュリティキーが設定されていません。セキュリティロック機能が有効ではありません"
    '   # 01052400 
    Public Const ERRMSG_01052400 As String = "プリンターへのコマンドが正しくありません。"
    '   # 01052600 
    Public Const ERRMSG_01052600 As String = "プリンターへのコマンドが正しくありません。"
    '   # 01052700 
    Public Const ERRMSG_01052700 As String = "インクリボンの指定が正しくありません。"
    '   # 01052A00 
    Public Const ERRMSG_01052A00 As String = "プリンターへのコマンド発行順序が正しくありません。"
    '   # 01052B00 
    Public Const ERRMSG_01052B00 As String = "磁気エンコードのデータが正しくありません。"
    '   # 01052C00 
    Public Const ERRMSG_01052C00 As String = "ＩＣエンコーダーは実装されていません。"
    '   # 01052D00 
    Public Const ERRMSG_01052D00 As String = "磁気エンコーダーは実装されていません。"
    '   # 01052E00 
    Public Const ERRMSG_01052E00 As String = "オプション機器が実装されていません。"
    '   # 0105FB00 
    Public Const ERRMSG_0105FB00 As String = "プリンターへのダウンロードデータが正しくありません。ファイルを確認してください。"
    '   # 01062800 
    Public Const ERRMSG_01062800 As String = "プリンターが初期化されました。"
    '   # 01062900 
    Public Const ERRMSG_01062900 As String = "プリンターの電源が入りました。"
    '   # 0142A200 
    Public Const ERRMSG_0142A200 As String = "再転写フィルムがなくなりました。新しい再転写フィルムに交換してください。"
    '   # 0142B200 
    Public Const ERRMSG_0142B200 As String = "インクリボンがなくなりました。新しいインクリボンに交換してください。"
    '   # 02000001 
    Public Const ERRMSG_02000001 As String = "CX Port Managerで障害が発生しました。メモリー不足です。"
    '   # 02000002 
    Public Const ERRMSG_02000002 As String = "CX Port Managerで障害が発生しました。ビジー状態のため命令を受け付けません。"
    '   # 02000003 
    Public Const ERRMSG_02000003 As String = "CX Port Managerで障害が発生しました。コマンドが強制終了しました。"
    '   # 02000004 
    Public Const ERRMSG_02000004 As String = "プリンターが見つかりません。接続を確認してください。"
    '   # 02000005 
    Public Const ERRMSG_02000005 As String = "CX Port Managerで障害が発生しました。プリンター用ポートが見つかりません。"
    '   # 02000006 
    Public Const ERRMSG_02000006 As String = "プリンターが見つかりません。接続を確認してください。"
    '   # 02010000 
    Public Const ERRMSG_02010000 As String = "CX Port Managerで障害が発生しました。SRBステータスが異常です。"
    '   # 02020000 
    Public Const ERRMSG_02020000 As String = "CX Port Managerで障害が発生しました。HAステータスが異常です。"
    '   # 02030000 
    Public Const ERRMSG_02030000 As String = "CX Port Managerで障害が発生しました。Targetステータスが異常です。"
    '   # 09000001 
    Public Const ERRMSG_09000001 As String = "DLLで障害が発生しました。パラメーターが不正です。"
    '   # 09000002 
    Public Const ERRMSG_09000002 As String = "プリンターが見つかりません。接続を確認してください。"
    '   # 09000003 
    Public Const ERRMSG_09000003 As String = "DLLで障害が発生しました。メモリー不足です。"
    '   # 09000004 
    Public Const ERRMSG_09000004 As String = "DLLで障害が発生しました。ファイルの読み取りに失敗しました。"
    '   # 09000005 
    Public Const ERRMSG_09000005 As String = "DLLで障害が発生しました。イメージの取得に失敗しました。"
    '   # 00000002 
    Public Const ERRMSG_00000002 As String = "ネットワークで障害が発生しました。Windows Socketのエラーです。"
    '   # 00000003 
    Public Const ERRMSG_00000003 As String = "ネットワークが切断されました。"
    '   # 00000004 
    Public Const ERRMSG_00000004 As String = "DLLで障害が発生しました。非サポート機能です。"
    '   # 00000005 
    Public Const ERRMSG_00000005 As String = "ネットワークで障害が発生しました。応答待ちタイムアウトです。"
    '   # 00000006 
    Public Const ERRMSG_00000006 As String = "未定義のメッセージを受信しました。"
    '   # 00000010 
    Public Const ERRMSG_00000010 As String = "ネットワークの送受信でエラーが発生しました。"
    '   # 05000050 
    Public Const ERRMSG_05000050 As String = "カードの給紙に失敗しました。"
    '   # 05000051 
    Public Const ERRMSG_05000051 As String = "カード搬送ローラーにカードが詰まりました。"
    '   # 05000052 
    Public Const ERRMSG_05000052 As String = "カード排出口付近にカードが詰まりました。"
    '   # 05000053 
    Public Const ERRMSG_05000053 As String = "上側フィルムがなくなりました。"
    '   # 05000054 
    Public Const ERRMSG_05000054 As String = "下側フィルムがなくなりました。"
    '   # 05000055 
    Public Const ERRMSG_05000055 As String = "上側フィルムが切れているか、上側フィルムを検出できません。"
    '   # 05000056 
    Public Const ERRMSG_05000056 As String = "下側フィルムが切れているか、下側フィルムを検出できません。"
    '   # 05000057 
    Public Const ERRMSG_05000057 As String = "上側フィルムのマークを検出できません。"
    '   # 05000058 
    Public Const ERRMSG_05000058 As String = "下側フィルムのマークを検出できません。"
    '   # 05000059 
    Public Const ERRMSG_05000059 As String = "ラミネータードアが開いています。"
    '   # 0500005A 
    Public Const ERRMSG_0500005A As String = "フィルムカセットがありません。"
    '   # 05000060 
    Public Const ERRMSG_05000060 As String = "サーモスタットが断線しました。"
    '   # 05000061 
    Public Const ERRMSG_05000061 As String = "上側ヒートローラーの温度が高すぎます。"
    '   # 05000062 
    Public Const ERRMSG_05000062 As String = "下側ヒートローラーの温度が高すぎます。"
    '   # 05000063 
    Public Const ERRMSG_05000063 As String = "上側ヒーターの内部温度が高すぎます。"
    '   # 05000064 
    Public Const ERRMSG_05000064 As String = "下側ヒーターの内部温度が高すぎます。"
    '   # 05000065 
    Public Const ERRMSG_05000065 As String = "上側ヒーターでハードウェアエラーが発生しました。"
    '   # 05000066 
    Public Const ERRMSG_05000066 As String = "下側ヒーターでハードウェアエラーが発生しました。"
    '   # 05000067 
    Public Const ERRMSG_05000067 As String = "上側ヒートローラーのサーミスターが故障しています。"
    '   # 05000068 
    Public Const ERRMSG_05000068 As String = "下側ヒートローラーのサーミスターが故障しています。"
    '   # 05000069 
    Public Const ERRMSG_05000069 As String = "上側ヒートローラーの温度設定でエラーが発生しました。"
    '   # 0500006A 
    Public Const ERRMSG_0500006A As String = "下側ヒートローラーの温度設定でエラーが発生しました。"
    '   # 0500006B 
    Public Const ERRMSG_0500006B As String = "上側ヒートローラーでカムエラーが発生しました。"
    '   # 0500006C 
    Public Const ERRMSG_0500006C As String = "下側ヒートローラーでカムエラーが発生しました。"
    '   # 0500006D 
    Public Const ERRMSG_0500006D As String = "ラミネーターの使用環境温度が低すぎます。"
    '   # 0500006E 
    Public Const ERRMSG_0500006E As String = "上側フィルム供給エンコーダーでエラーが発生しました。"
    '   # 0500006F 
    Public Const ERRMSG_0500006F As String = "下側フィルム供給エンコーダーでエラーが発生しました。"
    '   # 05000070 
    Public Const ERRMSG_05000070 As String = "上側フィルム巻取りエンコーダーでエラーが発生しました。"
    '   # 05000071 
    Public Const ERRMSG_05000071 As String = "下側フィルム巻取りエンコーダーでエラーが発生しました。"
    '   # 0500007D 
    Public Const ERRMSG_0500007D As String = "その他のエラーが発生しました。"

End Module
