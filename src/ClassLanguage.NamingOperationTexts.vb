' Each property here returns a display text by looking up a key spelled exactly like the
' property's own name in the shared m_HashMsg table, and falls back to a backing field with the
' same name plus an m_ prefix. Whenever the table exists and gives a non-Nothing entry, the getter
' first writes that entry into its backing field. The field therefore caches the last text found,
' and that text is still returned after the table is cleared or loses the key. No call order is
' enforced: a read before m_HashMsg is filled returns the field's current value, and a read after
' a fill picks up the new text. Reading a property is therefore not free of side effects, and two
' concurrent reads of one property may both write the same field.
Partial Public Class ClassLanguage

#Region " Naming "

    ''' <summary>
    ''' The key "LabelNamingEGeneralCI" must stay spelled exactly like the property name. A mismatch
    ''' never throws; the getter just silently keeps returning the field's earlier value.
    ''' </summary>
    Public ReadOnly Property LabelNamingEGeneralCI As String
        Get
            ' Checking m_HashMsg first lets the getter run before any text table is set. In that
            ' case it skips the lookup and returns m_LabelNamingEGeneralCI unchanged.
            If Not (m_HashMsg Is Nothing) Then
                ' When the lookup yields Nothing, CType passes Nothing through to tmpString, and
                ' the next check reads that as "no entry for this key".
                Dim tmpString = CType(m_HashMsg("LabelNamingEGeneralCI"), String)
                ' An empty string is not Nothing, so an entry of "" does replace the field and the
                ' caller gets a blank text, not the fallback.
                If Not (tmpString Is Nothing) Then
                    ' Overwriting the field caches the text. If a later table has no entry for
                    ' this key, the value stored here is returned instead of the field's starting
                    ' value.
                    m_LabelNamingEGeneralCI = tmpString
                End If
            End If
            ' Every path ends here, so the result is Nothing only when the field still holds
            ' Nothing and no entry has been found on any read so far.
            Return m_LabelNamingEGeneralCI
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelNamingEEmergencyCI". Example: the table maps the key to "A"
    ''' and is later replaced by one without that key. The first read returns "A", and so does the
    ''' second, because the field kept "A".
    ''' </summary>
    Public ReadOnly Property LabelNamingEEmergencyCI As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelNamingEEmergencyCI"), String)
                If Not (tmpString Is Nothing) Then
                    ' The field is written before the return, so the cached value outlives
                    ' m_HashMsg being set to Nothing.
                    m_LabelNamingEEmergencyCI = tmpString
                End If
            End If
            Return m_LabelNamingEEmergencyCI
        End Get
    End Property


    ''' <summary>
    ''' The getter reads the key "LabelNamingEGeneralCO". The lookup runs on every read, so changing
    ''' the contents of m_HashMsg changes the result on the next read without any refresh call.
    ''' </summary>
    Public ReadOnly Property LabelNamingEGeneralCO As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelNamingEGeneralCO"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelNamingEGeneralCO = tmpString
                End If
            End If
            Return m_LabelNamingEGeneralCO
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelNamingEEmergencyCO". Like the other getters, it keeps the
    ''' last non-Nothing entry in m_LabelNamingEEmergencyCO.
    ''' </summary>
    Public ReadOnly Property LabelNamingEEmergencyCO As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelNamingEEmergencyCO"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelNamingEEmergencyCO = tmpString
                End If
            End If
            Return m_LabelNamingEEmergencyCO
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelNamingELocalInput". While m_HashMsg is Nothing it does no
    ''' lookup and no write, and returns only m_LabelNamingELocalInput.
    ''' </summary>
    Public ReadOnly Property LabelNamingELocalInput As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelNamingELocalInput"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelNamingELocalInput = tmpString
                End If
            End If
            Return m_LabelNamingELocalInput
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelNamingVaMfSw". Both the key string and the field name must
    ''' change together with the property name, or the lookup and the cache drift apart.
    ''' </summary>
    Public ReadOnly Property LabelNamingVaMfSw As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelNamingVaMfSw"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelNamingVaMfSw = tmpString
                End If
            End If
            Return m_LabelNamingVaMfSw
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelNamingVaMfRm320Sw". The result is whatever
    ''' m_LabelNamingVaMfRm320Sw holds after an optional overwrite from the table.
    ''' </summary>
    Public ReadOnly Property LabelNamingVaMfRm320Sw As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelNamingVaMfRm320Sw"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelNamingVaMfRm320Sw = tmpString
                End If
            End If
            Return m_LabelNamingVaMfRm320Sw
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelNamingVaRmRSw". Repeated reads with an unchanged table write
    ''' the same value again, so the result is stable.
    ''' </summary>
    Public ReadOnly Property LabelNamingVaRmRSw As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelNamingVaRmRSw"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelNamingVaRmRSw = tmpString
                End If
            End If
            Return m_LabelNamingVaRmRSw
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelNamingVaRmRm210Sw". A table entry of "X" makes both this read
    ''' and every later read without an entry return "X".
    ''' </summary>
    Public ReadOnly Property LabelNamingVaRmRm210Sw As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelNamingVaRmRm210Sw"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelNamingVaRmRm210Sw = tmpString
                End If
            End If
            Return m_LabelNamingVaRmRm210Sw
        End Get
    End Property


#End Region

#Region " Main Menu "

    ''' <summary>
    ''' The getter reads the key "ButtonMainMenuGeneral". Its fallback is m_ButtonMainMenuGeneral,
    ''' which also stores each text found.
    ''' </summary>
    Public ReadOnly Property ButtonMainMenuGeneral As String
        Get
            ' When the table is absent, the field's current contents are the whole answer.
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ButtonMainMenuGeneral"), String)
                ' Only a non-Nothing entry may overwrite the cached text. This keeps a missing key
                ' from erasing a value loaded earlier.
                If Not (tmpString Is Nothing) Then
                    m_ButtonMainMenuGeneral = tmpString
                End If
            End If
            Return m_ButtonMainMenuGeneral
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ButtonMainMenuEmergency". It uses the same look-up, cache, return
    ''' order as every getter in this part of the class.
    ''' </summary>
    Public ReadOnly Property ButtonMainMenuEmergency As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ButtonMainMenuEmergency"), String)
                If Not (tmpString Is Nothing) Then
                    m_ButtonMainMenuEmergency = tmpString
                End If
            End If
            Return m_ButtonMainMenuEmergency
        End Get
    End Property


    ''' <summary>
    ''' The getter reads the key "ButtonMainMenuRM". Because this getter writes state, callers
    ''' should not assume that reading it leaves the object unchanged.
    ''' </summary>
    Public ReadOnly Property ButtonMainMenuRM As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ButtonMainMenuRM"), String)
                If Not (tmpString Is Nothing) Then
                    m_ButtonMainMenuRM = tmpString
                End If
            End If
            Return m_ButtonMainMenuRM
        End Get
    End Property

#End Region

#Region " Sub Menu "
    ''' <summary>
    ''' The getter reads the key "LabelNamingSet". Its result comes from m_HashMsg when an entry
    ''' exists, else from m_LabelNamingSet as last stored.
    ''' </summary>
    Public ReadOnly Property LabelNamingSet As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelNamingSet"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelNamingSet = tmpString
                End If
            End If
            Return m_LabelNamingSet
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelSubMenuMfRm". Example: the field holds "B" and the table maps
    ''' the key to "C", so the read stores "C" and returns "C".
    ''' </summary>
    Public ReadOnly Property LabelSubMenuMfRm As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelSubMenuMfRm"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelSubMenuMfRm = tmpString
                End If
            End If
            Return m_LabelSubMenuMfRm
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelSubMenuRM210Number". The lookup key is a literal, so a typo
    ''' here shows up only as an unchanged text, never as an error.
    ''' </summary>
    Public ReadOnly Property LabelSubMenuRM210Number As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelSubMenuRM210Number"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelSubMenuRM210Number = tmpString
                End If
            End If
            Return m_LabelSubMenuRM210Number
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelSubMenuRM320Number". A present entry replaces
    ''' m_LabelSubMenuRM320Number before it is returned.
    ''' </summary>
    Public ReadOnly Property LabelSubMenuRM320Number As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelSubMenuRM320Number"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelSubMenuRM320Number = tmpString
                End If
            End If
            Return m_LabelSubMenuRM320Number
        End Get
    End Property
#End Region

#Region " Label for I/O setting"
    ''' <summary>
    ''' The getter reads the key "LabelTerminal". The same caching rule applies: the last
    ''' non-Nothing entry survives later lookups that find nothing.
    ''' </summary>
    Public ReadOnly Property LabelTerminal As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelTerminal"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelTerminal = tmpString
                End If
            End If
            Return m_LabelTerminal
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelSwitch". While the table is Nothing, the getter neither reads
    ''' nor writes anything except m_LabelSwitch.
    ''' </summary>
    Public ReadOnly Property LabelSwitch As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelSwitch"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelSwitch = tmpString
                End If
            End If
            Return m_LabelSwitch
        End Get
    End Property

#Region "Label Item"

    ''' <summary>
    ''' The getter reads the key "LabelItemSwName". Its fallback field m_LabelItemSwName is also
    ''' where each found entry is kept.
    ''' </summary>
    Public ReadOnly Property LabelItemSwName As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemSwName"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemSwName = tmpString
                End If
            End If
            Return m_LabelItemSwName
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemRmType". The result can only change on a read where
    ''' m_HashMsg exists and holds a non-Nothing entry for this key.
    ''' </summary>
    Public ReadOnly Property LabelItemRmType As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemRmType"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemRmType = tmpString
                End If
            End If
            Return m_LabelItemRmType
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemRmName". An entry of "" is stored and returned as a blank
    ''' text.
    ''' </summary>
    Public ReadOnly Property LabelItemRmName As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemRmName"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemRmName = tmpString
                End If
            End If
            Return m_LabelItemRmName
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemRmFunction". It follows the same pattern: guard the
    ''' table, look up, keep non-Nothing, return the field.
    ''' </summary>
    Public ReadOnly Property LabelItemRmFunction As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemRmFunction"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemRmFunction = tmpString
                End If
            End If
            Return m_LabelItemRmFunction
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemRmZone". Each read may overwrite m_LabelItemRmZone, so
    ''' the field's value depends on when the table was last consulted.
    ''' </summary>
    Public ReadOnly Property LabelItemRmZone As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemRmZone"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemRmZone = tmpString
                End If
            End If
            Return m_LabelItemRmZone
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemRmControlOut". If no entry was ever found, whatever value
    ''' the field started with is returned.
    ''' </summary>
    Public ReadOnly Property LabelItemRmControlOut As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemRmControlOut"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemRmControlOut = tmpString
                End If
            End If
            Return m_LabelItemRmControlOut
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemMfFunction". Renaming this property requires changing the
    ''' key literal, or the table entry is no longer used.
    ''' </summary>
    Public ReadOnly Property LabelItemMfFunction As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemMfFunction"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemMfFunction = tmpString
                End If
            End If
            Return m_LabelItemMfFunction
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemMfZone". Example: the table holds "Z1" and is then set to
    ''' Nothing, so later reads keep returning "Z1".
    ''' </summary>
    Public ReadOnly Property LabelItemMfZone As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemMfZone"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemMfZone = tmpString
                End If
            End If
            Return m_LabelItemMfZone
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemMfControlOut". Its cache is m_LabelItemMfControlOut,
    ''' updated only by a non-Nothing lookup.
    ''' </summary>
    Public ReadOnly Property LabelItemMfControlOut As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemMfControlOut"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemMfControlOut = tmpString
                End If
            End If
            Return m_LabelItemMfControlOut
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemMfType". The result comes from the table when an entry
    ''' exists, otherwise from the field's last value.
    ''' </summary>
    Public ReadOnly Property LabelItemMfType As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemMfType"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemMfType = tmpString
                End If
            End If
            Return m_LabelItemMfType
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemMfName". Like its neighbours, this getter writes its
    ''' backing field on a successful lookup.
    ''' </summary>
    Public ReadOnly Property LabelItemMfName As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemMfName"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemMfName = tmpString
                End If
            End If
            Return m_LabelItemMfName
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The getter reads the key "LabelRM200MLSw". A missing entry leaves m_LabelRM200MLSw
    ''' untouched.
    ''' </summary>
    Public ReadOnly Property LabelRM200MLSw As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelRM200MLSw"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelRM200MLSw = tmpString
                End If
            End If
            Return m_LabelRM200MLSw
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelRM200MRSw". Both this property and LabelRM200MLSw cache
    ''' separately, so one being found says nothing about the other.
    ''' </summary>
    Public ReadOnly Property LabelRM200MRSw As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelRM200MRSw"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelRM200MRSw = tmpString
                End If
            End If
            Return m_LabelRM200MRSw
        End Get
    End Property

#End Region

#Region " Message Combox Box"

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemBeginningEV". A text used as a list item here changes
    ''' on the next read whenever the table entry changes.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemBeginningEV As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemBeginningEV"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemBeginningEV = tmpString
                End If
            End If
            Return m_ComboBoxItemBeginningEV
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelEmgTalkChime". It is a plain lookup with caching; no
    ''' formatting is applied to the stored text.
    ''' </summary>
    Public ReadOnly Property LabelEmgTalkChime As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelEmgTalkChime"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelEmgTalkChime = tmpString
                End If
            End If
            Return m_LabelEmgTalkChime
        End Get
    End Property


    ''' <summary>
    ''' The getter reads the key "ComboBoxItemSoundSourceEmgEv1Level". If the table has this key
    ''' mapped to Nothing, the effect is the same as having no key at all.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSoundSourceEmgEv1Level As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemSoundSourceEmgEv1Level"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemSoundSourceEmgEv1Level = tmpString
                End If
            End If
            Return m_ComboBoxItemSoundSourceEmgEv1Level
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemSoundSourceEmgEv1Pulse". This is the companion text of
    ''' the Level entry above, looked up and cached independently.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSoundSourceEmgEv1Pulse As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemSoundSourceEmgEv1Pulse"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemSoundSourceEmgEv1Pulse = tmpString
                End If
            End If
            Return m_ComboBoxItemSoundSourceEmgEv1Pulse
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemSoundSourceEmgEv2Level". The result is
    ''' m_ComboBoxItemSoundSourceEmgEv2Level after an optional overwrite from the table.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSoundSourceEmgEv2Level As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemSoundSourceEmgEv2Level"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemSoundSourceEmgEv2Level = tmpString
                End If
            End If
            Return m_ComboBoxItemSoundSourceEmgEv2Level
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemSoundSourceEmgEv2Pulse". The last non-Nothing entry
    ''' persists in the field across later reads.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSoundSourceEmgEv2Pulse As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemSoundSourceEmgEv2Pulse"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemSoundSourceEmgEv2Pulse = tmpString
                End If
            End If
            Return m_ComboBoxItemSoundSourceEmgEv2Pulse
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemSoundSourceAmpCutLevel". If the table is absent, the
    ''' cached field is returned unchanged.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSoundSourceAmpCutLevel As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemSoundSourceAmpCutLevel"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemSoundSourceAmpCutLevel = tmpString
                End If
            End If
            Return m_ComboBoxItemSoundSourceAmpCutLevel
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemSoundSourceAmpCutPulse". This getter also stores the
    ''' text it finds before returning it.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSoundSourceAmpCutPulse As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemSoundSourceAmpCutPulse"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemSoundSourceAmpCutPulse = tmpString
                End If
            End If
            Return m_ComboBoxItemSoundSourceAmpCutPulse
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemSoundSourceReset". An empty entry is kept as "", which
    ''' differs from leaving the field as it was.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSoundSourceReset As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemSoundSourceReset"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemSoundSourceReset = tmpString
                End If
            End If
            Return m_ComboBoxItemSoundSourceReset
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemSoundSourceSilence". Its key literal matches the
    ''' property name, as every key in this part of the class does.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSoundSourceSilence As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemSoundSourceSilence"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemSoundSourceSilence = tmpString
                End If
            End If
            Return m_ComboBoxItemSoundSourceSilence
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemCtrlModeNormallyOpen". Example: the field holds "NO"
    ''' and no entry is found, so "NO" is returned.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemCtrlModeNormallyOpen As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemCtrlModeNormallyOpen"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemCtrlModeNormallyOpen = tmpString
                End If
            End If
            Return m_ComboBoxItemCtrlModeNormallyOpen
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemCtrlModeNormallyClose". It caches separately from the
    ''' NormallyOpen text, so each may come from a different load.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemCtrlModeNormallyClose As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemCtrlModeNormallyClose"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemCtrlModeNormallyClose = tmpString
                End If
            End If
            Return m_ComboBoxItemCtrlModeNormallyClose
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemZoneDisable". A successful lookup overwrites
    ''' m_ComboBoxItemZoneDisable for all later reads.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemZoneDisable As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemZoneDisable"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemZoneDisable = tmpString
                End If
            End If
            Return m_ComboBoxItemZoneDisable
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemZoneEvStop". It returns the field in every case, so a
    ''' caller never receives the raw table object.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemZoneEvStop As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemZoneEvStop"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemZoneEvStop = tmpString
                End If
            End If
            Return m_ComboBoxItemZoneEvStop
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemOutputTerminalDisable". A missing table or key leaves
    ''' the previous text in place.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemOutputTerminalDisable As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemOutputTerminalDisable"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemOutputTerminalDisable = tmpString
                End If
            End If
            Return m_ComboBoxItemOutputTerminalDisable
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemSoundSourceDisable". It is distinct from
    ''' ComboBoxItemZoneDisable and ComboBoxItemFunctionDisable, and each keeps its own cache.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemSoundSourceDisable As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemSoundSourceDisable"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemSoundSourceDisable = tmpString
                End If
            End If
            Return m_ComboBoxItemSoundSourceDisable
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemFunctionDisable". The result only changes on a read
    ''' that finds a non-Nothing entry.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemFunctionDisable As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemFunctionDisable"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemFunctionDisable = tmpString
                End If
            End If
            Return m_ComboBoxItemFunctionDisable
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemFunctionEnable". Like the others, reading this
    ''' property may write m_ComboBoxItemFunctionEnable.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemFunctionEnable As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemFunctionEnable"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemFunctionEnable = tmpString
                End If
            End If
            Return m_ComboBoxItemFunctionEnable
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemFunctionZoneSelection". The lookup is repeated on each
    ''' read and is never skipped once a value is cached.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemFunctionZoneSelection As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemFunctionZoneSelection"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemFunctionZoneSelection = tmpString
                End If
            End If
            Return m_ComboBoxItemFunctionZoneSelection
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "ComboBoxItemFunctionEVStart". The blank line before its return has
    ''' no effect on the flow.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemFunctionEVStart As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemFunctionEVStart"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemFunctionEVStart = tmpString
                End If
            End If

            Return m_ComboBoxItemFunctionEVStart
        End Get
    End Property


    ''' <summary>
    ''' The getter reads the key "ComboBoxItemFunctionFaultAcknowledge". A found entry replaces the
    ''' field; a missing one keeps the last text.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemFunctionFaultAcknowledge As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemFunctionFaultAcknowledge"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemFunctionFaultAcknowledge = tmpString
                End If
            End If
            Return m_ComboBoxItemFunctionFaultAcknowledge
        End Get
    End Property


    ''' <summary>
    ''' The getter reads the key "ComboBoxItemFunctionAllSelect". It returns
    ''' m_ComboBoxItemFunctionAllSelect after the same guarded overwrite.
    ''' </summary>
    Public ReadOnly Property ComboBoxItemFunctionAllSelect As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("ComboBoxItemFunctionAllSelect"), String)
                If Not (tmpString Is Nothing) Then
                    m_ComboBoxItemFunctionAllSelect = tmpString
                End If
            End If
            Return m_ComboBoxItemFunctionAllSelect

        End Get
    End Property


#End Region

#Region " Label for Emergency Setting "

    ''' <summary>
    ''' The getter reads the key "LabelOperationSet". With m_HashMsg set to Nothing, it returns the
    ''' most recently cached text.
    ''' </summary>
    Public ReadOnly Property LabelOperationSet As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationSet"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationSet = tmpString
                End If
            End If
            Return m_LabelOperationSet
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemGenInputNo". This is the Gen counterpart of
    ''' LabelItemEmgInputNo, and each has its own key and field.
    ''' </summary>
    Public ReadOnly Property LabelItemGenInputNo As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemGenInputNo"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemGenInputNo = tmpString
                End If
            End If
            Return m_LabelItemGenInputNo
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemGenInputName". A table entry of "" blanks this text until
    ''' a later non-empty entry is read.
    ''' </summary>
    Public ReadOnly Property LabelItemGenInputName As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemGenInputName"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemGenInputName = tmpString
                End If
            End If
            Return m_LabelItemGenInputName
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemGenSoundSourceName". Only a non-Nothing lookup result
    ''' updates m_LabelItemGenSoundSourceName.
    ''' </summary>
    Public ReadOnly Property LabelItemGenSoundSourceName As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemGenSoundSourceName"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemGenSoundSourceName = tmpString
                End If
            End If
            Return m_LabelItemGenSoundSourceName
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemGenControlOut". It follows the same guard, lookup, store,
    ''' return order as the rest of this part of the class.
    ''' </summary>
    Public ReadOnly Property LabelItemGenControlOut As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemGenControlOut"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemGenControlOut = tmpString
                End If
            End If
            Return m_LabelItemGenControlOut
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemGenZone". The returned text reflects the latest read that
    ''' found an entry, not necessarily the current table.
    ''' </summary>
    Public ReadOnly Property LabelItemGenZone As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemGenZone"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemGenZone = tmpString
                End If
            End If
            Return m_LabelItemGenZone
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemEmgInputNo". Example: one read finds "1" and a later
    ''' table lacks the key, so "1" is still returned.
    ''' </summary>
    Public ReadOnly Property LabelItemEmgInputNo As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemEmgInputNo"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemEmgInputNo = tmpString
                End If
            End If
            Return m_LabelItemEmgInputNo
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemEmgInputName". The cached value lives in
    ''' m_LabelItemEmgInputName and is shared by all readers of this object.
    ''' </summary>
    Public ReadOnly Property LabelItemEmgInputName As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemEmgInputName"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemEmgInputName = tmpString
                End If
            End If
            Return m_LabelItemEmgInputName
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemEmgSoundSourceName". A missing entry means the field's
    ''' current value is returned.
    ''' </summary>
    Public ReadOnly Property LabelItemEmgSoundSourceName As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemEmgSoundSourceName"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemEmgSoundSourceName = tmpString
                End If
            End If
            Return m_LabelItemEmgSoundSourceName
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemEmgControlOut". Each read may store a new value before
    ''' returning it.
    ''' </summary>
    Public ReadOnly Property LabelItemEmgControlOut As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemEmgControlOut"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemEmgControlOut = tmpString
                End If
            End If
            Return m_LabelItemEmgControlOut
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemEmgZone". It is independent of LabelItemGenZone, even
    ''' though both follow the same pattern.
    ''' </summary>
    Public ReadOnly Property LabelItemEmgZone As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemEmgZone"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemEmgZone = tmpString
                End If
            End If
            Return m_LabelItemEmgZone
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemEmgBreak". A present entry overwrites
    ''' m_LabelItemEmgBreak; otherwise nothing changes.
    ''' </summary>
    Public ReadOnly Property LabelItemEmgBreak As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemEmgBreak"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemEmgBreak = tmpString
                End If
            End If
            Return m_LabelItemEmgBreak
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelItemEmgMode". Renaming requires keeping the key literal in
    ''' step with the property name.
    ''' </summary>
    Public ReadOnly Property LabelItemEmgMode As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelItemEmgMode"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelItemEmgMode = tmpString
                End If
            End If
            Return m_LabelItemEmgMode
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationSwEmergency". This heading text is cached separately
    ''' from the Sw1 and Sw2 texts below it.
    ''' </summary>
    Public ReadOnly Property LabelOperationSwEmergency As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationSwEmergency"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationSwEmergency = tmpString
                End If
            End If
            Return m_LabelOperationSwEmergency
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationEmergencySw1". The last non-Nothing entry found is
    ''' what later reads return.
    ''' </summary>
    Public ReadOnly Property LabelOperationEmergencySw1 As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationEmergencySw1"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationEmergencySw1 = tmpString
                End If
            End If
            Return m_LabelOperationEmergencySw1
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationEmergencySw2". It differs from the Sw1 getter only
    ''' in its key and backing field.
    ''' </summary>
    Public ReadOnly Property LabelOperationEmergencySw2 As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationEmergencySw2"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationEmergencySw2 = tmpString
                End If
            End If
            Return m_LabelOperationEmergencySw2
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationSwEvacuate". When the table is absent, it returns
    ''' m_LabelOperationSwEvacuate as last stored.
    ''' </summary>
    Public ReadOnly Property LabelOperationSwEvacuate As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationSwEvacuate"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationSwEvacuate = tmpString
                End If
            End If
            Return m_LabelOperationSwEvacuate
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationEvacuateSw1". A found entry is stored, then returned
    ''' in the same read.
    ''' </summary>
    Public ReadOnly Property LabelOperationEvacuateSw1 As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationEvacuateSw1"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationEvacuateSw1 = tmpString
                End If
            End If
            Return m_LabelOperationEvacuateSw1
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationEvacuateSw2". A missing key keeps the earlier text
    ''' rather than resetting it.
    ''' </summary>
    Public ReadOnly Property LabelOperationEvacuateSw2 As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationEvacuateSw2"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationEvacuateSw2 = tmpString
                End If
            End If
            Return m_LabelOperationEvacuateSw2
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationSwAlert". It uses the same caching lookup, so
    ''' reading it can change object state.
    ''' </summary>
    Public ReadOnly Property LabelOperationSwAlert As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationSwAlert"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationSwAlert = tmpString
                End If
            End If
            Return m_LabelOperationSwAlert
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationAlertSw1". Example: the field holds "P" and the
    ''' table maps the key to "Q", so the read returns "Q" and keeps it.
    ''' </summary>
    Public ReadOnly Property LabelOperationAlertSw1 As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationAlertSw1"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationAlertSw1 = tmpString
                End If
            End If
            Return m_LabelOperationAlertSw1
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationAlertSw2". Its cache m_LabelOperationAlertSw2 is
    ''' updated only by non-Nothing entries.
    ''' </summary>
    Public ReadOnly Property LabelOperationAlertSw2 As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationAlertSw2"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationAlertSw2 = tmpString
                End If
            End If
            Return m_LabelOperationAlertSw2
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationSwReset". It returns the field after the optional
    ''' overwrite, and never returns the lookup result directly.
    ''' </summary>
    Public ReadOnly Property LabelOperationSwReset As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationSwReset"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationSwReset = tmpString
                End If
            End If
            Return m_LabelOperationSwReset
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationResetSw1". Its behaviour with a Nothing table
    ''' matches every other getter here: no lookup, only a return.
    ''' </summary>
    Public ReadOnly Property LabelOperationResetSw1 As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationResetSw1"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationResetSw1 = tmpString
                End If
            End If
            Return m_LabelOperationResetSw1
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelOperationResetSw2". An entry of "" is kept as a blank text.
    ''' </summary>
    Public ReadOnly Property LabelOperationResetSw2 As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelOperationResetSw2"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelOperationResetSw2 = tmpString
                End If
            End If
            Return m_LabelOperationResetSw2
        End Get
    End Property

