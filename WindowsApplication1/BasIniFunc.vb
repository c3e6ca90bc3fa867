' Reads and writes Windows INI files through the kernel32 private-profile functions, and uses
' those wrappers to keep a fixed set of shared settings (MaxLogEvent, AutoScrollFlag, AutoSave,
' PanelLock, CSV_Dir, the input names, TallyColor and LogEventTrgBuff) in one section of the file
' named by IniFile. The section name is built on each call as ModuleName & "_" & FrameName, so
' those two fields must be set before New_INI, INI_Write or INI_Read runs. New_INI seeds the file
' with defaults and mirrors most of them into the variables. INI_Write saves the variables'
' current values, and INI_Read loads them back, all three using the same key names.
Option Compare Text
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Environment
Imports System.Diagnostics

Module BasIniFunc

    ''' <summary>
    ''' Joined with FrameName into the section name, e.g. ModuleName "Mon" and FrameName "Main" give
    ''' section [Mon_Main].
    ''' </summary>
    Public ModuleName As String 'モジュール名
    Public FrameName As String 'フレーム名
    Public WindowName As String
    Private appTrace As New TraceSource("MainTraceSource")

    ' PrivateProfile関連 Windows API関数宣言 
    'Byte型バッファからデータ取得
    '|wr|テキスト型(ITEM2)    |→|プライベートプロファイルパスファイル名(Pass)
    '|wr|テキスト型(Firstb)   |→|アプリケーション名(Section) / セクション名
    '|wr|テキスト型(Item)    |→|キー名(Key)                  / 属性名
    '|wr|テキスト型(ITEM2)            |←→|データ(ByteData)            / 属性名セクション名の格納変数
    ' DllImport rather than Declare: a Declare copies its String arguments back after the call,
    ' which fails for the Nothing key and value that delete a section.
    <DllImport("KERNEL32.DLL", EntryPoint:="WritePrivateProfileStringA", CharSet:=CharSet.Ansi)> _
    Function WritePrivateProfileString _
                        (ByVal lpAppName As String, _
                         ByVal lpKeyName As String, _
                         ByVal lpString As String, _
                         ByVal lpFileName As String) As Integer
    End Function
    ''' <summary>
    ''' Kept as a Declare so that the ANSI text the API writes into lpReturnedString is copied back
    ''' into the caller's String, which is how GetIni receives the value.
    ''' </summary>
    Declare Function GetPrivateProfileString _
    Lib "KERNEL32.DLL" _
    Alias "GetPrivateProfileStringA" _
                        (ByVal lpAppName As String, _
                         ByVal lpKeyName As String, _
                         ByVal lpDefault As String, _
                         ByVal lpReturnedString As String, _
                         ByVal nSize As Integer, _
                         ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' With CharSet.Auto the runtime binds to the ANSI or wide variant of this entry point as the
    ''' platform requires; per the Win32 API, nDefault comes back when the section or key is absent.
    ''' </summary>
    <DllImport("KERNEL32.DLL", EntryPoint:="GetPrivateProfileInt", CharSet:=CharSet.Auto)> _
    Public Function GetPrivateProfileInt(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    End Function
  
    ''' <summary>
    ''' Hands the API result straight back, nonzero on success and zero on failure; per the Win32
    ''' API, Nothing as StrPutValue removes the key and Nothing as StrKey removes the whole section.
    ''' </summary>
    Public Function WriteIniString( _
       ByVal strSection As String, _
       ByVal StrKey As String, _
       ByVal StrPutValue As String, _
       ByVal StrFileName As String _
                          ) As Long
        '______________________________________________
        '
        '[機能]: 文字型で書込むINI書込み関数
        '[戻値]：実行結果  = 0:失敗 , else:成功
        '[引数]：strSection   /*セクション名*/
        '　　　: StrKey       /*キー名*/
        '　　　: StrPutValue  /*設定文字値*/
        '　　　: StrFileName  /*ファイル名*/
        '______________________________________________

        Dim lngRet As Long

        lngRet = WritePrivateProfileString _
                 ( _
                 strSection, _
                 StrKey, _
                 StrPutValue, _
                 StrFileName _
                 )

        WriteIniString = lngRet

    End Function

    ''' <summary>
    ''' Returns the stored text, or Defaults when the key is absent; the API fills a fixed
    ''' 255-character buffer, so a value longer than 254 characters comes back truncated.
    ''' </summary>
    Public Function GetIni(ByVal ApName As String, ByVal KeyName As String, ByVal Defaults As String, ByVal Filename As String) As String

        '　目的：INIファイルアクセス関数ラップ処理
        '　　例：記入方法
        '　　　　iniファイル(i.ini)
        '　　　　    [EEPROND]   ←対象アプリフォルダ名
        '　　　　    param=000   ←キーワード + 定数
        '　引数：Apname     ←アプリケーション名（[]内テキスト）
        '　　　：KeyName    ←キーネーム（キーワード）
        '　　　：Defaults   ←初期値
        '　　　：FileName   ←INIファイル

        Const BUFF_LEN As Integer = 255
        Dim lpString1 As String
        Dim res As Integer
        Dim strBuff As String


        ' The spaces only make a writable buffer of known size, and Len passes that same 255 as
        ' nSize.
        lpString1 = Space(BUFF_LEN)

        res = GetPrivateProfileString(ApName, KeyName, _
                                      Defaults, lpString1, _
                                      Len(lpString1), Filename)

        ' The API writes the value followed by a null character, so the text is cut before the
        ' first null: for param=000 the buffer starts "000" plus a null, InStr gives 4, and Left
        ' takes 3 characters, "000".
        strBuff = Microsoft.VisualBasic.Left(lpString1, InStr(lpString1, vbNullChar) - 1)

        '戻り値セット
        GetIni = strBuff

    End Function

    ''' <summary>
    ''' Stores the integer as its decimal text via CStr, e.g. 15 is written as LogEventTrgBuff=15,
    ''' and returns the API's nonzero/zero result.
    ''' </summary>
    Public Function WriteIniInt( _
       ByVal garSection As String, _
       ByVal garKey As String, _
       ByVal garValue As Integer, _
       ByVal garFileName As String _
                          ) As Long

        '______________________________________________
        '　例：     [Data]            ←アプリフォルダ（garSection）
        '　　　 User_Name = "Hello"   ←キーワード + 定数（garKey + garValue）
        '引数：garSection     ←ｱﾌﾟﾘｹｰｼｮﾝ名（[]内テキスト）
        '　　：garKey         ←ｷｰﾈｰﾑ(キーワード)
        '　　：garFileName    ←ファイル名(INI)
        '______________________________________________
        WriteIniInt = WritePrivateProfileString( _
                                                garSection, _
                                                garKey, _
                                                CStr(garValue), _
                                                garFileName _
                                               )
    End Function

    ''' <summary>
    ''' Uses 0 as the default, so a missing key and a stored 0 give the same result.
    ''' </summary>
    Function GetIniInt( _
     ByVal garSection As String, _
     ByVal garKey As String, _
     ByVal garFileName As String _
                        ) As Integer
        GetIniInt = GetPrivateProfileInt( _
                                          garSection, _
                                          garKey, _
                                          0, _
                                          garFileName _
                                         )

        Return GetIniInt
    End Function

    'メイン処理以外終わり　以下　初期設定関連

    Public Function GetAppPath() As String
        'アプリケーションのパス返し
        Return System.IO.Path.GetDirectoryName( _
                System.Reflection.Assembly.GetExecutingAssembly.Location)
    End Function

    ''' <summary>
    ''' Writes the default for every key to the file and sets the matching variable to the same
    ''' value, so memory agrees with the file without a following INI_Read; TallyColor and
    ''' LogEventTrgBuff are written to the file only, and their variables are left as they are.
    ''' </summary>
    Public Sub New_INI()

        Dim AppName As String = ModuleName + "_" + FrameName

        'フレーム名をINI名に設定
        WriteIniString(AppName, "MaxLogEvent", "10000", IniFile)
        MaxLogEvent = 10000 'ログファイルに保存する履歴(初期値1万行)

        'オートスクロール(ON/OFF)
        WriteIniString(AppName, "AutoScrollFlag", "1", IniFile)
        AutoScrollFlag = 1 '1ならON

        'ログファイルをAUTO保存(ON/OFF)
        WriteIniString(AppName, "AutoSave", "1", IniFile)
        AutoSave = 1 '1ならON 手動の場合にのみ指定

        'パネルロック(ON/OFF)
        WriteIniString(AppName, "PanelLock", "0", IniFile)
        PanelLock = 0 '1ならON

        'CSVディレクトリ名設定
        WriteIniString(AppName, "CSV_Dir", System.Environment.GetFolderPath(SpecialFolder.Personal), IniFile)
        ' The default CSV folder is the user's Documents (Personal) folder; the path is looked up
        ' once for the file and once for the variable.
        CSV_Dir = System.Environment.GetFolderPath(SpecialFolder.Personal)

        WriteIniString(AppName, "StrInName1", "INPUT1", IniFile)
        StrInName1 = "INPUT1"

        WriteIniString(AppName, "StrInName2", "INPUT2", IniFile)
        StrInName2 = "INPUT2"

        '入力カラー切替え(ON/OFF)
        WriteIniString(AppName, "TallyColor", "0", IniFile)

        'LED制御 トリガータイマ
        WriteIniString(AppName, "LogEventTrgBuff", 15, IniFile)

    End Sub

    ''' <summary>
    ''' Writes every setting back under the key names New_INI and INI_Read use, converting integers
    ''' with CStr; renaming a key here without changing the other two would leave it unread.
    ''' </summary>
    Public Sub INI_Write()

        Dim AppName As String = ModuleName + "_" + FrameName

        WriteIniString(AppName, "MaxLogEvent", CStr(MaxLogEvent), IniFile)
        'ログファイルに保存する履歴(初期値1万行)

        WriteIniString(AppName, "AutoScrollFlag", CStr(AutoScrollFlag), IniFile)
        'オートスクロール(ON/OFF) '1ならON

        WriteIniString(AppName, "AutoSave", CStr(AutoSave), IniFile)
        'ログファイルをAUTO保存(ON/OFF)  '1ならON 手動の場合にのみ指定

        WriteIniString(AppName, "PanelLock", CStr(PanelLock), IniFile)
        'パネルロック(ON/OFF) '1ならON

        WriteIniString(AppName, "CSV_Dir", CSV_Dir, IniFile)

        WriteIniString(AppName, "StrInName1", StrInName1, IniFile)
        WriteIniString(AppName, "StrInName2", StrInName2, IniFile)

        WriteIniString(AppName, "TallyColor", CStr(TallyColor), IniFile)
        '入力カラー切替え(ON/OFF)

        WriteIniString(AppName, "LogEventTrgBuff", CStr(LogEventTrgBuff), IniFile)
        'LED制御 トリガータイマ

    End Sub

    ''' <summary>
    ''' Integers come back through GetIniInt, so a missing key reads as 0, except AutoSave, which
    ''' calls the API directly with a default of 1; string keys read through GetIni default to an
    ''' empty string.
    ''' </summary>
    Public Sub INI_Read()

        Dim AppName As String

        AppName = ModuleName + "_" + FrameName

        ' Neither New_INI nor INI_Write writes this key, so DefaultIP_Set is 0 unless the file
        ' already holds a "Default IP Setting" entry.
        DefaultIP_Set = GetIniInt(AppName, "Default IP Setting", IniFile)

        '最大イベント数読み出し。
        MaxLogEvent = GetIniInt(AppName, "MaxLogEvent", IniFile)

        AutoScrollFlag = GetIniInt(AppName, "AutoScrollFlag", IniFile)

        'ログファイルをAUTO保存(ON/OFF)
        AutoSave = GetPrivateProfileInt(AppName, "AutoSave", 1, IniFile)

        'パネルロック(ON/OFF) '1ならON
        PanelLock = GetIniInt(AppName, "PanelLock", IniFile)

        'CSVディレクトリ読み出し
        CSV_Dir = GetIni(AppName, "CSV_Dir", "", IniFile)

        '入力チャンネル名は初回登録時読み込む必要なし
        StrInName1 = GetIni(AppName, "StrInName1", "", IniFile)
        ' Like StrInName1 and CSV_Dir, a missing key yields an empty string here rather than the
        ' INPUT1/INPUT2 defaults New_INI writes.
        StrInName2 = GetIni(AppName, "StrInName2", "", IniFile)

        TallyColor = GetIniInt(AppName, "TallyColor", IniFile)

        LogEventTrgBuff = GetIniInt(AppName, "LogEventTrgBuff", IniFile)

    End Sub

End Module
