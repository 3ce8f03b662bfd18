Imports System.Reflection

Public Class RhymesTests

    ''' <summary>Opens Word Rhymes as Tools > Word Rhymes does.</summary>
    Private Function Open() As frmRhymes
        Return UI.OpenTool(Of frmRhymes)(UI.Main.WordRhymesToolStripMenuItem)
    End Function

    ''' <summary>Types the word, clicks Get Rhymes and returns the listed words.</summary>
    Private Function Search(frm As frmRhymes, word As String) As String
        Return UI.Run(Function()
                          frm.txtRhymeWord.Text = word
                          frm.btnTranscribe.PerformClick()
                          Return String.Join(" ", frm.lsvRhymeWords.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                      End Function)
    End Function

    ' copycat is hidden from rhymes; it would otherwise be listed for cat in every type. In GA, car
    ' does not rhyme with spa, and bath and half have cat's vowel. go ends in its vowel, so its
    ' assonances must too; ago begins with a vowel, so alliteration builds no query.
    <Theory>
    <InlineData("rdbBrE", "rdbIdenticalRhyme", "cat", "bobcat tomcat wildcat")>
    <InlineData("rdbAmE", "rdbIdenticalRhyme", "cat", "bobcat tomcat wildcat")>
    <InlineData("rdbBrE", "rdbPerfectRhyme", "cat", "bat bobcat hat sat that tomcat wildcat")>
    <InlineData("rdbAmE", "rdbPerfectRhyme", "car", "far")>
    <InlineData("rdbBrE", "rdbAlliteration", "cat", "car coffee king")>
    <InlineData("rdbAmE", "rdbAlliteration", "cat", "car coffee king")>
    <InlineData("rdbBrE", "rdbAssonance", "cat", "bat bobcat hat sat that tomcat wildcat")>
    <InlineData("rdbAmE", "rdbAssonance", "cat", "bat bath bobcat half hat sat that tomcat wildcat")>
    <InlineData("rdbBrE", "rdbAssonance", "go", "ago no")>
    <InlineData("rdbBrE", "rdbAlliteration", "ago", "")>
    Public Sub GetRhymes_ListsTheRhymes_LeavingOutTheWordAndHiddenWords(accent As String, rhyme As String, word As String, expected As String)
        Dim frm = Open()
        UI.Run(Sub()
                   CType(frm.Controls.Find(accent, True)(0), RadioButton).Checked = True
                   CType(frm.Controls.Find(rhyme, True)(0), RadioButton).Checked = True
               End Sub)

        Assert.Equal(expected, Search(frm, word))
        Assert.Equal(expected.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Length & " words found.", UI.Run(Function() frm.lblNumRecords.Text))
        UI.Run(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub GetRhymes_UnknownWordSaysSo_EmptyBoxClears()
        Dim frm = Open()
        Search(frm, "cat")
        Dim texts = UI.Answering(DialogResult.OK, Sub() Search(frm, "zebra"))
        Assert.Equal({"The word is not in PhoTransEdit database."}, texts)
        Assert.Equal(0, UI.Run(Function() frm.lsvRhymeWords.Items.Count))

        Search(frm, "cat")
        Assert.Equal("", Search(frm, ""))
        Assert.Equal("Results|", UI.Run(Function() frm.grbResults.Text & "|" & frm.lblNumRecords.Text))
        UI.Run(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub RhymeList_ReachesTheDocument()
        UI.CloseDocuments()
        Dim frm = Open()
        UI.Run(Sub()
                   frm.rdbBrE.Checked = True
                   frm.rdbIdenticalRhyme.Checked = True
               End Sub)
        Search(frm, "cat")

        ' Add list to current, with no document open: says so and pastes into a new one.
        Dim texts = UI.Answering(DialogResult.OK, Sub() frm.btnAdd2Current.PerformClick())
        Assert.Single(texts)
        Dim doc = UI.ActiveDocument()
        Assert.Contains("bobcat" & vbTab & "/ˈbɒbkæt/", UI.Run(Function() doc.txtText.Text))

        ' A double-click pastes the selected word's transcription.
        UI.Run(Sub()
                   doc.txtText.Text = ""
                   frm.lsvRhymeWords.Items(2).Selected = True
                   GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.lsvRhymeWords, {EventArgs.Empty})
               End Sub)
        Assert.Equal("/ˈwaɪldkæt/", UI.Run(Function() doc.txtText.Text))

        ' Add list to new opens another document with the list.
        UI.Run(Sub() frm.btnCreateNew.PerformClick())
        Dim doc2 = UI.ActiveDocument()
        Assert.NotSame(doc, doc2)
        Assert.Contains("tomcat" & vbTab & "/ˈtɒmkæt/", UI.Run(Function() doc2.txtText.Text))
        UI.Run(Sub() frm.Close())
    End Sub

End Class
