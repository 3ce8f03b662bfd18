' Administers a SQL Server store of words with British and American transcriptions, and the
' collocations attached to each word, through one Windows form. A data-access region calls one
' stored procedure per method, each opening and closing its own connection, and maps result rows
' onto PTEWord and PTECollocation objects. The form handlers move values between those objects and
' the controls, with txbWordId and txbCollocationId as the shared state that ties the word editor,
' the collocation grid and the collocation editor together. A queue of words to check, fetched
' from the ranking procedure, drives the search box through Next and Previous. A separate button
' bulk-copies rows from a local Access file into the server.
Imports System.Data.SqlClient
Imports System.Data.OleDb

''' <summary>
''' The form is both data layer and user interface. The data region's methods are Public and take or
''' return plain objects, so they run without touching any control.
''' </summary>
Public Class frmAdministrator

    'Local variables
    Private m_strConexion As String = My.Settings.ServerConnection
    ''' <summary>
    ''' Words returned by Ranking_GetWordsToCheck. It is refilled on load, when the homograph filter
    ''' changes and when Next wraps. Next and Previous read it at m_lngWords2CheckIndex.
    ''' </summary>
    Private m_lstWords2Check As List(Of String)
    ''' <summary>
    ''' Declared without As, so under implicit typing it holds its integer as Object and its
    ''' comparisons and increments are late bound. Next moves it up to 24 and then back to 0 with a
    ''' fresh list; Previous stops it at 0.
    ''' </summary>
    Private m_lngWords2CheckIndex = 0

    ''' <summary>
    ''' Only btnInsert and btnColInsert are wired here because their handlers have no Handles
    ''' clause. Adding a Handles clause to either as well would run the insert twice per click.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler btnInsert.Click, AddressOf btnInsert_Click
        AddHandler btnColInsert.Click, AddressOf btnColInsert_Click
    End Sub

