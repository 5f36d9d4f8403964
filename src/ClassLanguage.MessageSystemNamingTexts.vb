' Exposes the program's display strings as read-only String properties of ClassLanguage: error and
' question messages, file filter texts, a context menu text, labels, combo box items and default
' item names. Each property looks up a key in the shared table m_HashMsg, and that key is spelled
' exactly like the property's own name. If the table exists and the entry converts to a
' non-Nothing string, that string overwrites the property's own m_ backing field; in every case
' the field is what is returned. The backing fields therefore serve two roles: they are defaults
' before any table is assigned, and they hold the last value found afterwards. No call order is
' required, and reading before m_HashMsg is set just yields each field's current value.
Partial Public Class ClassLanguage

#Region "エラーメッセージ"

    ''' <summary>
    ''' Although the property is ReadOnly, its getter also writes: a hit in m_HashMsg replaces
    ''' m_MessageWait. If the table is later set to Nothing, a read still returns the last text
    ''' found, not the field's starting value.
    ''' </summary>
    Public ReadOnly Property MessageWait() As String
        Get
            ' This check is what lets the property be read before any table has been assigned;
            ' without it, indexing a Nothing m_HashMsg would throw a NullReferenceException.
            If m_HashMsg IsNot Nothing Then
                ' CStr of an entry that is Nothing gives Nothing, which the next test catches. An
                ' entry of another type is converted, so an Integer 3 becomes "3". An entry that
                ' CStr cannot convert throws InvalidCastException out of the getter.
                Dim msg As String = CStr(m_HashMsg("MessageWait"))
                ' Only Nothing is rejected. An empty string from the table passes this test and
                ' replaces the field, so a blank entry is shown as blank text rather than falling
                ' back.
                If msg IsNot Nothing Then
                    ' Storing the hit is what turns the field into a cache: the shared return
                    ' below depends on it holding the most recent table text.
                    m_MessageWait = msg
                End If
            End If
            ' Both the hit path and the miss path leave through this one return. On a miss it
            ' gives whatever the field already held, whether its initial value or an earlier table
            ' text.
            Return m_MessageWait
        End Get
    End Property

    ''' <summary>
    ''' The lookup key is a string literal, not derived from the property name at run time. Renaming
    ''' the property leaves lookups working, but editing the literal silently stops the override and
    ''' the field is returned instead.
    ''' </summary>
    Public ReadOnly Property ErrorMessageSeDataDownload() As String
        Get
            If m_HashMsg IsNot Nothing Then
                ' What happens for a key absent from the table depends on m_HashMsg's type. A
                ' lookup that returns Nothing falls back to the field, while one that throws lets
                ' the exception leave the getter.
                Dim msg As String = CStr(m_HashMsg("ErrorMessageSeDataDownload"))
                If msg IsNot Nothing Then
                    m_ErrorMessageSeDataDownload = msg
                End If
            End If
            Return m_ErrorMessageSeDataDownload
        End Get
    End Property

    Public ReadOnly Property ErrorMessageSeDataUpload() As String
        Get
            If m_HashMsg IsNot Nothing Then
                ' Worked case: if m_HashMsg maps this key to "X", the first read stores "X" in
                ' m_ErrorMessageSeDataUpload and returns it. If the entry is later removed and the
                ' lookup gives Nothing, reads keep returning "X".
                Dim msg As String = CStr(m_HashMsg("ErrorMessageSeDataUpload"))
                If msg IsNot Nothing Then
                    m_ErrorMessageSeDataUpload = msg
                End If
            End If
            Return m_ErrorMessageSeDataUpload
        End Get
    End Property

    ''' <summary>
    ''' Suppose m_ErrorMessageSetFileBroken starts as Nothing and the table never supplies this key.
    ''' The getter then returns Nothing, so callers that concatenate the text or read its length
    ''' must allow for that.
    ''' </summary>
    Public ReadOnly Property ErrorMessageSetFileBroken() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageSetFileBroken"))
                If msg IsNot Nothing Then
                    m_ErrorMessageSetFileBroken = msg
                End If
            End If
            Return m_ErrorMessageSetFileBroken
        End Get
    End Property

    ''' <summary>
    ''' Because the lookup runs again on every read, assigning a different table to m_HashMsg takes
    ''' effect on the next read without any reset call.
    ''' </summary>
    Public ReadOnly Property ErrorMessageSetFileSave() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageSetFileSave"))
                If msg IsNot Nothing Then
                    m_ErrorMessageSetFileSave = msg
                End If
            End If
            Return m_ErrorMessageSetFileSave
        End Get
    End Property

    ''' <summary>
    ''' A debugger watch on this property runs the getter, so merely inspecting it can change
    ''' m_ErrorMessageEvDownload.
    ''' </summary>
    Public ReadOnly Property ErrorMessageEvDownload() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageEvDownload"))
                If msg IsNot Nothing Then
                    m_ErrorMessageEvDownload = msg
                End If
            End If
            Return m_ErrorMessageEvDownload
        End Get
    End Property

    ''' <summary>
    ''' Whether the key matches depends on the comparer m_HashMsg uses. The key is written in mixed
    ''' case, so an entry with different casing only matches if that comparer ignores case.
    ''' </summary>
    Public ReadOnly Property ErrorMessageEvUpload() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageEvUpload"))
                If msg IsNot Nothing Then
                    m_ErrorMessageEvUpload = msg
                End If
            End If
            Return m_ErrorMessageEvUpload
        End Get
    End Property

    ''' <summary>
    ''' The text is returned exactly as stored, with no formatting applied here. Filling in any
    ''' placeholders it contains is left to the caller.
    ''' </summary>
    Public ReadOnly Property ErrorMessageEvDelete() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageEvDelete"))
                If msg IsNot Nothing Then
                    m_ErrorMessageEvDelete = msg
                End If
            End If
            Return m_ErrorMessageEvDelete
        End Get
    End Property

    ''' <summary>
    ''' Each property writes only its own backing field. Reading this one never touches the cached
    ''' value of any other message.
    ''' </summary>
    Public ReadOnly Property ErrorMessageEvFile() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageEvFile"))
                If msg IsNot Nothing Then
                    m_ErrorMessageEvFile = msg
                End If
            End If
            Return m_ErrorMessageEvFile
        End Get
    End Property

    ''' <summary>
    ''' Adding a new message follows this same shape: a backing field, a property like this one, and
    ''' a table entry under the identical key.
    ''' </summary>
    Public ReadOnly Property ErrorMessageLogDownload() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageLogDownload"))
                If msg IsNot Nothing Then
                    m_ErrorMessageLogDownload = msg
                End If
            End If
            Return m_ErrorMessageLogDownload
        End Get
    End Property

    ''' <summary>
    ''' An entry stored as Nothing is treated the same as having no override, and the field keeps
    ''' its earlier value.
    ''' </summary>
    Public ReadOnly Property ErrorMessageLogFileBroken() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageLogFileBroken"))
                If msg IsNot Nothing Then
                    m_ErrorMessageLogFileBroken = msg
                End If
            End If
            Return m_ErrorMessageLogFileBroken
        End Get
    End Property

    ''' <summary>
    ''' Two reads in a row with the table unchanged return equal text. The second read still repeats
    ''' the lookup and the assignment rather than skipping them.
    ''' </summary>
    Public ReadOnly Property ErrorMessageFileRead() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageFileRead"))
                If msg IsNot Nothing Then
                    m_ErrorMessageFileRead = msg
                End If
            End If
            Return m_ErrorMessageFileRead
        End Get
    End Property

    ''' <summary>
    ''' This property and ErrorMessageFileRead resolve independently. A table that supplies only one
    ''' of them leaves the other at its field value.
    ''' </summary>
    Public ReadOnly Property ErrorMessageFileWrite() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageFileWrite"))
                If msg IsNot Nothing Then
                    m_ErrorMessageFileWrite = msg
                End If
            End If
            Return m_ErrorMessageFileWrite
        End Get
    End Property

    ''' <summary>
    ''' A missing table never makes this getter throw. The only exceptions it can raise come from
    ''' the table lookup itself or from CStr converting an entry.
    ''' </summary>
    Public ReadOnly Property ErrorMessageCSVCreate() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageCSVCreate"))
                If msg IsNot Nothing Then
                    m_ErrorMessageCSVCreate = msg
                End If
            End If
            Return m_ErrorMessageCSVCreate
        End Get
    End Property

    ''' <summary>
    ''' Only the text is produced here. The result depends solely on m_HashMsg and
    ''' m_ErrorMessageNetworkAvailable, not on any network state.
    ''' </summary>
    Public ReadOnly Property ErrorMessageNetworkAvailable() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageNetworkAvailable"))
                If msg IsNot Nothing Then
                    m_ErrorMessageNetworkAvailable = msg
                End If
            End If
            Return m_ErrorMessageNetworkAvailable
        End Get
    End Property

    Public ReadOnly Property ErrorMessageNetworkConnectAndOk() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageNetworkConnectAndOk"))
                If msg IsNot Nothing Then
                    m_ErrorMessageNetworkConnectAndOk = msg
                End If
            End If
            Return m_ErrorMessageNetworkConnectAndOk
        End Get
    End Property

    ''' <summary>
    ''' The consistency messages use distinct literal keys. An entry whose key differs by even one
    ''' character matches none of them, unless the table's comparer treats the keys as equal.
    ''' </summary>
    Public ReadOnly Property ErrorMessageConsistencyZone() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageConsistencyZone"))
                If msg IsNot Nothing Then
                    m_ErrorMessageConsistencyZone = msg
                End If
            End If
            Return m_ErrorMessageConsistencyZone
        End Get
    End Property

    Public ReadOnly Property ErrorMessageConsistencyCOUT() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageConsistencyCOUT"))
                If msg IsNot Nothing Then
                    m_ErrorMessageConsistencyCOUT = msg
                End If
            End If
            Return m_ErrorMessageConsistencyCOUT
        End Get
    End Property

    Public ReadOnly Property ErrorMessageLcdMode() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageLcdMode"))
                If msg IsNot Nothing Then
                    m_ErrorMessageLcdMode = msg
                End If
            End If
            Return m_ErrorMessageLcdMode
        End Get
    End Property

    ''' <summary>
    ''' No property here reads another property of this class, so they can be read in any order and
    ''' each is resolved on its own.
    ''' </summary>
    Public ReadOnly Property ErrorMessagePing() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessagePing"))
                If msg IsNot Nothing Then
                    m_ErrorMessagePing = msg
                End If
            End If
            Return m_ErrorMessagePing
        End Get
    End Property

    ''' <summary>
    ''' The key keeps the spelling "Qustion" used in the property name. An entry spelled "Question"
    ''' is not found, and the field value is returned instead.
    ''' </summary>
    Public ReadOnly Property QustionMessageFileOverWrite() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("QustionMessageFileOverWrite"))
                If msg IsNot Nothing Then
                    m_QustionMessageFileOverWrite = msg
                End If
            End If
            Return m_QustionMessageFileOverWrite
        End Get
    End Property

    Public ReadOnly Property QustionMessageRemoveEventEOL() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("QustionMessageRemoveEventEOL"))
                If msg IsNot Nothing Then
                    m_QustionMessageRemoveEventEOL = msg
                End If
            End If
            Return m_QustionMessageRemoveEventEOL
        End Get
    End Property

    ''' <summary>
    ''' Question texts are resolved exactly like error texts. Whatever answer handling the caller
    ''' adds lies outside this getter.
    ''' </summary>
    Public ReadOnly Property QustionMessageResetErrorList() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("QustionMessageResetErrorList"))
                If msg IsNot Nothing Then
                    m_QustionMessageResetErrorList = msg
                End If
            End If
            Return m_QustionMessageResetErrorList
        End Get
    End Property

    Public ReadOnly Property QustionMessageSetDataRepair() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("QustionMessageSetDataRepair"))
                If msg IsNot Nothing Then
                    m_QustionMessageSetDataRepair = msg
                End If
            End If
            Return m_QustionMessageSetDataRepair
        End Get
    End Property
#End Region

#Region "ファイルフィルタ"

    ''' <summary>
    ''' The filter text is returned unchanged, and this getter does not check its pattern syntax. If
    ''' the string is used as a file dialog filter, a malformed table entry only shows up at that
    ''' point.
    ''' </summary>
    Public ReadOnly Property FileFilterSetData() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("FileFilterSetData"))
                If msg IsNot Nothing Then
                    m_FileFilterSetData = msg
                End If
            End If
            Return m_FileFilterSetData
        End Get
    End Property

    ''' <summary>
    ''' This CSV filter has its own key and field, separate from FileFilterSetData, so the two
    ''' strings can differ per table. Neither is derived from the other.
    ''' </summary>
    Public ReadOnly Property FileFilterSetDataCSV() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("FileFilterSetDataCSV"))
                If msg IsNot Nothing Then
                    m_FileFilterSetDataCSV = msg
                End If
            End If
            Return m_FileFilterSetDataCSV
        End Get
    End Property

    Public ReadOnly Property FileFilterEv() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("FileFilterEv"))
                If msg IsNot Nothing Then
                    m_FileFilterEv = msg
                End If
            End If
            Return m_FileFilterEv
        End Get
    End Property

    Public ReadOnly Property FileFilterLog() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("FileFilterLog"))
                If msg IsNot Nothing Then
                    m_FileFilterLog = msg
                End If
            End If
            Return m_FileFilterLog
        End Get
    End Property

    ''' <summary>
    ''' The plain and CSV log filters are split the same way as the set data pair above, and each is
    ''' overridden on its own.
    ''' </summary>
    Public ReadOnly Property FileFilterLogCSV() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("FileFilterLogCSV"))
                If msg IsNot Nothing Then
                    m_FileFilterLogCSV = msg
                End If
            End If
            Return m_FileFilterLogCSV
        End Get
    End Property

