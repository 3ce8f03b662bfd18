''' <summary>
''' Holds one word record as private fields behind read-write properties; every getter returns its
''' field and every setter stores the value as given, with no checks, defaults or derived values.
''' </summary>
Public Class PTEWord
    ''' <summary>
    ''' Stays 0 until a caller sets it, since nothing assigns it on construction.
    ''' </summary>
    Private m_lngId As Long
    ''' <summary>
    ''' These three strings start as Nothing, not empty, so calling a member such as Length on one
    ''' that was never set throws.
    ''' </summary>
    Private m_strWord As String
    Private m_strBrE As String
    Private m_strAmE As String
    ''' <summary>
    ''' The four flags start False and change only through their setters.
    ''' </summary>
    Private m_blnBrEChecked As Boolean
    ''' <summary>
    ''' Backs AmEChecked; Visual Basic names ignore case, so the spelling difference has no effect.
    ''' </summary>
    Private m_blnAmeChecked As Boolean
    Private m_blnHideRhyme As Boolean
    Private m_blnIsHomograph As Boolean

    Public Property Id() As Long
        Get
            Return m_lngId
        End Get
        Set(ByVal value As Long)
            m_lngId = value
        End Set
    End Property

    Public Property Word() As String
        Get
            Return m_strWord
        End Get
        Set(ByVal value As String)
            m_strWord = value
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

    Public Property HideRhyme() As Boolean
        Get
            Return m_blnHideRhyme
        End Get
        Set(ByVal value As Boolean)
            m_blnHideRhyme = value
        End Set
    End Property

    Public Property IsHomograph() As Boolean
        Get
            Return m_blnIsHomograph
        End Get
        Set(ByVal value As Boolean)
            m_blnIsHomograph = value
        End Set
    End Property
End Class
