''' <summary>
''' Lets the user look up words whose stored pronunciation matches a sound pattern, then put those
''' transcriptions into the active document. Load picks the accent from the settings and opens one
''' OleDb connection to the Access database next to the executable. Every search uses that
''' connection, and FormClosing closes it. A search runs from the button, the Enter key or a sample
''' label, and each goes through Words_RellenarLista, which turns * and ? into LIKE wildcards and
''' fills the list view. Double-clicking a row or pressing Copy puts text on the clipboard and
''' pastes it into the active MDI child, creating a new document first if none is open.
''' </summary>
Public Class frmSoundPatterns
    '.- === =====================================================================================================
    ' *********************************************************************************************************
    ' *
    ' * DESCRIPTION: Shows the user all the words with a sound pattern. For example, all the word with a
    ' *              double /ɪŋ/ at the end. He can double-click on any word and the transcription of that word will
    ' *              be included in the active document, at the cursor place of user mouse or keyboard cursou.
    ' *
    ' *              Example:
    ' *              If we want all the words with a double /ɪŋ/ at the end, we write. "*ɪŋ" and lsvWordsWithPattern
    ' *              list control is filled with all the words finishing with that pattern.
    ' *
    ' *********************************************************************************************************
    '.- === =====================================================================================================

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Opened in Load, shared by every search, then closed and disposed in FormClosing, so a search
    ''' only works once Load has run.
    ''' </summary>
    Private m_objConexion As System.Data.OleDb.OleDbConnection

#End Region

#Region " Form control events "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmSoundPatterns_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        'Closes the database
        '-------------------
        m_objConexion.Close()
        m_objConexion.Dispose()

    End Sub

    Private Sub btnTranscribe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTranscribe.Click

        ' An empty box clears the results instead of querying. A box holding only spaces passes
        ' this test, but Words_RellenarLista trims it to empty and then leaves the list unchanged.
        If txtSoundPattern.Text <> "" Then
            Words_RellenarLista()

        Else
            lsvWordsWithPattern.Items.Clear()
            grbResults.Text = "Results"
            lblNumRecords.Text = ""
        End If

    End Sub


#End Region

#Region " Transcription words functions "


    ''' <summary>
    ''' Builds a parameterised LIKE query on the chosen accent column and replaces the list contents
    ''' and count label with the rows it returns.
    ''' </summary>
    Private Sub Words_RellenarLista(Optional ByVal Language As String = "BrE")

        Dim drd_Reader As System.Data.OleDb.OleDbDataReader
        Dim strPronunciationType As String
        Dim strWordPattern As String
        Dim strSELECT As String
        Dim cmd_Select As System.Data.OleDb.OleDbCommand
        Dim itmKey As System.Windows.Forms.ListViewItem
        Dim strWord As String
        Dim strPronunciation As String
        Dim l As Long
        Dim lstParameters As New List(Of String)


        'Shows wait cursor
        '------------------
        Me.Cursor = Cursors.WaitCursor

        ' The column name can only be one of these two fixed strings, so it is safe to join into
        ' the SQL text while the user's pattern travels as a parameter.
        If rdbAmE.Checked = True Then
            strPronunciationType = "AmE"
        Else
            strPronunciationType = "BrE"
        End If

        'Gets the pattern
        strWordPattern = Trim(LCase(txtSoundPattern.Text))

        ' Maps the user's wildcards to LIKE syntax: * matches any run of characters and ? matches
        ' one, so "*ɪŋ" becomes "%ɪŋ".
        strWordPattern = strWordPattern.Replace("*", "%")

        strWordPattern = strWordPattern.Replace("?", "_")

        If Not strWordPattern = "" Then

            'SELECT ALL
            '-------------
            strSELECT = ""
            ' Rows whose hiderhyme flag is true are left out, and the pattern fills the first ?
            ' placeholder.
            strSELECT = "SELECT word," & strPronunciationType & " FROM words2 WHERE " & strPronunciationType & " like ? AND hiderhyme=false"
            lstParameters.Add(strWordPattern)

            'If it has underscores inside, it is more complex
            '-------------------------------------------------
            If InStr(strWordPattern, "_") > 0 Then
                ' For each single-character wildcard, three NOT LIKE clauses stop it from matching
                ' a primary stress mark, a secondary stress mark or a syllable dot, so it can only
                ' stand for a sound.
                For l = 1 To Len(strWordPattern)

                    'Excludes the explicit sounds
                    '----------------------------
                    If Mid(strWordPattern, l, 1) = "_" Then

                        strSELECT = strSELECT & " AND " & strPronunciationType & " not like ?"
                        ' Replace with a start position returns only the text from that position
                        ' on, so the prefix before l is added back; this rebuilds the whole
                        ' pattern with just this underscore swapped. For example, "_ɪŋ" at l=1
                        ' gives "" & "ˈɪŋ" = "ˈɪŋ", and any other underscores stay wildcards.
                        lstParameters.Add(strWordPattern.Substring(0, CInt(l) - 1) & Replace(strWordPattern, "_", "ˈ", l, 1))
                        strSELECT = strSELECT & " AND " & strPronunciationType & " not like ?"
                        lstParameters.Add(strWordPattern.Substring(0, CInt(l) - 1) & Replace(strWordPattern, "_", "ˌ", l, 1))
                        strSELECT = strSELECT & " AND " & strPronunciationType & " not like ?"
                        lstParameters.Add(strWordPattern.Substring(0, CInt(l) - 1) & Replace(strWordPattern, "_", ".", l, 1))

                    End If
                Next
            End If

            strSELECT = strSELECT & " ORDER BY word"

            'FILL THE LIST
            '---------------------------------------------------------------------
            If strSELECT <> "" Then
                cmd_Select = New System.Data.OleDb.OleDbCommand(strSELECT, m_objConexion)
                ' OleDb placeholders are positional and the "?" name is ignored, so lstParameters
                ' must keep the same order as the ? marks were appended to strSELECT.
                For Each strParameter As String In lstParameters
                    cmd_Select.Parameters.AddWithValue("?", strParameter)
                Next
                drd_Reader = cmd_Select.ExecuteReader()
            End If


            lsvWordsWithPattern.Items.Clear()

            ' Suspends repainting while rows are added one by one, and EndUpdate below resumes it.
            lsvWordsWithPattern.BeginUpdate()

            Do Until drd_Reader.Read = False
                strWord = drd_Reader("word")
                ' Syllable dots are removed for display only, and the result is wrapped in
                ' slashes; subitem 1 is the text that the double-click and Copy handlers paste.
                strPronunciation = drd_Reader(strPronunciationType).Replace(".", "")
                itmKey = lsvWordsWithPattern.Items.Add(strWord)
                itmKey.SubItems.Add("/" & strPronunciation & "/")
            Loop


            lsvWordsWithPattern.EndUpdate()
            lsvWordsWithPattern.Refresh()

            ' Counts the rows actually added, so an empty result shows "0 words found."
            lblNumRecords.Text = lsvWordsWithPattern.Items.Count.ToString & " words found."

            drd_Reader.Close()
            drd_Reader = Nothing
        End If


        'Restores default cursor
        '------------------
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub frmSoundPatterns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Sets the default pronunciation
        '--------------------------------------------
        If LCase(My.Settings.Pronunciation) = "ame" Then
            rdbAmE.Checked = True
        Else
            rdbBrE.Checked = True
        End If

        lsvWordsWithPattern.Items.Clear()
        grbResults.Text = "Results"
        lblNumRecords.Text = ""

        txtSoundPattern.Focus()

        'Connects
        '---------------------------------------------
        Dim strFichero As String

        strFichero = Application.ExecutablePath
        strFichero = IO.Path.GetDirectoryName(strFichero)

        ' When the program runs from a bin folder, the last four characters are cut so the
        ' database is looked for in the parent folder, for example "...\App\bin" becomes
        ' "...\App".
        If strFichero.EndsWith("\bin") Then
            strFichero = strFichero.Substring(0, Len(strFichero) - 4)
        End If

        ' Opened once here and kept open for the life of the form rather than per search.
        m_objConexion = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strFichero & "\PhoTransEditDB.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Mode=ReadWrite;Persist Security Info=False")
        m_objConexion.Open()

    End Sub

    Private Sub lsvWordsWithPattern_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvWordsWithPattern.DoubleClick

        Dim frmActive As frmDocument     '.- Active child document

        'If there is no document, a new one is created
        '----------------------------------------------
        If modCommon.g_frmMainForm.ActiveMdiChild Is Nothing Then
            MsgBox("There is no document opened. The transcription will be included in a new document.", MsgBoxStyle.Information)
            modCommon.g_frmMainForm.Document_New()
        End If

        If Not modCommon.g_frmMainForm.ActiveMdiChild Is Nothing Then
            ' Puts the trimmed, slash-wrapped pronunciation of the first selected row on the
            ' clipboard, replacing what was there, and then pastes it at the document's caret.
            frmActive = modCommon.g_frmMainForm.ActiveMdiChild

            'Copy the word into the clipboard
            '------------------------------------------
            Clipboard.SetData("UnicodeText", Trim(lsvWordsWithPattern.SelectedItems.Item(0).SubItems(1).Text))

            'Paste the selected word in the document
            frmActive.txtText.Paste()
        End If

    End Sub


    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        Dim frmActive As frmDocument     '.- Active child document
        Dim objItem As Object
        Dim clipboardText As String

        'If there is no document, a new one is created
        '----------------------------------------------
        If modCommon.g_frmMainForm.ActiveMdiChild Is Nothing Then
            MsgBox("There is no document opened. The transcription will be included in a new document.", MsgBoxStyle.Information)
            modCommon.g_frmMainForm.Document_New()
        End If

        clipboardText = ""

        ' Builds one line per row with the word, a tab and the transcription, each ended by CRLF.
        ' An empty list gives an empty string to paste.
        For Each objItem In lsvWordsWithPattern.Items

            ' objItem is declared as Object, so SubItems and Text are resolved late, at run time.
            clipboardText += objItem.SubItems(0).Text & vbTab & objItem.SubItems(1).Text & vbCrLf
        Next

        If Not modCommon.g_frmMainForm.ActiveMdiChild Is Nothing Then
            frmActive = modCommon.g_frmMainForm.ActiveMdiChild

            'Copy the list into the clipboard
            '------------------------------------------
            Clipboard.SetData("UnicodeText", clipboardText)

            'Paste the list in the document
            frmActive.txtText.Paste()
        End If

    End Sub

    Private Sub txtSoundPattern_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSoundPattern.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter reuses the button handler, so the same empty-pattern check applies.
            btnTranscribe_Click(sender, e)
        End If

    End Sub

    Private Sub lblPattern1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPattern1.Click, lblPattern2.Click, lblPattern3.Click, lblPattern4.Click
        ' The clicked label's caption becomes the pattern, so the four labels work as ready-made
        ' sample searches.
        txtSoundPattern.Text = sender.text
        btnTranscribe_Click(sender, e)
    End Sub

    Private Sub rdbList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbList.CheckedChanged, rdbDetails.CheckedChanged

        ' Both radio buttons share this handler, and only rdbList's state decides the view, so it
        ' doesn't matter which one raised the event.
        If rdbList.Checked Then
            lsvWordsWithPattern.View = View.List
        Else
            lsvWordsWithPattern.View = View.Details

        End If

    End Sub
#End Region

End Class
