''' <summary>
''' Holds one configuration as a serializable object: scalar integer settings, fixed-size arrays of
''' ClassVaRm (4), ClassMf (4) and ClassVeData (9), three parallel 2-by-4 grids of kind, name and
''' id, and six output names. The constructor fills every array slot, so each in-range read of a
''' fresh instance returns a value rather than Nothing. Every indexed property checks the index
''' against its array: out-of-range reads return Nothing and out-of-range writes are dropped without
''' an error. The MAX_ properties read their sizes from the arrays themselves. Binary serialization
''' of an instance also needs ClassVaRm, ClassMf and ClassVeData to be serializable, because they
''' are stored in its fields.
''' </summary>
<Serializable()> _
Public Class ClassConfigurationData
    ''' <summary>
    ''' Each array already has its size from its field declaration, so the constructor only fills
    ''' the slots. It gives each object slot its own new instance, which keeps the slots from
    ''' sharing state.
    ''' </summary>
    Public Sub New()

        Dim i As Integer
        Dim j As Integer

        ' LBound and UBound follow the declared sizes. For m_VaRm(3) this runs i = 0 to 3, which
        ' is four instances.
        For i = LBound(m_VaRm) To UBound(m_VaRm)
            m_VaRm(i) = New ClassVaRm
        Next
        For i = LBound(m_VaMf) To UBound(m_VaMf)
            m_VaMf(i) = New ClassMf
        Next
        For i = LBound(m_Ve) To UBound(m_Ve)
            m_Ve(i) = New ClassVeData
        Next

        ' These bounds are written out by hand and match the (1, 3) declarations of the three
        ' grids. Resizing a grid means changing these loops too.
        For i = 0 To 1
            For j = 0 To 3
                m_VaRmKind(i, j) = 0
            Next
        Next
        For i = 0 To 1
            For j = 0 To 3
                m_VaRmName(i, j) = ""
            Next
        Next
        For i = 0 To 1
            For j = 0 To 3
                m_VaRmId(i, j) = 0
            Next
        Next
        ' Starting every output name at "" means an in-range read returns "" rather than Nothing
        ' until a value is set.
        For i = LBound(m_VaOutputName) To UBound(m_VaOutputName)
            m_VaOutputName(i) = ""
        Next
    End Sub
    Private m_SystemType As Integer = 0
    Public Property SystemType() As Integer
        Get
            SystemType = m_SystemType
        End Get
        Set(ByVal Value As Integer)
            m_SystemType = Value
        End Set
    End Property

    Private m_CmnVeNumber As Integer = 0
    Public Property CmnVeNumber() As Integer
        Get
            CmnVeNumber = m_CmnVeNumber
        End Get
        Set(ByVal Value As Integer)
            m_CmnVeNumber = Value
        End Set
    End Property

    Private m_CmnStandbyAmpNumber As Integer = 0
    Public Property CmnStanbyAmpNumber() As Integer
        Get
            CmnStanbyAmpNumber = m_CmnStandbyAmpNumber
        End Get
        Set(ByVal Value As Integer)
            m_CmnStandbyAmpNumber = Value
        End Set
    End Property

    Private m_CmnExternalAtt As Integer = 0
    Public Property CmnExternalAtt() As Integer
        Get
            CmnExternalAtt = m_CmnExternalAtt
        End Get
        Set(ByVal Value As Integer)
            m_CmnExternalAtt = Value
        End Set
    End Property

    Private m_CmnEOL As Integer = 0
    Public Property CmnEOL() As Integer
        Get
            CmnEOL = m_CmnEOL
        End Get
        Set(ByVal Value As Integer)
            m_CmnEOL = Value
        End Set
    End Property

    Private m_VaRmNumber As Integer = 0
    Public Property VaRmNumber() As Integer
        Get
            VaRmNumber = m_VaRmNumber
        End Get
        Set(ByVal Value As Integer)
            m_VaRmNumber = Value
        End Set
    End Property

    Private m_VaMfNumber As Integer = 0
    Public Property VaMfNumber() As Integer
        Get
            VaMfNumber = m_VaMfNumber
        End Get
        Set(ByVal Value As Integer)
            m_VaMfNumber = Value
        End Set
    End Property

    Private m_VaSubAmpNumber As Integer = 0
    Public Property VaSubAmpNumber() As Integer
        Get
            VaSubAmpNumber = m_VaSubAmpNumber
        End Get
        Set(ByVal Value As Integer)
            m_VaSubAmpNumber = Value
        End Set
    End Property


    ''' <summary>
    ''' The declared upper bound is 3, so the array has 4 slots, as MAX_VA_RM_NUM reports.
    ''' </summary>
    Private m_VaRm(3) As ClassVaRm
    ''' <summary>
    ''' As the default property, it lets callers write config(2) for config.VaRm(2).
    ''' </summary>
    Default Public Property VaRm(ByVal idx As Integer) As ClassVaRm
        Get
            ' An index of 4 or -1 fails this test and yields Nothing, so callers must check the
            ' result before they use it.
            If idx >= LBound(m_VaRm) And idx <= UBound(m_VaRm) Then
                VaRm = m_VaRm(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As ClassVaRm)
            If idx >= LBound(m_VaRm) And idx <= UBound(m_VaRm) Then
                ' The setter stores whatever it is given, including Nothing. After that, the
                ' getter returns Nothing even for a valid index.
                m_VaRm(idx) = value
            End If
        End Set
    End Property

    Private m_VaMf(3) As ClassMf
    Public Property VaMf(ByVal idx As Integer) As ClassMf
        Get
            If idx >= LBound(m_VaMf) And idx <= UBound(m_VaMf) Then
                VaMf = m_VaMf(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassMf)
            If idx >= LBound(m_VaMf) And idx <= UBound(m_VaMf) Then
                m_VaMf(idx) = Value
            End If
        End Set
    End Property

    Private m_VaRmKind(1, 3) As Integer
    ''' <summary>
    ''' The test only compares i and j against the upper bounds 2 and 4.
    ''' </summary>
    Public Property VaRmKind(ByVal i As Integer, ByVal j As Integer) As Integer
        Get
            If i < 2 And j < 4 Then
                VaRmKind = m_VaRmKind(i, j)
            Else
                ' In an Integer property, Return Nothing gives 0, so an out-of-range read looks
                ' the same as a stored 0.
                Return Nothing
            End If
        End Get
        Set(ByVal value As Integer)
            If i < 2 And j < 4 Then
                m_VaRmKind(i, j) = value
            End If
        End Set
    End Property


    Private m_VaRmName(1, 3) As String
    Public Property VaRmName(ByVal i As Integer, ByVal j As Integer) As String
        Get
            If i < 2 And j < 4 Then
                VaRmName = m_VaRmName(i, j)
            Else
                ' An out-of-range read gives Nothing, while an in-range slot that was never set
                ' gives the "" placed there by the constructor.
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            If i < 2 And j < 4 Then
                m_VaRmName(i, j) = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rows and columns line up with VaRmKind and VaRmName at the same (i, j), so one cell position
    ''' describes one entry across all three grids.
    ''' </summary>
    Private m_VaRmId(1, 3) As Integer
    Public Property VaRmId(ByVal i As Integer, ByVal j As Integer) As Integer
        Get
            If i < 2 And j < 4 Then
                VaRmId = m_VaRmId(i, j)
            Else
                ' As in VaRmKind, this Nothing becomes 0 for the Integer result.
                Return Nothing
            End If
        End Get
        Set(ByVal value As Integer)
            If i < 2 And j < 4 Then
                m_VaRmId(i, j) = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The declared upper bound is 5, which gives six names at indexes 0 through 5.
    ''' </summary>
    Private m_VaOutputName(5) As String
    Public Property VaOutputName(ByVal idx As Integer) As String
        Get
            If idx >= LBound(m_VaOutputName) And idx <= UBound(m_VaOutputName) Then
                VaOutputName = m_VaOutputName(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String)
            If idx >= LBound(m_VaOutputName) And idx <= UBound(m_VaOutputName) Then
                m_VaOutputName(idx) = Value
            End If
        End Set
    End Property

    Private m_VaName As String = ""
    Public Property VaName() As String
        Get
            VaName = m_VaName
        End Get
        Set(ByVal Value As String)
            m_VaName = Value
        End Set
    End Property

    ''' <summary>
    ''' The declared upper bound is 8, so this holds nine ClassVeData entries at indexes 0 through
    ''' 8. The constructor creates all nine.
    ''' </summary>
    Private m_Ve(8) As ClassVeData
    Public Property Ve(ByVal idx As Integer) As ClassVeData
        Get
            If idx >= LBound(m_Ve) And idx <= UBound(m_Ve) Then
                Ve = m_Ve(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassVeData)
            If idx >= LBound(m_Ve) And idx <= UBound(m_Ve) Then
                m_Ve(idx) = Value
            End If
        End Set
    End Property


    ''' <summary>Rows of VaRmKind / VaRmName / VaRmId (2)</summary>
    Public ReadOnly Property MAX_VA_RM_KIND_NUM() As Integer
        Get
            ' GetLength(0) counts rows. For the (1, 3) declaration it returns 2, so loops should
            ' run up to this value minus one.
            Return m_VaRmKind.GetLength(0)
        End Get
    End Property

    ''' <summary>Columns of VaRmKind / VaRmName / VaRmId (4)</summary>
    Public ReadOnly Property MAX_VA_RM_KIND_COL_NUM() As Integer
        Get
            ' GetLength(1) counts columns and returns 4 here. The name and id grids have the same
            ' shape, so this value serves for all three grids.
            Return m_VaRmKind.GetLength(1)
        End Get
    End Property

    ''' <summary>Entries of VaMf (4)</summary>
    Public ReadOnly Property MAX_VA_MF_NUM() As Integer
        Get
            ' Length counts elements, not the upper bound: m_VaMf(3) gives 4.
            Return m_VaMf.Length
        End Get
    End Property

    ''' <summary>Entries of VaRm (4)</summary>
    Public ReadOnly Property MAX_VA_RM_NUM() As Integer
        Get
            Return m_VaRm.Length
        End Get
    End Property

End Class
