' Supplies the display text for menus, window titles, buttons, labels and messages from a string
' table, with built-in defaults as fallback. Every text property follows one pattern. It looks up
' the Hashtable held in m_HashMsg under a key spelled exactly like the property name. When the
' table exists and holds a non-Nothing entry, it copies that entry into the property's own m_
' backing field, then returns that field. The backing field therefore acts both as the fallback
' when the table or key is missing and as a memory of the last text found; nothing here fills or
' clears the table itself.
Imports System
Imports System.Collections

Partial Public Class ClassLanguage

    ''' <summary>
    ''' Returns the table reference held in m_HashMsg, not a copy, so entries a caller adds or
    ''' removes through it are what every text property below reads on its next call; returns
    ''' Nothing while m_HashMsg is Nothing.
    ''' </summary>
    Public ReadOnly Property HashMsg() As Hashtable
        Get
            Return m_HashMsg
        End Get
    End Property

#Region "メニュー"

    ''' <summary>
    ''' 「ファイル(F)」メニュー
    ''' </summary>
    Public ReadOnly Property FileToolStripMenuItem() As String
        Get
            ' A Nothing table skips the lookup entirely, so the getter returns whatever
            ' m_FileToolStripMenuItem already holds; the text properties do not throw merely
            ' because no table is loaded.
            If m_HashMsg IsNot Nothing Then
                ' Hashtable.Item yields Nothing for an absent key rather than throwing, and CStr
                ' passes Nothing through, so a missing entry reaches the check below as Nothing; a
                ' non-string value is converted by CStr, e.g. a stored integer 3 becomes "3", and
                ' a value CStr cannot convert raises InvalidCastException.
                Dim str As String = CStr(m_HashMsg.Item("FileToolStripMenuItem"))
                ' Only Nothing is rejected here: an empty string stored in the table passes this
                ' test and replaces the default, leaving the caption empty.
                If str IsNot Nothing Then
                    ' Overwriting the backing field makes found text sticky: if the key is later
                    ' removed from the table, this getter keeps returning the last value found
                    ' instead of the original default.
                    m_FileToolStripMenuItem = str
                End If
            End If
            ' Example: with the table holding FileToolStripMenuItem = "File", the first read
            ' stores and returns "File"; with no table, the initial value of
            ' m_FileToolStripMenuItem comes back unchanged.
            Return m_FileToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ファイル(F)」-「新規作成(N)」メニュー
    ''' </summary>
    Public ReadOnly Property NewToolStripMenuItem() As String
        Get
            ' Same lookup keyed by "NewToolStripMenuItem"; the key and the property name must stay
            ' identical, because renaming one without the other silently falls back to
            ' m_NewToolStripMenuItem.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("NewToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_NewToolStripMenuItem = str
                End If
            End If
            Return m_NewToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ファイル(F)」-「設定データを開く(O)」メニュー
    ''' </summary>
    Public ReadOnly Property OpenToolStripMenuItem() As String
        Get
            ' The similar caption under the communication menu reads the separate key
            ' "OpenToolStripMenuItem1", so the two open captions can be translated differently.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("OpenToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_OpenToolStripMenuItem = str
                End If
            End If
            Return m_OpenToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ファイル(F)」-「上書き保存(S)」メニュー
    ''' </summary>
    Public ReadOnly Property SaveToolStripMenuItem() As String
        Get
            ' Text found under "SaveToolStripMenuItem" stays in m_SaveToolStripMenuItem, and this
            ' getter returns it until a later read finds a different non-Nothing value.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SaveToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_SaveToolStripMenuItem = str
                End If
            End If
            Return m_SaveToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ファイル(F)」-「名前を付けて設定データを保存(A)」メニュー
    ''' </summary>
    Public ReadOnly Property SaveAsToolStripMenuItem() As String
        Get
            ' Every call repeats the Hashtable lookup rather than trusting the stored field, so a
            ' table updated between calls is picked up on the next read of
            ' "SaveAsToolStripMenuItem".
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SaveAsToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_SaveAsToolStripMenuItem = str
                End If
            End If
            Return m_SaveAsToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ファイル(F)」-「データ出力(O)」メニュー
    ''' </summary>
    Public ReadOnly Property DataOutputToolStripMenuItem() As String
        Get
            ' Parent caption for the print and CSV items that follow; each of the three reads its
            ' own key, so translating the parent does not change the children.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("DataOutputToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_DataOutputToolStripMenuItem = str
                End If
            End If
            Return m_DataOutputToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ファイル(F)」-「データ出力(O)」-「印刷(P)」メニュー
    ''' </summary>
    Public ReadOnly Property PrintSetDataMenuItem() As String
        Get
            ' Unlike the ToolStripMenuItem keys above, this key ends in MenuItem; the table must
            ' use exactly "PrintSetDataMenuItem" or m_PrintSetDataMenuItem stays in effect.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintSetDataMenuItem"))
                If str IsNot Nothing Then
                    m_PrintSetDataMenuItem = str
                End If
            End If
            Return m_PrintSetDataMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ファイル(F)」-「データ出力(O)」-「CSV出力(C)」メニュー
    ''' </summary>
    Public ReadOnly Property CsvSetDataMenuItem() As String
        Get
            ' Example: a table entry CsvSetDataMenuItem = "" (empty, not Nothing) replaces the
            ' default with an empty caption, because only Nothing is filtered out.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CsvSetDataMenuItem"))
                If str IsNot Nothing Then
                    m_CsvSetDataMenuItem = str
                End If
            End If
            Return m_CsvSetDataMenuItem
        End Get
    End Property

    ''' <summary>
    ''' Reads the "RMLabelToolStripMenuItem" entry, falling back to m_RMLabelToolStripMenuItem when
    ''' the table or entry is absent, and storing any found text in that field.
    ''' </summary>
    Public ReadOnly Property RMLabelToolStripMenuItem() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("RMLabelToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_RMLabelToolStripMenuItem = str
                End If
            End If
            Return m_RMLabelToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ファイル(F)」-「終了(X)」
    ''' </summary>
    Public ReadOnly Property ExitToolStripMenuItem() As String
        Get
            ' When the table exists but lacks "ExitToolStripMenuItem", the assignment is skipped
            ' and the previous field value is returned, whether that is the default or text from
            ' an earlier lookup.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ExitToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_ExitToolStripMenuItem = str
                End If
            End If
            Return m_ExitToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「表示(V)」-「言語(L)」メニュー
    ''' </summary>
    Public ReadOnly Property LanguageToolStripMenuItem() As String
        Get
            ' Caption for the language menu item; because it also comes from m_HashMsg, a table
            ' that omits this key leaves the default caption in place.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LanguageToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_LanguageToolStripMenuItem = str
                End If
            End If
            Return m_LanguageToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「通信(A)」-「設定データを開く(O)」メニュー
    ''' </summary>
    Public ReadOnly Property OpenToolStripMenuItem1() As String
        Get
            ' The trailing 1 is part of the key string; a table entry keyed
            ' "OpenToolStripMenuItem" feeds only the property of that name, not this one.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("OpenToolStripMenuItem1"))
                If str IsNot Nothing Then
                    m_OpenToolStripMenuItem1 = str
                End If
            End If
            Return m_OpenToolStripMenuItem1
        End Get
    End Property

    ''' <summary>
    ''' 「通信(A)」メニュー
    ''' </summary>
    Public ReadOnly Property CommunicationToolStripMenuItem() As String
        Get
            ' Parent caption of the download, upload and network items below, each read under its
            ' own key by the same check-then-store sequence.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CommunicationToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_CommunicationToolStripMenuItem = str
                End If
            End If
            Return m_CommunicationToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「通信(A)」-「ダウンロード(D)」メニュー
    ''' </summary>
    Public ReadOnly Property DownloadToolStripMenuItem() As String
        Get
            ' Returns Nothing only when m_DownloadToolStripMenuItem itself is Nothing and the
            ' table supplies no entry, since an entry that passes the check is never Nothing.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("DownloadToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_DownloadToolStripMenuItem = str
                End If
            End If
            Return m_DownloadToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「通信(A)」-「アップロード(U)」メニュー
    ''' </summary>
    Public ReadOnly Property UploadToolStripMenuItem() As String
        Get
            ' The stored text is whatever CStr makes of the table value under
            ' "UploadToolStripMenuItem", so non-string values still yield text wherever CStr can
            ' convert them.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("UploadToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_UploadToolStripMenuItem = str
                End If
            End If
            Return m_UploadToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「通信(A)」-「ネットワーク設定(N)」メニュー
    ''' </summary>
    Public ReadOnly Property NetworkToolStripMenuItem() As String
        Get
            ' Reads "NetworkToolStripMenuItem" under the same rule: table present and entry
            ' non-Nothing, otherwise the backing field as it stands.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("NetworkToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_NetworkToolStripMenuItem = str
                End If
            End If
            Return m_NetworkToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ユーティリティ(T)」メニュー
    ''' </summary>
    Public ReadOnly Property UtilityToolStripMenuItem() As String
        Get
            ' Parent caption of the item read next; both are independent keys in the same table.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("UtilityToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_UtilityToolStripMenuItem = str
                End If
            End If
            Return m_UtilityToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ユーティリティ(T)」-「Ev」メニュー
    ''' </summary>
    Public ReadOnly Property EVToolStripMenuItem() As String
        Get
            ' The key here is "EVToolStripMenuItem" with a capital V, while the window title below
            ' uses "FormEv"; each lookup uses exactly the spelling written in its getter.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("EVToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_EVToolStripMenuItem = str
                End If
            End If
            Return m_EVToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ヘルプ(H)」メニュー
    ''' </summary>
    Public ReadOnly Property HelpToolStripMenuItem() As String
        Get
            ' Like every getter here, this may write its backing field, so reading a ReadOnly
            ' property still changes the object's state.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("HelpToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_HelpToolStripMenuItem = str
                End If
            End If
            Return m_HelpToolStripMenuItem
        End Get
    End Property

    ''' <summary>
    ''' 「ヘルプ(H)」-「バージョン情報(A)」メニュー
    ''' </summary>
    Public ReadOnly Property VersionToolStripMenuItem() As String
        Get
            ' Reads "VersionToolStripMenuItem"; the title of the matching window comes from the
            ' separate key "FormAbout".
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("VersionToolStripMenuItem"))
                If str IsNot Nothing Then
                    m_VersionToolStripMenuItem = str
                End If
            End If
            Return m_VersionToolStripMenuItem
        End Get
    End Property