#End Region

#Region " Label a string in form RM200MRmSwL1Form "

    ''' <summary>
    ''' The getter reads the key "LabelEmgNoPermissionRM200MRmSwL1Name". The longer key is still
    ''' just the property name, so it must change whenever the property is renamed.
    ''' </summary>
    Public ReadOnly Property LabelEmgNoPermissionRM200MRmSwL1Name As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelEmgNoPermissionRM200MRmSwL1Name"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelEmgNoPermissionRM200MRmSwL1Name = tmpString
                End If
            End If
            Return m_LabelEmgNoPermissionRM200MRmSwL1Name
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the key "LabelEmgNoPermissionRM200MRmSwL2Name". It is the L2 counterpart of
    ''' the getter above, with its own key and cached field.
    ''' </summary>
    Public ReadOnly Property LabelEmgNoPermissionRM200MRmSwL2Name As String
        Get
            If Not (m_HashMsg Is Nothing) Then
                Dim tmpString = CType(m_HashMsg("LabelEmgNoPermissionRM200MRmSwL2Name"), String)
                If Not (tmpString Is Nothing) Then
                    m_LabelEmgNoPermissionRM200MRmSwL2Name = tmpString
                End If
            End If
            Return m_LabelEmgNoPermissionRM200MRmSwL2Name
        End Get
    End Property

#End Region

End Class
