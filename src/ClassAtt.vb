#Region "Classes"
''' <summary>
''' Common Class to handle attenuator status in the common module
''' </summary>
Public Class ClassAtt
    Private m_Va(5) As Boolean 'ini to ON, True=ON, False=OFF
    Private m_E(8, 5) As Boolean 'ini to ON, True=ON, False=OFF

    Public Sub New()
        MyBase.New()
        Clear()
    End Sub
    ''' <summary>
    ''' Properties of the Class Att Attenuators
    ''' </summary>
    Default Public Property VA(ByVal idx As Integer) As Boolean
        Get
            ' An index outside 0 to 5 reads as False, the same as OFF, instead of throwing.
            ' AndAlso keeps the array from being read when the index is out of range.
            Return (idx >= LBound(m_Va) And idx <= UBound(m_Va) AndAlso m_Va(idx))
        End Get
        Set(ByVal Value As Boolean)
            ' A write to an index outside 0 to 5 is silently ignored.
            If idx >= LBound(m_Va) And idx <= UBound(m_Va) Then
                m_Va(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Properties of the Class Att Attenuators
    ''' </summary>
    Public Property E(ByVal unit As Integer, ByVal idx As Integer) As Boolean
        Get
            ' The first dimension is the unit (0 to 8) and the second is the attenuator (0 to 5).
            ' Any index out of range reads as False.
            Return (unit >= LBound(m_E) And unit <= UBound(m_E) And idx >= LBound(m_E, 2) And idx <= UBound(m_E, 2) AndAlso m_E(unit, idx))
        End Get
        Set(ByVal Value As Boolean)
            If unit >= LBound(m_E) And unit <= UBound(m_E) And idx >= LBound(m_E, 2) And idx <= UBound(m_E, 2) Then
                m_E(unit, idx) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Check ON all Attenuators for VA attenuators
    ''' </summary>
    Public Function IsAllOnVA() As Boolean
        Dim result As Boolean = True
        Dim loopcounter As Integer
        ' The loop checks all six with no early exit, so one OFF entry makes the result False.
        For loopcounter = 0 To 5
            If m_Va(loopcounter) = False Then result = False
        Next
        Return result
    End Function
    ''' <summary>
    ''' Check OFF all Attenuators for VA attenuators
    ''' </summary>
    Public Function IsAllOffVA() As Boolean
        Dim result As Boolean = True
        Dim loopcounter As Integer
        For loopcounter = 0 To 5
            If m_Va(loopcounter) = True Then result = False
        Next
        Return result
    End Function
    ''' <summary>
    ''' Set all Attenuators VA to same status value
    ''' </summary>
    Public Sub SetAllVA(ByVal value As Boolean)
        Dim loopcounter As Integer
        For loopcounter = 0 To 5
            m_Va(loopcounter) = value
        Next
    End Sub
    ''' <summary>
    ''' Check ON all Attenuators for E attenuators
    ''' </summary>
    Public Function IsAllOnE(ByVal unit As Integer) As Boolean
        Dim result As Boolean = True
        Dim loopcounter As Integer
        ' The unit is not range checked here, so a unit outside 0 to 8 throws instead of returning
        ' False.
        For loopcounter = 0 To 5
            If m_E(unit, loopcounter) = False Then result = False
        Next
        Return result
    End Function
    ''' <summary>
    ''' Check OFF all Attenuators for E attenuators
    ''' </summary>
    Public Function IsAllOffE(ByVal unit As Integer) As Boolean
        Dim result As Boolean = True
        Dim loopcounter As Integer
        For loopcounter = 0 To 5
            If m_E(unit, loopcounter) = True Then result = False
        Next
        Return result
    End Function
    ''' <summary>
    ''' Set all Attenuators E to same status value
    ''' </summary>
    Public Sub SetAllE(ByVal unit As Integer, ByVal value As Boolean)
        Dim loopcounter As Integer
        For loopcounter = 0 To 5
            m_E(unit, loopcounter) = value
        Next
    End Sub
    ''' <summary>
    ''' Sets all OFF ( -50dB )  
    ''' </summary>
    Public Sub Clear()
        ' New relies on this to put all 6 VA and 9 x 6 E entries into the True state.
        Dim loopcounter, loopcounter2 As Integer
        For loopcounter = 0 To 5
            m_Va(loopcounter) = True
        Next
        For loopcounter = 0 To 8
            For loopcounter2 = 0 To 5
                m_E(loopcounter, loopcounter2) = True
            Next
        Next
    End Sub
End Class
#End Region
