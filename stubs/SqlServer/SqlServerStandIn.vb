' Stand-in for the SQL Server that frmAdministrator reaches through System.Data.SqlClient. It
' listens on 127.0.0.1 only and speaks the part of TDS 7.4 (MS-TDS) that Mono's SqlClient uses:
' prelogin without encryption, login, RPC calls of stored procedures with Int, NVarChar and Bit
' parameters, their result sets, output parameters and done tokens. It runs the eleven stored
' procedures that frmAdministrator calls on an SQLite file, through Mono.Data.Sqlite.
' Usage: SqlServerStandIn.exe [port] [server database] [desktop database PhoTransEditDB.mdb]
' A server database without tables is filled with the desktop database's words, ranked in their
' order; a word in two rows is a homograph.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Mono.Data.Sqlite

Module SqlServerStandIn

    ' TDS packet types, tokens and data types used here.
    Private Const PKT_RPC As Byte = &H3, PKT_REPLY As Byte = &H4, PKT_ATTENTION As Byte = &H6
    Private Const PKT_LOGIN7 As Byte = &H10, PKT_PRELOGIN As Byte = &H12
    Private Const TOK_COLMETADATA As Byte = &H81, TOK_ROW As Byte = &HD1, TOK_RETURNSTATUS As Byte = &H79
    Private Const TOK_RETURNVALUE As Byte = &HAC, TOK_ERROR As Byte = &HAA, TOK_LOGINACK As Byte = &HAD
    Private Const TOK_ENVCHANGE As Byte = &HE3, TOK_DONE As Byte = &HFD, TOK_DONEPROC As Byte = &HFE
    Private Const TOK_DONEINPROC As Byte = &HFF
    Private Const TYPE_INTN As Byte = &H26, TYPE_BITN As Byte = &H68, TYPE_NVARCHAR As Byte = &HE7
    Private Const PACKET_SIZE As Integer = 4096
    ' Latin1_General, case and accent insensitive, code page 1252.
    Private ReadOnly m_bytCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    ''' <summary>
    ''' The stored procedures, by name: SQL on the SQLite file with the RPC's input parameters bound
    ''' by name. A SELECT returns its rows; after any other statement, an output parameter gets the
    ''' id of the row just inserted. Column names are those frmAdministrator reads.
    ''' </summary>
    Private ReadOnly m_dicProcedures As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"sp_Word_Insert", "INSERT INTO words (word, bre, ame, BrEChecked, AmEChecked, HideRhyme, IsHomograph) VALUES (@Word, @BrE, @AmE, @BrEChecked, @AmEChecked, @HideRhyme, 0)"},
        {"sp_Word_Update", "UPDATE words SET word = @Word, bre = @BrE, ame = @AmE, BrEChecked = @BrEChecked, AmEChecked = @AmEChecked, HideRhyme = @HideRhyme WHERE id = @WordId"},
        {"sp_Word_Delete", "DELETE FROM collocations WHERE wordid = @WordId; DELETE FROM words WHERE id = @WordId"},
        {"sp_Word_GetFromId", "SELECT id, word, bre, ame, BrEChecked, AmEChecked, HideRhyme, IsHomograph FROM words WHERE id = @WordId"},
        {"sp_Words_GetFromText", "SELECT id, word, bre, ame, BrEChecked, AmEChecked, HideRhyme FROM words WHERE word LIKE @Text || '%' ORDER BY word, id"},
        {"sp_Collocations_GetFromWordId", "SELECT id, ""before"", previousword, FollowingWord, ""after"", bre, ame, BrEChecked, AmEChecked FROM collocations WHERE wordid = @WordId ORDER BY id"},
        {"sp_Collocation_Insert", "INSERT INTO collocations (wordid, ""before"", previousword, followingword, ""after"", bre, ame, BrEChecked, AmEChecked) VALUES (@WordId, @Before, @PreviousWord, @FollowingWord, @After, @BrE, @AmE, @BrEChecked, @AmEChecked)"},
        {"sp_Collocation_Update", "UPDATE collocations SET wordid = @WordId, ""before"" = @Before, previousword = @PreviousWord, followingword = @FollowingWord, ""after"" = @After, bre = @BrE, ame = @AmE, BrEChecked = @BrEChecked, AmEChecked = @AmEChecked WHERE id = @CollocationId"},
        {"sp_Collocation_Delete", "DELETE FROM collocations WHERE id = @CollocationId"},
        {"sp_Collocation_GetFromId", "SELECT id, ""before"", PreviousWord, FollowingWord, ""after"", bre, ame, BrEChecked, AmEChecked FROM collocations WHERE id = @CollocationId"},
        {"sp_Ranking_GetWordsToCheck", "SELECT word FROM words WHERE ranking IS NOT NULL AND NOT (BrEChecked AND AmEChecked) AND (@Homographs = 0 OR IsHomograph) GROUP BY word ORDER BY MIN(ranking) LIMIT 25"}}

    ' One SQLite connection, used by one session at a time.
    Private m_objConexion As SqliteConnection

    Sub Main(ByVal args() As String)
        Dim intPort As Integer = If(args.Length > 0, CInt(args(0)), 1433)
        Dim strServerDB As String = If(args.Length > 1, args(1), "PhoTransEditServer.db")
        Dim strDesktopDB As String = If(args.Length > 2, args(2), "PhoTransEditDB.mdb")

        m_objConexion = New SqliteConnection("Data Source=" & strServerDB)
        m_objConexion.Open()
        Using Command As New SqliteCommand("SELECT COUNT(*) FROM sqlite_master WHERE name = 'words'", m_objConexion)
            If CLng(Command.ExecuteScalar()) = 0 Then CreateDatabase(strDesktopDB)
        End Using

        Dim objListener As New TcpListener(IPAddress.Loopback, intPort)
        objListener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & intPort & ", database " & strServerDB)
        Do
            Dim objClient As TcpClient = objListener.AcceptTcpClient()
            Dim objThread As New Thread(Sub() Session(objClient))
            objThread.IsBackground = True
            objThread.Start()
        Loop
    End Sub

    Private Sub CreateDatabase(ByVal strDesktopDB As String)
        ' ATTACH would create a missing file, so the desktop database is looked for first.
        If Not File.Exists(strDesktopDB) Then Throw New FileNotFoundException("Desktop database not found", strDesktopDB)
        Using Command As New SqliteCommand("ATTACH DATABASE @Desktop AS desktop", m_objConexion)
            Command.Parameters.AddWithValue("@Desktop", strDesktopDB)
            Command.ExecuteNonQuery()
        End Using
        Using Transaction As SqliteTransaction = m_objConexion.BeginTransaction()
            Using Command As New SqliteCommand(
                "CREATE TABLE words (id INTEGER PRIMARY KEY AUTOINCREMENT, word NVARCHAR(100), bre NVARCHAR(255), ame NVARCHAR(255), " &
                "BrEChecked BIT, AmEChecked BIT, HideRhyme BIT, IsHomograph BIT, ranking INT); " &
                "CREATE TABLE collocations (id INTEGER PRIMARY KEY AUTOINCREMENT, wordid INT, ""before"" NVARCHAR(100), previousword NVARCHAR(100), " &
                "followingword NVARCHAR(100), ""after"" NVARCHAR(100), bre NVARCHAR(255), ame NVARCHAR(255), BrEChecked BIT, AmEChecked BIT); " &
                "INSERT INTO words (word, bre, ame, BrEChecked, AmEChecked, HideRhyme, IsHomograph, ranking) " &
                "SELECT word, BrE, AmE, IFNULL(BrEChecked, 0) <> 0, IFNULL(AmEChecked, 0) <> 0, IFNULL(HideRhyme, 0) <> 0, " &
                "(SELECT COUNT(*) FROM desktop.words d2 WHERE d2.word = d.word) > 1, rowid FROM desktop.words d ORDER BY rowid",
                m_objConexion, Transaction)
                Command.ExecuteNonQuery()
            End Using
            Transaction.Commit()
        End Using
        Using Command As New SqliteCommand("DETACH DATABASE desktop", m_objConexion)
            Command.ExecuteNonQuery()
        End Using
    End Sub

#Region "Sessions"

    ''' <summary>
    ''' Answers one client's messages until it disconnects. A pooled connection's next request
    ''' carries the reset flag in its packet status; there is no session state here to reset.
    ''' </summary>
    Private Sub Session(ByVal objClient As TcpClient)
        Using objClient
            Dim objStream As NetworkStream = objClient.GetStream()
            Try
                Do
                    Dim bytType As Byte
                    Dim bytMessage As Byte() = ReadMessage(objStream, bytType)
                    If bytMessage Is Nothing Then Exit Do
                    Dim objReply As TdsWriter
                    Try
                        objReply = Reply(bytType, bytMessage)
                    Catch ex As Exception
                        objReply = New TdsWriter
                        objReply.ErrorMessage(ex.Message)
                        objReply.Done(TOK_DONEPROC, &H2, 0)
                    End Try
                    SendMessage(objStream, objReply.ToArray())
                Loop
            Catch ex As IOException
                ' The client went away.
            End Try
        End Using
    End Sub

    ''' <summary>Reads one message, joining its packets; Nothing when the client has closed.</summary>
    Private Function ReadMessage(ByVal objStream As Stream, ByRef bytType As Byte) As Byte()
        Dim objMessage As New MemoryStream
        Do
            Dim bytHeader As Byte() = ReadBytes(objStream, 8)
            If bytHeader Is Nothing Then Return Nothing
            bytType = bytHeader(0)
            Dim bytBody As Byte() = ReadBytes(objStream, (bytHeader(2) * 256 + bytHeader(3)) - 8)
            If bytBody Is Nothing Then Return Nothing
            objMessage.Write(bytBody, 0, bytBody.Length)
            ' Status bit 1 ends the message.
            If (bytHeader(1) And 1) = 1 Then Return objMessage.ToArray()
        Loop
    End Function

    Private Function ReadBytes(ByVal objStream As Stream, ByVal intCount As Integer) As Byte()
        Dim bytData(intCount - 1) As Byte
        Dim intRead As Integer = 0
        While intRead < intCount
            Dim n As Integer = objStream.Read(bytData, intRead, intCount - intRead)
            If n = 0 Then Return Nothing
            intRead += n
        End While
        Return bytData
    End Function

    Private Sub SendMessage(ByVal objStream As Stream, ByVal bytMessage As Byte())
        Dim intOffset As Integer = 0
        Dim bytPacketId As Byte = 1
        Do
            Dim intLength As Integer = Math.Min(PACKET_SIZE - 8, bytMessage.Length - intOffset)
            Dim blnLast As Boolean = intOffset + intLength = bytMessage.Length
            Dim bytHeader As Byte() = {PKT_REPLY, If(blnLast, CByte(1), CByte(0)), CByte((intLength + 8) \ 256), CByte((intLength + 8) Mod 256), 0, 0, bytPacketId, 0}
            objStream.Write(bytHeader, 0, 8)
            objStream.Write(bytMessage, intOffset, intLength)
            intOffset += intLength
            bytPacketId = CByte((bytPacketId + 1) Mod 256)
            If blnLast Then Exit Do
        Loop
    End Sub

    Private Function Reply(ByVal bytType As Byte, ByVal bytMessage As Byte()) As TdsWriter
        Dim objReply As New TdsWriter
        Select Case bytType
            Case PKT_PRELOGIN
                ' Options VERSION, ENCRYPTION (not supported), INSTOPT and MARS (off), then their data.
                objReply.Bytes(0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF)
                objReply.Bytes(11, 0, 0, 0, 0, 0, 2, 0, 0)
            Case PKT_LOGIN7
                ' Any user and password are taken.
                objReply.EnvChange(1, Encoding.Unicode.GetBytes("PhoTransEdit"), 2)
                objReply.EnvChange(7, m_bytCollation, 1)
                objReply.LoginAck()
                objReply.Done(TOK_DONE, 0, 0)
            Case PKT_RPC
                Rpc(bytMessage, objReply)
            Case PKT_ATTENTION
                objReply.Done(TOK_DONE, &H20, 0)
            Case Else
                Throw New NotSupportedException("TDS message type " & bytType & " is not supported by this stand-in.")
        End Select
        Return objReply
    End Function

