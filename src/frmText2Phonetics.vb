Public Class frmText2Phonetics

    Dim m_objConexion As System.Data.OleDb.OleDbConnection

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmText2Phonetics_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Closes the database
        m_objConexion.Close()
        m_objConexion.Dispose()
    End Sub

    Private Sub btnTranscribe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTranscribe.Click
        Dim strTranscription As String

        ' An empty box writes nothing.
        If Trim(txtText.Text) = "" Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' Each word is replaced by its transcription; spaces, punctuation and line breaks stay.
        strTranscription = "/" & System.Text.RegularExpressions.Regex.Replace(txtText.Text, "[\p{L}']+", AddressOf Word_Transcribe) & "/"
        Me.Cursor = Cursors.Default

        If g_frmMainForm.ActiveMdiChild Is Nothing Then
            MsgBox("There is no document opened. The transcription will be included in a new document.", MsgBoxStyle.Information)
            g_frmMainForm.Document_New()
        End If

        If Not g_frmMainForm.ActiveMdiChild Is Nothing Then
            Dim frmDoc = CType(g_frmMainForm.ActiveMdiChild, frmDocument)

            Clipboard.SetData("UnicodeText", strTranscription)

            'Pastes the transcription to the active document
            frmDoc.txtText.Paste()
        End If
    End Sub

    ''' <summary>
    ''' The transcription of a word in the chosen accent, without syllable dots as the lists show
    ''' it, or the word as written when the database does not hold it.
    ''' </summary>
    Private Function Word_Transcribe(ByVal Word As System.Text.RegularExpressions.Match) As String
        Dim m_objComando As OleDb.OleDbCommand
        Dim l_returnRecord As OleDb.OleDbDataReader
        Dim strLanguage As String
        Dim strTranscription As String

        If rdbAmE.Checked = True Then
            strLanguage = "AmE"
        Else
            strLanguage = "BrE"
        End If

        strTranscription = Word.Value

        m_objComando = New OleDb.OleDbCommand("SELECT * FROM words WHERE word=?", m_objConexion)
        m_objComando.Parameters.AddWithValue("?", Trim(LCase(Word.Value)))
        l_returnRecord = m_objComando.ExecuteReader()
        If l_returnRecord.Read() Then
            strTranscription = l_returnRecord(strLanguage).Replace(".", "")
        End If
        l_returnRecord.Close()
        m_objComando.Dispose()

        Word_Transcribe = strTranscription
    End Function

    Private Sub txtText_KeyDown(sender As Object, e As KeyEventArgs) Handles txtText.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter transcribes, as the Transcribe button does, instead of starting a new line.
            e.SuppressKeyPress = True
            btnTranscribe_Click(sender, e)
        End If
    End Sub

    Private Sub frmText2Phonetics_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'We define the language employed
        If LCase(My.Settings.Pronunciation) = "ame" Then
            rdbAmE.Checked = True
        Else
            rdbBrE.Checked = True
        End If

        txtText.Focus()

        'Connects to the desktop database beside the program
        Dim strAux As String

        strAux = System.Windows.Forms.Application.ExecutablePath

        strAux = System.IO.Path.GetDirectoryName(strAux)

        If strAux.EndsWith("\bin") Then
            strAux = strAux.Substring(0, Len(strAux) - 4)
        End If

        m_objConexion = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strAux & "\PhoTransEditDB.mdb;" & "Jet OLEDB:Database Password=DATABASE_PASSWORD_PLACEHOLDER;Mode=ReadWrite;Persist Security Info=False")

        'Connects
        m_objConexion.Open()
    End Sub
End Class