#End Region

#Region "データグリッドのコンテクストメニュー"

    ''' <summary>
    ''' The text is resolved at the moment of reading. A caller that copies it into a control once
    ''' keeps the old text after the table changes, unless it reads the property again.
    ''' </summary>
    Public ReadOnly Property ContextMenuStripDelete() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ContextMenuStripDelete"))
                If msg IsNot Nothing Then
                    m_ContextMenuStripDelete = msg
                End If
            End If
            Return m_ContextMenuStripDelete
        End Get
    End Property

#End Region

#Region "アイテム名"

    Public ReadOnly Property LabelSystemType() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelSystemType"))
                If msg IsNot Nothing Then
                    m_LabelSystemType = msg
                End If
            End If
            Return m_LabelSystemType
        End Get
    End Property

    Public ReadOnly Property LabelVM3000ENumber() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelVM3000ENumber"))
                If msg IsNot Nothing Then
                    m_LabelVM3000ENumber = msg
                End If
            End If
            Return m_LabelVM3000ENumber
        End Get
    End Property

    ''' <summary>
    ''' Short or abbreviated keys like this one must appear in the table exactly as written here,
    ''' because no mapping from other names is applied.
    ''' </summary>
    Public ReadOnly Property LabelAtt() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelAtt"))
                If msg IsNot Nothing Then
                    m_LabelAtt = msg
                End If
            End If
            Return m_LabelAtt
        End Get
    End Property

    ''' <summary>
    ''' This label and the three EOL combo items further down are separate keys. Changing one table
    ''' entry does not affect the others.
    ''' </summary>
    Public ReadOnly Property LabelEOL() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelEOL"))
                If msg IsNot Nothing Then
                    m_LabelEOL = msg
                End If
            End If
            Return m_LabelEOL
        End Get
    End Property

