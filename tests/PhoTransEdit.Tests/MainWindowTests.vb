Imports System.IO
Imports System.Reflection

Public Class MainWindowTests

    ''' <summary>
    ''' Goes through the New menu item, as a user would, then fills in the text. Callers rely on New
    ''' making the new document the active one, since that is the one returned.
    ''' </summary>
    Private Shared Function NewDocument(ByVal Text As String) As frmDocument
        UI.Run(Sub() UI.Main.NewToolStripMenuItem.PerformClick())
        Dim doc = UI.ActiveDocument()
        UI.Run(Sub() doc.txtText.Text = Text)
        Return doc
    End Function

    <Fact>
    Public Sub Start_ThenDocumentNew_LeavesAnActiveDocument()
        UI.CloseDocuments()
        UI.Run(Sub() UI.Main.Document_New())

        Dim doc = UI.ActiveDocument()
        Assert.NotNull(doc)
        ' Starting the main window sets the global g_frmMainForm to it, so code reaching the main
        ' window through that global reaches the same instance the tests drive.
        Assert.Same(UI.Main, UI.Run(Function() g_frmMainForm))
        Assert.StartsWith("Untitled ", UI.Run(Function() doc.Text))
    End Sub

    <Fact>
    Public Sub OpenAndSave_RoundTripIpaText_ShowsFileName()
        UI.CloseDocuments()
        ' A GUID in the name gives each run its own temp file. The file is deleted at the end only
        ' if every assert before it passes.
        Dim strPath = Path.Combine(Path.GetTempPath(), "pte_open_" & Guid.NewGuid().ToString("N") & ".txt")
        File.WriteAllText(strPath, "ðə ˈkæt sæt", System.Text.Encoding.UTF8)

        UI.Run(Sub() UI.Main.Document_Open(strPath))
        Dim doc = UI.ActiveDocument()
        Assert.Equal(Path.GetFileName(strPath), UI.Run(Function() doc.Text))
        Assert.Equal("ðə ˈkæt sæt", UI.Run(Function() doc.txtText.Text))
        ' A freshly opened file counts as saved. The edit below clears Saved, and saving through
        ' the toolbar writes the whole text back as UTF-8 and sets Saved again.
        Assert.True(UI.Run(Function() doc.DocumentFile.Saved))

        UI.Run(Sub() doc.txtText.AppendText(" ɒn ðə mæt"))
        Assert.False(UI.Run(Function() doc.DocumentFile.Saved))
        UI.Run(Sub() UI.Main.SaveToolStripButton.PerformClick())
        Assert.Equal("ðə ˈkæt sæt ɒn ðə mæt", File.ReadAllText(strPath, System.Text.Encoding.UTF8))
        Assert.True(UI.Run(Function() doc.DocumentFile.Saved))
        File.Delete(strPath)
    End Sub

    <Fact>
    Public Sub SaveAs_NewDocument_WritesUtf8AndTakesTheName()
        UI.CloseDocuments()
        Dim strPath = Path.Combine(Path.GetTempPath(), "pte_saveas_" & Guid.NewGuid().ToString("N") & ".txt")
        Dim doc = NewDocument("ʃɪp")

        ' Document_SaveAs returns True once written, and the window title becomes the file name
        ' without its folder.
        Assert.True(UI.Run(Function() UI.Main.Document_SaveAs(doc, strPath)))
        Assert.Equal("ʃɪp", File.ReadAllText(strPath, System.Text.Encoding.UTF8))
        Assert.Equal(Path.GetFileName(strPath), UI.Run(Function() doc.Text))
        File.Delete(strPath)
    End Sub

    <Fact>
    Public Sub Closing_UnsavedDocument_AsksAndCancelKeepsIt()
        UI.CloseDocuments()
        Dim doc = NewDocument("ə")

        ' The close raises exactly one prompt, about saving; answering Cancel stops the close, so
        ' the document stays open and active.
        Dim texts = UI.Answering(DialogResult.Cancel, Sub() doc.Close())
        Assert.Contains("save", Assert.Single(texts))
        Assert.Same(doc, UI.ActiveDocument())
    End Sub

    <Fact>
    Public Sub CutCopyPaste_ActOnTheActiveDocument()
        UI.CloseDocuments()
        Dim doc = NewDocument("ʃɪp ʧɪp")

        ' Trace: copy "ʃɪp " (4 chars) and paste it at the end, giving "ʃɪp ʧɪpʃɪp ". Cutting
        ' chars 4 to 6 ("ʧɪp") gives "ʃɪp ʃɪp " and leaves "ʧɪp" on the clipboard for the paste at
        ' 0 below.
        UI.Run(Sub()
                   doc.txtText.Select(0, 4)
                   UI.Main.CopyToolStripMenuItem.PerformClick()
                   doc.txtText.Select(doc.txtText.TextLength, 0)
                   UI.Main.PasteToolStripButton.PerformClick()
                   doc.txtText.Select(4, 3)
                   UI.Main.CutToolStripButton.PerformClick()
               End Sub)
        Assert.Equal("ʃɪp ʃɪp ", UI.Run(Function() doc.txtText.Text))
        UI.Run(Sub()
                   doc.txtText.Select(0, 0)
                   UI.Main.PasteToolStripMenuItem.PerformClick()
               End Sub)
        Assert.Equal("ʧɪpʃɪp ʃɪp ", UI.Run(Function() doc.txtText.Text))
    End Sub

    <Fact>
    Public Sub WordWrap_SetsTheDocumentAndFollowsTheActiveOne()
        UI.CloseDocuments()
        Dim first = NewDocument("a")
        ' A new document starts wrapped, so this click turns wrapping off. The next click turns it
        ' on again for the first document, and the click after the second opens turns it off for
        ' that one only.
        UI.Run(Sub() UI.Main.WordWrapToolStripMenuItem.PerformClick())
        Assert.False(UI.Run(Function() first.txtText.WordWrap))

        UI.Run(Sub() UI.Main.WordWrapToolStripMenuItem.PerformClick())
        Dim second = NewDocument("b")
        UI.Run(Sub() UI.Main.WordWrapToolStripMenuItem.PerformClick())
        ' Activating a document sets the menu check to that document's own wrap state.
        UI.Run(Sub() first.Activate())
        Assert.True(UI.Run(Function() UI.Main.WordWrapToolStripMenuItem.Checked))
        UI.Run(Sub() second.Activate())
        Assert.False(UI.Run(Function() UI.Main.WordWrapToolStripMenuItem.Checked))
    End Sub

    <Fact>
    Public Sub FontChoice_SetsTheDocumentAndIsSavedForNewDocuments()
        UI.CloseDocuments()
        ' The chosen font is stored in My.Settings and used for later documents, so the old name
        ' is kept and put back in Finally.
        Dim strOld = PhoTransEdit.My.MySettings.Default.FontName
        Dim doc = NewDocument("θ")
        Try
            UI.Run(Sub()
                       UI.Main.cmbFont.SelectedItem = "DejaVu Serif"
                       UI.Main.cmbFontSize.SelectedItem = 20
                   End Sub)
            Assert.Equal("DejaVu Serif", UI.Run(Function() doc.txtText.Font.Name))
            Assert.Equal(20.0F, UI.Run(Function() doc.txtText.Font.SizeInPoints))
            Assert.Equal("DejaVu Serif", PhoTransEdit.My.MySettings.Default.FontName)
            Assert.Equal("DejaVu Serif", UI.Run(Function() NewDocument("ð").txtText.Font.Name))
        Finally
            UI.Run(Sub() UI.Main.cmbFont.SelectedItem = strOld)
        End Try
    End Sub

    ''' <summary>
    ''' Clicks File > Print or Print Preview; presses OK on the print dialog, or closes the preview
    ''' once it shows. Returns the number of pages the preview showed (-1 for Print) and
    ''' the number of jobs the printer received.
    ''' </summary>
    Private Shared Function PrintCommand(item As ToolStripItem) As Tuple(Of Integer, Integer)
        ' Counting the queue before and after gives the jobs this click added.
        Dim intJobs = PrintJobs()
        Dim intPages = -1
        ' The second delegate looks for a visible modal dialog and does nothing until one shows. A
        ' print dialog is accepted through its AcceptButton; a preview has its pages counted and
        ' is closed.
        UI.RunTicking(Sub() item.PerformClick(),
                      Sub()
                          Dim dlg = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                          If dlg Is Nothing Then Exit Sub
                          Dim preview = TryCast(dlg, PrintPreviewDialog)
                          If preview Is Nothing Then
                              dlg.AcceptButton.PerformClick()
                              Exit Sub
                          End If
                          ' The page count comes from PrintPreviewControl's non-public field
                          ' page_infos, read by reflection. A Nothing value counts as zero pages.
                          Dim pages = CType(GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(preview.PrintPreviewControl), Array)
                          intPages = If(pages Is Nothing, 0, pages.Length)
                          dlg.Close()
                      End Sub)
        Return Tuple.Create(intPages, PrintJobs() - intJobs)
    End Function

    ''' <summary>The jobs the CUPS queue PDF has had, done or not.</summary>
    Private Shared Function PrintJobs() As Integer
        ' lpstat -W all -o PDF lists the PDF queue's jobs, completed or not, one per line.
        ' Counting the non-empty lines gives a total that only grows, so a before/after difference
        ' counts new jobs.
        Dim p = Process.Start(New ProcessStartInfo("lpstat", "-W all -o PDF") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim strOut = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return strOut.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    <Fact>
    Public Sub PrintAndPreview_InAnyOrder_PrintOneJobAndShowAllPages()
        UI.CloseDocuments()
        ' 150 long lines are enough to run past one page, which the preview's page check needs.
        NewDocument(String.Join(vbCrLf, Enumerable.Repeat("ðə ˈkwɪk ˈbraʊn ˈfɒks ˈʤʌmps ˈəʊvə ðə ˈleɪzi dɒɡ", 150)))

        ' Running print then preview twice checks that neither breaks the other. Each print adds
        ' exactly one job, and each preview shows several pages but sends nothing to the printer.
        For i = 1 To 2
            Assert.Equal(Tuple.Create(-1, 1), PrintCommand(UI.Main.PrintToolStripMenuItem))
            Dim preview = PrintCommand(UI.Main.PrintPreviewToolStripMenuItem)
            Assert.True(preview.Item1 > 1, preview.Item1 & " page(s)")
            Assert.Equal(0, preview.Item2)
        Next
    End Sub

    <Fact>
    Public Sub Windows_TileSideBySideAndOneAboveTheOther()
        UI.CloseDocuments()
        Dim first = NewDocument("a")
        Dim second = NewDocument("b")

        ' Vertical tiling puts the two windows side by side (same Top, different Left); horizontal
        ' tiling stacks them (same Left, different Top).
        UI.Run(Sub() UI.Main.TileVerticalToolStripMenuItem.PerformClick())
        Assert.Equal(UI.Run(Function() first.Top), UI.Run(Function() second.Top))
        Assert.NotEqual(UI.Run(Function() first.Left), UI.Run(Function() second.Left))
        UI.Run(Sub() UI.Main.TileHorizontalToolStripMenuItem.PerformClick())
        Assert.Equal(UI.Run(Function() first.Left), UI.Run(Function() second.Left))
        Assert.NotEqual(UI.Run(Function() first.Top), UI.Run(Function() second.Top))
    End Sub

    <Fact>
    Public Sub About_ShowsTitleAndVersion()
        Dim texts = UI.Answering(DialogResult.OK, Sub() UI.Main.AboutToolStripMenuItem.PerformClick())
        ' The About box is one message box whose text starts with the product name and a
        ' major.minor version.
        Assert.Matches("^PhoTransEdit \d+\.\d+", Assert.Single(texts))
    End Sub

    <Fact>
    Public Sub Register_RefusesAMadeUpKey()
        ' A key that was not issued for the given name must be refused, so Register returns False.
        Assert.False(UI.Run(Function() UI.Main.Register("someone@example.com", "bWFkZS11cCBrZXk=")))
    End Sub

End Class