#End Region

#Region "Stored procedures"

    ''' <summary>Runs one RPC request: ALL_HEADERS, procedure name, option flags, parameters.</summary>
    Private Sub Rpc(ByVal bytMessage As Byte(), ByVal objReply As TdsWriter)
        Dim r As New BinaryReader(New MemoryStream(bytMessage))
        r.BaseStream.Position = r.ReadInt32()
        Dim intNameLength As Integer = r.ReadUInt16()
        If intNameLength = &HFFFF Then Throw New NotSupportedException("Procedures by id are not supported.")
        Dim strProcedure As String = Encoding.Unicode.GetString(r.ReadBytes(intNameLength * 2))
        r.ReadUInt16()
        Dim strSQL As String = Nothing
        ' This error reaches the client under number 50000, as ErrorMessage writes every error.
        ' SQL Server reports a missing procedure under its own error number.
        If Not m_dicProcedures.TryGetValue(strProcedure, strSQL) Then Throw New InvalidOperationException("Could not find stored procedure '" & strProcedure & "'.")

        Dim lstOutputs As New List(Of KeyValuePair(Of Integer, String))
        SyncLock m_objConexion
            Using Command As New SqliteCommand(strSQL, m_objConexion)
                Dim intOrdinal As Integer = 0
                While r.BaseStream.Position < r.BaseStream.Length
                    Dim strName As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
                    ' Status bit 1: output parameter. Bit 2 (default value) arrives as a null.
                    Dim blnOutput As Boolean = (r.ReadByte() And 1) = 1
                    Dim objValue As Object = ReadValue(r)
                    If blnOutput Then
                        lstOutputs.Add(New KeyValuePair(Of Integer, String)(intOrdinal, strName))
                    Else
                        Command.Parameters.AddWithValue(strName, If(objValue, DBNull.Value))
                    End If
                    intOrdinal += 1
                End While
                If strSQL.StartsWith("SELECT") Then
                    Using Reader As SqliteDataReader = Command.ExecuteReader()
                        objReply.ResultSet(Reader)
                    End Using
                Else
                    objReply.Done(TOK_DONEINPROC, &H11, Command.ExecuteNonQuery())
                End If
            End Using
            ' The return status is always 0. On SQL Server it is whatever the procedure returns.
            objReply.ReturnStatus(0)
            If lstOutputs.Count > 0 Then
                ' Every output parameter gets the id of the latest insert on the shared
                ' connection, whatever the parameter is called and whichever procedure ran. On SQL
                ' Server, an output parameter holds whatever the procedure assigned to it.
                Using Command As New SqliteCommand("SELECT last_insert_rowid()", m_objConexion)
                    Dim intId As Integer = CInt(Command.ExecuteScalar())
                    For Each kvOutput In lstOutputs
                        objReply.ReturnValue(kvOutput.Key, kvOutput.Value, intId)
                    Next
                End Using
            End If
        End SyncLock
        objReply.Done(TOK_DONEPROC, 0, 0)
    End Sub

    ''' <summary>Reads a parameter's TYPE_INFO and value; Nothing for a null.</summary>
    Private Function ReadValue(ByVal r As BinaryReader) As Object
        Dim bytType As Byte = r.ReadByte()
        Select Case bytType
            Case TYPE_INTN, TYPE_BITN
                r.ReadByte()
                Select Case r.ReadByte()
                    Case 0 : Return Nothing
                    Case 1 : Return CInt(r.ReadByte())
                    Case 2 : Return CInt(r.ReadInt16())
                    Case 4 : Return r.ReadInt32()
                    Case Else : Return r.ReadInt64()
                End Select
            Case TYPE_NVARCHAR
                If r.ReadUInt16() = &HFFFF Then Throw New NotSupportedException("nvarchar(max) parameters are not supported.")
                r.ReadBytes(5)
                Dim intLength As Integer = r.ReadUInt16()
                If intLength = &HFFFF Then Return Nothing
                Return Encoding.Unicode.GetString(r.ReadBytes(intLength))
            Case Else
                Throw New NotSupportedException("Parameter type " & bytType & " is not supported by this stand-in.")
        End Select
    End Function