#End Region

#Region "コンボボックス選択項目"

    ''' <summary>
    ''' The numbered system type items are independent keys. Nothing here ties the number in a name
    ''' to a list position, so callers decide where each text goes.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSystemType1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemSystemType1"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemSystemType1 = msg
                End If
            End If
            Return m_ComboBoxItemSystemType1
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemSystemType2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemSystemType2"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemSystemType2 = msg
                End If
            End If
            Return m_ComboBoxItemSystemType2
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemSystemType3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemSystemType3"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemSystemType3 = msg
                End If
            End If
            Return m_ComboBoxItemSystemType3
        End Get
    End Property

    ''' <summary>
    ''' NotUsed and Used share no fallback. If a table supplies only one of them, the pair mixes
    ''' table text with field text.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemNotUsed() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemNotUsed"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemNotUsed = msg
                End If
            End If
            Return m_ComboBoxItemNotUsed
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemUsed() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemUsed"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemUsed = msg
                End If
            End If
            Return m_ComboBoxItemUsed
        End Get
    End Property

    ''' <summary>
    ''' The output mode texts are plain strings. A caller that decides by comparing a selected item
    ''' to these values must read them from the same table state, because a table swap between reads
    ''' changes the strings.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemAllOutput() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemAllOutput"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemAllOutput = msg
                End If
            End If
            Return m_ComboBoxItemAllOutput
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemEachOutput() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemEachOutput"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemEachOutput = msg
                End If
            End If
            Return m_ComboBoxItemEachOutput
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemEOLOutput() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemEOLOutput"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemEOLOutput = msg
                End If
            End If
            Return m_ComboBoxItemEOLOutput
        End Get
    End Property

    ''' <summary>
    ''' The result depends only on the current table entry or the cached field; no other field of
    ''' the class is consulted.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemEOLDevice() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemEOLDevice"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemEOLDevice = msg
                End If
            End If
            Return m_ComboBoxItemEOLDevice
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemEOLSystem() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemEOLSystem"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemEOLSystem = msg
                End If
            End If
            Return m_ComboBoxItemEOLSystem
        End Get
    End Property

#End Region

#Region "ラベル"

    ''' <summary>
    ''' Label texts for units follow the same lookup. An entry stored as a non-String type is
    ''' converted by CStr before the Nothing test.
    ''' </summary>
    Public ReadOnly Property LabelVa() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelVa"))
                If msg IsNot Nothing Then
                    m_LabelVa = msg
                End If
            End If
            Return m_LabelVa
        End Get
    End Property

    Public ReadOnly Property LabelVe() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelVe"))
                If msg IsNot Nothing Then
                    m_LabelVe = msg
                End If
            End If
            Return m_LabelVe
        End Get
    End Property

    Public ReadOnly Property LabelRM300MF() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelRM300MF"))
                If msg IsNot Nothing Then
                    m_LabelRM300MF = msg
                End If
            End If
            Return m_LabelRM300MF
        End Get
    End Property

    Public ReadOnly Property LabelRM320() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelRM320"))
                If msg IsNot Nothing Then
                    m_LabelRM320 = msg
                End If
            End If
            Return m_LabelRM320
        End Get
    End Property

    Public ReadOnly Property LabelRM200M() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelRM200M"))
                If msg IsNot Nothing Then
                    m_LabelRM200M = msg
                End If
            End If
            Return m_LabelRM200M
        End Get
    End Property

    Public ReadOnly Property LabelRM210() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelRM210"))
                If msg IsNot Nothing Then
                    m_LabelRM210 = msg
                End If
            End If
            Return m_LabelRM210
        End Get
    End Property

    ''' <summary>
    ''' Once a table text has been cached in m_LabelSubAmp, only another non-Nothing entry for this
    ''' key can replace it here.
    ''' </summary>
    Public ReadOnly Property LabelSubAmp() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelSubAmp"))
                If msg IsNot Nothing Then
                    m_LabelSubAmp = msg
                End If
            End If
            Return m_LabelSubAmp
        End Get
    End Property

    Public ReadOnly Property LabelStandbyAmp() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelStandbyAmp"))
                If msg IsNot Nothing Then
                    m_LabelStandbyAmp = msg
                End If
            End If
            Return m_LabelStandbyAmp
        End Get
    End Property

    ''' <summary>
    ''' "Begining" keeps its single-n spelling in both the name and the key, as does the ExtNumber
    ''' label below. Entries spelled "Beginning" are not found.
    ''' </summary>
    Public ReadOnly Property LabelBeginingRmId() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelBeginingRmId"))
                If msg IsNot Nothing Then
                    m_LabelBeginingRmId = msg
                End If
            End If
            Return m_LabelBeginingRmId
        End Get
    End Property

    Public ReadOnly Property LabelBeginingRmExtNumber() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelBeginingRmExtNumber"))
                If msg IsNot Nothing Then
                    m_LabelBeginingRmExtNumber = msg
                End If
            End If
            Return m_LabelBeginingRmExtNumber
        End Get
    End Property

#End Region

#Region "入力時のエラー"

    ''' <summary>
    ''' This consistency error is grouped apart from the others, but regions have no effect on
    ''' lookup and it resolves the same way.
    ''' </summary>
    Public ReadOnly Property ErrorMessageConsistencySurv() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ErrorMessageConsistencySurv"))
                If msg IsNot Nothing Then
                    m_ErrorMessageConsistencySurv = msg
                End If
            End If
            Return m_ErrorMessageConsistencySurv
        End Get
    End Property

#End Region

#Region "グリッドの行名"

    ''' <summary>
    ''' The four grid row titles each have their own key and field. An incomplete table leaves the
    ''' missing titles at their field values.
    ''' </summary>
    Public ReadOnly Property LabelTitleAI() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelTitleAI"))
                If msg IsNot Nothing Then
                    m_LabelTitleAI = msg
                End If
            End If
            Return m_LabelTitleAI
        End Get
    End Property

    Public ReadOnly Property LabelTitleAO() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelTitleAO"))
                If msg IsNot Nothing Then
                    m_LabelTitleAO = msg
                End If
            End If
            Return m_LabelTitleAO
        End Get
    End Property

    Public ReadOnly Property LabelTitleCI() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelTitleCI"))
                If msg IsNot Nothing Then
                    m_LabelTitleCI = msg
                End If
            End If
            Return m_LabelTitleCI
        End Get
    End Property

    Public ReadOnly Property LabelTitleCO() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelTitleCO"))
                If msg IsNot Nothing Then
                    m_LabelTitleCO = msg
                End If
            End If
            Return m_LabelTitleCO
        End Get
    End Property

    ''' <summary>
    ''' An empty string in the table for this key replaces the default, so the item name would
    ''' display as blank.
    ''' </summary>
    Public ReadOnly Property LabelItemName() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelItemName"))
                If msg IsNot Nothing Then
                    m_LabelItemName = msg
                End If
            End If
            Return m_LabelItemName
        End Get
    End Property

    Public ReadOnly Property LabelItemPreAnnounceTone() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelItemPreAnnounceTone"))
                If msg IsNot Nothing Then
                    m_LabelItemPreAnnounceTone = msg
                End If
            End If
            Return m_LabelItemPreAnnounceTone
        End Get
    End Property

#End Region

#Region "グリッドのコンボボックスの選択項目名"

    ''' <summary>
    ''' The five tone items are keyed separately. A table that supplies only some of them yields a
    ''' mix of table texts and field texts among the five.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemPreAnnounceTone1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemPreAnnounceTone1"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemPreAnnounceTone1 = msg
                End If
            End If
            Return m_ComboBoxItemPreAnnounceTone1
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemPreAnnounceTone2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemPreAnnounceTone2"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemPreAnnounceTone2 = msg
                End If
            End If
            Return m_ComboBoxItemPreAnnounceTone2
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemPreAnnounceTone3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemPreAnnounceTone3"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemPreAnnounceTone3 = msg
                End If
            End If
            Return m_ComboBoxItemPreAnnounceTone3
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemPreAnnounceTone4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemPreAnnounceTone4"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemPreAnnounceTone4 = msg
                End If
            End If
            Return m_ComboBoxItemPreAnnounceTone4
        End Get
    End Property

    Public ReadOnly Property ComboBoxItemPreAnnounceTone5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("ComboBoxItemPreAnnounceTone5"))
                If msg IsNot Nothing Then
                    m_ComboBoxItemPreAnnounceTone5 = msg
                End If
            End If
            Return m_ComboBoxItemPreAnnounceTone5
        End Get
    End Property

