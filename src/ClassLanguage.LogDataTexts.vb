' Provides read-only display texts, each found by looking up a fixed key in m_HashMsg, with a
' fallback to a matching m_ field. Every getter follows the same path. When the table exists and
' the lookup for its key yields something other than Nothing, that value overwrites the backing
' field, and the field is returned in either case. A read therefore changes state: the field keeps
' the last value found. So after the table is set to Nothing or stops holding the key, later reads
' still return that earlier value. No getter depends on another, so they can be called in any
' order.
Partial Public Class ClassLanguage
    ''' <summary>
    ''' The result is the table entry under "LogDataEquipment_6_0" when one is found, otherwise
    ''' whatever m_LogDataEquipment_6_0 already holds. For example, with text A stored under that
    ''' key, the first read saves A and returns A.
    ''' </summary>
    Public ReadOnly Property LogDataEquipment_6_0() As String
        Get
            ' This check lets the getter run before any table is assigned; the lookup is then
            ' skipped and the field alone supplies the result.
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataEquipment_6_0")
                If ret IsNot Nothing Then
                    ' Writing the found value back caches it, so if m_HashMsg later becomes
                    ' Nothing this property still returns A rather than its earlier value.
                    m_LogDataEquipment_6_0 = ret
                End If
            End If
            Return m_LogDataEquipment_6_0
        End Get
    End Property

    ''' <summary>
    ''' ReadOnly only means there is no setter; reading this property can still replace
    ''' m_LogDataEquipment_6_1 with the table's current entry.
    ''' </summary>
    Public ReadOnly Property LogDataEquipment_6_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The key literal is matched against the table as written and is independent of
                ' the property name, so renaming the property leaves the lookup unchanged.
                ret = m_HashMsg.Item("LogDataEquipment_6_1")
                If ret IsNot Nothing Then
                    m_LogDataEquipment_6_1 = ret
                End If
            End If
            ' Every path ends here, so a missing table and a missing entry give the same result:
            ' the field's current contents.
            Return m_LogDataEquipment_6_1
        End Get
    End Property

    ''' <summary>
    ''' Trace: the table holds B under "LogDataEquipment_6_5" and the field holds C; the read stores
    ''' B over C and returns B, and C is gone for good.
    ''' </summary>
    Public ReadOnly Property LogDataEquipment_6_5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataEquipment_6_5")
                ' Only Nothing is rejected here. An empty string is a real value, so an empty
                ' table entry replaces the field and is returned.
                If ret IsNot Nothing Then
                    m_LogDataEquipment_6_5 = ret
                End If
            End If
            Return m_LogDataEquipment_6_5
        End Get
    End Property

    ''' <summary>
    ''' Holding the lookup result in ret means the table is consulted once per read, and the field
    ''' changes only after that result passes the Nothing test.
    ''' </summary>
    Public ReadOnly Property LogDataEquipment_6_6() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataEquipment_6_6")
                If ret IsNot Nothing Then
                    ' If a newly assigned table holds a different text under
                    ' "LogDataEquipment_6_6", the next read overwrites the value saved from the
                    ' previous table.
                    m_LogDataEquipment_6_6 = ret
                End If
            End If
            Return m_LogDataEquipment_6_6
        End Get
    End Property

    ''' <summary>
    ''' A repeat read with an unchanged table redoes the lookup and reassigns the same text, so the
    ''' result stays stable however often it is read.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_1_0_0() As String
        Get
            ' With m_HashMsg set to Nothing, no lookup happens, so an absent table never raises an
            ' error here.
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_1_0_0")
                If ret IsNot Nothing Then
                    m_LogDataFactor_1_0_0 = ret
                End If
            End If
            ' The returned value can come from an older table: it reflects the last successful
            ' lookup, not necessarily the table currently assigned.
            Return m_LogDataFactor_1_0_0
        End Get
    End Property

    ''' <summary>
    ''' Trace: table one holds D under "LogDataFactor_1_0_1", and a read saves D; table two lacks
    ''' the key, so later reads keep returning D.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_1_0_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' This key differs from the previous property only in its last digit. Copying a
                ' getter without changing the literal would make two properties share one entry.
                ret = m_HashMsg.Item("LogDataFactor_1_0_1")
                If ret IsNot Nothing Then
                    m_LogDataFactor_1_0_1 = ret
                End If
            End If
            Return m_LogDataFactor_1_0_1
        End Get
    End Property

    ''' <summary>
    ''' Each read gives one of two results: the entry now under "LogDataFactor_6_0_0", or the value
    ''' the field held before the read.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_0_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_0_0")
                If ret IsNot Nothing Then
                    ' This assignment is the only place in this getter where m_LogDataFactor_6_0_0
                    ' changes, and it happens only after a non-Nothing lookup.
                    m_LogDataFactor_6_0_0 = ret
                End If
            End If
            Return m_LogDataFactor_6_0_0
        End Get
    End Property

    ''' <summary>
    ''' The lookup key and the backing field both carry this property's suffix, so editing one of
    ''' them without the other splits the table text from the stored fallback.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_0_1() As String
        Get
            ' A table set to Nothing is treated like a table without the key: control skips to the
            ' Return below.
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_0_1")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_0_1 = ret
                End If
            End If
            Return m_LogDataFactor_6_0_1
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds E and the table holds F under "LogDataFactor_6_0_2"; the first read
    ''' returns F, and so does every later read until another non-Nothing entry is found.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_0_2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The string key must match the table's key exactly as written for the entry to be
                ' found; a mismatch falls through to the stored field.
                ret = m_HashMsg.Item("LogDataFactor_6_0_2")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_0_2 = ret
                End If
            End If
            Return m_LogDataFactor_6_0_2
        End Get
    End Property

    ''' <summary>
    ''' The field doubles as the cache and the default: whatever it holds before the first
    ''' successful lookup is what callers see until a lookup succeeds.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_0_3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_0_3")
                ' A Nothing result leaves the field untouched, so a missing entry never erases a
                ' value an earlier table supplied.
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_0_3 = ret
                End If
            End If
            Return m_LogDataFactor_6_0_3
        End Get
    End Property

    ''' <summary>
    ''' Reading this property after the table is loaded is what moves the text into
    ''' m_LogDataFactor_6_0_4; before that read, the field has not changed.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_0_4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_0_4")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_0_4 = ret
                End If
            End If
            ' This Return runs on every path and is the only exit from the getter.
            Return m_LogDataFactor_6_0_4
        End Get
    End Property

    ''' <summary>
    ''' Trace: with no table, the read returns the field unchanged. Once a table holding G under
    ''' "LogDataFactor_6_0_5" is assigned, the next read returns G.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_0_5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The key is checked only against m_HashMsg; no other table or source is consulted
                ' here.
                ret = m_HashMsg.Item("LogDataFactor_6_0_5")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_0_5 = ret
                End If
            End If
            Return m_LogDataFactor_6_0_5
        End Get
    End Property

    ''' <summary>
    ''' Two reads separated by a table swap can return different texts. Reads with no swap between
    ''' them return the same text, because the field converges on the current entry.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_0_6() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_0_6")
                If ret IsNot Nothing Then
                    ' Overwriting rather than keeping the old field value means the most recently
                    ' found entry always wins.
                    m_LogDataFactor_6_0_6 = ret
                End If
            End If
            Return m_LogDataFactor_6_0_6
        End Get
    End Property

    ''' <summary>
    ''' The property reads m_HashMsg and m_LogDataFactor_6_0_7 and writes only that one field, so it
    ''' leaves other properties' fields alone.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_0_7() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' A lookup that succeeds for this key fills only m_LogDataFactor_6_0_7, even when
                ' nearby keys share the same prefix.
                ret = m_HashMsg.Item("LogDataFactor_6_0_7")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_0_7 = ret
                End If
            End If
            Return m_LogDataFactor_6_0_7
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field starts as H and the table holds Nothing under "LogDataFactor_6_0_8"; the
    ''' read skips the assignment and returns H.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_0_8() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_0_8")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_0_8 = ret
                End If
            End If
            ' The returned string is the same reference that was stored in the field; no copy or
            ' formatting is applied here.
            Return m_LogDataFactor_6_0_8
        End Get
    End Property

    ''' <summary>
    ''' The result depends on the order of reads and table assignments, not just on the current
    ''' table, because of the write-back below.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_1_0() As String
        Get
            ' Testing for Nothing before calling Item keeps the getter from calling a method on an
            ' unassigned table.
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_1_0")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_1_0 = ret
                End If
            End If
            Return m_LogDataFactor_6_1_0
        End Get
    End Property

    ''' <summary>
    ''' Trace: the table maps "LogDataFactor_6_1_1" to J; the read stores J in m_LogDataFactor_6_1_1
    ''' and returns J; a later read with the table still assigned returns J again.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_1_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_1_1")
                If ret IsNot Nothing Then
                    ' Storing J here is what lets the value outlive a later switch of m_HashMsg to
                    ' Nothing.
                    m_LogDataFactor_6_1_1 = ret
                End If
            End If
            Return m_LogDataFactor_6_1_1
        End Get
    End Property

    ''' <summary>
    ''' If no table is ever assigned, this property only ever returns the field's existing contents
    ''' and never changes it.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_1_2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The lookup goes by string key alone, so the entry must be stored under exactly
                ' "LogDataFactor_6_1_2" to be found.
                ret = m_HashMsg.Item("LogDataFactor_6_1_2")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_1_2 = ret
                End If
            End If
            Return m_LogDataFactor_6_1_2
        End Get
    End Property

    ''' <summary>
    ''' Text from the table always wins over the field whenever the table exists and yields a
    ''' non-Nothing entry for "LogDataFactor_6_1_3".
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_1_3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_1_3")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_1_3 = ret
                End If
            End If
            ' What comes back is the field, not ret, so even a successful lookup is returned
            ' through the cached copy.
            Return m_LogDataFactor_6_1_3
        End Get
    End Property

    ''' <summary>
    ''' Trace: table one gives K under this key and table two gives L; reads after each assignment
    ''' return K and then L, with L left in the field.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_1_4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_1_4")
                If ret IsNot Nothing Then
                    ' Replacing the previous field value is deliberate here: the current table's
                    ' entry always supersedes older text.
                    m_LogDataFactor_6_1_4 = ret
                End If
            End If
            Return m_LogDataFactor_6_1_4
        End Get
    End Property

    ''' <summary>
    ''' The getter never removes or changes entries in m_HashMsg; it only reads from it.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_1_5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' Each read looks the key up again rather than trusting the cached field, so
                ' changes to the table show up on the next read.
                ret = m_HashMsg.Item("LogDataFactor_6_1_5")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_1_5 = ret
                End If
            End If
            Return m_LogDataFactor_6_1_5
        End Get
    End Property

    ''' <summary>
    ''' Trace: with M under "LogDataFactor_6_1_6", the read returns M. After the table becomes
    ''' Nothing, the next read also returns M from the field.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_1_6() As String
        Get
            ' With the table absent, the getter reduces to returning m_LogDataFactor_6_1_6 as it
            ' stands.
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_1_6")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_1_6 = ret
                End If
            End If
            Return m_LogDataFactor_6_1_6
        End Get
    End Property

    ''' <summary>
    ''' Within this group the key and the field name always match the property name, so all three
    ''' must change together.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_2_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_2_1")
                If ret IsNot Nothing Then
                    ' The field is updated only when ret is non-Nothing, which keeps any earlier
                    ' value as a fallback for tables without this entry.
                    m_LogDataFactor_6_2_1 = ret
                End If
            End If
            Return m_LogDataFactor_6_2_1
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds N and the table lacks "LogDataFactor_6_2_2"; the read returns N and
    ''' leaves it in place.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_2_2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' A lookup that yields Nothing is treated the same as an absent table.
                ret = m_HashMsg.Item("LogDataFactor_6_2_2")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_2_2 = ret
                End If
            End If
            Return m_LogDataFactor_6_2_2
        End Get
    End Property

    ''' <summary>
    ''' Callers receive the value as it stands after this read's lookup, so no separate refresh step
    ''' is needed before reading.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_2_3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_2_3")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_2_3 = ret
                End If
            End If
            ' If neither the table nor the field ever held a value, the getter returns the field's
            ' uninitialised contents.
            Return m_LogDataFactor_6_2_3
        End Get
    End Property

    ''' <summary>
    ''' Trace: the table gives P, the field becomes P, and P is returned. Replacing the table with
    ''' one that maps this key to Q makes the next read return Q.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_2_4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_2_4")
                If ret IsNot Nothing Then
                    ' This store runs on every successful read, even when the value equals what
                    ' the field already holds.
                    m_LogDataFactor_6_2_4 = ret
                End If
            End If
            Return m_LogDataFactor_6_2_4
        End Get
    End Property

    ''' <summary>
    ''' Reading this property updates m_LogDataFactor_6_5_0 as a side effect, so checking the field
    ''' directly before any read can show stale text.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_5_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The key string here is the only link between this property and its table entry.
                ret = m_HashMsg.Item("LogDataFactor_6_5_0")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_5_0 = ret
                End If
            End If
            Return m_LogDataFactor_6_5_0
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds R and the table holds S under "LogDataFactor_6_5_1"; the result is S,
    ''' and R cannot be recovered afterwards.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_5_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_5_1")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_5_1 = ret
                End If
            End If
            ' Both outcomes, found and not found, return through the same field, keeping one
            ' return path.
            Return m_LogDataFactor_6_5_1
        End Get
    End Property

    ''' <summary>
    ''' Skipping the write when ret is Nothing is what lets the previously stored text act as a
    ''' persistent fallback for this key.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_6_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The getter does not catch exceptions, so any error raised by Item while looking
                ' up this key reaches the caller.
                ret = m_HashMsg.Item("LogDataFactor_6_6_0")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_6_0 = ret
                End If
            End If
            Return m_LogDataFactor_6_6_0
        End Get
    End Property

    ''' <summary>
    ''' Trace: with no table, the read returns T from the field; assigning a table that lacks the
    ''' key still gives T; one that has U gives U.
    ''' </summary>
    Public ReadOnly Property LogDataFactor_6_6_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataFactor_6_6_1")
                If ret IsNot Nothing Then
                    m_LogDataFactor_6_6_1 = ret
                End If
            End If
            Return m_LogDataFactor_6_6_1
        End Get
    End Property

    ''' <summary>
    ''' The same lookup-then-fallback path serves the LogDataContents1 texts, keyed here by
    ''' "LogDataContents1_1_0_1".
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_1_0_1")
                If ret IsNot Nothing Then
                    ' Caching into m_LogDataContents1_1_0_1 keeps the last good translation
                    ' available after the table is cleared.
                    m_LogDataContents1_1_0_1 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_1
        End Get
    End Property

    ''' <summary>
    ''' Trace: the table maps this key to V, so the read returns V; clearing the table afterwards
    ''' still returns V.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' A key that differs by one character from the stored one finds nothing, and the
                ' fallback field is returned instead.
                ret = m_HashMsg.Item("LogDataContents1_1_0_2")
                If ret IsNot Nothing Then
                    m_LogDataContents1_1_0_2 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_2
        End Get
    End Property

    ''' <summary>
    ''' Reads of this property and its neighbours do not interfere: each touches only its own key
    ''' and field.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_1_0_4")
                If ret IsNot Nothing Then
                    ' A non-Nothing entry, including an empty string, replaces whatever the field
                    ' held.
                    m_LogDataContents1_1_0_4 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_4
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds W and the table holds Nothing for this key; the field stays W and W
    ''' is returned.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The lookup result goes into ret first so that the field is never set to Nothing
                ' by a missing entry.
                ret = m_HashMsg.Item("LogDataContents1_1_0_5")
                If ret IsNot Nothing Then
                    m_LogDataContents1_1_0_5 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_5
        End Get
    End Property

    ''' <summary>
    ''' Because the getter writes the field, the first read after loading a table is what brings
    ''' this text up to date.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_6() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_1_0_6")
                If ret IsNot Nothing Then
                    ' Once assigned, this value persists until a later lookup finds a different
                    ' non-Nothing entry.
                    m_LogDataContents1_1_0_6 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_6
        End Get
    End Property

    ''' <summary>
    ''' Trace: table one gives X; table two gives Y; with the table then set to Nothing, the read
    ''' returns Y, the last value found.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_7() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_1_0_7")
                If ret IsNot Nothing Then
                    m_LogDataContents1_1_0_7 = ret
                End If
            End If
            ' The field is returned whether or not the table was consulted, so callers cannot tell
            ' which source supplied the text.
            Return m_LogDataContents1_1_0_7
        End Get
    End Property

    ''' <summary>
    ''' The property exposes only the resolved text; no key or table reference leaks to callers.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_8() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The lookup is by this exact literal; case or spacing differences give no match
                ' unless the table's own comparison allows them.
                ret = m_HashMsg.Item("LogDataContents1_1_0_8")
                If ret IsNot Nothing Then
                    m_LogDataContents1_1_0_8 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_8
        End Get
    End Property

    ''' <summary>
    ''' Trace: with the field already Z and the table also holding Z, the assignment repeats Z and
    ''' the visible result does not change.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_9() As String
        Get
            ' Skipping the lookup when no table exists keeps this getter usable during start-up.
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_1_0_9")
                If ret IsNot Nothing Then
                    m_LogDataContents1_1_0_9 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_9
        End Get
    End Property

    ''' <summary>
    ''' The key suffix here is two digits, and it is matched as literal text, not as a number.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_10() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_1_0_10")
                If ret IsNot Nothing Then
                    ' The write-back means reading this property is not free of side effects, even
                    ' though it has no setter.
                    m_LogDataContents1_1_0_10 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_10
        End Get
    End Property

    ''' <summary>
    ''' Trace: the table holds AA under "LogDataContents1_1_0_12"; the read saves AA; a new table
    ''' without the key leaves AA in place.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_12() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_1_0_12")
                If ret IsNot Nothing Then
                    m_LogDataContents1_1_0_12 = ret
                End If
            End If
            ' If no table has ever supplied this key, the value returned is whatever the field was
            ' given before.
            Return m_LogDataContents1_1_0_12
        End Get
    End Property

    ''' <summary>
    ''' Resolving through the current table on each read lets a table replacement take effect here
    ''' without any explicit reset of the field.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_13() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' Only this key is read from the table; related keys under the same prefix are not
                ' consulted as a fallback.
                ret = m_HashMsg.Item("LogDataContents1_1_0_13")
                If ret IsNot Nothing Then
                    m_LogDataContents1_1_0_13 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_13
        End Get
    End Property

    ''' <summary>
    ''' Trace: a field holding AB with no table gives AB; a table mapping the key to AC then gives
    ''' AC, which stays in the field.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_1_0_18() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_1_0_18")
                If ret IsNot Nothing Then
                    ' Only a found entry reaches this line, so the field never drops to Nothing
                    ' through this getter.
                    m_LogDataContents1_1_0_18 = ret
                End If
            End If
            Return m_LogDataContents1_1_0_18
        End Get
    End Property

    ''' <summary>
    ''' The LogDataContents1_2 keys follow the same path: fresh table entry first, stored field
    ''' second.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' A lookup miss for this key is silent; the caller simply receives the previous
                ' text.
                ret = m_HashMsg.Item("LogDataContents1_2_0_1")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_0_1 = ret
                End If
            End If
            Return m_LogDataContents1_2_0_1
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds AD and the table maps the key to AE; the result is AE, and AD is
    ''' overwritten.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_0_2")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_0_2 = ret
                End If
            End If
            ' The result is identical on repeat reads as long as the table and its entry are
            ' unchanged.
            Return m_LogDataContents1_2_0_2
        End Get
    End Property

    ''' <summary>
    ''' This getter neither creates nor clears m_HashMsg; it only checks whether a table is assigned
    ''' at the time of the read.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_0_3")
                If ret IsNot Nothing Then
                    ' The field keeps this value across table swaps that lack the key, which is
                    ' how older text can persist.
                    m_LogDataContents1_2_0_3 = ret
                End If
            End If
            Return m_LogDataContents1_2_0_3
        End Get
    End Property

    ''' <summary>
    ''' Trace: no table, field AF, result AF; table holding AG, result AG; table then Nothing,
    ''' result AG.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' ret is assigned from Item once per read, and nothing else touches it before the
                ' Nothing test.
                ret = m_HashMsg.Item("LogDataContents1_2_0_5")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_0_5 = ret
                End If
            End If
            Return m_LogDataContents1_2_0_5
        End Get
    End Property

    ''' <summary>
    ''' Keeping the key text and the field name aligned with the property name is what makes this
    ''' getter's table entry easy to find.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_6() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_0_6")
                If ret IsNot Nothing Then
                    ' Assigning here, not just returning ret, is what turns one successful lookup
                    ' into a lasting default.
                    m_LogDataContents1_2_0_6 = ret
                End If
            End If
            Return m_LogDataContents1_2_0_6
        End Get
    End Property

    ''' <summary>
    ''' Trace: the table holds AH under "LogDataContents1_2_0_7"; the read returns AH and also
    ''' leaves it in m_LogDataContents1_2_0_7.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_7() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_0_7")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_0_7 = ret
                End If
            End If
            ' A single exit keeps the result consistent: it is always the field's value after the
            ' optional update.
            Return m_LogDataContents1_2_0_7
        End Get
    End Property

    ''' <summary>
    ''' Reads from different properties never share a backing field, so updating this one leaves the
    ''' others unchanged.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_8() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_0_8")
                If ret IsNot Nothing Then
                    ' A matching but empty entry still counts as found and will replace a
                    ' non-empty stored text.
                    m_LogDataContents1_2_0_8 = ret
                End If
            End If
            Return m_LogDataContents1_2_0_8
        End Get
    End Property

    ''' <summary>
    ''' Trace: table one gives AJ; a later table maps the key to Nothing; the read skips the store
    ''' and returns AJ.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_9() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' Any non-Nothing value from Item is accepted as the text; there is no further
                ' validation.
                ret = m_HashMsg.Item("LogDataContents1_2_0_9")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_0_9 = ret
                End If
            End If
            Return m_LogDataContents1_2_0_9
        End Get
    End Property

    ''' <summary>
    ''' The two-digit suffix "10" is part of the literal key and must appear exactly so in the
    ''' table.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_10() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_0_10")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_0_10 = ret
                End If
            End If
            ' The stored field is returned even after a successful lookup, so the caller and the
            ' field always agree after the read.
            Return m_LogDataContents1_2_0_10
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds AK, the table gives AL; after the read both the field and the result
    ''' are AL.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_0_11() As String
        Get
            ' No table means no lookup and no change to the field on this read.
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_0_11")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_0_11 = ret
                End If
            End If
            Return m_LogDataContents1_2_0_11
        End Get
    End Property

    ''' <summary>
    ''' This key's third segment differs from the preceding group; the getter treats it as plain
    ''' text, like every other key.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_1_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_1_0")
                If ret IsNot Nothing Then
                    ' The overwrite keeps only the most recent table's text for this key.
                    m_LogDataContents1_2_1_0 = ret
                End If
            End If
            Return m_LogDataContents1_2_1_0
        End Get
    End Property

    ''' <summary>
    ''' Trace: the table lacks "LogDataContents1_2_2_0" and the field holds AM; the read returns AM
    ''' unchanged.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The lookup is attempted on every read, so adding this key to the table later is
                ' picked up by the next read.
                ret = m_HashMsg.Item("LogDataContents1_2_2_0")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_2_0 = ret
                End If
            End If
            Return m_LogDataContents1_2_2_0
        End Get
    End Property

    ''' <summary>
    ''' Once a value is cached, later reads without a table return it, so the text stays stable
    ''' between table loads.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_2_1")
                If ret IsNot Nothing Then
                    ' This store is skipped whenever the lookup yields Nothing.
                    m_LogDataContents1_2_2_1 = ret
                End If
            End If
            Return m_LogDataContents1_2_2_1
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds AN; the table maps the key to AP; the result is AP, and AN is lost.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_2_2")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_2_2 = ret
                End If
            End If
            ' Whatever the field holds after the optional update is the whole result; no other
            ' source is combined with it.
            Return m_LogDataContents1_2_2_2
        End Get
    End Property

    ''' <summary>
    ''' The getter reads and may overwrite m_LogDataContents1_2_2_3 and nothing else in the class.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_2_3")
                If ret IsNot Nothing Then
                    ' Writing here means a table swap never needs a separate step to refresh this
                    ' text, only another read.
                    m_LogDataContents1_2_2_3 = ret
                End If
            End If
            Return m_LogDataContents1_2_2_3
        End Get
    End Property

    ''' <summary>
    ''' Trace: with no table and the field holding AQ, the result is AQ, and the field stays AQ.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The key here must be present in whatever table is assigned for the field to be
                ' refreshed.
                ret = m_HashMsg.Item("LogDataContents1_2_2_4")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_2_4 = ret
                End If
            End If
            Return m_LogDataContents1_2_2_4
        End Get
    End Property

    ''' <summary>
    ''' Every non-Nothing entry under this key takes precedence over the stored field on the read
    ''' that finds it.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_2_5")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_2_5 = ret
                End If
            End If
            ' Callers always get the field, so between reads it also acts as the last known text
            ' for this key.
            Return m_LogDataContents1_2_2_5
        End Get
    End Property

    ''' <summary>
    ''' Trace: table one gives AR, table two gives AS; reads after each assignment return AR and
    ''' then AS.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_6() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' An entry for a neighbouring key does not satisfy this lookup; only the exact
                ' "LogDataContents1_2_2_6" matches.
                ret = m_HashMsg.Item("LogDataContents1_2_2_6")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_2_6 = ret
                End If
            End If
            Return m_LogDataContents1_2_2_6
        End Get
    End Property

    ''' <summary>
    ''' The side-effecting read means the field's value depends on whether and when this property
    ''' was last read.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_7() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_2_7")
                If ret IsNot Nothing Then
                    ' A found value overwrites even a non-empty stored value, so table text always
                    ' prevails.
                    m_LogDataContents1_2_2_7 = ret
                End If
            End If
            Return m_LogDataContents1_2_2_7
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds AT and the table holds Nothing for the key; the read returns AT.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_8() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_2_8")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_2_8 = ret
                End If
            End If
            ' No conversion or trimming is applied; the stored string is returned as is.
            Return m_LogDataContents1_2_2_8
        End Get
    End Property

    ''' <summary>
    ''' The getter works with or without a table, returning the best value it has at the time of the
    ''' read.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_9() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' This lookup runs once per read and its result is used only for this property.
                ret = m_HashMsg.Item("LogDataContents1_2_2_9")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_2_9 = ret
                End If
            End If
            Return m_LogDataContents1_2_2_9
        End Get
    End Property

    ''' <summary>
    ''' Trace: the table maps "LogDataContents1_2_2_10" to AU; the read returns AU; a later table
    ''' without the key leaves AU.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_10() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_2_10")
                If ret IsNot Nothing Then
                    ' The field ends up holding the last non-Nothing value found for this key
                    ' across every table seen.
                    m_LogDataContents1_2_2_10 = ret
                End If
            End If
            Return m_LogDataContents1_2_2_10
        End Get
    End Property

    ''' <summary>
    ''' Reading this property is the only way its field is refreshed from the table within this
    ''' code.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_2_2_11() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_2_2_11")
                If ret IsNot Nothing Then
                    m_LogDataContents1_2_2_11 = ret
                End If
            End If
            ' A read never returns ret directly; the cached field is the single source for the
            ' result.
            Return m_LogDataContents1_2_2_11
        End Get
    End Property

    ''' <summary>
    ''' The LogDataContents1_3 keys use the same lookup and cache path, starting with
    ''' "LogDataContents1_3_0_1".
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_0_1")
                If ret IsNot Nothing Then
                    ' Caching here preserves the found text for later reads made while no table is
                    ' assigned.
                    m_LogDataContents1_3_0_1 = ret
                End If
            End If
            Return m_LogDataContents1_3_0_1
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds AV; a table mapping the key to AW makes the read return AW and store
    ''' it.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_0_2")
                If ret IsNot Nothing Then
                    m_LogDataContents1_3_0_2 = ret
                End If
            End If
            ' With no table or no entry, the result is simply the field as it was before the read.
            Return m_LogDataContents1_3_0_2
        End Get
    End Property

    ''' <summary>
    ''' Property, key and field share one suffix; changing any of them alone breaks the link between
    ''' the text and its fallback.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_0_3")
                If ret IsNot Nothing Then
                    ' The write happens only for a non-Nothing entry, which keeps the stored text
                    ' from being blanked by a miss.
                    m_LogDataContents1_3_0_3 = ret
                End If
            End If
            Return m_LogDataContents1_3_0_3
        End Get
    End Property

    ''' <summary>
    ''' Trace: table one gives AX; the table is then set to Nothing; the read returns AX from the
    ''' field.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' The table is queried with the exact literal; no partial or prefix match is
                ' attempted.
                ret = m_HashMsg.Item("LogDataContents1_3_0_5")
                If ret IsNot Nothing Then
                    m_LogDataContents1_3_0_5 = ret
                End If
            End If
            Return m_LogDataContents1_3_0_5
        End Get
    End Property

    ''' <summary>
    ''' Repeated reads with the same table and entry return the same text and leave the field
    ''' unchanged in effect.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_6() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_0_6")
                If ret IsNot Nothing Then
                    ' Each successful read reassigns the field, even when the value is already the
                    ' same.
                    m_LogDataContents1_3_0_6 = ret
                End If
            End If
            Return m_LogDataContents1_3_0_6
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds AY and the table lacks the key; the read returns AY with no change.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_7() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_0_7")
                If ret IsNot Nothing Then
                    m_LogDataContents1_3_0_7 = ret
                End If
            End If
            ' The returned value is the field after the optional update, the same on every path.
            Return m_LogDataContents1_3_0_7
        End Get
    End Property

    ''' <summary>
    ''' This property resolves only its own key and does not affect the results of its neighbours.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_8() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_0_8")
                If ret IsNot Nothing Then
                    ' Replacing the field with the found entry makes the current table's text the
                    ' new fallback.
                    m_LogDataContents1_3_0_8 = ret
                End If
            End If
            Return m_LogDataContents1_3_0_8
        End Get
    End Property

    ''' <summary>
    ''' Trace: the table maps "LogDataContents1_3_0_9" to AZ; the result is AZ, and it persists
    ''' after the table is cleared.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_9() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' Only a non-Nothing result from this lookup reaches the field.
                ret = m_HashMsg.Item("LogDataContents1_3_0_9")
                If ret IsNot Nothing Then
                    m_LogDataContents1_3_0_9 = ret
                End If
            End If
            Return m_LogDataContents1_3_0_9
        End Get
    End Property

    ''' <summary>
    ''' The suffix "10" is matched as text, so the table key must match it character for character.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_10() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_0_10")
                If ret IsNot Nothing Then
                    m_LogDataContents1_3_0_10 = ret
                End If
            End If
            ' After the read, the field and the returned value are always the same string.
            Return m_LogDataContents1_3_0_10
        End Get
    End Property

    ''' <summary>
    ''' Trace: table one gives BA; table two maps the key to BB; the next read returns BB.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_0_11() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_0_11")
                If ret IsNot Nothing Then
                    ' Without this store, the text would be lost as soon as the table was set to
                    ' Nothing.
                    m_LogDataContents1_3_0_11 = ret
                End If
            End If
            Return m_LogDataContents1_3_0_11
        End Get
    End Property

    ''' <summary>
    ''' This key belongs to the 1_3_1 group, yet it is resolved the same way as every other key
    ''' here.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_1_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_1_0")
                If ret IsNot Nothing Then
                    m_LogDataContents1_3_1_0 = ret
                End If
            End If
            ' If the key was never found, the value returned is the field's original contents.
            Return m_LogDataContents1_3_1_0
        End Get
    End Property

    ''' <summary>
    ''' Trace: no table gives the field's current text; a table with BC under
    ''' "LogDataContents1_3_2_0" gives BC from then on.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_3_2_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_3_2_0")
                If ret IsNot Nothing Then
                    ' Stores the newly found text as this key's lasting fallback.
                    m_LogDataContents1_3_2_0 = ret
                End If
            End If
            Return m_LogDataContents1_3_2_0
        End Get
    End Property

    ''' <summary>
    ''' The LogDataContents1_4 keys continue the same pattern, starting with
    ''' "LogDataContents1_4_0_0".
    ''' </summary>
    Public ReadOnly Property LogDataContents1_4_0_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ' Any table assigned to m_HashMsg is searched with this exact key on every read.
                ret = m_HashMsg.Item("LogDataContents1_4_0_0")
                If ret IsNot Nothing Then
                    m_LogDataContents1_4_0_0 = ret
                End If
            End If
            Return m_LogDataContents1_4_0_0
        End Get
    End Property

    ''' <summary>
    ''' Trace: the field holds BD and the table maps the key to Nothing; the read returns BD
    ''' unchanged.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_4_0_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_4_0_1")
                If ret IsNot Nothing Then
                    ' The field changes only when this lookup yields a value, so an earlier text
                    ' survives a table without the key.
                    m_LogDataContents1_4_0_1 = ret
                End If
            End If
            Return m_LogDataContents1_4_0_1
        End Get
    End Property

    ''' <summary>
    ''' The value returned comes from the table when it holds "LogDataContents1_4_0_2", and
    ''' otherwise from the text last stored in the field.
    ''' </summary>
    Public ReadOnly Property LogDataContents1_4_0_2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim ret As String
                ret = m_HashMsg.Item("LogDataContents1_4_0_2")
                If ret IsNot Nothing Then
                    m_LogDataContents1_4_0_2 = ret
                End If
            End If
            ' As in every getter here, the cached field is returned, whether it was just updated
            ' or left as it was.
            Return m_LogDataContents1_4_0_2
        End Get
    End Property

End Class