#End Region

#Region "フォーム"

    ''' <summary>
    ''' メイン画面
    ''' </summary>
    Public ReadOnly Property FormMain() As String
        Get
            ' Window titles use keys named after the forms, starting with "FormMain"; the check,
            ' store and return order matches the menu captions, so a missing title keeps
            ' m_FormMain.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormMain"))
                If str IsNot Nothing Then
                    m_FormMain = str
                End If
            End If
            Return m_FormMain
        End Get
    End Property

    ''' <summary>
    ''' 言語りストダイアログ
    ''' </summary>
    Public ReadOnly Property FormLanguage() As String
        Get
            ' Example: table present with FormLanguage = "Language" returns "Language" and leaves
            ' it in m_FormLanguage for later reads.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormLanguage"))
                If str IsNot Nothing Then
                    m_FormLanguage = str
                End If
            End If
            Return m_FormLanguage
        End Get
    End Property

    ''' <summary>
    ''' ネットワーク設定ダイアログ
    ''' </summary>
    Public ReadOnly Property FormNetwork() As String
        Get
            ' Reads "FormNetwork" rather than the menu key "NetworkToolStripMenuItem", so the menu
            ' caption and the dialog title are translated separately.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormNetwork"))
                If str IsNot Nothing Then
                    m_FormNetwork = str
                End If
            End If
            Return m_FormNetwork
        End Get
    End Property

    ''' <summary>
    ''' EVダイアログ
    ''' </summary>
    Public ReadOnly Property FormEv() As String
        Get
            ' Reads "FormEv" or keeps m_FormEv; nothing ties this title to the menu caption read
            ' by EVToolStripMenuItem.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormEv"))
                If str IsNot Nothing Then
                    m_FormEv = str
                End If
            End If
            Return m_FormEv
        End Get
    End Property

    ''' <summary>
    ''' バージョン情報
    ''' </summary>
    Public ReadOnly Property FormAbout() As String
        Get
            ' Testing for Nothing before assigning is what keeps m_FormAbout from being erased
            ' when "FormAbout" is missing from the table.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormAbout"))
                If str IsNot Nothing Then
                    m_FormAbout = str
                End If
            End If
            Return m_FormAbout
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：警告
    ''' </summary>
    Public ReadOnly Property FormWarning() As String
        Get
            ' The warning, question and information titles are separate keys, so each dialog kind
            ' can be translated without affecting the others.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormWarning"))
                If str IsNot Nothing Then
                    m_FormWarning = str
                End If
            End If
            Return m_FormWarning
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：質問
    ''' </summary>
    Public ReadOnly Property FormQuestion() As String
        Get
            ' Reads "FormQuestion" with the same fallback to m_FormQuestion when the table or
            ' entry is absent.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormQuestion"))
                If str IsNot Nothing Then
                    m_FormQuestion = str
                End If
            End If
            Return m_FormQuestion
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：情報
    ''' </summary>
    Public ReadOnly Property FormInformation() As String
        Get
            ' A table that stores "FormInformation" with a value of Nothing behaves exactly like
            ' one that lacks the key.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormInformation"))
                If str IsNot Nothing Then
                    m_FormInformation = str
                End If
            End If
            Return m_FormInformation
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：機能種別
    ''' </summary>
    Public ReadOnly Property FormProgress() As String
        Get
            ' The text under "FormProgress" is returned as stored; no trimming or formatting is
            ' applied here.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormProgress"))
                If str IsNot Nothing Then
                    m_FormProgress = str
                End If
            End If
            Return m_FormProgress
        End Get
    End Property

#End Region

#Region "ボタン"

    ''' <summary>
    ''' ダイアログ共通：System
    ''' </summary>
    Public ReadOnly Property ButtonSystem() As String
        Get
            ' Button captions follow the identical pattern; the key "ButtonSystem" is looked up on
            ' every call, so each caption read costs one Hashtable lookup.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonSystem"))
                If str IsNot Nothing Then
                    m_ButtonSystem = str
                End If
            End If
            Return m_ButtonSystem
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：Zone
    ''' </summary>
    Public ReadOnly Property ButtonZone() As String
        Get
            ' Reads "ButtonZone", falling back to m_ButtonZone when there is no table or no entry.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonZone"))
                If str IsNot Nothing Then
                    m_ButtonZone = str
                End If
            End If
            Return m_ButtonZone
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：Operation
    ''' </summary>
    Public ReadOnly Property ButtonOperation() As String
        Get
            ' A caption found under "ButtonOperation" is kept in m_ButtonOperation for later
            ' reads.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonOperation"))
                If str IsNot Nothing Then
                    m_ButtonOperation = str
                End If
            End If
            Return m_ButtonOperation
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：Priority
    ''' </summary>
    Public ReadOnly Property ButtonPriority() As String
        Get
            ' Reads "ButtonPriority" under the same rule: table entry first, backing field
            ' otherwise.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonPriority"))
                If str IsNot Nothing Then
                    m_ButtonPriority = str
                End If
            End If
            Return m_ButtonPriority
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：Surv
    ''' </summary>
    Public ReadOnly Property ButtonSurv() As String
        Get
            ' Reads "ButtonSurv" with the key used exactly as written, falling back to
            ' m_ButtonSurv.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonSurv"))
                If str IsNot Nothing Then
                    m_ButtonSurv = str
                End If
            End If
            Return m_ButtonSurv
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：Log
    ''' </summary>
    Public ReadOnly Property ButtonLog() As String
        Get
            ' A miss on "ButtonLog" leaves m_ButtonLog untouched and returns it.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonLog"))
                If str IsNot Nothing Then
                    m_ButtonLog = str
                End If
            End If
            Return m_ButtonLog
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：Error List
    ''' </summary>
    Public ReadOnly Property ButtonErrorList() As String
        Get
            ' Reads "ButtonErrorList" and falls back to m_ButtonErrorList.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonErrorList"))
                If str IsNot Nothing Then
                    m_ButtonErrorList = str
                End If
            End If
            Return m_ButtonErrorList
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：OK
    ''' </summary>
    Public ReadOnly Property ButtonOk() As String
        Get
            ' The common dialog buttons OK, Cancel, Yes, No and Close each have their own key, so
            ' a table can translate some and leave the rest at their defaults.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonOk"))
                If str IsNot Nothing Then
                    m_ButtonOk = str
                End If
            End If
            Return m_ButtonOk
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：キャンセル
    ''' </summary>
    Public ReadOnly Property ButtonCancel() As String
        Get
            ' Example: a table lacking "ButtonCancel" returns m_ButtonCancel unchanged, even
            ' though the OK caption from the same table may already be translated.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonCancel"))
                If str IsNot Nothing Then
                    m_ButtonCancel = str
                End If
            End If
            Return m_ButtonCancel
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：はい
    ''' </summary>
    Public ReadOnly Property ButtonYes() As String
        Get
            ' Reads "ButtonYes" with fallback to m_ButtonYes.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonYes"))
                If str IsNot Nothing Then
                    m_ButtonYes = str
                End If
            End If
            Return m_ButtonYes
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：いいえ
    ''' </summary>
    Public ReadOnly Property ButtonNo() As String
        Get
            ' This is the button text under "ButtonNo"; LabelNo further down reads a different key
            ' and field.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonNo"))
                If str IsNot Nothing Then
                    m_ButtonNo = str
                End If
            End If
            Return m_ButtonNo
        End Get
    End Property

    ''' <summary>
    ''' ダイアログ共通：閉じる
    ''' </summary>
    Public ReadOnly Property ButtonClose() As String
        Get
            ' Reads "ButtonClose" with fallback to m_ButtonClose.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonClose"))
                If str IsNot Nothing Then
                    m_ButtonClose = str
                End If
            End If
            Return m_ButtonClose
        End Get
    End Property

#End Region

#Region "ラベル"

    ''' <summary>
    ''' 現在の言語
    ''' </summary>
    Public ReadOnly Property LabelLanguage() As String
        Get
            ' Only the text stored under "LabelLanguage" is returned; nothing here determines
            ' which language is active.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelLanguage"))
                If str IsNot Nothing Then
                    m_LabelLanguage = str
                End If
            End If
            Return m_LabelLanguage
        End Get
    End Property

    ''' <summary>
    ''' Ip
    ''' </summary>
    Public ReadOnly Property LabelIp() As String
        Get
            ' Reads "LabelIp"; the matching validation text lives under "ErrorMessageIp", read a
            ' few properties further down.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelIp"))
                If str IsNot Nothing Then
                    m_LabelIp = str
                End If
            End If
            Return m_LabelIp
        End Get
    End Property

    ''' <summary>
    ''' Port
    ''' </summary>
    Public ReadOnly Property LabelPort() As String
        Get
            ' Reads "LabelPort", paired with "ErrorMessagePort" in the same way.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelPort"))
                If str IsNot Nothing Then
                    m_LabelPort = str
                End If
            End If
            Return m_LabelPort
        End Get
    End Property

    ''' <summary>
    ''' IPアドレスの確認するメッセージ
    ''' </summary>
    Public ReadOnly Property ErrorMessageIp() As String
        Get
            ' Message text is returned verbatim; any placeholders in the stored entry are left to
            ' the caller, since nothing here formats the string.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ErrorMessageIp"))
                If str IsNot Nothing Then
                    m_ErrorMessageIp = str
                End If
            End If
            Return m_ErrorMessageIp
        End Get
    End Property

    ''' <summary>
    ''' Portの確認するメッセージ
    ''' </summary>
    Public ReadOnly Property ErrorMessagePort() As String
        Get
            ' Reads "ErrorMessagePort" with fallback to m_ErrorMessagePort.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ErrorMessagePort"))
                If str IsNot Nothing Then
                    m_ErrorMessagePort = str
                End If
            End If
            Return m_ErrorMessagePort
        End Get
    End Property

    ''' <summary>
    ''' The labels from here on use keys beginning with "LabelItemEv"; each reads its own entry and
    ''' keeps its own backing field.
    ''' </summary>
    Public ReadOnly Property LabelItemEvSoundSource() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelItemEvSoundSource"))
                If str IsNot Nothing Then
                    m_LabelItemEvSoundSource = str
                End If
            End If
            Return m_LabelItemEvSoundSource
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelItemEvFileSelect", falling back to m_LabelItemEvFileSelect.
    ''' </summary>
    Public ReadOnly Property LabelItemEvFileSelect() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelItemEvFileSelect"))
                If str IsNot Nothing Then
                    m_LabelItemEvFileSelect = str
                End If
            End If
            Return m_LabelItemEvFileSelect
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelItemEvPlayStop", falling back to m_LabelItemEvPlayStop.
    ''' </summary>
    Public ReadOnly Property LabelItemEvPlayStop() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelItemEvPlayStop"))
                If str IsNot Nothing Then
                    m_LabelItemEvPlayStop = str
                End If
            End If
            Return m_LabelItemEvPlayStop
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelItemEvUpload"; it is independent of the menu key "UploadToolStripMenuItem".
    ''' </summary>
    Public ReadOnly Property LabelItemEvUpload() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelItemEvUpload"))
                If str IsNot Nothing Then
                    m_LabelItemEvUpload = str
                End If
            End If
            Return m_LabelItemEvUpload
        End Get
    End Property

    ''' <summary>
    ''' Only the label text under "LabelItemEvFileSize" is returned; no size is computed here.
    ''' </summary>
    Public ReadOnly Property LabelItemEvFileSize() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelItemEvFileSize"))
                If str IsNot Nothing Then
                    m_LabelItemEvFileSize = str
                End If
            End If
            Return m_LabelItemEvFileSize
        End Get
    End Property

    ''' <summary>
    ''' These captions use keys beginning with "ButtonEv"; although they sit in the label region,
    ''' they are looked up exactly like the other buttons.
    ''' </summary>
    Public ReadOnly Property ButtonEvFileReference() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonEvFileReference"))
                If str IsNot Nothing Then
                    m_ButtonEvFileReference = str
                End If
            End If
            Return m_ButtonEvFileReference
        End Get
    End Property

    ''' <summary>
    ''' Reads "ButtonEvFileReset", falling back to m_ButtonEvFileReset.
    ''' </summary>
    Public ReadOnly Property ButtonEvFileReset() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonEvFileReset"))
                If str IsNot Nothing Then
                    m_ButtonEvFileReset = str
                End If
            End If
            Return m_ButtonEvFileReset
        End Get
    End Property

    ''' <summary>
    ''' Reads "ButtonEvFileUpload", separate from "LabelItemEvUpload" above.
    ''' </summary>
    Public ReadOnly Property ButtonEvFileUpload() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonEvFileUpload"))
                If str IsNot Nothing Then
                    m_ButtonEvFileUpload = str
                End If
            End If
            Return m_ButtonEvFileUpload
        End Get
    End Property

    ''' <summary>
    ''' Reads "ButtonEvFileDelete"; the matching completion text is under "MessageEvFileDeleted".
    ''' </summary>
    Public ReadOnly Property ButtonEvFileDelete() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonEvFileDelete"))
                If str IsNot Nothing Then
                    m_ButtonEvFileDelete = str
                End If
            End If
            Return m_ButtonEvFileDelete
        End Get
    End Property

    ''' <summary>
    ''' Reads "ButtonEvAllDownload", falling back to m_ButtonEvAllDownload.
    ''' </summary>
    Public ReadOnly Property ButtonEvAllDownload() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonEvAllDownload"))
                If str IsNot Nothing Then
                    m_ButtonEvAllDownload = str
                End If
            End If
            Return m_ButtonEvAllDownload
        End Get
    End Property

    ''' <summary>
    ''' Reads "ButtonEvAllUpload", falling back to m_ButtonEvAllUpload.
    ''' </summary>
    Public ReadOnly Property ButtonEvAllUpload() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonEvAllUpload"))
                If str IsNot Nothing Then
                    m_ButtonEvAllUpload = str
                End If
            End If
            Return m_ButtonEvAllUpload
        End Get
    End Property

    ''' <summary>
    ''' Reads "ButtonEvFileSave"; the related confirmation and completion texts use the "MessageEv"
    ''' keys.
    ''' </summary>
    Public ReadOnly Property ButtonEvFileSave() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("ButtonEvFileSave"))
                If str IsNot Nothing Then
                    m_ButtonEvFileSave = str
                End If
            End If
            Return m_ButtonEvFileSave
        End Get
    End Property

    ''' <summary>
    ''' Only the label caption under "LabelEvFileTotalSize" is returned; no total is calculated
    ''' here.
    ''' </summary>
    Public ReadOnly Property LabelEvFileTotalSize() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelEvFileTotalSize"))
                If str IsNot Nothing Then
                    m_LabelEvFileTotalSize = str
                End If
            End If
            Return m_LabelEvFileTotalSize
        End Get
    End Property

    ''' <summary>
    ''' Returns the caption under "LabelVersion", not a version number.
    ''' </summary>
    Public ReadOnly Property LabelVersion() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelVersion"))
                If str IsNot Nothing Then
                    m_LabelVersion = str
                End If
            End If
            Return m_LabelVersion
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelNo", a key distinct from "ButtonNo", with its own backing field m_LabelNo.
    ''' </summary>
    Public ReadOnly Property LabelNo() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelNo"))
                If str IsNot Nothing Then
                    m_LabelNo = str
                End If
            End If
            Return m_LabelNo
        End Get
    End Property

    ''' <summary>
    ''' The previous and next captions read separate keys, so a table may translate one and not the
    ''' other.
    ''' </summary>
    Public ReadOnly Property LabelPreviousButton() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelPreviousButton"))
                If str IsNot Nothing Then
                    m_LabelPreviousButton = str
                End If
            End If
            Return m_LabelPreviousButton
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelNextButton", falling back to m_LabelNextButton.
    ''' </summary>
    Public ReadOnly Property LabelNextButton() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelNextButton"))
                If str IsNot Nothing Then
                    m_LabelNextButton = str
                End If
            End If
            Return m_LabelNextButton
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelSubMenuVaVe" with the key used exactly as written.
    ''' </summary>
    Public ReadOnly Property LabelSubMenuVaVe() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelSubMenuVaVe"))
                If str IsNot Nothing Then
                    m_LabelSubMenuVaVe = str
                End If
            End If
            Return m_LabelSubMenuVaVe
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelGeneral", falling back to m_LabelGeneral.
    ''' </summary>
    Public ReadOnly Property LabelGeneral() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelGeneral"))
                If str IsNot Nothing Then
                    m_LabelGeneral = str
                End If
            End If
            Return m_LabelGeneral
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelEmergency", falling back to m_LabelEmergency.
    ''' </summary>
    Public ReadOnly Property LabelEmergency() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelEmergency"))
                If str IsNot Nothing Then
                    m_LabelEmergency = str
                End If
            End If
            Return m_LabelEmergency
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelInput"; it is independent of "LabelOutput" further down.
    ''' </summary>
    Public ReadOnly Property LabelInput() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelInput"))
                If str IsNot Nothing Then
                    m_LabelInput = str
                End If
            End If
            Return m_LabelInput
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelBgm", falling back to m_LabelBgm.
    ''' </summary>
    Public ReadOnly Property LabelBgm() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelBgm"))
                If str IsNot Nothing Then
                    m_LabelBgm = str
                End If
            End If
            Return m_LabelBgm
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelOutput", falling back to m_LabelOutput.
    ''' </summary>
    Public ReadOnly Property LabelOutput() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelOutput"))
                If str IsNot Nothing Then
                    m_LabelOutput = str
                End If
            End If
            Return m_LabelOutput
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelEv", a key separate from "FormEv" and "EVToolStripMenuItem".
    ''' </summary>
    Public ReadOnly Property LabelEv() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelEv"))
                If str IsNot Nothing Then
                    m_LabelEv = str
                End If
            End If
            Return m_LabelEv
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelRm", separate from the menu key "RMLabelToolStripMenuItem".
    ''' </summary>
    Public ReadOnly Property LabelRm() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelRm"))
                If str IsNot Nothing Then
                    m_LabelRm = str
                End If
            End If
            Return m_LabelRm
        End Get
    End Property

    ''' <summary>
    ''' Reads "LabelFm" and falls back to m_LabelFm, ending the label group.
    ''' </summary>
    Public ReadOnly Property LabelFm() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelFm"))
                If str IsNot Nothing Then
                    m_LabelFm = str
                End If
            End If
            Return m_LabelFm
        End Get
    End Property
#End Region

#Region "メッセージ"

    ''' <summary>
    ''' 設定データ読込ボタン押下時にファイルダイアログボックスの表題
    ''' </summary>
    Public ReadOnly Property MessageOpenFileDialogTitle() As String
        Get
            ' Title text for the open-file dialog; the caller receives the string as stored, with
            ' no filter or path added here.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageOpenFileDialogTitle"))
                If str IsNot Nothing Then
                    m_MessageOpenFileDialogTitle = str
                End If
            End If
            Return m_MessageOpenFileDialogTitle
        End Get
    End Property

    ''' <summary>
    ''' 設定データ保存ボタン押下時にファイルダイアログボックスの表題
    ''' </summary>
    Public ReadOnly Property MessageSaveFileDialogTitle() As String
        Get
            ' Reads "MessageSaveFileDialogTitle", falling back to m_MessageSaveFileDialogTitle.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageSaveFileDialogTitle"))
                If str IsNot Nothing Then
                    m_MessageSaveFileDialogTitle = str
                End If
            End If
            Return m_MessageSaveFileDialogTitle
        End Get
    End Property

    ''' <summary>
    ''' 設定データ保存確認メッセージ
    ''' </summary>
    Public ReadOnly Property MessageSetDataFileSaveQuestion() As String
        Get
            ' Only the question text for the save prompt is returned; which buttons accompany it
            ' is decided by the caller.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageSetDataFileSaveQuestion"))
                If str IsNot Nothing Then
                    m_MessageSetDataFileSaveQuestion = str
                End If
            End If
            Return m_MessageSetDataFileSaveQuestion
        End Get
    End Property

    ''' <summary>
    ''' 設定データ読込完了メッセージ
    ''' </summary>
    Public ReadOnly Property MessageSetDataFileReadCompleted() As String
        Get
            ' Reads "MessageSetDataFileReadCompleted", falling back to
            ' m_MessageSetDataFileReadCompleted.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageSetDataFileReadCompleted"))
                If str IsNot Nothing Then
                    m_MessageSetDataFileReadCompleted = str
                End If
            End If
            Return m_MessageSetDataFileReadCompleted
        End Get
    End Property

    ''' <summary>
    ''' 設定データ保存完了メッセージ
    ''' </summary>
    Public ReadOnly Property MessageSetDataFileSaveCompleted() As String
        Get
            ' Reads "MessageSetDataFileSaveCompleted", falling back to
            ' m_MessageSetDataFileSaveCompleted.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageSetDataFileSaveCompleted"))
                If str IsNot Nothing Then
                    m_MessageSetDataFileSaveCompleted = str
                End If
            End If
            Return m_MessageSetDataFileSaveCompleted
        End Get
    End Property

    ''' <summary>
    ''' 設定データCSV出力完了メッセージ
    ''' </summary>
    Public ReadOnly Property MessageSetDataFileCsvOutputCompleted() As String
        Get
            ' Reads "MessageSetDataFileCsvOutputCompleted"; a long key like this must match the
            ' table character for character.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageSetDataFileCsvOutputCompleted"))
                If str IsNot Nothing Then
                    m_MessageSetDataFileCsvOutputCompleted = str
                End If
            End If
            Return m_MessageSetDataFileCsvOutputCompleted
        End Get
    End Property

    ''' <summary>
    ''' 機器ログ保存完了メッセージ
    ''' </summary>
    Public ReadOnly Property MessageLogSaveCompleted() As String
        Get
            ' Reads "MessageLogSaveCompleted", falling back to m_MessageLogSaveCompleted.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageLogSaveCompleted"))
                If str IsNot Nothing Then
                    m_MessageLogSaveCompleted = str
                End If
            End If
            Return m_MessageLogSaveCompleted
        End Get
    End Property

    ''' <summary>
    ''' 設定データ初期化確認メッセージ
    ''' </summary>
    Public ReadOnly Property MessageSetDataFileInitialQuestion() As String
        Get
            ' The initialise confirmation and completion texts use two keys, so the question and
            ' the result can differ per language.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageSetDataFileInitialQuestion"))
                If str IsNot Nothing Then
                    m_MessageSetDataFileInitialQuestion = str
                End If
            End If
            Return m_MessageSetDataFileInitialQuestion
        End Get
    End Property

    ''' <summary>
    ''' 設定データを初期化したメッセージ
    ''' </summary>
    Public ReadOnly Property MessageSetDataFileInitialCompleted() As String
        Get
            ' Reads "MessageSetDataFileInitialCompleted", falling back to
            ' m_MessageSetDataFileInitialCompleted.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageSetDataFileInitialCompleted"))
                If str IsNot Nothing Then
                    m_MessageSetDataFileInitialCompleted = str
                End If
            End If
            Return m_MessageSetDataFileInitialCompleted
        End Get
    End Property

    ''' <summary>
    ''' Evファイル保存完了メッセージ
    ''' </summary>
    Public ReadOnly Property MessageEvSaveCompleted() As String
        Get
            ' Reads "MessageEvSaveCompleted", falling back to m_MessageEvSaveCompleted.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageEvSaveCompleted"))
                If str IsNot Nothing Then
                    m_MessageEvSaveCompleted = str
                End If
            End If
            Return m_MessageEvSaveCompleted
        End Get
    End Property

    ''' <summary>
    ''' Reads "MessageEvFileSaveQuestion", falling back to m_MessageEvFileSaveQuestion.
    ''' </summary>
    Public ReadOnly Property MessageEvFileSaveQuestion() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageEvFileSaveQuestion"))
                If str IsNot Nothing Then
                    m_MessageEvFileSaveQuestion = str
                End If
            End If
            Return m_MessageEvFileSaveQuestion
        End Get
    End Property

    ''' <summary>
    ''' Reads "MessageEvFileDeleted", falling back to m_MessageEvFileDeleted.
    ''' </summary>
    Public ReadOnly Property MessageEvFileDeleted() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageEvFileDeleted"))
                If str IsNot Nothing Then
                    m_MessageEvFileDeleted = str
                End If
            End If
            Return m_MessageEvFileDeleted
        End Get
    End Property

    ''' <summary>
    ''' The text under "MessageProgressBar" is returned as is; nothing here tracks progress values.
    ''' </summary>
    Public ReadOnly Property MessageProgressBar() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageProgressBar"))
                If str IsNot Nothing Then
                    m_MessageProgressBar = str
                End If
            End If
            Return m_MessageProgressBar
        End Get
    End Property

    ''' <summary>
    ''' プリンタインストール未完了メッセージ
    ''' </summary>
    Public ReadOnly Property MessageInstalledPrinterNone() As String
        Get
            ' Reads "MessageInstalledPrinterNone", falling back to m_MessageInstalledPrinterNone.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageInstalledPrinterNone"))
                If str IsNot Nothing Then
                    m_MessageInstalledPrinterNone = str
                End If
            End If
            Return m_MessageInstalledPrinterNone
        End Get
    End Property

    ''' <summary>
    ''' アップロードを中止しましたメッセージ
    ''' </summary>
    Public ReadOnly Property MessageSetDataUploadDiscontinuance() As String
        Get
            ' Reads "MessageSetDataUploadDiscontinuance", falling back to
            ' m_MessageSetDataUploadDiscontinuance.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageSetDataUploadDiscontinuance"))
                If str IsNot Nothing Then
                    m_MessageSetDataUploadDiscontinuance = str
                End If
            End If
            Return m_MessageSetDataUploadDiscontinuance
        End Get
    End Property

    ''' <summary>
    ''' ダウンロードを中止しました
    ''' </summary>
    Public ReadOnly Property MessageSetDataReadRepair() As String
        Get
            ' The key "MessageSetDataReadRepair" decides which entry is returned; a miss keeps
            ' m_MessageSetDataReadRepair.
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("MessageSetDataReadRepair"))
                If str IsNot Nothing Then
                    m_MessageSetDataReadRepair = str
                End If
            End If
            Return m_MessageSetDataReadRepair
        End Get
    End Property

#End Region

End Class