#End Region

#Region "ゾーン用CIのアイテム名の既定値"

    ''' <summary>
    ''' The number is part of each key in this series of six, so a caller that has an index must map
    ''' it to the matching property itself.
    ''' </summary>
    Public ReadOnly Property LabelNamingGenEv1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingGenEv1"))
                If msg IsNot Nothing Then
                    m_LabelNamingGenEv1 = msg
                End If
            End If
            Return m_LabelNamingGenEv1
        End Get
    End Property

    Public ReadOnly Property LabelNamingGenEv2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingGenEv2"))
                If msg IsNot Nothing Then
                    m_LabelNamingGenEv2 = msg
                End If
            End If
            Return m_LabelNamingGenEv2
        End Get
    End Property

    Public ReadOnly Property LabelNamingGenEv3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingGenEv3"))
                If msg IsNot Nothing Then
                    m_LabelNamingGenEv3 = msg
                End If
            End If
            Return m_LabelNamingGenEv3
        End Get
    End Property

    Public ReadOnly Property LabelNamingGenEv4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingGenEv4"))
                If msg IsNot Nothing Then
                    m_LabelNamingGenEv4 = msg
                End If
            End If
            Return m_LabelNamingGenEv4
        End Get
    End Property

    Public ReadOnly Property LabelNamingGenEv5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingGenEv5"))
                If msg IsNot Nothing Then
                    m_LabelNamingGenEv5 = msg
                End If
            End If
            Return m_LabelNamingGenEv5
        End Get
    End Property

    Public ReadOnly Property LabelNamingGenEv6() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingGenEv6"))
                If msg IsNot Nothing Then
                    m_LabelNamingGenEv6 = msg
                End If
            End If
            Return m_LabelNamingGenEv6
        End Get
    End Property

    ''' <summary>
    ''' The emergency defaults are resolved independently of the general ones above. Overriding one
    ''' series does not change the other.
    ''' </summary>
    Public ReadOnly Property LabelNamingEmgEv1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingEmgEv1"))
                If msg IsNot Nothing Then
                    m_LabelNamingEmgEv1 = msg
                End If
            End If
            Return m_LabelNamingEmgEv1
        End Get
    End Property

    Public ReadOnly Property LabelNamingEmgEv2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingEmgEv2"))
                If msg IsNot Nothing Then
                    m_LabelNamingEmgEv2 = msg
                End If
            End If
            Return m_LabelNamingEmgEv2
        End Get
    End Property

    ''' <summary>
    ''' This default name is looked up under its own single key, with the same fallback to
    ''' m_LabelNamingFiremansMike.
    ''' </summary>
    Public ReadOnly Property LabelNamingFiremansMike() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingFiremansMike"))
                If msg IsNot Nothing Then
                    m_LabelNamingFiremansMike = msg
                End If
            End If
            Return m_LabelNamingFiremansMike
        End Get
    End Property