#Region "Data Access (no form)"

    Public Function Word_Insert(ByVal Word As PTEWord) As Long

        Dim intResult As Nullable(Of Long)

        ' The Using block closes the connection even if a call inside throws; the explicit Close
        ' further down only covers the normal path.
        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Word_Insert"

                'Output parameter(s)
                Dim parIntId As New SqlParameter
                ' An output parameter needs no value; the procedure fills it, and it can be read
                ' only after the command has executed.
                With parIntId
                    .ParameterName = "@WordId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Output
                End With
                .Parameters.Add(parIntId)

                'Parameter(s)

                Dim parStrWord As New SqlParameter
                ' An NVarChar parameter with Size set sends at most Size characters, so a word
                ' longer than 100 characters is cut to 100, and transcriptions are cut to 255.
                With parStrWord
                    .ParameterName = "@Word"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Word.Word
                End With
                .Parameters.Add(parStrWord)

                Dim parBrE As New SqlParameter
                With parBrE
                    .ParameterName = "@BrE"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 255
                    .Direction = ParameterDirection.Input
                    .Value = Word.BrE
                End With
                .Parameters.Add(parBrE)

                Dim parAmE As New SqlParameter
                With parAmE
                    .ParameterName = "@AmE"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 255
                    .Direction = ParameterDirection.Input
                    .Value = Word.AmE
                End With
                .Parameters.Add(parAmE)

                Dim parBrEChecked As New SqlParameter
                With parBrEChecked
                    .ParameterName = "@BrEChecked"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    ' Booleans are mapped to 1 or 0 for the Bit parameters, True becoming 1.
                    .Value = IIf(Word.BrEChecked, 1, 0)
                End With
                .Parameters.Add(parBrEChecked)

                Dim parAmEChecked As New SqlParameter
                With parAmEChecked
                    .ParameterName = "@AmEChecked"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Word.AmEChecked, 1, 0)
                End With
                .Parameters.Add(parAmEChecked)

                Dim parHideRhyme As New SqlParameter
                With parHideRhyme
                    .ParameterName = "@HideRhyme"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Word.HideRhyme, 1, 0)
                End With
                .Parameters.Add(parHideRhyme)

                .Connection = Conexion
                .ExecuteNonQuery()
                ' Read after ExecuteNonQuery because output parameters are populated only once the
                ' procedure has run. CLng widens the Int result to the Long the function returns.
                intResult = CLng(.Parameters("@WordId").Value)
                .Dispose()
            End With
            Command = Nothing

            Conexion.Close()
        End Using

        Word_Insert = intResult

    End Function

    ''' <summary>
    ''' Sends every editable field of Word to sp_Word_Update, keyed by Word.Id, so the whole row is
    ''' written from the object rather than only changed fields. IsHomograph is not sent.
    ''' </summary>
    Public Sub Word_Update(ByVal Word As PTEWord)

        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Word_Update"

                'Parameter(s)

                Dim parIntId As New SqlParameter
                With parIntId
                    .ParameterName = "@WordId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Input
                    ' Word.Id must be set; Form2PTEWord takes it from txbWordId.
                    .Value = Word.Id
                End With
                .Parameters.Add(parIntId)

                Dim parStrWord As New SqlParameter
                With parStrWord
                    .ParameterName = "@Word"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Word.Word
                End With
                .Parameters.Add(parStrWord)

                Dim parBrE As New SqlParameter
                With parBrE
                    .ParameterName = "@BrE"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 255
                    .Direction = ParameterDirection.Input
                    .Value = Word.BrE
                End With
                .Parameters.Add(parBrE)

                Dim parAmE As New SqlParameter
                With parAmE
                    .ParameterName = "@AmE"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 255
                    .Direction = ParameterDirection.Input
                    .Value = Word.AmE
                End With
                .Parameters.Add(parAmE)

                Dim parBrEChecked As New SqlParameter
                With parBrEChecked
                    .ParameterName = "@BrEChecked"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Word.BrEChecked, 1, 0)
                End With
                .Parameters.Add(parBrEChecked)

                Dim parAmEChecked As New SqlParameter
                With parAmEChecked
                    .ParameterName = "@AmEChecked"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Word.AmEChecked, 1, 0)
                End With
                .Parameters.Add(parAmEChecked)

                Dim parHideRhyme As New SqlParameter
                With parHideRhyme
                    .ParameterName = "@HideRhyme"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Word.HideRhyme, 1, 0)
                End With
                .Parameters.Add(parHideRhyme)

                .Connection = Conexion
                .ExecuteNonQuery()
                .Dispose()
            End With
            Command = Nothing

            Conexion.Close()
        End Using

    End Sub

    Public Sub Word_Delete(ByVal WordId As Long)

        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Word_Delete"

                'Parameter(s)
                Dim parIntWordId As New SqlParameter
                With parIntWordId
                    .ParameterName = "@WordId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Input
                    .Value = WordId
                End With
                .Parameters.Add(parIntWordId)

                .Connection = Conexion
                .ExecuteNonQuery()
                .Dispose()
            End With
            Command = Nothing

            Conexion.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Loads one word by id. The same object is filled for each row read, so if several rows came
    ''' back the last one wins, and with no rows the returned PTEWord keeps its constructor
    ''' defaults. A NULL column leaves the matching property untouched.
    ''' </summary>
    Public Function Word_GetFromId(ByVal Id As Long) As PTEWord

        Dim oWord As New PTEWord

        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Word_GetFromId"

                'Parameter(s)
                Dim parIntWordId As New SqlParameter
                With parIntWordId
                    .ParameterName = "@WordId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Input
                    .Value = Id
                End With
                .Parameters.Add(parIntWordId)

                .Connection = Conexion
                ' The reader is not closed explicitly; closing the connection at the end of the
                ' Using releases it.
                Dim Reader As SqlDataReader = .ExecuteReader
                If Reader.HasRows Then
                    While Reader.Read
                        If Not IsDBNull(Reader("id")) Then oWord.Id = Reader("id")
                        If Not IsDBNull(Reader("word")) Then oWord.Word = Reader("word")
                        If Not IsDBNull(Reader("bre")) Then oWord.BrE = Reader("bre")
                        If Not IsDBNull(Reader("ame")) Then oWord.AmE = Reader("ame")
                        If Not IsDBNull(Reader("BrEChecked")) Then oWord.BrEChecked = Reader("BrEChecked")
                        If Not IsDBNull(Reader("AmEChecked")) Then oWord.AmEChecked = Reader("AmEChecked")
                        If Not IsDBNull(Reader("HideRhyme")) Then oWord.HideRhyme = Reader("HideRhyme")
                        ' IsHomograph is read only here, not in the list query, so lblHomograph
                        ' depends on loading the word by id.
                        If Not IsDBNull(Reader("IsHomograph")) Then oWord.IsHomograph = Reader("IsHomograph")
                    End While
                End If

                .Dispose()
            End With
            Command = Nothing

            Conexion.Close()
        End Using

        Word_GetFromId = oWord

    End Function

    ''' <summary>
    ''' Returns the words sp_Words_GetFromText finds for Text, one new PTEWord per row. With no
    ''' match the list is empty, never Nothing. These objects carry no IsHomograph value.
    ''' </summary>
    Public Function WordList_GetFromText(ByVal Text As String) As List(Of PTEWord)

        Dim lstWords As New List(Of PTEWord)
        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Words_GetFromText"

                'Parameter(s)

                Dim parStrWord As New SqlParameter
                With parStrWord
                    .ParameterName = "@Text"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 255
                    .Direction = ParameterDirection.Input
                    .Value = Text
                End With
                .Parameters.Add(parStrWord)

                .Connection = Conexion
                Dim Reader As SqlDataReader = .ExecuteReader
                If Reader.HasRows Then
                    While Reader.Read
                        ' A fresh object per row is needed; reusing one would make every list
                        ' entry refer to the last row read.
                        Dim oWord As New PTEWord
                        If Not IsDBNull(Reader("id")) Then oWord.Id = Reader("id")
                        If Not IsDBNull(Reader("word")) Then oWord.Word = Reader("word")
                        If Not IsDBNull(Reader("bre")) Then oWord.BrE = Reader("bre")
                        If Not IsDBNull(Reader("ame")) Then oWord.AmE = Reader("ame")
                        If Not IsDBNull(Reader("BrEChecked")) Then oWord.BrEChecked = Reader("BrEChecked")
                        If Not IsDBNull(Reader("AmEChecked")) Then oWord.AmEChecked = Reader("AmEChecked")
                        If Not IsDBNull(Reader("HideRhyme")) Then oWord.HideRhyme = Reader("HideRhyme")

                        lstWords.Add(oWord)
                    End While
                End If

                .Dispose()
            End With
            Command = Nothing


            Conexion.Close()
        End Using

        WordList_GetFromText = lstWords

    End Function

    ''' <summary>
    ''' Returns the collocations of one word as new objects, one per row, in the order the procedure
    ''' yields them. An empty list means the word has none.
    ''' </summary>
    Public Function CollocationList_GetFromWordId(ByVal WordId As Long) As List(Of PTECollocation)

        Dim lstCollocations As New List(Of PTECollocation)
        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Collocations_GetFromWordId"

                'Parameter(s)
                Dim parIntWordId As New SqlParameter
                With parIntWordId
                    .ParameterName = "@WordId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Input
                    .Value = WordId
                End With
                .Parameters.Add(parIntWordId)

                .Connection = Conexion
                Dim Reader As SqlDataReader = .ExecuteReader
                If Reader.HasRows Then
                    While Reader.Read
                        Dim oCollocation As New PTECollocation
                        If Not IsDBNull(Reader("id")) Then oCollocation.Id = Reader("id")
                        If Not IsDBNull(Reader("before")) Then oCollocation.Before = Reader("before")
                        ' SqlDataReader looks up a column name case-sensitively first and then
                        ' case-insensitively. So previousword here and PreviousWord in
                        ' Collocation_GetFromId reach the same column.
                        If Not IsDBNull(Reader("previousword")) Then oCollocation.PreviousWord = Reader("previousword")
                        If Not IsDBNull(Reader("FollowingWord")) Then oCollocation.FollowingWord = Reader("FollowingWord")
                        If Not IsDBNull(Reader("after")) Then oCollocation.After = Reader("after")
                        If Not IsDBNull(Reader("bre")) Then oCollocation.BrE = Reader("bre")
                        If Not IsDBNull(Reader("ame")) Then oCollocation.AmE = Reader("ame")
                        If Not IsDBNull(Reader("BrEChecked")) Then oCollocation.BrEChecked = Reader("BrEChecked")
                        If Not IsDBNull(Reader("AmEChecked")) Then oCollocation.AmEChecked = Reader("AmEChecked")

                        lstCollocations.Add(oCollocation)
                    End While
                End If

                .Dispose()
            End With
            Command = Nothing


            Conexion.Close()
        End Using

        CollocationList_GetFromWordId = lstCollocations

    End Function

    Public Function Collocation_Insert(ByVal Collocation As PTECollocation) As Long

        Dim intResult As Nullable(Of Long)

        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Collocation_Insert"

                'Output parameter(s)
                Dim parIntId As New SqlParameter
                With parIntId
                    .ParameterName = "@CollocationId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Output
                End With
                .Parameters.Add(parIntId)

                'Parameter(s) 

                Dim parIntWordId As New SqlParameter
                With parIntWordId
                    .ParameterName = "@WordId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Input
                    ' WordId links the row to its word; the form fills it from txbWordId.
                    .Value = Collocation.WordId
                End With
                .Parameters.Add(parIntWordId)

                Dim parStrBefore As New SqlParameter
                With parStrBefore
                    .ParameterName = "@Before"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.Before
                End With
                .Parameters.Add(parStrBefore)

                Dim parStrPreviousWord As New SqlParameter
                With parStrPreviousWord
                    .ParameterName = "@PreviousWord"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.PreviousWord
                End With
                .Parameters.Add(parStrPreviousWord)

                Dim parStrFollowingWord As New SqlParameter
                With parStrFollowingWord
                    .ParameterName = "@FollowingWord"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.FollowingWord
                End With
                .Parameters.Add(parStrFollowingWord)

                Dim parStrAfter As New SqlParameter
                With parStrAfter
                    .ParameterName = "@After"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.After
                End With
                .Parameters.Add(parStrAfter)

                Dim parBrE As New SqlParameter
                With parBrE
                    .ParameterName = "@BrE"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 255
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.BrE
                End With
                .Parameters.Add(parBrE)

                Dim parAmE As New SqlParameter
                With parAmE
                    .ParameterName = "@AmE"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 255
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.AmE
                End With
                .Parameters.Add(parAmE)

                Dim parBrEChecked As New SqlParameter
                With parBrEChecked
                    .ParameterName = "@BrEChecked"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Collocation.BrEChecked, 1, 0)
                End With
                .Parameters.Add(parBrEChecked)

                Dim parAmEChecked As New SqlParameter
                With parAmEChecked
                    .ParameterName = "@AmEChecked"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Collocation.AmEChecked, 1, 0)
                End With
                .Parameters.Add(parAmEChecked)

                .Connection = Conexion
                .ExecuteNonQuery()
                ' The new row's id. The callers in this form ignore it and reload the grid
                ' instead.
                intResult = CLng(.Parameters("@CollocationId").Value)
                .Dispose()
            End With
            Command = Nothing

            Conexion.Close()
        End Using

        Collocation_Insert = intResult

    End Function

    ''' <summary>
    ''' Rewrites every field of the collocation keyed by Collocation.Id, including WordId. The
    ''' object must therefore carry the owning word's id, which is why btnCheckAll sets it before
    ''' calling.
    ''' </summary>
    Public Sub Collocation_Update(ByVal Collocation As PTECollocation)

        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Collocation_Update"

                'Parameter(s)  
                Dim parIntId As New SqlParameter
                With parIntId
                    .ParameterName = "@CollocationId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.Id
                End With
                .Parameters.Add(parIntId)

                Dim parIntWordId As New SqlParameter
                With parIntWordId
                    .ParameterName = "@WordId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.WordId
                End With
                .Parameters.Add(parIntWordId)

                Dim parStrBefore As New SqlParameter
                With parStrBefore
                    .ParameterName = "@Before"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.Before
                End With
                .Parameters.Add(parStrBefore)

                Dim parStrPreviousWord As New SqlParameter
                With parStrPreviousWord
                    .ParameterName = "@PreviousWord"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.PreviousWord
                End With
                .Parameters.Add(parStrPreviousWord)

                Dim parStrFollowingWord As New SqlParameter
                With parStrFollowingWord
                    .ParameterName = "@FollowingWord"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.FollowingWord
                End With
                .Parameters.Add(parStrFollowingWord)

                Dim parStrAfter As New SqlParameter
                With parStrAfter
                    .ParameterName = "@After"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 100
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.After
                End With
                .Parameters.Add(parStrAfter)

                Dim parBrE As New SqlParameter
                With parBrE
                    .ParameterName = "@BrE"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 255
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.BrE
                End With
                .Parameters.Add(parBrE)

                Dim parAmE As New SqlParameter
                With parAmE
                    .ParameterName = "@AmE"
                    .SqlDbType = SqlDbType.NVarChar
                    .Size = 255
                    .Direction = ParameterDirection.Input
                    .Value = Collocation.AmE
                End With
                .Parameters.Add(parAmE)

                Dim parBrEChecked As New SqlParameter
                With parBrEChecked
                    .ParameterName = "@BrEChecked"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Collocation.BrEChecked, 1, 0)
                End With
                .Parameters.Add(parBrEChecked)

                Dim parAmEChecked As New SqlParameter
                With parAmEChecked
                    .ParameterName = "@AmEChecked"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Collocation.AmEChecked, 1, 0)
                End With
                .Parameters.Add(parAmEChecked)

                .Connection = Conexion
                .ExecuteNonQuery()
                .Dispose()
            End With
            Command = Nothing

            Conexion.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Deletes one collocation by id. The grid is not touched here, so callers reload it.
    ''' </summary>
    Public Sub Collocation_Delete(ByVal CollocationId As Long)

        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Collocation_Delete"

                'Parameter(s)
                Dim parIntCollocationId As New SqlParameter
                With parIntCollocationId
                    .ParameterName = "@CollocationId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Input
                    .Value = CollocationId
                End With
                .Parameters.Add(parIntCollocationId)

                .Connection = Conexion
                .ExecuteNonQuery()
                .Dispose()
            End With
            Command = Nothing

            Conexion.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Loads one collocation by id with the same last-row-wins and NULL-skipping rules as
    ''' Word_GetFromId. WordId is not read back into the object.
    ''' </summary>
    Public Function Collocation_GetFromId(ByVal Id As Long) As PTECollocation

        ' This method reads the connection setting itself instead of using m_strConexion, so a
        ' change to the field alone does not reach it.
        Dim strConexion As String = My.Settings.ServerConnection

        Dim oCollocation As New PTECollocation

        Using Conexion As New SqlConnection(strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Collocation_GetFromId"

                'Parameter(s)
                Dim parIntCollocationId As New SqlParameter
                With parIntCollocationId
                    .ParameterName = "@CollocationId"
                    .SqlDbType = SqlDbType.Int
                    .Direction = ParameterDirection.Input
                    .Value = Id
                End With
                .Parameters.Add(parIntCollocationId)

                .Connection = Conexion
                Dim Reader As SqlDataReader = .ExecuteReader
                If Reader.HasRows Then
                    While Reader.Read
                        If Not IsDBNull(Reader("id")) Then oCollocation.Id = Reader("id")
                        If Not IsDBNull(Reader("before")) Then oCollocation.Before = Reader("before")
                        If Not IsDBNull(Reader("PreviousWord")) Then oCollocation.PreviousWord = Reader("PreviousWord")
                        If Not IsDBNull(Reader("FollowingWord")) Then oCollocation.FollowingWord = Reader("FollowingWord")
                        If Not IsDBNull(Reader("after")) Then oCollocation.After = Reader("after")
                        If Not IsDBNull(Reader("bre")) Then oCollocation.BrE = Reader("bre")
                        If Not IsDBNull(Reader("ame")) Then oCollocation.AmE = Reader("ame")
                        If Not IsDBNull(Reader("BrEChecked")) Then oCollocation.BrEChecked = Reader("BrEChecked")
                        If Not IsDBNull(Reader("AmEChecked")) Then oCollocation.AmEChecked = Reader("AmEChecked")
                    End While
                End If

                .Dispose()
            End With
            Command = Nothing


            Conexion.Close()
        End Using

        Collocation_GetFromId = oCollocation

    End Function

    ''' <summary>
    ''' Returns the words the ranking procedure lists for checking, with the homograph flag sent as
    ''' a Bit. Rows whose word is NULL are skipped, so the list can be shorter than the result set.
    ''' </summary>
    Public Function Ranking_GetWordsToCheck(ByVal Homographs As Boolean) As List(Of String)

        Dim lstWords As New List(Of String)
        Using Conexion As New SqlConnection(m_strConexion)
            Conexion.Open()

            Dim Command As New SqlCommand
            With Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "sp_Ranking_GetWordsToCheck"

                'Parameters

                Dim parBolHomographs As New SqlParameter
                With parBolHomographs
                    .ParameterName = "@Homographs"
                    .SqlDbType = SqlDbType.Bit
                    .Direction = ParameterDirection.Input
                    .Value = IIf(Homographs, 1, 0)
                End With
                .Parameters.Add(parBolHomographs)

                .Connection = Conexion
                Dim Reader As SqlDataReader = .ExecuteReader
                If Reader.HasRows Then
                    While Reader.Read
                        If Not IsDBNull(Reader("word")) Then lstWords.Add(Reader("word"))
                    End While
                End If

                .Dispose()
            End With
            Command = Nothing


            Conexion.Close()
        End Using

        Ranking_GetWordsToCheck = lstWords

    End Function

#End Region

    ''' <summary>
    ''' Copies every row of the words table in a local Access file to the server through
    ''' Word_Insert, in alphabetical order of word. That means one insert and one server connection
    ''' per row. The file is looked for in the executable's folder, or in its parent when that
    ''' folder is named bin. Ids come from the server.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim strLentaPath As String = Application.ExecutablePath
        strLentaPath = System.IO.Path.GetDirectoryName(strLentaPath)
        ' A folder path ending in \bin loses those four characters, so the database is opened from
        ' the folder above it.
        If strLentaPath.EndsWith("\bin") Then strLentaPath = strLentaPath.Substring(0, Len(strLentaPath) - 4)

        Dim strAccessCN As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + strLentaPath + "\PhoTransEditDB.mdb;Jet OLEDB:Database Password=<access-password>;Mode=ReadWrite;Persist Security Info=False"
        Dim strSQL As String
        Dim Conexion As New OleDbConnection(strAccessCN)
        Dim Command As OleDbCommand
        Dim Reader As OleDbDataReader

        Conexion.Open()
        strSQL = "SELECT * FROM words order by word"
        Command = New OleDbCommand(strSQL, Conexion)
        Reader = Command.ExecuteReader
        ' Counter shown in lblMessage, starting at 1 so the first row reads as 1 - word.
        Dim lngMessage As Long = 1
        While Reader.Read

            ' Each column is assigned straight to a typed variable, so every row is expected to
            ' hold values in these columns.
            Dim strWord As String = Reader("Word")
            Dim strBrE As String = Reader("BrE")
            Dim strBrE2 As String = Reader("BrE2")
            Dim strAmE As String = Reader("AmE")
            Dim strAmE2 As String = Reader("AmE2")
            Dim bolBrEChecked As Boolean = Reader("BrEChecked")
            Dim bolAmEChecked As Boolean = Reader("AmeChecked")
            Dim bolHideRhyme As Boolean = Reader("HideRhyme")
            Dim oWord As New PTEWord
            With oWord
                .Word = strWord
                .BrE = strBrE
                .AmE = strAmE
                .BrEChecked = bolBrEChecked
                .AmEChecked = bolAmEChecked
                .HideRhyme = bolHideRhyme
            End With
            Word_Insert(oWord)
            ' DoEvents lets the form repaint lblMessage and handle input between inserts, since
            ' the loop runs on the UI thread.
            Application.DoEvents()
            lblMessage.Text = lngMessage & " - " & strWord
            lngMessage += 1

        End While
        ' This method does not use Using, so these calls are what release the reader, command and
        ' connection.
        Reader.Close()
        Command.Dispose()
        Conexion.Close()
        Reader = Nothing
        Command = Nothing

    End Sub

