''' <summary>
''' Holds the program-wide constants and shared state used across the application: file and web page
''' names, table sizes, result codes, and the key strings of the set-data text format. Because this
''' is a Module, every member is shared; Public members can be used anywhere in the project without
''' qualification, and Private ones only by code inside this module. Most count constants come
''' paired with an index maximum one lower, so 0-based loops and VB array declarations use the
''' ..._IDX_MAX value. Most set-data keys spell out the ID strings joined by '=', with {0} and {1}
''' placeholders filled in by String.Format. Non-constant fields such as the TB_ tables, screen
''' sizes and user controls hold 0 or Nothing until some code assigns them.
''' </summary>
Public Module ModuleCommon
    ''' <summary>
    ''' The two byte-order codes are plain integers. Only 0 and 1 are defined, so any other value
    ''' matches neither.
    ''' </summary>
    Public Const BIG_ENDIAN As Integer = 0
    Public Const LITTLE_ENDIAN As Integer = 1
    ''' <summary>
    ''' BYTE_ORDER is 0, the same number as BIG_ENDIAN, and BYTE_ORDER_LOG is 1, the same as
    ''' LITTLE_ENDIAN, so set data and the operation log are tagged with opposite orders. Both are
    ''' literal numbers rather than references to those constants, so editing BIG_ENDIAN or
    ''' LITTLE_ENDIAN does not change them.
    ''' </summary>
    Public Const BYTE_ORDER As Integer = 0          ' ﾋﾞｯｸ･ﾘﾄﾙ区分
    Public Const BYTE_ORDER_LOG As Integer = 1      ' 操作ログ用ﾋﾞｯｸ･ﾘﾄﾙ区分

    ''' <summary>
    ''' This is declared Const despite the m_ prefix used elsewhere for module fields, so it is
    ''' fixed at compile time and cannot be reassigned at run time.
    ''' </summary>
    Public Const m_PingTimeout As Integer = 1000
    ''' <summary>
    ''' SCREEN_WIDTH, SCREEN_HEIGHT and BUTTON_BACK_COLOR are ordinary shared fields, not constants.
    ''' They hold 0 and an empty Color until some code assigns them, and every reader then sees the
    ''' last value written.
    ''' </summary>
    Public SCREEN_WIDTH As Integer
    Public SCREEN_HEIGHT As Integer
    Public BUTTON_BACK_COLOR As Color

    Public Const NON_DISPLAY_TIME As Integer = 100


    '  ファイル読込/書込
    Public Const EncodeName As String = "utf-8"
    ''' <summary>
    ''' Only the unit label is held here, and no scaling factor is declared beside it.
    ''' </summary>
    Public Const FILE_UNIT As String = "KB"         ' ファイルサイズの小数点以下１桁までの
    ''' <summary>
    ''' 62914560 equals 60 × 1024 × 1024. It is declared Long, so it compares directly with Long
    ''' running totals without narrowing.
    ''' </summary>
    Public Const EV_TOTAL_SIZE_MAX As Long = 62914560

    ' 文字列長
    Public Const STRING_LENGTH_MAX As Integer = 16
    ' 「有効な文字」ﾁｪｯｸ
    Public Const EFFECTIVE_CHARACTER_CHECK As Boolean = False
    ''' <summary>
    ''' The pattern is anchored with ^ and $, so the whole string must consist of one or more
    ''' characters from the set: digits, ASCII letters, whitespace, '#', '/', '_', '(', ')' and '-'.
    ''' An empty string fails because of the '+'. The hyphen is last in the class, so it is a
    ''' literal and not a range.
    ''' </summary>
    Public Const EFFECTIVE_CHARACTER As String = "^[0-9a-zA-Z\s#/_()-]+$"

    '***************************************************************************
    '   読込・書込ﾌｫﾙﾀﾞ定義
    '       SetData       C:\VM3000Data\SetData 
    '       Log           C:\VM3000Data\OperationLog
    '       AppData       C:\VM3000Data\AppData\VM3000
    '       PublicEVData  C:\VM3000Data\PublicEVData
    '       SetData Temp  C:\VM3000Data\SetDataTemp
    '***************************************************************************
    ' 設定データ読込ﾌｫﾙﾀﾞ定義
    ' 設定データ書込ﾌｫﾙﾀﾞ定義
    ' 設定データCSV出力先ﾌｫﾙﾀﾞ定義
    ' 操作ログCSV読込ﾌｫﾙﾀﾞ定義
    ' 操作ログCSV書込ﾌｫﾙﾀﾞ定義
    ' 周辺機器EV読込ﾌｫﾙﾀﾞ定義
    ' 周辺機器EV書込ﾌｫﾙﾀﾞ定義

    '  アプリケーションデータ
    Public m_FolderApl As String
    ''' <summary>
    ''' A bare file name with no folder part, so the code that opens it must supply the directory.
    ''' </summary>
    Public Const DEFINE_FILE As String = "Init.txt"
    'VM3000x

    '  設定データ
    Public Const SETDATAFILE_DEFAULT As String = "SetData_Default.vmd"
    '２００８．１２．１７　Ｖ１．０　Start
    Public Const SETDATAFILE_NOEDIT As String = "SetDataNoEdit.vmd"
    ''' <summary>
    ''' SETDATAFILE_TMP and SETDATAFILE_BIN_TMP share the base name SetData_Temporary and differ
    ''' only in extension, .vmd versus .bin.
    ''' </summary>
    Public Const SETDATAFILE_TMP As String = "SetData_Temporary.vmd"
    Public Const SETDATAFILE_BIN_TMP As String = "SetData_Temporary.bin"

    '  操作ﾛｸﾞ
    '  EV

    '  PCｱﾌﾟﾘｹｰｼｮﾝﾃﾞｰﾀ  ファイル名（Cドライブ側）
    Public Const SETDATAFILE_VMD As String = "VM3000.vmd"
    ''' <summary>
    ''' The local CSV names reuse the base names of the device-side files below (VM3000, VM3KOP,
    ''' VM3KFA_N), swapping their .VMD or .M3L extension for .csv.
    ''' </summary>
    Public Const SETDATAFILE_CSV_OUTPUT As String = "VM3000.csv"
    Public Const LOGFILE_CSV_OUTPUT As String = "VM3KOP.csv"
    Public Const LOGERRFILE_CSV_OUTPUT As String = "VM3KFA_N.csv"

    '  VM3000Pｱﾌﾟﾘｹｰｼｮﾝﾃﾞｰﾀ ファイル名（WEB側）
    '      download
    Public Const SETDATAFILE_DOWNLOAD As String = "VM3000.VMD"              ' Setdataﾌｧｲﾙのﾀﾞｳﾝﾛｰﾄﾞﾌｧｲﾙ
    ''' <summary>
    ''' This holds the same text as SETDATAFILE_DOWNLOAD. Changing one without the other makes the
    ''' two transfer directions use different names.
    ''' </summary>
    Public Const SETDATAFILE_UPLOAD As String = "VM3000.VMD"                ' Setdataﾌｧｲﾙのｱｯﾌﾟﾛｰﾄﾞﾌｧｲﾙ
    Public Const LOGFILE_DOWNLOAD As String = "VM3KOP.M3L"                  ' 操作ログｆｧｲﾙのﾀﾞｳﾝﾛｰﾄﾞﾌｧｲﾙ
    Public Const LOGERRFILE_DOWNLOAD As String = "VM3KFA_N.M3L"              ' 故障ログｆｧｲﾙのﾀﾞｳﾝﾛｰﾄﾞﾌｧｲﾙ
    ''' <summary>
    ''' This is a format string. String.Format(EVFILE_DOWNLOAD_GEN, 3) gives VMEVMSG3.WAV. The
    ''' argument is inserted as written, with no zero padding unless the caller supplies it.
    ''' </summary>
    Public Const EVFILE_DOWNLOAD_GEN As String = "VMEVMSG{0}.WAV"           ' 平常時サウンド再生EVファイルのﾀﾞｳﾝﾛｰﾄﾞ
    Public Const EVFILE_DOWNLOAD_EMG As String = "VMEVEMG{0}.WAV"       ' 緊急時サウンド再生EVファイルのダウンロード

    ''' <summary>
    ''' The upload patterns are the same text as the matching download patterns, so one index
    ''' produces one file name in both directions.
    ''' </summary>
    Public Const EVFILE_UPLOAD_GEN As String = "VMEVMSG{0}.WAV"           ' 平常時サウンド再生EVファイルのｱｯﾌﾟﾛｰﾄﾞ
    Public Const EVFILE_UPLOAD_EMG As String = "VMEVEMG{0}.WAV"       '緊急時サウンド再生EVファイルのアップロードファイル名

    ''' <summary>
    ''' These are wildcard forms of the patterns above, with '*' where {0} goes. A directory search
    ''' with VMEVMSG*.WAV therefore finds every general file named through EVFILE_UPLOAD_GEN or
    ''' EVFILE_DOWNLOAD_GEN, whatever number was inserted.
    ''' </summary>
    Public Const EVFILE_SEARCH_PATTERN_GEN As String = "VMEVMSG*.WAV"
    Public Const EVFILE_SEARCH_PATTERN_EMG As String = "VMEVEMG*.WAV"

    ' Web メッセージ

    ' ＷＥＢアプリケーション関連定義
    Public Const WEBAPL_EV_DOWNLOAD1 As String = "downloadEv1.aspx"
    ''' <summary>
    ''' These are relative page names with no host or port part.
    ''' </summary>
    Public Const WEBAPL_EV_DOWNLOAD2 As String = "downloadEv2.aspx"
    Public Const WEBAPL_EV_UPLOAD As String = "upload.aspx"
    ''' <summary>
    ''' The .cgi names include start and end pairs: transfer_start/transfer_end and
    ''' req_comm_start/req_comm_end.
    ''' </summary>
    Public Const WEBAPL_PC_START As String = "transfer_start.cgi"
    Public Const WEBAPL_PC_END As String = "transfer_end.cgi"
    Public Const WEBAPL_GET_MODE As String = "get_mode.cgi"
    Public Const WEBAPL_PC_GETVER As String = "get_fw_version.cgi"

    Public Const WEBAPL_PC_COMM_START As String = "req_comm_start.cgi"
    Public Const WEBAPL_PC_COMM_END As String = "req_comm_end.cgi"


    ' 　Setdataﾌｧｲﾙ読込処理関数　戻り値定義
    Public Const RET_RD_OK As Integer = 0                 ' 読込OK
    ''' <summary>
    ''' Read results are the distinct integers 0, 1, 4, 5 and 6. The values 2 and 3 are not
    ''' assigned, and 0 is the only success value, so callers should compare against these names
    ''' rather than raw numbers.
    ''' </summary>
    Public Const RET_RD_NG_FILE As Integer = 1            ' ﾌｧｲﾙ・フォーマットエラー
    Public Const RET_RD_NG_EXCEPTION As Integer = 4       ' 例外エラー
    Public Const RET_RD_NOEXIST As Integer = 5            ' 読込データファイルなし
    Public Const RET_RD_NG_HISTORY_ID_CODE As Integer = 6 ' 履歴ID　コードエラー

    ' Setdataﾌｧｲﾙ書込処理関数　戻り値定義
    Public Const RET_WT_OK As Integer = 0                 ' 書込OK
    ''' <summary>
    ''' Write results share 0 for success with the read results, so the same success test works for
    ''' both. A 1 means a write failure here but a file or format error when reading.
    ''' </summary>
    Public Const RET_WT_NG As Integer = 1                 ' ファイル書込エラー

    '   設定データ操作確認
    Public Const RET_FORMCLOSE_SETDATA_NOUPDATE As Integer = 0            '  更新無し
    ''' <summary>
    ''' Close outcomes use -1 for a failed write and 0, 1 or 2 otherwise. A check for a negative
    ''' value therefore separates the failure from the three normal outcomes.
    ''' </summary>
    Public Const RET_FORMCLOSE_SETDATA_UPDATE As Integer = 1              '  更新有り
    Public Const RET_FORMCLOSE_SETDATA_NEW As Integer = 2                 '  新規
    Public Const RET_FORMCLOSE_SETDATA_WT_NG As Integer = -1              '  ファイル書込NG

    ''' <summary>
    ''' These are shared Image fields, Nothing until some code loads an image into them.
    ''' </summary>
    Public m_ImageCheckOn As Image
    Public m_ImageCheckOff As Image

    '  表示ﾌｫｰﾑ
    Public Const LANGUAGE_MAX As Integer = 7         ' 言語テーブル値
    ''' <summary>
    ''' LANGUAGE_DEFAULT is 0 and LANGUAGE_JAPANESE is 1, both below LANGUAGE_MAX of 7.
    ''' </summary>
    Public Const LANGUAGE_JAPANESE As Integer = 1
    Public Const LANGUAGE_DEFAULT As Integer = 0
    ' 本体情報
    Public Const DEFAULT_IP As String = "192.168. 14.  1"
    ''' <summary>
    ''' Both ports are held as strings, not numbers, so they need converting before any numeric use.
    ''' </summary>
    Public Const DEFAULT_PORT_HTTP As String = "80"
    Public Const DEFAULT_PORT_FTP As String = "21"

    '******************************************************************************
    Public Const VE_MAX As Integer = 9               ' VE数
    ''' <summary>
    ''' VE_IDX_MAX is VE_MAX - 1 (9 - 1 = 8). A VB array declared with it holds 9 slots, indices 0
    ''' to 8.
    ''' </summary>
    Public Const VE_IDX_MAX As Integer = 8           ' VE indexMAX
    ''' <summary>
    ''' RM_NAME, MF_NAME and their ENH_ forms are shared, non-constant strings that stay Nothing
    ''' until assigned.
    ''' </summary>
    Public RM_NAME As String
    Public MF_NAME As String
    Public RM_ENH_NAME As String
    Public MF_ENH_NAME As String
    ' VA/RM
    'VM300にてVERSION2.8にてRM300MAX指定の為 RM400本制限追加　2010.05.07
    Public Const VA_RM_LINE_NUM As Integer = 2
    Public Const VA_RM_LINE_MAX As Integer = 4
    Public Const VA_MF_LINE_MAX As Integer = 2
    ''' <summary>
    ''' VA_RM_IDX_MAX is VA_RM_MAX - 1 (4 - 1 = 3), the upper bound of a 0-based loop over the four
    ''' entries.
    ''' </summary>
    Public Const VA_RM_MAX As Integer = 4            ' VA(rm) 数
    Public Const VA_RM_IDX_MAX As Integer = 3        ' VA(rm) indexMAX
    Public Const VE_RM_MAX As Integer = 0            ' VE(rm) 数
    Public Const VE_RM_IDX_MAX As Integer = 1        ' VE(rm) indexMAX
    ''' <summary>
    ''' The MF counts have the same 4/3 shape as the RM counts above.
    ''' </summary>
    Public Const VA_MF_MAX As Integer = 4            ' VA(mf) 数
    Public Const VA_MF_IDX_MAX As Integer = 3        ' VE(mf) indexMAX
    ''' <summary>
    ''' VA_RM_MF_MAX equals VA_RM_MAX plus VA_MF_MAX (4 + 4 = 8), with an index bound of 7.
    ''' </summary>
    Public Const VA_RM_MF_MAX As Integer = 8         ' VA(rm+mf) 数 
    Public Const VA_RM_MF_IDX_MAX As Integer = 7     ' VA(rm+mf) indexMAX
    ''' <summary>
    ''' RM210 takes 4 entries (indices 0 to 3), and RM320 below takes 3 (indices 0 to 2).
    ''' </summary>
    Public Const VA_RM210_MAX As Integer = 4         ' VA(rm210) 数 
    Public Const VA_RM210_IDX_MAX As Integer = 3     ' VA(rm210) indexMAX
    Public Const VE_RM210_MAX As Integer = 0         ' VE(rm210) 数
    Public Const VE_RM210_IDX_MAX As Integer = 0     ' VE(rm210) indexMAX
    Public Const VA_RM320_MAX As Integer = 3         ' VA(rm320) 数 
    Public Const VA_RM320_IDX_MAX As Integer = 2     ' VA(rm320) indexMAX

    '-----------------------------------------------------------
    '  ２００８．１２．１７　Ｖ１．０　Start
    '  Software-Version整合性チェック
    '  ○　以下全て追加

    ' RM320追加
    Public Const RM200_SW_MAX As Integer = 14
    ''' <summary>
    ''' RM210 has 10 switches (indices 0 to 9) and RM320 has 20 (indices 0 to 19). RM200_SW_MAX (14)
    ''' and RM300_SW_MAX (4) have no index-max partner.
    ''' </summary>
    Public Const RM210_SW_MAX As Integer = 10
    Public Const RM210_SW_IDX_MAX As Integer = 9
    Public Const RM300_SW_MAX As Integer = 4
    Public Const RM320_SW_MAX As Integer = 20
    Public Const RM320_SW_IDX_MAX As Integer = 19

    '  再生優先
    Public Const LINE_NUM As Integer = 6
    ''' <summary>
    ''' LINE_MAX (60) is ten times LINE_NUM (6).
    ''' </summary>
    Public Const LINE_MAX As Integer = 60


    '  ２００８．１２．１７　Ｖ１．０
    ' VM3000への設定データのダウンロード / VM3000からの設定データのアップロード
    ' 機能追加及び変更に伴うバージョンNo.定義
    ' 
    '  V1.0
    Public Const PC_ACCESS_TARGET_VER As Integer = 3
    '-------------------------------------------------------------

    '２００８．１２．１７　Ｖ１．０  START
    ' VM3000本体スイッチ数

    Public Const RM_LSW_MAX As Integer = 4
    ''' <summary>
    ''' These are switch counts with their 0-based bounds: 4 left (0 to 3) and 10 right (0 to 9).
    ''' MF_SW below matches the left side at 4 (0 to 3).
    ''' </summary>
    Public Const RM_LSW_IDX_MAX As Integer = 3
    Public Const RM_RSW_MAX As Integer = 10
    Public Const RM_RSW_IDX_MAX As Integer = 9
    Public Const MF_SW_MAX As Integer = 4
    Public Const MF_SW_IDX_MAX As Integer = 3
    '２００８．１２．１７　Ｖ１．０  End

    Public TB_SystemItem() As String
    ''' <summary>
    ''' Table arrays declared without bounds are Nothing until code assigns or ReDims them. Indexing
    ''' them or reading Length before then raises NullReferenceException.
    ''' </summary>
    Public TB_VM3000ENumItem() As String
    Public TB_ATTItem() As String
    Public TB_EOLItem() As String
    ''' <summary>
    ''' RM_ID, RM_EXT and RM_ID_STR are shared strings, Nothing until set.
    ''' </summary>
    Public RM_ID As String
    Public RM_EXT As String
    Public RM_ID_STR As String

    ' ｻｳﾝﾄﾞソース数 Generalは、内部BGMを除く (平常時) 10   (緊急時) 3
    ' テーブルはEmergencyも追加するが数には入れない
    Public TB_GenEvSoundSourceName() As String
    Public TB_EmgEvSoundSourceName() As String
    Public TB_PreAnnounceTone() As String

    ' 連動ゾーン
    Public Const ZONE_GROUP_MAX As Integer = 90
    ''' <summary>
    ''' ZONE_GROUP_ALL_LINE_NO equals ZONE_GROUP_MAX (90). When groups are numbered 0 to 89, this
    ''' value lies one past the last group and never coincides with a group slot.
    ''' </summary>
    Public Const ZONE_GROUP_ALL_LINE_NO As Integer = 90
    ''' <summary>
    ''' These are layout sizes for the zone grid: one text column 140 wide, line columns 35 wide
    ''' each, and a height of 130.
    ''' </summary>
    Public Const ZONE_TEXT_COLUMN_W As Integer = 140
    Public Const ZONE_COLUMN_W As Integer = 35
    Public Const ZONE_COLUMN_H As Integer = 130
    ''' <summary>
    ''' Line columns begin at index 1, so column 0 comes before the first line column.
    ''' </summary>
    Public Const LINE_COLUMN_START_IDX As Integer = 1 ' ZONE GROUP LINEの開始位置
    ''' <summary>
    ''' This is typed Object, so the compiler checks nothing about what it holds. Users must cast it
    ''' or rely on late binding.
    ''' </summary>
    Public TB_ZoneGroupWarning As Object

    '  入出力
    Public Const BGM_MAX As Integer = 2
    ''' <summary>
    ''' Two BGM entries, indices 0 and 1.
    ''' </summary>
    Public Const BGM_IDX_MAX As Integer = 1
    ' General
    Public Const GEN_INPUT_MAX As Integer = 8
    ''' <summary>
    ''' The general side has 8 inputs and 8 outputs (indices 0 to 7) and 6 zone switches (indices 0
    ''' to 5).
    ''' </summary>
    Public Const GEN_INPUT_IDX_MAX As Integer = 7
    Public Const GEN_OUTPUT_MAX As Integer = 8
    Public Const GEN_OUTPUT_IDX_MAX As Integer = 7
    Public Const GEN_ZONE_SW_MAX As Integer = 6
    Public Const GEN_ZONE_SW_IDX_MAX As Integer = 5
    ' Energency
    Public Const EMG_INPUT_MAX As Integer = 6
    ''' <summary>
    ''' The emergency side is smaller: 6 inputs (indices 0 to 5) and 3 outputs (indices 0 to 2).
    ''' </summary>
    Public Const EMG_INPUT_IDX_MAX As Integer = 5
    Public Const EMG_OUTPUT_MAX As Integer = 3
    Public Const EMG_OUTPUT_IDX_MAX As Integer = 2

    ' 緊急スイッチ
    Public Const DEFAULT_EMG_SW_EMERGENCY As Integer = 1
    ''' <summary>
    ''' Only DEFAULT_EMG_SW_EMERGENCY starts at 1; alert, evacuate and reset all default to 0.
    ''' </summary>
    Public Const DEFAULT_EMG_SW_ALERT As Integer = 0
    Public Const DEFAULT_EMG_SW_EVACUATE As Integer = 0
    Public Const DEFAULT_EMG_SW_RESET As Integer = 0

    'コード毎に記載している
    Public Const NEW_LINE As String = "//"

    ' スイッチページへのﾎﾞﾀﾝmap情報　（RM/MF）
    Public TB_RmSwPage_RM(,) As Integer
    ''' <summary>
    ''' These are two-dimensional Integer maps, Nothing until created. Their bounds come from
    ''' whatever code builds them.
    ''' </summary>
    Public TB_RmSwPage_MF(,) As Integer

    'スイッチタイトル名－緊急・避難放送時設定     VM300でのVer.2.*での機能追加なのか　2010.03.13
    Public m_SwEmergencyItemNum As Integer
    ''' <summary>
    ''' The emergency, alert, evacuate, reset and talk-chime name tables are separate arrays, each
    ''' Nothing until filled.
    ''' </summary>
    Public TB_SwEmergency() As String
    Public TB_SwAlert() As String       '緊急スイッチを押す際にアラートを行う、アラート設定時に利用するスイッチ名 
    Public TB_SwEvacuate() As String
    Public TB_SwReset() As String
    Public TB_EmgTalkChime() As String

    ' 選択項目
    ' ①ＶＡ優先・ＥＶ優先
    ' ②ゾーン優先・ライン優先
    ' ③サーベイランス・マニュアル
    ' ④入力優先・ＥＶ優先・ＲＭ優先
    ' ⑤入力優先・ＥＶ優先・ＲＭ優先・ＢＧＭ優先
    ' none:-1    

    ' GENERAL/LINE
    ' 選択項目
    ' ⑥入力優先・ＥＶ優先・ＲＭ優先・ＢＧＭ優先
    ' none:-1
    ' IF構成ID 16  JPN_STR
    Public Const SOUNDSOURCE_GEN_INPUT_MAX As Integer = 4
    ''' <summary>
    ''' There are 4 general input sources and 6 general EV sources. The name table after them is
    ''' unsized here.
    ''' </summary>
    Public Const SOUNDSOURCE_GEN_EV_MAX As Integer = 6
    Public TB_CbGenVaSoundSourceNameItem() As String

    ' 選択項目
    ' none:-1
    ' IF構成ID 16  JPN_STR
    Public Const SOUNDSOURCE_EMG_EV_MAX As Integer = 2
    ' スイッチのアイテム
    '2014.03.17 「管理者利用」から[電話利用]へ名称変更 START
    Public TB_CbRmLFunctionItems() As String

    Public TB_CbRmEvStartZoneItem() As String
    '2014.03.17 「管理者利用」から[電話利用]へ名称変更 END

    ' 優先順位
    'If構成 ID		16	JPN_STR
    '                    		4
    'If構成 ID		25	JPN_STR
    '                    		5
    'If構成 ID		19	JPN_STR
    '                    		6
    Public m_ComboBoxSurv() As Integer

    '修正日：2013.07.22
    'ジェネラル優先順位設定： ジェネラル優先順位としてセット可能な音源数最大は、
    '                        10（VMルームマイク除く）から12（VMルームマイク含める）に拡張するように。
    Public Const PRIORITY_MAX As Integer = 8
    ''' <summary>
    ''' GEN_PRIORITY_SS_MAX (12) exceeds GEN_PRIORITY_SS_MAX_EXCEPT_RM_BGM (10) by 2, while
    ''' EMG_PRIORITY_SS_MAX is 3 and PRIORITY_MAX is 8.
    ''' </summary>
    Public Const GEN_PRIORITY_SS_MAX_EXCEPT_RM_BGM As Integer = 10
    Public Const GEN_PRIORITY_SS_MAX As Integer = 12
    Public Const EMG_PRIORITY_SS_MAX As Integer = 3

    'ジェネラル
    'If構成 ID		25	JPN_STR
    '                    		1	入力優先
    '                    		4	卓上マイク優先
    '                    		5	サーベイランス優先
    Public TB_GenPriority(,) As String
    ''' <summary>
    ''' This is a two-dimensional Integer table beside the two-dimensional String table
    ''' TB_GenPriority. Neither is sized here, so both are Nothing until built.
    ''' </summary>
    Public TB_GenPriorityRange(,) As Integer
    'ＶＡ優先順位名称の表示情報
    'If構成 ID		 0	JPN_STR		POSITION
    'GEN_PRIORITY_SS_MAX (12)が基本の配列で、START_INDEXを見ることで自分自身の出力を行う
    '                    		1	ＶＡ		0
    '                    		2	ＥＶ		1
    '                    		3	卓上マイク	2
    '                    		4	ＢＧＭ		3
    '                    		5	Ａｌｅｒｔ	4
    '                    		6	MIC_IC		11

    '  Emergency
    'If構成 ID		26	JPN_STR
    '                    		2	音声合成
    '                    		3	消防マイク
    '                    		4	外部入力

    Public TB_GenPriorityDispInfo(,) As Integer
    ''' <summary>
    ''' The general and emergency source-name tables are separate arrays, so a general index must
    ''' not be used on the emergency table.
    ''' </summary>
    Public TB_GenSoundSourceName() As String
    Public TB_EmgSoundSourceName() As String

    '  サーベイランス時間
    '  サーベイランスで使用する要素数
    Public Const SURV_ITEM_MAX As Integer = 12
    ''' <summary>
    ''' There are 12 surveillance items (indices 0 to 11), and the grid has 10 rows by 6 columns,
    ''' giving 60 cells.
    ''' </summary>
    Public Const SURV_ITEM_IDX_MAX As Integer = 11
    Public Const SURV_DGV_ROW_MAX As Integer = 10
    Public Const SURV_DGV_COL_MAX As Integer = 6
    ' グループ数
    Public Const SURV_GROUP_MAX As Integer = 64
    ''' <summary>
    ''' There are 64 groups, indices 0 to 63. Formatting the GRP keys with 0 and 63 gives
    ''' MAINTENANCE=GRP0=NAME and MAINTENANCE=GRP63=NAME at the two ends.
    ''' </summary>
    Public Const SURV_GROUP_IDX_MAX As Integer = 63
    ' サーベイランスOM-EXT時の情報数
    Public Const SURV_TIME_ITEM_MAX As Integer = 2
    ''' <summary>
    ''' Two time items, indices 0 and 1.
    ''' </summary>
    Public Const SURV_TIME_ITEM_IDX_MAX As Integer = 1

    ' サーベイランス項目テーブル
    Public TB_SurvItemNo() As Integer
    ''' <summary>
    ''' TB_SurvItemNo and TB_SurvDispType are one-dimensional Integer arrays and TB_SurvItemInfo is
    ''' two-dimensional; all are Nothing until assigned.
    ''' </summary>
    Public TB_SurvDispType() As Integer
    Public TB_SurvItemInfo(,) As String
    ' Fault OutputTerminal
    ' If構成 ID		25	JPN_STR
    '                    		0	選択時全出力端子
    '                    		1	ジェネラルC-OUT 開始端子まで
    Public Const SEVERANCE_FAULTOUT_ALL As Integer = 0
    ''' <summary>
    ''' Only two fault-output range values are named, 0 and 1.
    ''' </summary>
    Public Const SEVERANCE_GEN_COUT_BEGINING As Integer = 1
    Public TB_OutputTerminal1() As String

    'テーブルだけで定義していた内容をコード毎に記載
    '   ログ情報
    Public Const NumberOfItemsLog As Integer = 12                 ' 1レコード中アイテム数
    ''' <summary>
    ''' For paging with 22 records per page, 50 log records fill Ceiling(50 / 22) = 3 pages, and the
    ''' last page holds 50 - 44 = 6.
    ''' </summary>
    Public Const LogNumberOf1Page As Integer = 22                 ' 1ページ中レコード数
    ''' <summary>
    ''' These are fixed sizes: 32 for a record, 32 for an item name and 12 for the extra space.
    ''' </summary>
    Public Const HISTORY_REC_BYTE_SIZE As Integer = 32
    Public Const HISTORY_NAME_BYTE_SIZE As Integer = 32                 ' 変更履歴記録項目名byteサイズ
    Public Const HISTORY_EXTRA_BYTE_SIZE As Integer = 12                 ' 拡張File用スペースbyteサイズ
    Public Const HISTORY_ID_CODE_SIZE As Integer = 32
    ''' <summary>
    ''' This is a format string. String.Format(HISTORY_ID_CODE, x) places x after the prefix
    ''' "VM3000VA:". HISTORY_ID_CODE_SIZE above is 32, and the read result RET_RD_NG_HISTORY_ID_CODE
    ''' (6) is named for this code.
    ''' </summary>
    Public Const HISTORY_ID_CODE As String = "VM3000VA:{0}"     ' 履歴ID　コード
    '   ログ情報領域
    Private m_LogInfo As Object                 '履歴
    ''' <summary>
    ''' The log working state is Private, so only code inside this module reaches it.
    ''' </summary>
    Private m_ItemsLog() As String
    ''' <summary>
    ''' Declaring an array of ArrayLists creates no lists. Even after the array is sized, each
    ''' element stays Nothing until its own ArrayList is created.
    ''' </summary>
    Private m_ListLogSearch() As System.Collections.ArrayList  ' 検索文字との同意のログNo（0オリジン）
    ''' <summary>
    ''' A shared Integer starting at 0.
    ''' </summary>
    Private m_LogDispChange As Integer
    '  操作ログ
    Public TB_LogContent() As Object               ' 通常のエラー情報
    ' 設定データ
    Public TB_NoYes_SetData() As String

    ' エラー一覧画面表示アイテム数
    ' 1) GEN INPUT1-8(8) GEN AMP / STANDBY(2) GEN OUTPUT1-8(8)
    ' Maximumは、V-Outputの1-16(16)の16ｱｲﾃﾑ表示
    Public Const NumberOfItemsErrorSummary As Integer = 10
    ''' <summary>
    ''' With 23 records per page, one more than the log's 22, 46 entries fill exactly 2 pages.
    ''' </summary>
    Public Const ErrorSummaryNumberOf1Page As Integer = 23                 ' 1ページ中レコード数
    'エラー状態
    ' If構成 ID		27	JPN_STR
    '                    		0	正常
    '                    		1	異常
    '                    		2	不明
    '                    		3	---
    Public m_ErrorListStatus As Integer

    '********************************************************************************
    '　　設定データ関連　定数　項目名
    ' 項目名（キー）区分
    ' VM-3000 の リピート等で使うコード　カンマ区切り
    Private SDF_LITEM_ID() As String = {"[", "]"}

    ' VM-3000 の ヘッダ部等で使うコードのID コメントも含まれます
    Private SDF_SITEM_ID As String = "-"

    ' キー区切り　文字  '=' 
    Private SDF_KEY_DELIMITATION As String = "="

    ' 項目値の区切り文字 ','
    Private SDF_VAL_DELIMITATION As String = ","

    ' 項目IDの記録文字列
    Private SDF_ID_VAL As String

    ' WriteにおいてはVM-3000へのデリミターが違うため
    Private SDF_WRITE_VAL_DELIMITATION As String = ","

    ' VM-3000　プラスの記録項目
    ' ヘッダー部
    Private SDF_VAL_TITLE As String = "VM-3000 SET DATA"
    ''' <summary>
    ''' Both fields are typed Object though they start with strings, so later code may store a
    ''' non-string value and string use needs conversion.
    ''' </summary>
    Private SDF_VAL_VERSION As Object = "1.3"
    Private SDF_VAL_HEADER_NAME As Object = "VM3000"


    ' VM-3000の項目名
    ' ヘッダー部
    Private SDF_KEY_TITLE As String = "TITLE"
    ''' <summary>
    ''' Most keys are literal strings equal to the ID constants joined with '='. For example,
    ''' SDF_KEY_HEADER_DATE equals SDF_ID_HEADER &amp; "=" &amp; SDF_ID_HEADER_DATE. Being literals,
    ''' they do not follow edits to the IDs or to SDF_KEY_DELIMITATION, and the keys themselves
    ''' contain that same '=' character.
    ''' </summary>
    Private SDF_KEY_HEADER_DATE As String = "HEADER=DATE"
    Private SDF_KEY_HEADER_VER As String = "HEADER=VERSION"
    Private SDF_KEY_HEADER_NAME As String = "HEADER=NAME"

    ' コンフィグレーション
    Private SDF_KEY_CONFIG_EMGSTARTMSG As String = "CONFIGURATION=EMG_START_MSG"
    ''' <summary>
    ''' CONFIGURATION=RM300MF is the parent of the two {0} keys under it. For example,
    ''' String.Format(SDF_KEY_CONFIG_RM300MF_ID, 2) gives CONFIGURATION=RM300MF=ID2.
    ''' </summary>
    Private SDF_KEY_CONFIG_VM3000E As String = "CONFIGURATION=VM3000E"
    Private SDF_KEY_CONFIG_RM300MF As String = "CONFIGURATION=RM300MF"
    Private SDF_KEY_CONFIG_RM300MF_RM As String = "CONFIGURATION=RM300MF=RM{0}"
    Private SDF_KEY_CONFIG_RM300MF_ID As String = "CONFIGURATION=RM300MF=ID{0}"

    ''' <summary>
    ''' The RM200M keys mirror the RM300MF set, with only the middle level changed.
    ''' </summary>
    Private SDF_KEY_CONFIG_RM200M As String = "CONFIGURATION=RM200M"
    Private SDF_KEY_CONFIG_RM200M_RM As String = "CONFIGURATION=RM200M=RM{0}"
    Private SDF_KEY_CONFIG_RM200M_ID As String = "CONFIGURATION=RM200M=ID{0}"

    Private SDF_KEY_CONFIG_LOCALRM_VM As String = "CONFIGURATION=LOCAL_RM=VM{0}"
    Private SDF_KEY_CONFIG_EXTAMP As String = "CONFIGURATION=EXT_AMP"
    Private SDF_KEY_CONFIG_STANDBYAMP As String = "CONFIGURATION=STANDBY_AMP"
    Private SDF_KEY_CONFIG_EXTATT As String = "CONFIGURATION=EXT_ATT"
    Private SDF_KEY_CONFIG_EOL As String = "CONFIGURATION=EOL"
    ''' <summary>
    ''' REMOTE_VOL{0} hangs directly under CONFIGURATION, with the number appended to the name and
    ''' no group level between.
    ''' </summary>
    Private SDF_KEY_CONFIG_REMTVOL As String = "CONFIGURATION=REMOTE_VOL{0}"
    ''' <summary>
    ''' The EXT_ATT keys are the bare CONFIGURATION=EXT_ATT and its VA and E{0} children. Their text
    ''' matches SDF_ID_CONFIG__EXTATT, SDF_ID_CONFIG_EACHATT_VA and SDF_ID_CONFIG_EACHATT_E.
    ''' </summary>
    Private SDF_KEY_CONFIG_ATT_VA As String = "CONFIGURATION=EXT_ATT=VA"
    Private SDF_KEY_CONFIG_ATT_E As String = "CONFIGURATION=EXT_ATT=E{0}"
    Private SDF_KEY_CONFIG_LOCALINPUT_E As String = "CONFIGURATION=LOCAL_INPUT=E{0}"

    ' 連動ゾーン
    Private SDF_KEY_ZONE_ZONE As String = "ZONE=ZONE{0}"


    ' 緊急スイッチ
    Private SDF_KEY_EMERGENCYSW_VASW_FIREMANSMIC As String = "EMERGENCY_SW=VA_SW=FIREMANS_MIC"
    ''' <summary>
    ''' All emergency switch keys share the prefix EMERGENCY_SW=VA_SW= and differ only in the last
    ''' part.
    ''' </summary>
    Private SDF_KEY_EMERGENCYSW_VASW_EMGSW As String = "EMERGENCY_SW=VA_SW=EMERGENCY"
    Private SDF_KEY_EMERGENCYSW_VASW_EVACSW As String = "EMERGENCY_SW=VA_SW=EVACUATE"
    Private SDF_KEY_EMERGENCYSW_VASW_ALERTSW As String = "EMERGENCY_SW=VA_SW=ALERT"
    Private SDF_KEY_EMERGENCYSW_VASW_RESETSW As String = "EMERGENCY_SW=VA_SW=RESET"

    ' Input / ライン入出力
    Private SDF_KEY_INPUT_VAAI_INPUT As String = "INPUT=VA_AI=INPUT{0}"
    ''' <summary>
    ''' The input keys share INPUT=VA_AI=, so String.Format(SDF_KEY_INPUT_VAAI_BGM, 1) gives
    ''' INPUT=VA_AI=BGM1.
    ''' </summary>
    Private SDF_KEY_INPUT_VAAI_BGM As String = "INPUT=VA_AI=BGM{0}"
    Private SDF_KEY_INPUT_VAAI_RM300MF As String = "INPUT=VA_AI=RM300MF{0}"
    Private SDF_KEY_INPUT_VAAI_RM200M As String = "INPUT=VA_AI=RM200M{0}"
    ''' <summary>
    ''' Outputs have their own top-level OUTPUT group: formatting with 3 gives OUTPUT=OUTPUT3.
    ''' </summary>
    Private SDF_KEY_OUTPUT_OUTPUT As String = "OUTPUT=OUTPUT{0}"

    ' ＲＭスイッチ 
    Private SDF_KEY_RM_EMGRM_SW As String = "RM=EMG_RM{0}=SW{1}"
    ''' <summary>
    ''' This key has two placeholders, {0} for the RM and {1} for the switch.
    ''' String.Format(SDF_KEY_RM_RM_SW, 2, 5) gives RM=RM2=SW5, and swapping the arguments gives
    ''' RM=RM5=SW2.
    ''' </summary>
    Private SDF_KEY_RM_RM_SW As String = "RM=RM{0}=SW{1}"

    ' ＩＯ
    Private SDF_KEY_IO_GENERALCIN_CIN As String = "IO=GENERAL_CIN=CIN{0}"
    ''' <summary>
    ''' General and emergency IO use the same CIN{0} and COUT{0} leaf names. Only the middle level
    ''' tells them apart, so a reader must match the full key.
    ''' </summary>
    Private SDF_KEY_IO_GENERALCOUT_COUT As String = "IO=GENERAL_COUT=COUT{0}"
    Private SDF_KEY_IO_EMERGENCYCIN_CIN As String = "IO=EMERGENCY_CIN=CIN{0}"
    Private SDF_KEY_IO_EMERGENCYCOUT_COUT As String = "IO=EMERGENCY_COUT=COUT{0}"


    ' 優先順位
    Private SDF_KEY_PRIORITY_PRIORITY_INPUT As String = "PRIORITY=GENERAL=INPUT{0}"
    ''' <summary>
    ''' The general priority keys share PRIORITY=GENERAL= and append INPUT, EV, RM, BGM or E plus a
    ''' number.
    ''' </summary>
    Private SDF_KEY_PRIORITY_PRIORITY_EV As String = "PRIORITY=GENERAL=EV{0}"
    Private SDF_KEY_PRIORITY_PRIORITY_RM As String = "PRIORITY=GENERAL=RM{0}"
    Private SDF_KEY_PRIORITY_PRIORITY_BGM As String = "PRIORITY=GENERAL=BGM{0}"
    Private SDF_KEY_PRIORITY_PRIORITY_E As String = "PRIORITY=GENERAL=E{0}"
    ''' <summary>
    ''' The CONTROL key takes no number.
    ''' </summary>
    Private SDF_KEY_PRIORITY_PRIORITY_PRIORITY As String = "PRIORITY=GENERAL=CONTROL"

    ' 2010.08.02 モデムOM_EXTへの移植で変更を施しSurveillanceキーの変更も行った
    ' メンテナンス項目(サーベイランス）
    ' ジェネラル優先順位等の『音源名称』情報はVM3000本体とは関係ないので記録しないこととした
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_VA As String = "MAINTENANCE=SURVEILLANCE=VA"
    ''' <summary>
    ''' Surveillance keys sit under MAINTENANCE=SURVEILLANCE, while the group keys from GRP_NAME
    ''' onward place GRP{0} directly under MAINTENANCE. Both sets use the leaf names VA, EVDATA, E,
    ''' EMG_RM, SPSHORT and the rest.
    ''' </summary>
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_EVDATA As String = "MAINTENANCE=SURVEILLANCE=EVDATA"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_E As String = "MAINTENANCE=SURVEILLANCE=E{0}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_EMGRM As String = "MAINTENANCE=SURVEILLANCE=EMG_RM{0}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_SPSHORT As String = "MAINTENANCE=SURVEILLANCE=SPSHORT"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_EARTH As String = "MAINTENANCE=SURVEILLANCE=EARTH{0}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_BATTERY As String = "MAINTENANCE=SURVEILLANCE=BATTERY{0}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_DS As String = "MAINTENANCE=SURVEILLANCE=DS{0}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_EMGCIN As String = "MAINTENANCE=SURVEILLANCE=EMGCIN"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_RM As String = "MAINTENANCE=SURVEILLANCE=RM{0}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_EXTAMP As String = "MAINTENANCE=SURVEILLANCE=EXTAMP{0}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_STANDBY As String = "MAINTENANCE=SURVEILLANCE=STANDBY"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_TIME As String = "MAINTENANCE=SURVEILLANCE=TIME"
    ''' <summary>
    ''' COM_TIME{0} takes one number and sits beside the plain TIME key.
    ''' </summary>
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_COM_TIME As String = "MAINTENANCE=SURVEILLANCE=COM_TIME{0}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_NAME As String = "MAINTENANCE=GRP{0}=NAME"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_OUTPUT As String = "MAINTENANCE=GRP{0}=OUTPUT"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_VA As String = "MAINTENANCE=GRP{0}=VA"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EVDATA As String = "MAINTENANCE=GRP{0}=EVDATA"
    ''' <summary>
    ''' Here {0} is the group and {1} the item.
    ''' String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_E, 5, 2) gives MAINTENANCE=GRP5=E2, and
    ''' reversed arguments give GRP2=E5, which looks equally valid.
    ''' </summary>
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_E As String = "MAINTENANCE=GRP{0}=E{1}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EMGRM As String = "MAINTENANCE=GRP{0}=EMG_RM{1}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_SPSHORT As String = "MAINTENANCE=GRP{0}=SPSHORT"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EARTH As String = "MAINTENANCE=GRP{0}=EARTH{1}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_BATTERY As String = "MAINTENANCE=GRP{0}=BATTERY{1}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_DS As String = "MAINTENANCE=GRP{0}=DS{1}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EMGCIN As String = "MAINTENANCE=GRP{0}=EMGCIN"
    ''' <summary>
    ''' The group RM and EXTAMP keys use the same two-placeholder order: group first, then item.
    ''' </summary>
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_RM As String = "MAINTENANCE=GRP{0}=RM{1}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EXTAMP As String = "MAINTENANCE=GRP{0}=EXTAMP{1}"
    Private SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_STANDBY As String = "MAINTENANCE=GRP{0}=STANDBY"

    ''' <summary>
    ''' These are private header strings, Nothing until assigned.
    ''' </summary>
    Private m_SDF_TITLE As String
    Private m_SDF_HEADER_DATE As String
    Private m_SDF_HEADER_VER As String
    Private m_SDF_HEADER_NAME As String

    '********************************************************************************
    '　　設定データ関連 定数 項目ID　 決められた浮遊文字列
    ' ヘッダー部
    Private SDF_ID_HEADER As String = "HEADER"
    ''' <summary>
    ''' These are the header leaf IDs, each a single fixed word.
    ''' </summary>
    Private SDF_ID_HEADER_DATE As String = "DATE"
    Private SDF_ID_HEADER_VER As String = "VERSION"
    Private SDF_ID_HEADER_NAME As String = "NAME"

    ' コンフィグレーション
    Private SDF_ID_CONFIG As String = "CONFIGURATION"
    Private SDF_ID_CONFIG_EMGSTARTMSG As String = "EMG_START_MSG"
    Private SDF_ID_CONFIG_VM3000E As String = "VM3000E"
    Private SDF_ID_CONFIG_RM300MF As String = "RM300MF"
    ''' <summary>
    ''' The RM300MF and RM200M children use identical RM{0} and ID{0} text, so only the parent ID
    ''' separates them.
    ''' </summary>
    Private SDF_ID_CONFIG_RM300MF_RM As String = "RM{0}"
    Private SDF_ID_CONFIG_RM300MF_ID As String = "ID{0}"

    Private SDF_ID_CONFIG_RM200M As String = "RM200M"
    Private SDF_ID_CONFIG_RM200M_RM As String = "RM{0}"
    Private SDF_ID_CONFIG_RM200M_ID As String = "ID{0}"

    Private SDF_ID_CONFIG_LOCALRM As String = "LOCAL_RM"
    Private SDF_ID_CONFIG_LOCALRM_VM As String = "VM{0}"

    Private SDF_ID_CONFIG_LOCALINPUT As String = "LOCAL_INPUT"
    Private SDF_ID_CONFIG_LOCALINPUT_E As String = "E{0}"

    Private SDF_ID_CONFIG_EXTAMP As String = "EXT_AMP"
    ''' <summary>
    ''' These names carry a double underscore and hold EXT_ATT and EOL.
    ''' </summary>
    Private SDF_ID_CONFIG__EXTATT As String = "EXT_ATT"
    Private SDF_ID_CONFIG__EOL As String = "EOL"
    Private SDF_ID_CONFIG_REMTVOL As String = "REMOTE_VOL{0}"
    Private SDF_ID_CONFIG_EACHATT_VA As String = "VA"
    Private SDF_ID_CONFIG_EACHATT_E As String = "E{0}"

    ' 連動ゾーン
    Private SDF_ID_ZONE As String = "ZONE"
    ''' <summary>
    ''' ZONE{0} is the only zone leaf, under the ZONE group.
    ''' </summary>
    Private SDF_ID_ZONE_ZONE As String = "ZONE{0}"

    ' 緊急スイッチ
    Private SDF_ID_ENERGENCYSW As String = "EMERGENCY_SW"
    ''' <summary>
    ''' The switch IDs build the EMERGENCY_SW=VA_SW=... keys above.
    ''' </summary>
    Private SDF_ID_ENERGENCYSW_VASW As String = "VA_SW"
    Private SDF_ID_ENERGENCYSW_VASW_FIREMANSMIC As String = "FIREMANS_MIC"
    Private SDF_ID_ENERGENCYSW_VASW_EMGSW As String = "EMERGENCY"
    Private SDF_ID_ENERGENCYSW_VASW_EVACSW As String = "EVACUATE"
    Private SDF_ID_ENERGENCYSW_VASW_ALERTSW As String = "ALERT"
    Private SDF_ID_ENERGENCYSW_VASW_RESETSW As String = "RESET"

    ' Input / ライン入出力
    Private SDF_ID_INPUT As String = "INPUT"
    Private SDF_ID_INPUT_VAAI As String = "VA_AI"
    Private SDF_ID_INPUT_VAAI_INPUT As String = "INPUT{0}"
    Private SDF_ID_INPUT_VAAI_BGM As String = "BGM{0}"
    Private SDF_ID_INPUT_VAAI_RM300MF As String = "RM300MF{0}"
    Private SDF_ID_INPUT_VAAI_RM200M As String = "RM200M{0}"
    ''' <summary>
    ''' OUTPUT is both the group ID and the base of its OUTPUT{0} leaf.
    ''' </summary>
    Private SDF_ID_OUTPUT As String = "OUTPUT"
    Private SDF_ID_OUTPUT_OUTPUT As String = "OUTPUT{0}"

    ' ＲＭスイッチ 
    Private SDF_ID_RM As String = "RM"
    ''' <summary>
    ''' Both EMG_RM{0} and RM{0} take SW{0} children. In the full keys SW takes {1}, because the RM
    ''' number occupies {0}.
    ''' </summary>
    Private SDF_ID_RM_EMGRM As String = "EMG_RM{0}"
    Private SDF_ID_RM_EMGRM_SW As String = "SW{0}"

    Private SDF_ID_RM_RM As String = "RM{0}"
    Private SDF_ID_RM_RM_SW As String = "SW{0}"

    ' ＩＯ
    Private SDF_ID_IO As String = "IO"
    ''' <summary>
    ''' The CIN{0} and COUT{0} texts are repeated under separate names for the general and emergency
    ''' groups.
    ''' </summary>
    Private SDF_ID_IO_GENERALCIN As String = "GENERAL_CIN"
    Private SDF_ID_IO_GENERALCIN_CIN As String = "CIN{0}"
    Private SDF_ID_IO_GENERALCOUT As String = "GENERAL_COUT"
    Private SDF_ID_IO_GENERALCOUT_COUT As String = "COUT{0}"
    Private SDF_ID_IO_EMERGENCYCIN As String = "EMERGENCY_CIN"
    Private SDF_ID_IO_EMERGENCYCIN_CIN As String = "CIN{0}"
    Private SDF_ID_IO_EMERGENCYCOUT As String = "EMERGENCY_COUT"
    Private SDF_ID_IO_EMERGENCYCOUT_COUT As String = "COUT{0}"


    ' 優先順位
    Private SDF_ID_PRIORITY As String = "PRIORITY"
    ''' <summary>
    ''' The priority group's middle ID is GENERAL, and its leaves take one number each except
    ''' CONTROL.
    ''' </summary>
    Private SDF_ID_PRIORITY_PRIORITY As String = "GENERAL"
    Private SDF_ID_PRIORITY_PRIORITY_INPUT As String = "INPUT{0}"
    Private SDF_ID_PRIORITY_PRIORITY_EV As String = "EV{0}"
    Private SDF_ID_PRIORITY_PRIORITY_RM As String = "RM{0}"
    Private SDF_ID_PRIORITY_PRIORITY_E As String = "E{0}"
    Private SDF_ID_PRIORITY_PRIORITY__PRIORITY As String = "CONTROL"

    ' メンテンナンス
    Private SDF_ID_MAINTENANCE As String = "MAINTENANCE"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE As String = "SURVEILLANCE"
    ''' <summary>
    ''' COM_TIME{0} and GRP{0} are formats, while NAME and OUTPUT are fixed group leaves.
    ''' </summary>
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_COM As String = "COM_TIME{0}"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_GRP As String = "GRP{0}"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_NAME As String = "NAME"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_OUTPUT As String = "OUTPUT"

    ''' <summary>
    ''' These leaf IDs are shared between surveillance keys and group keys.
    ''' </summary>
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_VA As String = "VA"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_EVDATA As String = "EVDATA"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_E As String = "E{0}"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_EMGRM As String = "EMG_RM{0}"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_SPSHORT As String = "SPSHORT"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_EARTH As String = "EARTH{0}"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_BATTERY As String = "BATTERY{0}"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_DS As String = "DS{0}"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_EMGCIN As String = "EMGCIN"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_RM As String = "RM{0}"

    'VM300にてVERSION2.8にてRM300MAX指定の為 RM400本制限追加　2010.05.07
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_EXTAMP As String = "EXTAMP{0}"
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_STANDBY As String = "STANDBY"

    ''' <summary>
    ''' TIME has no placeholder, unlike COM_TIME{0}.
    ''' </summary>
    Private SDF_ID_MAINTENANCE_SURVEILLANCE_TIME As String = "TIME"

    ' *************************************************************************
    ' * 設定データ項目関連定数　テーブル定義コード
    ' *************************************************************************
    Private SDF_LITEM() As String
    ''' <summary>
    ''' The log4net logger is Nothing until assigned, so calling it before then throws.
    ''' </summary>
    Private m_Logger As log4net.ILog
    ''' <summary>
    ''' These are two separate ClassSetData fields, and nothing here ties them to one instance.
    ''' </summary>
    Private m_SetData As ClassSetData
    Private m_SetDataDefault As ClassSetData
    Private m_Display As ClassDisplayData

    '２００８．１２．１７　Ｖ１．０  Start
    Private m_SetDataUpdate As Integer

    '不具合確認用ファイルチェックログ用  2011.02.18
    Private m_CurrentDir As String

    ' フォームローロドフラグ
    Private m_FormMainLoad As Integer
    ''' <summary>
    ''' These are private Integer state fields, each starting at 0.
    ''' </summary>
    Private m_PreviousSelectMenu As Integer
    Private m_LanguageNum As Integer
    Private m_LangInfo() As ClassLangInfo
    Private m_LanguageColNum As Integer
    ''' <summary>
    ''' The Hashtable indexer returns Object and gives Nothing for a missing key, rather than
    ''' throwing.
    ''' </summary>
    Private m_HashMsg As Hashtable
    Private m_ClsLanguage As ClassLanguage
    '初期設定情報
    'EV転送時にメッセージを表示するに変更
    '　自動であればm_ShowEvTransWarning=1
    Private m_ShowEvTransWarning As Integer

    'VM3000x
    'RM3/1ioVM3000E一本接続時の接続数
    Private m_Rm300MF_RerLink As Integer
    'オペレーションフォルダ保持
    Private m_FileUploadTool As String

    ' エラー一覧情報　実行データ
    Private m_ErrorSummaryInfo As Object
    ''' <summary>
    ''' The item count starts at 0 until set.
    ''' </summary>
    Private m_ErrorSummaryItemNum As Integer
    '　エラー一覧画面−表示アイテム情報
    Private m_ItemsErrorSummary() As String
    ''' <summary>
    ''' A display-change Integer starting at 0.
    ''' </summary>
    Private m_ErrorSummaryDispChange As Integer

    'Userコントロール
    Public mUserControlSystem1 As UserControlSystem
    ''' <summary>
    ''' Each Public user-control field is Nothing until code stores a control in it, and every
    ''' reader shares that one instance.
    ''' </summary>
    Public mUserControlNaming1 As UserControlNaming
    Public mUserControlMatrix1 As UserControlMatrix
    Public mUserControlZoneTool1 As UserControlZoneTool
    Public mUserControlErrorListTool1 As UserControlErrorListTool
    Public mUserControlOperation1 As UserControlOperation
    Public mUserControlPriority1 As UserControlPriority
    Public mUserControlLogMenu1 As UserControlLogMenu
    Public mUserControlSurv1 As UserControlSurv

    ' バージョンNo.
    Public m_MainVersion As Integer

End Module
