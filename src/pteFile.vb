''' <summary>
''' Keeps a file's name, path and a saved flag together as a simple value holder, whose properties
''' read and write the fields directly with no checks on the name or path.
''' </summary>
Public Class pteFile
    Private m_FileName As String
    Private m_FilePath As String
    Private m_blnSaved As Boolean

    ''' <summary>
    ''' Uses empty strings rather than Nothing, so a new instance's name and path can be read or
    ''' concatenated at once.
    ''' </summary>
    Public Sub New()
        m_FileName = ""
        m_FilePath = ""
        m_blnSaved = False

    End Sub

    Public Sub New(ByVal FileName As String, ByVal FilePath As String, ByVal Saved As Boolean)
        m_FileName = FileName
        m_FilePath = FilePath
        m_blnSaved = Saved
    End Sub

    Public Property FileName() As String
        Get
            Return m_FileName
        End Get
        Set(ByVal Value As String)
            m_FileName = Value
        End Set
    End Property

    Public Property FilePath() As String
        Get
            Return m_FilePath
        End Get
        Set(ByVal Value As String)
            m_FilePath = Value
        End Set
    End Property

    Public Property Saved() As Boolean
        Get
            Return m_blnSaved
        End Get
        Set(ByVal Value As Boolean)
            m_blnSaved = Value
        End Set
    End Property

End Class
