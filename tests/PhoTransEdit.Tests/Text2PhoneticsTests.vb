''' <summary>
''' Checks that the Text to Phonetics tool writes its transcription into the open document between
''' slashes, in the chosen accent, keeps unknown words, punctuation and line breaks, and writes
''' nothing for a blank box.
''' </summary>
Public Class Text2PhoneticsTests

    <Fact>
    Public Sub Transcribe_WritesKnownWordsInTheAccentAndKeepsTheRest()
        UI.CloseDocuments()
        UI.Run(Sub() UI.Main.Document_New())
        Dim doc = UI.ActiveDocument()
        Dim frm = UI.OpenTool(Of frmText2Phonetics)(UI.Main.Text2PhoneticsToolStripButton)
        Try
            UI.Run(Sub()
                       frm.txtText.Text = "Cat, Water" & vbCrLf & "zebra."
                       frm.rdbBrE.Checked = True
                       frm.btnTranscribe.PerformClick()
                       ' This space separates the BrE result from the AmE one written after it.
                       doc.txtText.AppendText(" ")
                       frm.rdbAmE.Checked = True
                       frm.btnTranscribe.PerformClick()
                       ' An empty box writes nothing.
                       frm.txtText.Text = " "
                       frm.btnTranscribe.PerformClick()
                   End Sub)
            ' Water differs by accent, ˈwɔːtə against ˈwɑːtər, while zebra stays as typed.
            Assert.Equal("/kæt, ˈwɔːtə" & vbCrLf & "zebra./ /kæt, ˈwɑːtər" & vbCrLf & "zebra./", UI.Run(Function() doc.txtText.Text))
        Finally
            ' Closing the tool even after a failed assertion keeps it from lingering into later
            ' tests on the shared main window.
            UI.Run(Sub() frm.Close())
        End Try
    End Sub

End Class
