' Supplies display texts as read-only string properties, one per message key. Every getter follows
' the same path: when the class's m_HashMsg table is present it looks up the property's own name
' as the key, converts the entry with CStr, and, if that gives a non-Nothing string, stores it in
' the matching m_ field before returning that field. The table and the fields are shared state, so
' the table has to be filled before a getter is read if the looked-up text is to appear. Because
' each found value is written back, a key that later drops out of the table leaves the last text
' found in place, while a key that is still present is re-read on every access.
Partial Public Class ClassLanguage

#Region "プロパティ"



    ''' <summary>
    ''' The key literal matches the property name character for character, and the name also appears
    ''' in the backing field, so a rename must keep all three in step. Otherwise a table entry under
    ''' the old spelling is no longer found, and the getter keeps returning whatever the field
    ''' already holds.
    ''' </summary>
    Public ReadOnly Property LabelEmgNoPermissionRM200MRmSwL3Name() As String
        Get
            ' With no table loaded the lookup is skipped entirely, so reading the property before
            ' the table is set cannot fail on a Nothing reference; it simply returns the field as
            ' it stands.
            If (m_HashMsg Is Nothing) = False Then
                ' CStr turns the table's object into text. An entry of Nothing stays Nothing and
                ' is caught by the next test, and a non-string entry such as the number 3 becomes
                ' the string "3" rather than being rejected.
                Dim strItem As String = CStr(m_HashMsg.Item("LabelEmgNoPermissionRM200MRmSwL3Name"))
                If (strItem Is Nothing) = False Then
                    ' The getter writes into its own field, so reading the property changes state.
                    ' Once a table has supplied "Open" here, a later table without this key still
                    ' yields "Open", and a later table with "Ouvrir" replaces it on the next read.
                    m_LabelEmgNoPermissionRM200MRmSwL3Name = strItem
                End If
            End If
            ' The return always comes from the field rather than from strItem, so the cached value
            ' and the returned value are the same whichever branch was taken.
            Return m_LabelEmgNoPermissionRM200MRmSwL3Name
        End Get
    End Property

    ''' <summary>
    ''' The L4 sibling has its own key and its own field. Nothing here ties it to the L3 text, so
    ''' one table entry can change without the other.
    ''' </summary>
    Public ReadOnly Property LabelEmgNoPermissionRM200MRmSwL4Name() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                ' An absent "LabelEmgNoPermissionRM200MRmSwL4Name" entry does not blank this
                ' label; the earlier field value survives.
                Dim strItem As String = CStr(m_HashMsg.Item("LabelEmgNoPermissionRM200MRmSwL4Name"))
                If (strItem Is Nothing) = False Then
                    m_LabelEmgNoPermissionRM200MRmSwL4Name = strItem
                End If
            End If
            Return m_LabelEmgNoPermissionRM200MRmSwL4Name
        End Get
    End Property


    ''' <summary>
    ''' The text is returned exactly as stored. This getter inserts no values into it, so any
    ''' numbers shown with the message have to be added by whatever uses the string.
    ''' </summary>
    Public ReadOnly Property ErrorMessageInputOutOfRange() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ErrorMessageInputOutOfRange"))
                ' Only Nothing is filtered out. An entry mapped to an empty string passes the
                ' test, overwrites the stored message, and from then on the property returns ""
                ' until a non-empty entry is read.
                If (strItem Is Nothing) = False Then
                    m_ErrorMessageInputOutOfRange = strItem
                End If
            End If

            Return m_ErrorMessageInputOutOfRange
        End Get
    End Property
    ''' <summary>
    ''' There is no setter, so the only way to change the returned text is through the table.
    ''' Assigning the field directly is overwritten by the next read whenever the table holds this
    ''' key.
    ''' </summary>
    Public ReadOnly Property LabelZoneSet() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelZoneSet"))
                If (strItem Is Nothing) = False Then
                    m_LabelZoneSet = strItem
                End If
            End If

            Return m_LabelZoneSet
        End Get
    End Property
    ''' <summary>
    ''' ButtonZoneSelect, ButtonZoneClear and ButtonZoneDefault are three separate keys. A table
    ''' that supplies only some of them leaves the others at their previous field values.
    ''' </summary>
    Public ReadOnly Property ButtonZoneSelect() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonZoneSelect"))
                If (strItem Is Nothing) = False Then
                    m_ButtonZoneSelect = strItem
                End If
            End If

            ' Each read repeats the table lookup. Nothing short-circuits after the first success,
            ' so callers that read the property in a loop pay one lookup and one CStr per read.
            Return m_ButtonZoneSelect
        End Get
    End Property
    ''' <summary>
    ''' Each read re-queries the table, so replacing m_HashMsg with a table for another language
    ''' changes this button's text on its next read, with no separate refresh step.
    ''' </summary>
    Public ReadOnly Property ButtonZoneClear() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonZoneClear"))
                If (strItem Is Nothing) = False Then
                    m_ButtonZoneClear = strItem
                End If
            End If

            Return m_ButtonZoneClear
        End Get
    End Property
    ''' <summary>
    ''' If the replacement table lacks "ButtonZoneDefault", this button keeps the older language's
    ''' text while its siblings switch, so the two tables should carry the same key set to avoid
    ''' mixed-language screens.
    ''' </summary>
    Public ReadOnly Property ButtonZoneDefault() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonZoneDefault"))
                If (strItem Is Nothing) = False Then
                    m_ButtonZoneDefault = strItem
                End If
            End If

            Return m_ButtonZoneDefault
        End Get
    End Property
    ''' <summary>
    ''' The lookup key is the literal "LabelZoneLineNo". Spelling and separators in the table must
    ''' match it exactly for the entry to be used.
    ''' </summary>
    Public ReadOnly Property LabelZoneLineNo() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelZoneLineNo"))
                If (strItem Is Nothing) = False Then
                    m_LabelZoneLineNo = strItem
                End If
            End If

            Return m_LabelZoneLineNo
        End Get
    End Property
    ''' <summary>
    ''' "LabelZone" and "LabelZoneName" are distinct keys. A table entry for one never feeds the
    ''' other, even though one name begins with the other.
    ''' </summary>
    Public ReadOnly Property LabelZone() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelZone"))
                If (strItem Is Nothing) = False Then
                    m_LabelZone = strItem
                End If
            End If

            Return m_LabelZone
        End Get
    End Property
    Public ReadOnly Property LabelZoneName() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelZoneName"))
                If (strItem Is Nothing) = False Then
                    m_LabelZoneName = strItem
                End If
            End If

            Return m_LabelZoneName
        End Get
    End Property

    ''' <summary>
    ''' LabelPrioritySet works like the zone texts above: the table entry is read, the field is
    ''' updated if the entry is non-Nothing, and the field is returned.
    ''' </summary>
    Public ReadOnly Property LabelPrioritySet() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPrioritySet"))
                If (strItem Is Nothing) = False Then
                    m_LabelPrioritySet = strItem
                End If
            End If

            Return m_LabelPrioritySet
        End Get
    End Property
    ''' <summary>
    ''' The General and Emergency button texts come from two keys. Missing either one leaves that
    ''' button on its earlier text rather than borrowing the other's.
    ''' </summary>
    Public ReadOnly Property ButtonPriorityMainMenuGeneral() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonPriorityMainMenuGeneral"))
                If (strItem Is Nothing) = False Then
                    m_ButtonPriorityMainMenuGeneral = strItem
                End If
            End If

            Return m_ButtonPriorityMainMenuGeneral
        End Get
    End Property
    Public ReadOnly Property ButtonPriorityMainMenuEmergency() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                ' CStr is applied before the Nothing test, so a table value that cannot be
                ' converted to a string raises an exception from this getter instead of falling
                ' back to the field.
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonPriorityMainMenuEmergency"))
                If (strItem Is Nothing) = False Then
                    m_ButtonPriorityMainMenuEmergency = strItem
                End If
            End If

            Return m_ButtonPriorityMainMenuEmergency
        End Get
    End Property


    ''' <summary>
    ''' LabelPriorityControl, LabelPriorityControlLIFO and LabelPriorityControlFIFO are looked up
    ''' independently; the getter does no combining or ordering of them.
    ''' </summary>
    Public ReadOnly Property LabelPriorityControl() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPriorityControl"))
                If (strItem Is Nothing) = False Then
                    m_LabelPriorityControl = strItem
                End If
            End If

            Return m_LabelPriorityControl
        End Get
    End Property
    Public ReadOnly Property LabelPriorityControlLIFO() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPriorityControlLIFO"))
                If (strItem Is Nothing) = False Then
                    m_LabelPriorityControlLIFO = strItem
                End If
            End If

            Return m_LabelPriorityControlLIFO
        End Get
    End Property
    ''' <summary>
    ''' As with its siblings, the returned string is whatever text the table maps to this key. This
    ''' getter applies no check that the text relates to the other priority-control labels.
    ''' </summary>
    Public ReadOnly Property LabelPriorityControlFIFO() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPriorityControlFIFO"))
                If (strItem Is Nothing) = False Then
                    m_LabelPriorityControlFIFO = strItem
                End If
            End If

            Return m_LabelPriorityControlFIFO
        End Get
    End Property

    ''' <summary>
    ''' The ComboBoxItem prefix is only part of the key string; the getter returns plain text and
    ''' adds nothing to any list itself.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemPriorityMix() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ComboBoxItemPriorityMix"))
                If (strItem Is Nothing) = False Then
                    m_ComboBoxItemPriorityMix = strItem
                End If
            End If

            Return m_ComboBoxItemPriorityMix
        End Get
    End Property

    ''' <summary>
    ''' SoundSource, Name and Priority are three column-style labels with separate keys, each cached
    ''' in its own field.
    ''' </summary>
    Public ReadOnly Property LabelPriorityItemSoundSource() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPriorityItemSoundSource"))
                If (strItem Is Nothing) = False Then
                    m_LabelPriorityItemSoundSource = strItem
                End If
            End If

            Return m_LabelPriorityItemSoundSource
        End Get
    End Property
    Public ReadOnly Property LabelPriorityItemName() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPriorityItemName"))
                If (strItem Is Nothing) = False Then
                    m_LabelPriorityItemName = strItem
                End If
            End If

            Return m_LabelPriorityItemName
        End Get
    End Property
    Public ReadOnly Property LabelPriorityItemPriority() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPriorityItemPriority"))
                If (strItem Is Nothing) = False Then
                    m_LabelPriorityItemPriority = strItem
                End If
            End If

            Return m_LabelPriorityItemPriority
        End Get
    End Property
    ''' <summary>
    ''' LabelInternalAtt and LabelExternalAtt are independent entries. Swapping them in the table
    ''' swaps what the two properties return, and no check here catches that.
    ''' </summary>
    Public ReadOnly Property LabelInternalAtt() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelInternalAtt"))
                If (strItem Is Nothing) = False Then
                    m_LabelInternalAtt = strItem
                End If
            End If

            Return m_LabelInternalAtt
        End Get
    End Property
    Public ReadOnly Property LabelExternalAtt() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelExternalAtt"))
                If (strItem Is Nothing) = False Then
                    m_LabelExternalAtt = strItem
                End If
            End If

            Return m_LabelExternalAtt
        End Get
    End Property
    ''' <summary>
    ''' The master-volume label follows the same caching rule: it shows the last non-Nothing entry
    ''' read for "LabelMasterVol".
    ''' </summary>
    Public ReadOnly Property LabelMasterVol() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelMasterVol"))
                If (strItem Is Nothing) = False Then
                    m_LabelMasterVol = strItem
                End If
            End If

            Return m_LabelMasterVol
        End Get
    End Property
    ''' <summary>
    ''' The key keeps the spelling "LabelPrioprityBypass" exactly. A table entry spelled any other
    ''' way is not found, and the getter returns its previous field value.
    ''' </summary>
    Public ReadOnly Property LabelPrioprityBypass() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPrioprityBypass"))
                If (strItem Is Nothing) = False Then
                    m_LabelPrioprityBypass = strItem
                End If
            End If

            Return m_LabelPrioprityBypass
        End Get
    End Property
    ''' <summary>
    ''' LabelPriorityUsed and LabelPriorityBgm are separate keys, each updated only by its own
    ''' entry.
    ''' </summary>
    Public ReadOnly Property LabelPriorityUsed() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPriorityUsed"))
                If (strItem Is Nothing) = False Then
                    m_LabelPriorityUsed = strItem
                End If
            End If

            Return m_LabelPriorityUsed
        End Get
    End Property
    Public ReadOnly Property LabelPriorityBgm() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelPriorityBgm"))
                If (strItem Is Nothing) = False Then
                    m_LabelPriorityBgm = strItem
                End If
            End If

            Return m_LabelPriorityBgm
        End Get
    End Property
    ''' <summary>
    ''' LabelSurvSet is looked up the same way as LabelZoneSet and LabelPrioritySet; each of the
    ''' three keys is independent.
    ''' </summary>
    Public ReadOnly Property LabelSurvSet() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvSet"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvSet = strItem
                End If
            End If

            Return m_LabelSurvSet
        End Get
    End Property
    Public ReadOnly Property LabelSurvItemName() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItemName"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItemName = strItem
                End If
            End If

            Return m_LabelSurvItemName
        End Get
    End Property
    Public ReadOnly Property LabelSurvItemOnOff() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItemOnOff"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItemOnOff = strItem
                End If
            End If

            Return m_LabelSurvItemOnOff
        End Get
    End Property
    ''' <summary>
    ''' LabelSurvItemTime and LabelSurvItemInterval are separate headings with separate keys, so one
    ''' can be translated without the other.
    ''' </summary>
    Public ReadOnly Property LabelSurvItemTime() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItemTime"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItemTime = strItem
                End If
            End If

            Return m_LabelSurvItemTime
        End Get
    End Property
    Public ReadOnly Property LabelSurvItemInterval() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItemInterval"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItemInterval = strItem
                End If
            End If

            Return m_LabelSurvItemInterval
        End Get
    End Property
    ''' <summary>
    ''' LabelSurvItem1 through LabelSurvItem12 are twelve separate properties with twelve fields and
    ''' twelve keys. There is no lookup by number, so a thirteenth item needs a new property, a new
    ''' field and a new table entry.
    ''' </summary>
    Public ReadOnly Property LabelSurvItem1() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem1"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem1 = strItem
                End If
            End If

            Return m_LabelSurvItem1
        End Get
    End Property
    Public ReadOnly Property LabelSurvItem2() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem2"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem2 = strItem
                End If
            End If

            Return m_LabelSurvItem2
        End Get
    End Property
    Public ReadOnly Property LabelSurvItem3() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem3"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem3 = strItem
                End If
            End If

            Return m_LabelSurvItem3
        End Get
    End Property
    ''' <summary>
    ''' The index is part of the key text ("LabelSurvItem4"), not a parameter, so each numbered
    ''' label is cached on its own.
    ''' </summary>
    Public ReadOnly Property LabelSurvItem4() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem4"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem4 = strItem
                End If
            End If

            Return m_LabelSurvItem4
        End Get
    End Property
    Public ReadOnly Property LabelSurvItem5() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem5"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem5 = strItem
                End If
            End If

            Return m_LabelSurvItem5
        End Get
    End Property
    Public ReadOnly Property LabelSurvItem6() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem6"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem6 = strItem
                End If
            End If

            Return m_LabelSurvItem6
        End Get
    End Property
    Public ReadOnly Property LabelSurvItem7() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem7"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem7 = strItem
                End If
            End If

            Return m_LabelSurvItem7
        End Get
    End Property
    ''' <summary>
    ''' Reading LabelSurvItem8 touches only m_LabelSurvItem8. The other eleven numbered fields are
    ''' updated only when their own properties are read.
    ''' </summary>
    Public ReadOnly Property LabelSurvItem8() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem8"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem8 = strItem
                End If
            End If

            Return m_LabelSurvItem8
        End Get
    End Property
    Public ReadOnly Property LabelSurvItem9() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem9"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem9 = strItem
                End If
            End If

            Return m_LabelSurvItem9
        End Get
    End Property
    Public ReadOnly Property LabelSurvItem10() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem10"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem10 = strItem
                End If
            End If

            Return m_LabelSurvItem10
        End Get
    End Property
    Public ReadOnly Property LabelSurvItem11() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem11"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem11 = strItem
                End If
            End If

            Return m_LabelSurvItem11
        End Get
    End Property
    ''' <summary>
    ''' LabelSurvItem12 is the highest numbered surv item label here.
    ''' </summary>
    Public ReadOnly Property LabelSurvItem12() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelSurvItem12"))
                If (strItem Is Nothing) = False Then
                    m_LabelSurvItem12 = strItem
                End If
            End If

            Return m_LabelSurvItem12
        End Get
    End Property
    ''' <summary>
    ''' ComboBoxSurvTimeNone is a single entry with no numbered siblings. Like the others, it keeps
    ''' its cached text when the key is absent.
    ''' </summary>
    Public ReadOnly Property ComboBoxSurvTimeNone() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ComboBoxSurvTimeNone"))
                If (strItem Is Nothing) = False Then
                    m_ComboBoxSurvTimeNone = strItem
                End If
            End If

            Return m_ComboBoxSurvTimeNone
        End Get
    End Property
    ''' <summary>
    ''' The three interval entries use the key spelling "ComboBoxSurvIntervaItem" followed by 1, 2
    ''' or 3. A table must use that exact prefix for any of them to be found.
    ''' </summary>
    Public ReadOnly Property ComboBoxSurvIntervaItem1() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ComboBoxSurvIntervaItem1"))
                If (strItem Is Nothing) = False Then
                    m_ComboBoxSurvIntervaItem1 = strItem
                End If
            End If

            Return m_ComboBoxSurvIntervaItem1
        End Get
    End Property
    Public ReadOnly Property ComboBoxSurvIntervaItem2() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ComboBoxSurvIntervaItem2"))
                If (strItem Is Nothing) = False Then
                    m_ComboBoxSurvIntervaItem2 = strItem
                End If
            End If

            Return m_ComboBoxSurvIntervaItem2
        End Get
    End Property
    ''' <summary>
    ''' ComboBoxSurvIntervaItem3 is the last of the three interval entries; there is no fourth key
    ''' here.
    ''' </summary>
    Public ReadOnly Property ComboBoxSurvIntervaItem3() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ComboBoxSurvIntervaItem3"))
                If (strItem Is Nothing) = False Then
                    m_ComboBoxSurvIntervaItem3 = strItem
                End If
            End If

            Return m_ComboBoxSurvIntervaItem3
        End Get
    End Property
    ''' <summary>
    ''' ButtonAll and ButtonAllReset are distinct keys; the longer name does not fall back to the
    ''' shorter one.
    ''' </summary>
    Public ReadOnly Property ButtonAll() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonAll"))
                If (strItem Is Nothing) = False Then
                    m_ButtonAll = strItem
                End If
            End If

            Return m_ButtonAll
        End Get
    End Property
    Public ReadOnly Property ButtonAllReset() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonAllReset"))
                If (strItem Is Nothing) = False Then
                    m_ButtonAllReset = strItem
                End If
            End If

            Return m_ButtonAllReset
        End Get
    End Property

    ''' <summary>
    ''' FolderDescription is returned as plain text. This getter does not check that it is non-empty
    ''' before it is used.
    ''' </summary>
    Public ReadOnly Property FolderDescription() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("FolderDescription"))
                If (strItem Is Nothing) = False Then
                    m_FolderDescription = strItem
                End If
            End If

            Return m_FolderDescription
        End Get
    End Property
    ''' <summary>
    ''' LabelLogSet supplies its text in the same way as the zone, priority and surv set labels.
    ''' </summary>
    Public ReadOnly Property LabelLogSet() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelLogSet"))
                If (strItem Is Nothing) = False Then
                    m_LabelLogSet = strItem
                End If
            End If

            Return m_LabelLogSet
        End Get
    End Property
    ''' <summary>
    ''' ButtonLogDownload, ButtonRead, ButtonSave and ButtonDispChange are four independent keys,
    ''' each with its own cached field.
    ''' </summary>
    Public ReadOnly Property ButtonLogDownload() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonLogDownload"))
                If (strItem Is Nothing) = False Then
                    m_ButtonLogDownload = strItem
                End If
            End If

            Return m_ButtonLogDownload
        End Get
    End Property
    Public ReadOnly Property ButtonRead() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonRead"))
                If (strItem Is Nothing) = False Then
                    m_ButtonRead = strItem
                End If
            End If

            Return m_ButtonRead
        End Get
    End Property
    Public ReadOnly Property ButtonSave() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonSave"))
                If (strItem Is Nothing) = False Then
                    m_ButtonSave = strItem
                End If
            End If

            Return m_ButtonSave
        End Get
    End Property
    ''' <summary>
    ''' Like every getter here, this one updates m_ButtonDispChange on each read that finds a
    ''' non-Nothing entry, so switching tables between reads changes the result.
    ''' </summary>
    Public ReadOnly Property ButtonDispChange() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ButtonDispChange"))
                If (strItem Is Nothing) = False Then
                    m_ButtonDispChange = strItem
                End If
            End If

            Return m_ButtonDispChange
        End Get
    End Property
    ''' <summary>
    ''' LabelLogAllOutput and LabelLogErrorOutput are paired labels with separate keys. If only one
    ''' is translated, the two labels can show different languages.
    ''' </summary>
    Public ReadOnly Property LabelLogAllOutput() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelLogAllOutput"))
                If (strItem Is Nothing) = False Then
                    m_LabelLogAllOutput = strItem
                End If
            End If

            Return m_LabelLogAllOutput
        End Get
    End Property
    Public ReadOnly Property LabelLogErrorOutput() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LabelLogErrorOutput"))
                If (strItem Is Nothing) = False Then
                    m_LabelLogErrorOutput = strItem
                End If
            End If

            Return m_LabelLogErrorOutput
        End Get
    End Property
    ''' <summary>
    ''' ItemsLog_1 through ItemsLog_12 are twelve keys with an underscore before the number. The
    ''' underscore is part of each key, so a table entry such as "ItemsLog1" would not match.
    ''' </summary>
    Public ReadOnly Property ItemsLog_1() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_1"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_1 = strItem
                End If
            End If

            Return m_ItemsLog_1
        End Get
    End Property
    Public ReadOnly Property ItemsLog_2() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_2"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_2 = strItem
                End If
            End If

            Return m_ItemsLog_2
        End Get
    End Property
    Public ReadOnly Property ItemsLog_3() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_3"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_3 = strItem
                End If
            End If

            Return m_ItemsLog_3
        End Get
    End Property
    Public ReadOnly Property ItemsLog_4() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_4"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_4 = strItem
                End If
            End If

            Return m_ItemsLog_4
        End Get
    End Property
    Public ReadOnly Property ItemsLog_5() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_5"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_5 = strItem
                End If
            End If

            Return m_ItemsLog_5
        End Get
    End Property
    ''' <summary>
    ''' Each numbered log item has its own field. Reading ItemsLog_6 leaves the other eleven fields
    ''' untouched.
    ''' </summary>
    Public ReadOnly Property ItemsLog_6() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_6"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_6 = strItem
                End If
            End If

            Return m_ItemsLog_6
        End Get
    End Property
    Public ReadOnly Property ItemsLog_7() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_7"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_7 = strItem
                End If
            End If

            Return m_ItemsLog_7
        End Get
    End Property
    Public ReadOnly Property ItemsLog_8() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_8"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_8 = strItem
                End If
            End If

            Return m_ItemsLog_8
        End Get
    End Property
    Public ReadOnly Property ItemsLog_9() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_9"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_9 = strItem
                End If
            End If

            Return m_ItemsLog_9
        End Get
    End Property
    Public ReadOnly Property ItemsLog_10() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_10"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_10 = strItem
                End If
            End If

            Return m_ItemsLog_10
        End Get
    End Property
    Public ReadOnly Property ItemsLog_11() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_11"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_11 = strItem
                End If
            End If

            Return m_ItemsLog_11
        End Get
    End Property
    ''' <summary>
    ''' ItemsLog_12 is the highest numbered log item key here.
    ''' </summary>
    Public ReadOnly Property ItemsLog_12() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("ItemsLog_12"))
                If (strItem Is Nothing) = False Then
                    m_ItemsLog_12 = strItem
                End If
            End If

            Return m_ItemsLog_12
        End Get
    End Property
    ''' <summary>
    ''' The LogDataMode suffixes present are 0, 1, 2, 3, 16 and 32. The number is part of the key
    ''' string, so a name built for any other suffix has no property here.
    ''' </summary>
    Public ReadOnly Property LogDataMode_0() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataMode_0"))
                If (strItem Is Nothing) = False Then
                    m_LogDataMode_0 = strItem
                End If
            End If

            Return m_LogDataMode_0
        End Get
    End Property
    Public ReadOnly Property LogDataMode_1() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataMode_1"))
                If (strItem Is Nothing) = False Then
                    m_LogDataMode_1 = strItem
                End If
            End If

            Return m_LogDataMode_1
        End Get
    End Property
    Public ReadOnly Property LogDataMode_2() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataMode_2"))
                If (strItem Is Nothing) = False Then
                    m_LogDataMode_2 = strItem
                End If
            End If

            Return m_LogDataMode_2
        End Get
    End Property
    Public ReadOnly Property LogDataMode_3() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataMode_3"))
                If (strItem Is Nothing) = False Then
                    m_LogDataMode_3 = strItem
                End If
            End If

            Return m_LogDataMode_3
        End Get
    End Property
    ''' <summary>
    ''' LogDataMode_16 follows LogDataMode_3 directly; no properties exist for the suffixes in
    ''' between.
    ''' </summary>
    Public ReadOnly Property LogDataMode_16() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataMode_16"))
                If (strItem Is Nothing) = False Then
                    m_LogDataMode_16 = strItem
                End If
            End If

            Return m_LogDataMode_16
        End Get
    End Property
    ''' <summary>
    ''' LogDataMode_32 is the last mode key; the getter does not interpret the 32, it only uses it
    ''' as part of the lookup text.
    ''' </summary>
    Public ReadOnly Property LogDataMode_32() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataMode_32"))
                If (strItem Is Nothing) = False Then
                    m_LogDataMode_32 = strItem
                End If
            End If

            Return m_LogDataMode_32
        End Get
    End Property
    ''' <summary>
    ''' LogDataKind has the suffixes 0, 1 and 2, each with its own key and field.
    ''' </summary>
    Public ReadOnly Property LogDataKind_0() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataKind_0"))
                If (strItem Is Nothing) = False Then
                    m_LogDataKind_0 = strItem
                End If
            End If

            Return m_LogDataKind_0
        End Get
    End Property
    Public ReadOnly Property LogDataKind_1() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataKind_1"))
                If (strItem Is Nothing) = False Then
                    m_LogDataKind_1 = strItem
                End If
            End If

            Return m_LogDataKind_1
        End Get
    End Property
    Public ReadOnly Property LogDataKind_2() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataKind_2"))
                If (strItem Is Nothing) = False Then
                    m_LogDataKind_2 = strItem
                End If
            End If

            Return m_LogDataKind_2
        End Get
    End Property
    ''' <summary>
    ''' The two numbers in each LogDataEquipment name are part of the key text. The pairs present
    ''' are 2_0 to 2_3, 3_0 to 3_2, 4_0 and 5_0; no property exists for any other pair.
    ''' </summary>
    Public ReadOnly Property LogDataEquipment_2_0() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataEquipment_2_0"))
                If (strItem Is Nothing) = False Then
                    m_LogDataEquipment_2_0 = strItem
                End If
            End If

            Return m_LogDataEquipment_2_0
        End Get
    End Property
    Public ReadOnly Property LogDataEquipment_2_1() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataEquipment_2_1"))
                If (strItem Is Nothing) = False Then
                    m_LogDataEquipment_2_1 = strItem
                End If
            End If

            Return m_LogDataEquipment_2_1
        End Get
    End Property
    Public ReadOnly Property LogDataEquipment_2_2() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataEquipment_2_2"))
                If (strItem Is Nothing) = False Then
                    m_LogDataEquipment_2_2 = strItem
                End If
            End If

            Return m_LogDataEquipment_2_2
        End Get
    End Property
    Public ReadOnly Property LogDataEquipment_2_3() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataEquipment_2_3"))
                If (strItem Is Nothing) = False Then
                    m_LogDataEquipment_2_3 = strItem
                End If
            End If

            Return m_LogDataEquipment_2_3
        End Get
    End Property
    ''' <summary>
    ''' The 3_x group stops at 3_2 while the 2_x group runs to 2_3, so the groups are not the same
    ''' size.
    ''' </summary>
    Public ReadOnly Property LogDataEquipment_3_0() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataEquipment_3_0"))
                If (strItem Is Nothing) = False Then
                    m_LogDataEquipment_3_0 = strItem
                End If
            End If

            Return m_LogDataEquipment_3_0
        End Get
    End Property
    Public ReadOnly Property LogDataEquipment_3_1() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataEquipment_3_1"))
                If (strItem Is Nothing) = False Then
                    m_LogDataEquipment_3_1 = strItem
                End If
            End If

            Return m_LogDataEquipment_3_1
        End Get
    End Property
    Public ReadOnly Property LogDataEquipment_3_2() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataEquipment_3_2"))
                If (strItem Is Nothing) = False Then
                    m_LogDataEquipment_3_2 = strItem
                End If
            End If

            Return m_LogDataEquipment_3_2
        End Get
    End Property
    ''' <summary>
    ''' LogDataEquipment_4_0 and LogDataEquipment_5_0 are the only entries for their first numbers.
    ''' </summary>
    Public ReadOnly Property LogDataEquipment_4_0() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataEquipment_4_0"))
                If (strItem Is Nothing) = False Then
                    m_LogDataEquipment_4_0 = strItem
                End If
            End If

            Return m_LogDataEquipment_4_0
        End Get
    End Property
    Public ReadOnly Property LogDataEquipment_5_0() As String
        Get
            If (m_HashMsg Is Nothing) = False Then
                Dim strItem As String = CStr(m_HashMsg.Item("LogDataEquipment_5_0"))
                If (strItem Is Nothing) = False Then
                    m_LogDataEquipment_5_0 = strItem
                End If
            End If

            ' As with every getter in this class, the value returned is the field, which holds the
            ' latest non-Nothing table entry seen for "LogDataEquipment_5_0", or its earlier
            ' content if none was found.
            Return m_LogDataEquipment_5_0
        End Get
    End Property
#End Region

End Class