#End Region

    ''' <summary>Builds the tokens of one reply message.</summary>
    Private Class TdsWriter
        Private ReadOnly m_objStream As New MemoryStream
        Private ReadOnly w As New BinaryWriter(m_objStream)

        Public Function ToArray() As Byte()
            Return m_objStream.ToArray()
        End Function

        Public Sub Bytes(ByVal ParamArray bytData() As Byte)
            w.Write(bytData)
        End Sub

        Private Sub BVarChar(ByVal strText As String)
            w.Write(CByte(strText.Length))
            w.Write(Encoding.Unicode.GetBytes(strText))
        End Sub

        ''' <summary>An ENVCHANGE with a new value (B_VARCHAR of its bytes, or B_VARBYTE) and no old one.</summary>
        Public Sub EnvChange(ByVal bytKind As Byte, ByVal bytValue As Byte(), ByVal intUnit As Integer)
            w.Write(TOK_ENVCHANGE)
            w.Write(CUShort(3 + bytValue.Length))
            w.Write(bytKind)
            w.Write(CByte(bytValue.Length \ intUnit))
            w.Write(bytValue)
            w.Write(CByte(0))
        End Sub

        Public Sub LoginAck()
            Dim strName As String = "SqlServerStandIn"
            w.Write(TOK_LOGINACK)
            w.Write(CUShort(10 + strName.Length * 2))
            ' Interface SQL, TDS 7.4 (high byte first), program name, version 11.0.0.0.
            Bytes(1, &H74, 0, 0, 4)
            BVarChar(strName)
            Bytes(11, 0, 0, 0)
        End Sub

        Public Sub Done(ByVal bytToken As Byte, ByVal intStatus As Integer, ByVal lngCount As Long)
            w.Write(bytToken)
            w.Write(CUShort(intStatus))
            w.Write(CUShort(0))
            w.Write(lngCount)
        End Sub

        Public Sub ReturnStatus(ByVal intStatus As Integer)
            w.Write(TOK_RETURNSTATUS)
            w.Write(intStatus)
        End Sub

        Public Sub ReturnValue(ByVal intOrdinal As Integer, ByVal strName As String, ByVal intValue As Integer)
            w.Write(TOK_RETURNVALUE)
            w.Write(CUShort(intOrdinal))
            BVarChar(strName)
            ' Status output, user type 0, flags nullable, then an int.
            w.Write(CByte(1))
            w.Write(0)
            w.Write(CUShort(1))
            TypeInfo(TYPE_INTN)
            Value(TYPE_INTN, intValue)
        End Sub

        Public Sub ErrorMessage(ByVal strMessage As String)
            Dim strServer As String = "SqlServerStandIn"
            w.Write(TOK_ERROR)
            w.Write(CUShort(4 + 1 + 1 + 2 + strMessage.Length * 2 + 1 + strServer.Length * 2 + 1 + 4))
            ' Number 50000, state 1, class 16, message, server, no procedure, line 1.
            w.Write(50000)
            Bytes(1, 16)
            w.Write(CUShort(strMessage.Length))
            w.Write(Encoding.Unicode.GetBytes(strMessage))
            BVarChar(strServer)
            w.Write(CByte(0))
            w.Write(1)
        End Sub

        ''' <summary>COLMETADATA, the rows and a DONEINPROC; the columns' types follow their declared SQLite types.</summary>
        Public Sub ResultSet(ByVal Reader As SqliteDataReader)
            Dim bytTypes(Reader.FieldCount - 1) As Byte
            w.Write(TOK_COLMETADATA)
            w.Write(CUShort(Reader.FieldCount))
            For i = 0 To Reader.FieldCount - 1
                Dim strDeclared As String = Reader.GetDataTypeName(i).ToUpperInvariant()
                bytTypes(i) = If(strDeclared.StartsWith("INT"), TYPE_INTN, If(strDeclared.StartsWith("BIT"), TYPE_BITN, TYPE_NVARCHAR))
                w.Write(0)
                w.Write(CUShort(1))
                TypeInfo(bytTypes(i))
                BVarChar(Reader.GetName(i))
            Next
            Dim lngRows As Long = 0
            While Reader.Read()
                w.Write(TOK_ROW)
                For i = 0 To Reader.FieldCount - 1
                    Value(bytTypes(i), If(Reader.IsDBNull(i), Nothing, Reader.GetValue(i)))
                Next
                lngRows += 1
            End While
            Done(TOK_DONEINPROC, &H11, lngRows)
        End Sub

        Private Sub TypeInfo(ByVal bytType As Byte)
            w.Write(bytType)
            Select Case bytType
                Case TYPE_INTN : w.Write(CByte(4))
                Case TYPE_BITN : w.Write(CByte(1))
                Case Else
                    w.Write(CUShort(8000))
                    w.Write(m_bytCollation)
            End Select
        End Sub

        Private Sub Value(ByVal bytType As Byte, ByVal objValue As Object)
            Select Case bytType
                Case TYPE_INTN
                    If objValue Is Nothing Then w.Write(CByte(0)) Else w.Write(CByte(4)) : w.Write(Convert.ToInt32(objValue))
                Case TYPE_BITN
                    If objValue Is Nothing Then w.Write(CByte(0)) Else w.Write(CByte(1)) : w.Write(Convert.ToBoolean(objValue))
                Case Else
                    If objValue Is Nothing Then
                        w.Write(CUShort(&HFFFF))
                    Else
                        Dim bytText As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(objValue))
                        w.Write(CUShort(bytText.Length))
                        w.Write(bytText)
                    End If
            End Select
        End Sub
    End Class

End Module
