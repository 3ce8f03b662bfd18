Imports System.Reflection

Public Class SoundPatternsTests

    ''' <summary>Opens Sound Patterns as Tools > Sound Patterns does.</summary>
    Private Function Open() As frmSoundPatterns
        Return UI.OpenTool(Of frmSoundPatterns)(UI.Main.SoundPatternsToolStripMenuItem)
    End Function

    ''' <summary>Types the pattern, clicks the button and returns the listed words.</summary>
    Private Function Search(frm As frmSoundPatterns, pattern As String) As String
        Return UI.Run(Function()
                          frm.txtSoundPattern.Text = pattern
                          frm.btnTranscribe.PerformClick()
                          Return String.Join(" ", frm.lsvWordsWithPattern.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                      End Function)
    End Function

    ' The first four are the form's predefined patterns. "?" is one sound, never a stress mark
    ' (ˈθɪŋ.kɪŋ, ˌθɪə.ˈre.tɪ.kl) nor a syllable dot (ˈɡəʊ.ɪŋ).
    <Theory>
    <InlineData("rdbBrE", "*ɪŋ", "going king making morning sing thing thinking")>
    <InlineData("rdbBrE", "ekstrə*", "extracurricular extramarital extraordinary extraterrestrial")>
    <InlineData("rdbBrE", "s?t", "sat set sit")>
    <InlineData("rdbBrE", "?θ*", "athletic athletics ethnicity")>
    <InlineData("rdbBrE", "*?ɪŋ", "king making morning sing thing thinking")>
    <InlineData("rdbAmE", "*ɑːr", "car far")>
    Public Sub GetWords_ListsTheWordsWithThePattern(accent As String, pattern As String, expected As String)
        Dim frm = Open()
        UI.Run(Sub() CType(frm.Controls.Find(accent, True)(0), RadioButton).Checked = True)

        Assert.Equal(expected, Search(frm, pattern))
        UI.Run(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub PatternList_ReachesTheDocument()
        UI.CloseDocuments()
        Dim frm = Open()
        UI.Run(Sub() frm.rdbBrE.Checked = True)
        Search(frm, "s?t")

        ' Copy list to document, with no document open: says so and pastes into a new one.
        Dim texts = UI.Answering(DialogResult.OK, Sub() frm.btnCopy.PerformClick())
        Assert.Single(texts)
        Dim doc = UI.ActiveDocument()
        Assert.Contains("set" & vbTab & "/set/", UI.Run(Function() doc.txtText.Text))

        ' A double-click pastes the selected word's transcription.
        UI.Run(Sub()
                   doc.txtText.Text = ""
                   frm.lsvWordsWithPattern.Items(2).Selected = True
                   GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.lsvWordsWithPattern, {EventArgs.Empty})
               End Sub)
        Assert.Equal("/sɪt/", UI.Run(Function() doc.txtText.Text))
        UI.Run(Sub() frm.Close())
    End Sub

End Class