#End Region

#Region "ゾーン用アイテム名の既定値"

    ''' <summary>
    ''' The zone default name is returned as stored, and no numbering or suffix is added here. Any
    ''' per-zone variation has to be built by the caller.
    ''' </summary>
    Public ReadOnly Property LabelNamingZone() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingZone"))
                If msg IsNot Nothing Then
                    m_LabelNamingZone = msg
                End If
            End If
            Return m_LabelNamingZone
        End Get
    End Property

#End Region

#Region "各単位機能用のアイテム名の既定値"

    ''' <summary>
    ''' The unit-level defaults start here and follow the same rule. A hit updates
    ''' m_LabelNamingVaAIInput, which is then returned.
    ''' </summary>
    Public ReadOnly Property LabelNamingVaAIInput() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingVaAIInput"))
                If msg IsNot Nothing Then
                    m_LabelNamingVaAIInput = msg
                End If
            End If
            Return m_LabelNamingVaAIInput
        End Get
    End Property

    Public ReadOnly Property LabelNamingVaAIBgm() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingVaAIBgm"))
                If msg IsNot Nothing Then
                    m_LabelNamingVaAIBgm = msg
                End If
            End If
            Return m_LabelNamingVaAIBgm
        End Get
    End Property

    Public ReadOnly Property LabelNamingVaAO() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingVaAO"))
                If msg IsNot Nothing Then
                    m_LabelNamingVaAO = msg
                End If
            End If
            Return m_LabelNamingVaAO
        End Get
    End Property

    Public ReadOnly Property LabelNamingVaGeneralCI() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingVaGeneralCI"))
                If msg IsNot Nothing Then
                    m_LabelNamingVaGeneralCI = msg
                End If
            End If
            Return m_LabelNamingVaGeneralCI
        End Get
    End Property

    ''' <summary>
    ''' The general and emergency CI defaults are independent entries, and likewise the CO pair. A
    ''' table may override any subset of them.
    ''' </summary>
    Public ReadOnly Property LabelNamingVaEmergencyCI() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingVaEmergencyCI"))
                If msg IsNot Nothing Then
                    m_LabelNamingVaEmergencyCI = msg
                End If
            End If
            Return m_LabelNamingVaEmergencyCI
        End Get
    End Property

    Public ReadOnly Property LabelNamingVaGeneralCO() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingVaGeneralCO"))
                If msg IsNot Nothing Then
                    m_LabelNamingVaGeneralCO = msg
                End If
            End If
            Return m_LabelNamingVaGeneralCO
        End Get
    End Property

    Public ReadOnly Property LabelNamingVaEmergencyCO() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingVaEmergencyCO"))
                If msg IsNot Nothing Then
                    m_LabelNamingVaEmergencyCO = msg
                End If
            End If
            Return m_LabelNamingVaEmergencyCO
        End Get
    End Property

    ''' <summary>
    ''' Like every property in this class, the value comes from the table when present and otherwise
    ''' from the cached field.
    ''' </summary>
    Public ReadOnly Property LabelNamingEAO() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim msg As String = CStr(m_HashMsg("LabelNamingEAO"))
                If msg IsNot Nothing Then
                    m_LabelNamingEAO = msg
                End If
            End If
            ' A miss here returns m_LabelNamingEAO unchanged, which is either its initial value or
            ' the last table text seen for this key.
            Return m_LabelNamingEAO
        End Get
    End Property

#End Region

End Class
