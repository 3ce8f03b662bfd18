''' <summary>
''' Looks up a typed word in a words table over an OleDb connection, and lists other words that
''' rhyme, alliterate or share a vowel sound with it, in the accent chosen by the AmE/BrE buttons.
''' The connection is opened on Load and closed on FormClosing, and every query shares it. Enter or
''' the search button calls Words_RellenarLista, which reads the word's transcription, builds a LIKE
''' pattern from it for the checked rhyme type, and runs a second query. It then fills the list view
''' with each word and its /transcription/. The other handlers copy the list through the clipboard
''' and paste it into the main form's active frmDocument, creating a document when there is none.
''' </summary>
Public Class frmRhymes

    ''' <summary>
    ''' Opened in frmRhymes_Load and closed in frmRhymes_FormClosing; every command in
    ''' Words_RellenarLista runs on it, so it must stay open between those two events.
    ''' </summary>
    Dim m_objConexion As System.Data.OleDb.OleDbConnection

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Releases the connection opened in Load; btnCancel reaches it too, through Close.
    ''' </summary>
    Private Sub frmRhymes_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Desconecta de la base de datos
        m_objConexion.Close()
        m_objConexion.Dispose()
    End Sub

    ''' <summary>
    ''' An empty box clears the list, title and count instead of querying, so no search runs with an
    ''' empty word.
    ''' </summary>
    Private Sub btnTranscribe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTranscribe.Click
        If txtRhymeWord.Text <> "" Then
            Words_RellenarLista()
        Else
            lsvRhymeWords.Items.Clear()
            grbResults.Text = "Results"
            lblNumRecords.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Two queries run. The first reads the typed word's transcription for the selected accent; the
    ''' second finds candidates by a LIKE pattern built from it for the checked rhyme type. Each
    ''' candidate row is then filtered and shown as the word plus /transcription/.
    ''' </summary>
    Private Sub Words_RellenarLista(Optional ByVal Language As String = "BrE")

        Dim m_objComando As OleDb.OleDbCommand
        Dim m_objSentencia As String

        Dim objLista_item As ListViewItem
        Dim objCommand As OleDb.OleDbCommand

        Dim l_wordPhonetics As String

        Dim l_searchPhonetics As String

        Dim m_strWord As String

        Dim l_returnRecord As OleDb.OleDbDataReader

        Dim strLanguage As String
        Dim strRowWord As String
        Dim strRowPhonetics As String
        Dim l_strRimaCompleta As String
        Dim arrWords() As String
        Dim strSinglePhoneme As String
        Dim blnIsVoiced As Boolean
        Dim blnRowIsVoiced As Boolean
        ' Filled in the same order as the ? placeholders of the second query, since OleDb binds
        ' them by position, not by name.
        Dim lstParameters As New List(Of String)

        Me.Cursor = Cursors.WaitCursor

        ' Only "AmE" or "BrE" can result; the value names both the column read for transcriptions
        ' and the column joined into the second query's text.
        If rdbAmE.Checked = True Then
            strLanguage = "AmE"
        Else
            strLanguage = "BrE"
        End If
        'We obtain the information from the word introduced
        m_strWord = Trim(LCase(txtRhymeWord.Text))

        l_wordPhonetics = ""

        If m_strWord <> "" Then
            'Obtiene los datos de esta transcripción
            m_objSentencia = "SELECT * FROM words WHERE word=?"
            'Crea el comando
            m_objComando = New OleDb.OleDbCommand(m_objSentencia, m_objConexion)
            m_objComando.Parameters.AddWithValue("?", m_strWord)
            'Obtiene la información
            l_returnRecord = m_objComando.ExecuteReader()
            If l_returnRecord Is Nothing = True Then
                Exit Sub
            Else
                ' Only the first matching row is used, and its transcription also titles the
                ' results group box.
                While l_returnRecord.Read()
                    l_wordPhonetics = l_returnRecord(strLanguage)
                    grbResults.Text = "Words rhyming with " & txtRhymeWord.Text & " / " & l_wordPhonetics & " / "
                    l_returnRecord.Close()
                    l_returnRecord = Nothing
                    Exit While
                End While
                ' A word that is not in the table reads no row, so its reader is closed here.
                If Not l_returnRecord Is Nothing Then l_returnRecord.Close()
            End If

            ' A word with no row leaves l_wordPhonetics empty, so this branch shows the message
            ' and stops before any second query.
            If l_wordPhonetics = "" Then
                'If the word is not recorded we do not do anything
                lsvRhymeWords.Items.Clear()
                grbResults.Text = "Results"

                MsgBox("The word is not in PhoTransEdit database.", MsgBoxStyle.Information)
                txtRhymeWord.Focus()
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                'Cogemos la última vocal y si es voiced la buscamos entre los libres
                l_searchPhonetics = ""
                If (rdbIdenticalRhyme.Checked = True Or rdbPerfectRhyme.Checked = True) Then

                    ' The last syllable is the text after the final "."; for "ˈwɪn.dəʊ" this gives
                    ' "dəʊ". A transcription without dots is used whole.
                    If InStr(l_wordPhonetics, ".") > 0 Then
                        arrWords = l_wordPhonetics.Split(".")
                        l_searchPhonetics = arrWords(arrWords.Length - 1)
                    Else
                        l_searchPhonetics = l_wordPhonetics
                    End If

                    ' Stress marks are dropped so the pattern matches whether or not the other
                    ' word stresses that syllable.
                    l_searchPhonetics = l_searchPhonetics.Replace("ˈ", "").Replace("ˌ", "")

                    ' Perfect rhyme strips the leading consonants from the syllable, while
                    ' identical rhyme keeps them: "kæt" searches "%kæt" as identical and "%æt" as
                    ' perfect. A syllable made only of listed consonants shrinks to "", and the
                    ' pattern "%" then matches every visible row.
                    If rdbPerfectRhyme.Checked = True Then
                        While Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "p" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "b" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "t" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "d" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "ʧ" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "ʤ" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "k" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "ɡ" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "f" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "v" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "θ" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "ð" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "s" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "z" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "ʃ" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "ʒ" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "m" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "n" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "ŋ" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "h" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "l" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "r" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "w" Or Microsoft.VisualBasic.Left(l_searchPhonetics, 1) = "j"
                            l_searchPhonetics = Microsoft.VisualBasic.Right(l_searchPhonetics, Microsoft.VisualBasic.Len(l_searchPhonetics) - 1)
                        End While
                    End If
                    ' The leading % in the parameter makes LIKE match transcriptions that end with
                    ' the syllable; rows flagged hiderhyme are left out.
                    m_objSentencia = "SELECT * FROM words WHERE " & strLanguage & " like ? AND hiderhyme=false ORDER BY word"
                    lstParameters.Add("%" & l_searchPhonetics)

                ElseIf rdbAlliteration.Checked = True Then
                    ' Apostrophes and stress marks are removed so the first characters are the
                    ' first sounds.
                    l_wordPhonetics = l_wordPhonetics.Replace("'", "").Replace("ˈ", "").Replace("ˌ", "")

                    m_objSentencia = ""
                    ' A transcription of one character or less builds no query, and the list ends
                    ' up empty.
                    If Len(l_wordPhonetics) > 1 Then
                        strSinglePhoneme = Microsoft.VisualBasic.Left(l_wordPhonetics, 2)
                        ' Two-letter affricates are tested first. Otherwise only a single leading
                        ' consonant from the list builds a query, so a word that starts with a
                        ' vowel finds nothing.
                        If strSinglePhoneme = "tʃ" Or strSinglePhoneme = "dʒ" Then
                            ' The three patterns match candidates that start with the sound
                            ' directly, after a primary stress mark, or after a secondary one.
                            m_objSentencia = "SELECT * FROM words WHERE (" & strLanguage & " like ? OR " & strLanguage & " like ? OR " & strLanguage & " like ?)  AND hiderhyme=false ORDER BY word"
                            lstParameters.Add(strSinglePhoneme & "%")
                            lstParameters.Add("ˈ" & strSinglePhoneme & "%")
                            lstParameters.Add("ˌ" & strSinglePhoneme & "%")

                        Else
                            strSinglePhoneme = Microsoft.VisualBasic.Left(l_wordPhonetics, 1)

                            If strSinglePhoneme = "p" Or strSinglePhoneme = "b" Or strSinglePhoneme = "t" Or strSinglePhoneme = "d" Or strSinglePhoneme = "ʧ" Or strSinglePhoneme = "ʤ" Or strSinglePhoneme = "k" Or strSinglePhoneme = "ɡ" Or strSinglePhoneme = "f" Or strSinglePhoneme = "v" Or strSinglePhoneme = "θ" Or strSinglePhoneme = "ð" Or strSinglePhoneme = "s" Or strSinglePhoneme = "z" Or strSinglePhoneme = "ʃ" Or strSinglePhoneme = "ʒ" Or strSinglePhoneme = "m" Or strSinglePhoneme = "n" Or strSinglePhoneme = "ŋ" Or strSinglePhoneme = "h" Or strSinglePhoneme = "l" Or strSinglePhoneme = "r" Or strSinglePhoneme = "w" Or strSinglePhoneme = "j" Then
                                m_objSentencia = "SELECT * FROM words WHERE (" & strLanguage & " like ? OR " & strLanguage & " like ? OR " & strLanguage & " like ?)  AND hiderhyme=false ORDER BY word"
                                lstParameters.Add(strSinglePhoneme & "%")
                                lstParameters.Add("ˈ" & strSinglePhoneme & "%")
                                lstParameters.Add("ˌ" & strSinglePhoneme & "%")
                            End If
                        End If
                    End If
                ElseIf rdbAssonance.Checked = True Then
                    'We leave the last stressed vowel
                    l_searchPhonetics = Sound_GetLastVocalSound(l_wordPhonetics, blnIsVoiced)

                    ' When Sound_GetLastVocalSound sets the flag, the sound must end the
                    ' candidate's transcription; otherwise it may appear anywhere. The rows are
                    ' checked again below.
                    If blnIsVoiced = True Then
                        m_objSentencia = "SELECT * FROM words WHERE " & strLanguage & " like ?  AND hiderhyme=false ORDER BY word"
                        lstParameters.Add("%" & l_searchPhonetics)
                    Else
                        m_objSentencia = "SELECT * FROM words WHERE " & strLanguage & " like ?  AND hiderhyme=false ORDER BY word"
                        lstParameters.Add("%" & l_searchPhonetics & "%")
                    End If
                End If

                ' With no query built, l_returnRecord is still Nothing from the first read, so the
                ' loop below adds nothing and the count shows 0.
                If m_objSentencia <> "" Then
                    objCommand = New OleDb.OleDbCommand(m_objSentencia, m_objConexion)
                    For Each strParameter As String In lstParameters
                        objCommand.Parameters.AddWithValue("?", strParameter)
                    Next
                    l_returnRecord = objCommand.ExecuteReader()
                End If

                lsvRhymeWords.Items.Clear()
                ' BeginUpdate and EndUpdate hold back redrawing while the rows are added.
                lsvRhymeWords.BeginUpdate()
                While l_returnRecord IsNot Nothing AndAlso l_returnRecord.Read()

                    strRowWord = l_returnRecord.Item("word")
                    ' Syllable dots are removed before display and before the assonance
                    ' comparison.
                    strRowPhonetics = l_returnRecord.Item(strLanguage).Replace(".", "")

                    ' The searched word itself is left out, compared without regard to case.
                    If LCase(strRowWord) <> LCase(m_strWord) Then
                        If rdbAssonance.Checked = True Then
                            l_strRimaCompleta = Sound_GetLastVocalSound(strRowPhonetics, blnRowIsVoiced)
                            ' The LIKE pattern only narrowed the set; a candidate must also give
                            ' the same sound and the same flag as the searched word.
                            If l_strRimaCompleta = l_searchPhonetics And blnIsVoiced = blnRowIsVoiced Then
                                ' InStrRev returns 0 when the syllabic mark is absent, so any
                                ' transcription longer than one character passes. For "bʌtn̩" the
                                ' mark is the fifth of five characters, 5 - 5 = 0, and the word is
                                ' skipped.
                                If Microsoft.VisualBasic.Len(strRowPhonetics) - InStrRev(strRowPhonetics, "̩") > 1 Then
                                    'Excepts (m̩, n̩...)
                                    objLista_item = lsvRhymeWords.Items.Add(strRowWord)
                                    objLista_item.SubItems.Add("/" & strRowPhonetics & "/")
                                End If
                            End If
                        Else
                            ' Each item added gets exactly one subitem, which the copy handlers
                            ' read as SubItems(1).
                            objLista_item = lsvRhymeWords.Items.Add(strRowWord)
                            objLista_item.SubItems.Add("/" & strRowPhonetics & "/")
                        End If
                    End If
                End While
                lsvRhymeWords.EndUpdate()
                lsvRhymeWords.Refresh()

                lblNumRecords.Text = lsvRhymeWords.Items.Count.ToString & " words found."
                If l_returnRecord IsNot Nothing Then
                    l_returnRecord.Close()
                End If
                l_returnRecord = Nothing
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Any setting other than "ame", in any case, selects BrE.
    ''' </summary>
    Private Sub frmRhymes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'We define the language employed
        If LCase(My.Settings.Pronunciation) = "ame" Then
            rdbAmE.Checked = True
        Else
            rdbBrE.Checked = True
        End If

        lsvRhymeWords.Items.Clear()
        grbResults.Text = "Results"
        lblNumRecords.Text = ""

        txtRhymeWord.Focus()

        'Define el Oleddb
        Dim strAux As String

        'Obtiene el programa
        strAux = System.Windows.Forms.Application.ExecutablePath

        'Elimina el nombre del programa
        strAux = System.IO.Path.GetDirectoryName(strAux)

        'Elimina el subdirectorio bin
        If strAux.EndsWith("\bin") Then
            ' When the program runs from a folder ending in \bin, the database is looked up in its
            ' parent folder; otherwise it is looked up in the program's own folder.
            strAux = strAux.Substring(0, Len(strAux) - 4)
        End If

        m_objConexion = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strAux & "\PhoTransEditDB.mdb;" & "Jet OLEDB:Database Password=DATABASE_PASSWORD_PLACEHOLDER;Mode=ReadWrite;Persist Security Info=False")

        'Conecta a la database
        m_objConexion.Open()
    End Sub

    Private Sub ListViewStyleChanged_CheckedChanged(sender As Object, e As EventArgs)
        If rdbList.Checked = True Then
            lsvRhymeWords.View = View.List
        Else
            lsvRhymeWords.View = View.Details
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four rhyme-type buttons and only updates the description label; the
    ''' search reads the buttons itself when it runs.
    ''' </summary>
    Private Sub rdbIdenticalRhyme_CheckedChanged(sender As Object, e As EventArgs) Handles rdbIdenticalRhyme.CheckedChanged, rdbAlliteration.CheckedChanged, rdbAssonance.CheckedChanged, rdbPerfectRhyme.CheckedChanged
        If rdbIdenticalRhyme.Checked = True Then
            lblRhymeType.Text = "Identical rhyme. The last vowel and all following sounds are identical in both words, but also the onsets of the rhyming syllables are identical."
        End If
        If rdbAlliteration.Checked = True Then
            lblRhymeType.Text = "Alliteration. Also called head rhyme — matching initial consonants (short, ship)."
        End If
        If rdbAssonance.Checked = True Then
            lblRhymeType.Text = "Assonance. Matching vowel sounds: shake, hate..."
        End If
        If rdbPerfectRhyme.Checked = True Then
            lblRhymeType.Text = "Perfect rhyme. The last vowel and all following sounds are identical in both words."
        End If
    End Sub

    ''' <summary>
    ''' Enter takes the same path as the search button.
    ''' </summary>
    Private Sub txtRhymeWord_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRhymeWord.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnTranscribe_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' List view shows only the words; Details also shows the transcription column.
    ''' </summary>
    Private Sub rdbList_CheckedChanged(sender As Object, e As EventArgs) Handles rdbList.CheckedChanged, rdbDetails.CheckedChanged
        If rdbList.Checked = True Then
            lsvRhymeWords.View = View.List
        Else
            lsvRhymeWords.View = View.Details
        End If
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        System.Diagnostics.Process.Start("http://www.rhyme-helper.example/Desktop/Help/WordRhymes.aspx")
    End Sub
    ''' <summary>
    ''' The new document is taken as the active MDI child and cast to frmDocument.
    ''' </summary>
    Private Sub btnCreateNew_Click(sender As Object, e As EventArgs) Handles btnCreateNew.Click
        g_frmMainForm.Document_New()
        Dim frmDoc = CType(g_frmMainForm.ActiveMdiChild, frmDocument)

        Dim strToClipboard As String = ""

        ' Each line is the word, a tab and the transcription, so the pasted text forms two
        ' columns.
        For Each ditem In lsvRhymeWords.Items
            strToClipboard = strToClipboard + (ditem.SubItems(0).Text & vbTab & ditem.SubItems(1).Text & vbNewLine)
        Next

        ' The text reaches the document through the clipboard, replacing whatever it held, and is
        ' pasted at txtText's caret.
        Clipboard.SetData("UnicodeText", strToClipboard)
        frmDoc.txtText.Paste()
    End Sub

    Private Sub btnAdd2Current_Click(sender As Object, e As EventArgs) Handles btnAdd2Current.Click
        If g_frmMainForm.ActiveMdiChild Is Nothing Then
            MsgBox("There is no document opened. The transcription will be included in a new document.", MsgBoxStyle.Information)
            g_frmMainForm.Document_New()
        End If

        ' The second test skips the paste if there is still no active child.
        If Not g_frmMainForm.ActiveMdiChild Is Nothing Then
            Dim frmDoc = CType(g_frmMainForm.ActiveMdiChild, frmDocument)

            Dim strToClipboard As String = ""

            For Each ditem In lsvRhymeWords.Items
                strToClipboard = strToClipboard + (ditem.SubItems(0).Text & vbTab & ditem.SubItems(1).Text & vbNewLine)
            Next

            Clipboard.SetData("UnicodeText", strToClipboard)

            'Pastes the transcription to the active document
            frmDoc.txtText.Paste()
        End If
    End Sub

    ''' <summary>
    ''' Pastes only the first selected item's transcription, slashes included, with surrounding
    ''' spaces trimmed.
    ''' </summary>
    Private Sub lsvRhymeWords_DoubleClick(sender As Object, e As EventArgs) Handles lsvRhymeWords.DoubleClick
        If g_frmMainForm.ActiveMdiChild Is Nothing Then
            MsgBox("There is no document opened. The transcription will be included in a new document.", MsgBoxStyle.Information)
            g_frmMainForm.Document_New()
        End If

        If Not g_frmMainForm.ActiveMdiChild Is Nothing Then
            Dim frmDoc = CType(g_frmMainForm.ActiveMdiChild, frmDocument)
            Clipboard.SetData("UnicodeText", Trim(lsvRhymeWords.SelectedItems(0).SubItems(1).Text))

            'Pastes the transcription to the active document
            frmDoc.txtText.Paste()
        End If
    End Sub
End Class
