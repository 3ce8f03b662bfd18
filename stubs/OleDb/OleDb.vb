' Stand-in for Jet/OleDb on Mono: Mono's System.Data.OleDb throws "OleDb is not implemented" and
' Jet can't be had off Windows. These are only the System.Data.OleDb members the forms call; the
' program's own types shadow System.Data's, and they hand on to SQLite through Mono.Data.Sqlite.
' Compiled into the program only when not building on Windows (see src/PhoTransEdit.vbproj).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly m_objConexion As SqliteConnection

        ''' <summary>
        ''' Opens the file named by Data Source, reading Windows "\" as this system's separator.
        ''' The Jet provider, password and other Jet keywords are ignored.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Dim objJet As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim strFichero As String = CStr(objJet("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            ' Like Jet, a missing file fails to open rather than being created empty.
            m_objConexion = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = strFichero, .FailIfMissing = True}.ToString())
        End Sub

        Public Sub Open()
            m_objConexion.Open()
        End Sub

        Public Sub Close()
            m_objConexion.Close()
        End Sub

        Public Sub Dispose()
            m_objConexion.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly m_objComando As SqliteCommand

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            m_objComando = New SqliteCommand(cmdText, connection.m_objConexion)
            Parameters = New OleDbParameterCollection(m_objComando.Parameters)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(m_objComando.ExecuteReader())
        End Function

        Public Sub Dispose()
            m_objComando.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly m_objParametros As SqliteParameterCollection

        Friend Sub New(ByVal objParametros As SqliteParameterCollection)
            m_objParametros = objParametros
        End Sub

        ''' <summary>"?" marks bind by position, as in Jet: the parameter goes in unnamed.</summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            m_objParametros.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly m_objLector As SqliteDataReader

        Friend Sub New(ByVal objLector As SqliteDataReader)
            m_objLector = objLector
        End Sub

        Public Function Read() As Boolean
            Return m_objLector.Read()
        End Function

        ''' <summary>The column's value; Mono.Data.Sqlite matches the name without regard to case, as Jet does.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return m_objLector(name)
            End Get
        End Property

        Public Sub Close()
            m_objLector.Close()
        End Sub
    End Class

End Namespace
