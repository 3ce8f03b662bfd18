''' <summary>
''' Holds one collocation record as plain fields behind get/set properties, with no logic: two Long
''' identifiers, four context strings, BrE and AmE strings, and two Boolean flags. Each property
''' reads and writes only its own backing field, so values are stored exactly as assigned, with no
''' validation, trimming or cross-field checks.
''' </summary>
Public Class PTECollocation
    Private m_lngId As Long
    Private m_lngWordId As Long
    ''' <summary>
    ''' With no constructor, the four context strings start as Nothing rather than empty strings, so
    ''' callers reading them before assignment must allow for Nothing.
    ''' </summary>
    Private m_strBefore As String
    Private m_strPreviousWord As String
    Private m_strFollowingWord As String
    Private m_strAfter As String
    Private m_strBrE As String
    Private m_strAmE As String
    ''' <summary>
    ''' Both flags default to False and are not tied to BrE or AmE; setting a string never changes
    ''' its flag, and a flag can be True while its string is Nothing.
    ''' </summary>
    Private m_blnBrEChecked As Boolean
    ''' <summary>
    ''' VB identifiers are case-insensitive, so this casing differs from AmEChecked with no effect.
    ''' </summary>
    Private m_blnAmeChecked As Boolean

    Public Property Id() As Long
        Get
            Return m_lngId
        End Get
        Set(ByVal value As Long)
            m_lngId = value
        End Set
    End Property

    Public Property WordId() As Long
        Get
            Return m_lngWordId
        End Get
        Set(ByVal value As Long)
            m_lngWordId = value
        End Set
    End Property

    Public Property Before() As String
        Get
            Return m_strBefore
        End Get
        Set(ByVal value As String)
            m_strBefore = value
        End Set
    End Property

    Public Property PreviousWord() As String
        Get
            Return m_strPreviousWord
        End Get
        Set(ByVal value As String)
            m_strPreviousWord = value
        End Set
    End Property

    Public Property FollowingWord() As String
        Get
            Return m_strFollowingWord
        End Get
        Set(ByVal value As String)
            m_strFollowingWord = value
        End Set
    End Property

    Public Property After() As String
        Get
            Return m_strAfter
        End Get
        Set(ByVal value As String)
            m_strAfter = value
        End Set
    End Property

    Public Property BrE() As String
        Get
            Return m_strBrE
        End Get
        Set(ByVal value As String)
            m_strBrE = value
        End Set
    End Property

    Public Property AmE() As String
        Get
            Return m_strAmE
        End Get
        Set(ByVal value As String)
            m_strAmE = value
        End Set
    End Property

    Public Property BrEChecked() As Boolean
        Get
            Return m_blnBrEChecked
        End Get
        Set(ByVal value As Boolean)
            m_blnBrEChecked = value
        End Set
    End Property

    Public Property AmEChecked() As Boolean
        Get
            Return m_blnAmeChecked
        End Get
        Set(ByVal value As Boolean)
            m_blnAmeChecked = value
        End Set
    End Property
End Class