#Region "About Form"

    '' Find words
    Private Sub txbWordSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txbWordSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops Enter from reaching the text box, and the search then runs
            ' the same way as Refresh.
            e.SuppressKeyPress = True
            WordList2Form()
        End If
    End Sub

    ''' <summary>
    ''' Fills lbxWords with the words matching the search text. DisplayMember and ValueMember are
    ''' set before DataSource, so the binding uses Word for display and Id for SelectedValue from
    ''' the start. Binding a non-empty list selects its first item, which loads that word and its
    ''' collocations through lbxWords_SelectedIndexChanged.
    ''' </summary>
    Private Sub WordList2Form()

        ' The wait cursor covers the database round trip and the load that the selection change
        ' triggers.
        Me.Cursor = Cursors.WaitCursor

        Dim lstWords As List(Of PTEWord) = WordList_GetFromText(txbWordSearch.Text)

        lbxWords.DisplayMember = "Word"
        lbxWords.ValueMember = "Id"
        lbxWords.DataSource = lstWords

        Me.Cursor = Cursors.Default
    End Sub

    '' Collocation grid
    Private Sub CollocationList2Form()

        ' Reads the collocations for the id in txbWordId, so PTEWord2Form must have set it first.
        ' The text is converted to the Long parameter implicitly.
        Dim lstCollocations As List(Of PTECollocation) = CollocationList_GetFromWordId(txbWordId.Text)

        Dim ds As New BindingSource
        ' Wrapping the list in a BindingSource lets the grid generate its columns from the public
        ' properties of PTECollocation.
        ds.DataSource = lstCollocations
        DataGridView1.DataSource = ds
        ' Columns 0 and 1 are hidden, but column 0 is still read as the collocation id by
        ' DataGridView1_SelectionChanged and btnDeleteAll.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.AutoResizeColumns()

        ' With no rows the editor fields are cleared, since no selection would do it. Otherwise
        ' row 0 is marked selected so the editor shows the first collocation.
        If lstCollocations.Count < 1 Then
            CleanCollocationForm()
        Else
            DataGridView1.Rows(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Loads the word whose id is in txbWordId into the editor, then its collocations. Writing
    ''' oWord.Id back to txbWordId raises txbWordId_TextChanged, which keeps Update and Delete in
    ''' step with the loaded id.
    ''' </summary>
    Private Sub PTEWord2Form()

        Dim oWord As PTEWord = Word_GetFromId(txbWordId.Text)

        txbWordId.Text = oWord.Id
        txbWord.Text = oWord.Word
        txbBrE.Text = oWord.BrE
        txbAmE.Text = oWord.AmE
        chkBrE.Checked = oWord.BrEChecked
        chkAmE.Checked = oWord.AmEChecked
        chkHideRhyme.Checked = oWord.HideRhyme

        ' lblHomograph shows only for a word whose stored IsHomograph is true.
        If oWord.IsHomograph = True Then
            lblHomograph.Visible = True
        Else
            lblHomograph.Visible = False
        End If


        lblCollocationWord.Text = oWord.Word

        ' Must come after txbWordId is written, because CollocationList2Form reads the id from
        ' that box.
        CollocationList2Form()

    End Sub

    ''' <summary>
    ''' Builds a PTEWord from the editor for Word_Update. txbWordId must hold a number; btnUpdate is
    ''' enabled only while it is non-empty.
    ''' </summary>
    Private Function Form2PTEWord() As PTEWord

        Dim oWord As New PTEWord

        With oWord
            .Id = txbWordId.Text
            .Word = txbWord.Text
            .BrE = txbBrE.Text
            .AmE = txbAmE.Text
            .BrEChecked = chkBrE.Checked
            .AmEChecked = chkAmE.Checked
            .HideRhyme = chkHideRhyme.Checked
        End With

        Form2PTEWord = oWord

    End Function

    ''' <summary>
    ''' Clears only the word editor. Emptying txbWordId disables Update and Delete through its
    ''' TextChanged handler, while the grid, the collocation fields and lblHomograph keep their
    ''' contents.
    ''' </summary>
    Private Sub CleanForm()

        txbWordId.Text = ""
        txbWord.Text = ""
        txbBrE.Text = ""
        txbAmE.Text = ""
        chkBrE.Checked = False
        chkAmE.Checked = False
        chkHideRhyme.Checked = False
    End Sub

    ''' <summary>
    ''' Reads the id from txbCollocationId, which DataGridView1_SelectionChanged sets just before,
    ''' and fills the collocation editor from the database row.
    ''' </summary>
    Private Sub PTECollocation2Form()

        Dim oCollocation As PTECollocation = Collocation_GetFromId(txbCollocationId.Text)

        txbCollocationId.Text = oCollocation.Id
        txbColBefore.Text = oCollocation.Before
        txbColPrevious.Text = oCollocation.PreviousWord
        txbColFollowing.Text = oCollocation.FollowingWord
        txbColAfter.Text = oCollocation.After
        txbColBrE.Text = oCollocation.BrE
        txbColAmE.Text = oCollocation.AmE
        chkColBrE.Checked = oCollocation.BrEChecked
        chkColAmE.Checked = oCollocation.AmEChecked

    End Sub

    ''' <summary>
    ''' Builds a PTECollocation from the collocation editor, taking WordId from the loaded word.
    ''' </summary>
    Private Function Form2PTECollocation() As PTECollocation

        Dim oCollocation As New PTECollocation

        With oCollocation
            ' Id is set only when a collocation is loaded. After CleanCollocationForm it keeps its
            ' default, which Collocation_Insert does not send anyway.
            If Not txbCollocationId.Text = "" Then .Id = txbCollocationId.Text
            .WordId = txbWordId.Text
            .Before = txbColBefore.Text
            .PreviousWord = txbColPrevious.Text
            .FollowingWord = txbColFollowing.Text
            .After = txbColAfter.Text
            .BrE = txbColBrE.Text
            .BrEChecked = chkColBrE.Checked
            .AmE = txbColAmE.Text
            .AmEChecked = chkColAmE.Checked
        End With

        Form2PTECollocation = oCollocation

    End Function

    ''' <summary>
    ''' Empties the collocation editor without changing the grid or its selection.
    ''' </summary>
    Private Sub CleanCollocationForm()

        txbCollocationId.Text = ""
        txbColBefore.Text = ""
        txbColPrevious.Text = ""
        txbColFollowing.Text = ""
        txbColAfter.Text = ""
        txbColBrE.Text = ""
        txbColAmE.Text = ""
        chkColBrE.Checked = False
        chkColAmE.Checked = False

    End Sub

    '' Actions
    Private Sub btnCleanForm_Click(sender As Object, e As EventArgs) Handles btnCleanForm.Click
        CleanForm()
    End Sub

    Private Sub lbxWords_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxWords.SelectedIndexChanged

        ' SelectedValue is the Id member chosen in WordList2Form. A search that found no words
        ' leaves nothing selected, and the loaded word stays.
        If lbxWords.SelectedIndex < 0 Then Exit Sub
        ' Setting the id first matters, because PTEWord2Form loads whatever txbWordId holds.
        txbWordId.Text = lbxWords.SelectedValue

        PTEWord2Form()

    End Sub

    Private Sub txbWordId_TextChanged(sender As Object, e As EventArgs) Handles txbWordId.TextChanged

        ' Update and Delete are enabled while a word id is loaded, and disabled when it empties.
        btnUpdate.Enabled = txbWordId.Text <> ""
        btnDelete.Enabled = txbWordId.Text <> ""

    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        ' Word, BrE and AmE must all be non-empty. The id is not checked here because the button
        ' is disabled without one. And evaluates every test, which is harmless for these string
        ' comparisons.
        If Not txbWord.Text = "" And Not txbBrE.Text = "" And Not txbAmE.Text = "" Then
            Dim oWord As PTEWord = Form2PTEWord()
            Word_Update(oWord)
        Else
            MsgBox("Word and/or transcriptions not provided", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs)

        ' The same fields as Update are required; the id comes back from the database.
        If Not txbWord.Text = "" And Not txbBrE.Text = "" And Not txbAmE.Text = "" Then
            Dim oWord As New PTEWord
            With oWord
                .Word = txbWord.Text
                .BrE = txbBrE.Text
                .AmE = txbAmE.Text
                .BrEChecked = chkBrE.Checked
                .AmEChecked = chkAmE.Checked
                .HideRhyme = chkHideRhyme.Checked
            End With
            ' Writing the returned id makes the new word the current one, which enables Update and
            ' Delete. The list box is not refreshed, so the new word appears there only after
            ' another search.
            txbWordId.Text = Word_Insert(oWord)
        Else
            MsgBox("Word and/or transcriptions not provided", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        If Not txbWordId.Text = "" Then
            ' The id is converted to Long implicitly. The editor and list keep showing the deleted
            ' word until they are cleared or searched again.
            Word_Delete(txbWordId.Text)
        Else
            MsgBox("Word id not provided", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btnCleanCollocationForm_Click(sender As Object, e As EventArgs) Handles btnCleanCollocationForm.Click
        CleanCollocationForm()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        'Get collocation id
        If Not DataGridView1.CurrentRow Is Nothing Then
            ' Cell 0 of the current row is taken as the collocation id. PTECollocation2Form then
            ' reloads that row from the database rather than reading the grid cells.
            txbCollocationId.Text = DataGridView1.CurrentRow.Cells(0).Value
            PTECollocation2Form()
        Else
            ' No current row, for example after the grid is rebound to an empty list, clears the
            ' editor.
            CleanCollocationForm()
        End If
    End Sub

    ' Check search
    Private Sub frmAdministrator_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Fetches the check queue with the current homograph setting and searches for its first
        ' word; the index field starts at 0 to match.
        m_lstWords2Check = Ranking_GetWordsToCheck(chkHomograph.Checked)

        txbWordSearch.Text = m_lstWords2Check(0)

        WordList2Form()

    End Sub

    Private Sub txbWordSearch_TextChanged(sender As Object, e As EventArgs) Handles txbWordSearch.TextChanged

    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' At index 23, Next shows item 24. At 24 the list is fetched again and item 0 is shown, so
        ' at most the first 25 words of each fetch are visited.
        If m_lngWords2CheckIndex = 24 Then
            m_lstWords2Check = Ranking_GetWordsToCheck(chkHomograph.Checked)
            m_lngWords2CheckIndex = 0
        Else
            m_lngWords2CheckIndex += 1
        End If
        txbWordSearch.Text = m_lstWords2Check(m_lngWords2CheckIndex)
        WordList2Form()

    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        ' Previous stops at 0 and never wraps or refetches.
        If m_lngWords2CheckIndex > 0 Then m_lngWords2CheckIndex -= 1
        txbWordSearch.Text = m_lstWords2Check(m_lngWords2CheckIndex)
        WordList2Form()
    End Sub

    ''' <summary>
    ''' Inserts 38 collocations for the loaded word, one per entry in lstVerb as PreviousWord. Each
    ''' uses the editor's transcriptions, marked checked for both accents. Before, FollowingWord and
    ''' After keep the object's defaults, and the grid is not reloaded afterwards.
    ''' </summary>
    Private Sub btnColVerb_Click(sender As Object, e As EventArgs) Handles btnColVerb.Click
        ' Insert verb previous words
        Dim oCollocation As New PTECollocation
        With oCollocation
            .BrE = txbColBrE.Text
            .BrEChecked = True
            .AmE = txbColAmE.Text
            .AmEChecked = True
            .WordId = txbWordId.Text
        End With
        Dim lstVerb As New List(Of String)
        lstVerb.Add("to")
        lstVerb.Add("i")
        lstVerb.Add("you")
        lstVerb.Add("we")
        lstVerb.Add("they")
        lstVerb.Add("will")
        lstVerb.Add("will not")
        lstVerb.Add("won't")
        lstVerb.Add("do i")
        lstVerb.Add("do you")
        lstVerb.Add("does he")
        lstVerb.Add("does she")
        lstVerb.Add("does it")
        lstVerb.Add("do we")
        lstVerb.Add("do they")
        lstVerb.Add("did i")
        lstVerb.Add("did you")
        lstVerb.Add("did he")
        lstVerb.Add("did she")
        lstVerb.Add("did it")
        lstVerb.Add("did we")
        lstVerb.Add("did they")
        lstVerb.Add("don't i")
        lstVerb.Add("don't you")
        lstVerb.Add("doesn't he")
        lstVerb.Add("doesn't she")
        lstVerb.Add("doesn't it")
        lstVerb.Add("don't we")
        lstVerb.Add("don't they")
        lstVerb.Add("didn't i")
        lstVerb.Add("didn't you")
        lstVerb.Add("didn't he")
        lstVerb.Add("didn't she")
        lstVerb.Add("didn't it")
        lstVerb.Add("didn't we")
        lstVerb.Add("didn't they")
        lstVerb.Add("let's")
        lstVerb.Add("shall")
        For i = 0 To lstVerb.Count - 1
            ' One object is reused, which works because Collocation_Insert copies the fields into
            ' fresh parameters on each call and does not send Id.
            oCollocation.PreviousWord = lstVerb(i)
            Collocation_Insert(oCollocation)
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as btnColVerb with three pronouns, giving three inserts, also without reloading
    ''' the grid.
    ''' </summary>
    Private Sub btnCol3rdPerson_Click(sender As Object, e As EventArgs) Handles btnCol3rdPerson.Click
        ' Insert 3rd person previous words
        Dim oCollocation As New PTECollocation
        With oCollocation
            .BrE = txbColBrE.Text
            .BrEChecked = True
            .AmE = txbColAmE.Text
            .AmEChecked = True
            .WordId = txbWordId.Text
        End With
        Dim lstVerb As New List(Of String)
        lstVerb.Add("he")
        lstVerb.Add("she")
        lstVerb.Add("it")
        For i = 0 To lstVerb.Count - 1
            oCollocation.PreviousWord = lstVerb(i)
            Collocation_Insert(oCollocation)
        Next

    End Sub

    Private Sub btnColUpdate_Click(sender As Object, e As EventArgs) Handles btnColUpdate.Click

        ' Needs at least one of the four context words, plus a loaded word id and both
        ' transcriptions. For example, a filled Previous box with a word id and both
        ' transcriptions passes; if all four context boxes are empty it fails whatever else is
        ' set.
        If (Not txbColBefore.Text = "" Or Not txbColPrevious.Text = "" Or Not txbColFollowing.Text = "" Or Not txbColAfter.Text = "") And Not txbWordId.Text = "" And Not txbColBrE.Text = "" And Not txbColAmE.Text = "" Then
            ' Update does not reload the grid, so changed values show there only after Refresh.
            Dim oCollocation As PTECollocation = Form2PTECollocation()
            Collocation_Update(oCollocation)
        Else
            MsgBox("WordId, Previous or after words and/or transcriptions not provided", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btnColInsert_Click(sender As Object, e As EventArgs)

        ' The same fields as Update are required; the collocation belongs to the loaded word.
        If (Not txbColBefore.Text = "" Or Not txbColPrevious.Text = "" Or Not txbColFollowing.Text = "" Or Not txbColAfter.Text = "") And Not txbWordId.Text = "" And Not txbColBrE.Text = "" And Not txbColAmE.Text = "" Then
            Dim oCollocation As PTECollocation = Form2PTECollocation()
            ' The grid is reloaded so the new row appears, and its first row is selected again.
            Collocation_Insert(oCollocation)
            CollocationList2Form()
        Else
            MsgBox("WordId, Previous or after words and/or transcriptions not provided", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btnColDelete_Click(sender As Object, e As EventArgs) Handles btnColDelete.Click

        If Not txbCollocationId.Text = "" Then
            ' Reloading after the delete reselects row 0, or clears the editor when no rows
            ' remain.
            Collocation_Delete(txbCollocationId.Text)
            CollocationList2Form()
        Else
            MsgBox("Collocation Id not provided", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        WordList2Form()
    End Sub

    Private Sub btnColRefresh_Click(sender As Object, e As EventArgs) Handles btnColRefresh.Click
        CollocationList2Form()
    End Sub

    Private Sub btnDeleteAll_Click(sender As Object, e As EventArgs) Handles btnDeleteAll.Click
        If MsgBox("Are you sure you want to delete all collocations?", vbYesNo) = vbYes Then
            Cursor = Cursors.WaitCursor
            ' The grid is not rebound inside the loop, so RowCount and row indices stay valid
            ' while rows are deleted in the database. The reload after the If runs whether or not
            ' the user confirmed.
            For i = 0 To DataGridView1.RowCount - 1
                ' DoEvents keeps the form responsive between the per-row delete calls.
                Application.DoEvents()
                ' Only rows whose cells 8 and 9 both equal False are deleted; the others stay.
                If DataGridView1.Rows(i).Cells(8).Value = False And DataGridView1.Rows(i).Cells(9).Value = False Then
                    Collocation_Delete(DataGridView1.Rows(i).Cells(0).Value)
                End If
            Next
            Cursor = Cursors.Default
        End If
        CollocationList2Form()
    End Sub

    Private Sub btnCheckAll_Click(sender As Object, e As EventArgs) Handles btnCheckAll.Click
        ' Marks every collocation of the loaded word as checked for both accents, one update per
        ' row on its own connection, then reloads the grid.
        Cursor = Cursors.WaitCursor
        ' The list is fetched once before the loop, so each update works from the values read at
        ' that moment.
        For Each oCollocation As PTECollocation In CollocationList_GetFromWordId(txbWordId.Text)
            ' The list does not carry WordId, so it is set from the loaded word before the update.
            oCollocation.WordId = txbWordId.Text
            oCollocation.BrEChecked = True
            oCollocation.AmEChecked = True
            Collocation_Update(oCollocation)
        Next
        Cursor = Cursors.Default
        CollocationList2Form()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub btnCopyWord_Click(sender As Object, e As EventArgs) Handles btnCopyWord.Click
        ' Stores the current word and its transcriptions in the freeze fields, which
        ' btnCopyFromMemo later copies back into the word editor.
        lblFreezeWord.Text = txbWord.Text
        txbFreezeBrE.Text = txbBrE.Text
        txbFreezeAmE.Text = txbAmE.Text
    End Sub

    Private Sub btnCopy2Collocation_Click(sender As Object, e As EventArgs) Handles btnCopy2Collocation.Click
        ' Copies the word's transcriptions into the collocation fields, the values that btnColVerb
        ' and btnCol3rdPerson insert.
        txbColBrE.Text = txbBrE.Text
        txbColAmE.Text = txbAmE.Text
    End Sub

    Private Sub chkHomograph_CheckedChanged(sender As Object, e As EventArgs) Handles chkHomograph.CheckedChanged
        ' The list is refetched for the new filter and Next and Previous start again from its first
        ' word.
        m_lstWords2Check = Ranking_GetWordsToCheck(chkHomograph.Checked)
        m_lngWords2CheckIndex = 0

        txbWordSearch.Text = m_lstWords2Check(0)

        WordList2Form()
    End Sub

    Private Sub btnCopyFromMemo_Click(sender As Object, e As EventArgs) Handles btnCopyFromMemo.Click
        ' Restores only the transcriptions from the freeze fields; the word text and lblFreezeWord
        ' are left as they are.
        txbBrE.Text = txbFreezeBrE.Text
        txbAmE.Text = txbFreezeAmE.Text
    End Sub

#End Region

End Class
