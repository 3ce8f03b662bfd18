Imports System.Linq

''' <summary>
''' The Administration form against the SQL Server stand-in that build.sh starts on 127.0.0.1:1433
''' with a new server database, filled with the desktop database's words.
''' </summary>
Public Class AdministratorTests

    ''' <summary>Opens the form as Administration > Update database opens it, runs the steps, closes it.</summary>
    Private Sub WithForm(a As Action(Of frmAdministrator))
        Dim f = UI.Run(Function()
                           Dim frm As New frmAdministrator
                           frm.Show(UI.Main)
                           Return frm
                       End Function)
        Try
            a(f)
        Finally
            UI.Run(Sub() f.Close())
        End Try
    End Sub

    ''' <summary>Inserts a word with the form, then finds it, which loads it and its collocations.</summary>
    Private Function InsertWord(f As frmAdministrator, strWord As String) As Long
        Return UI.Run(Function()
                          f.txbWord.Text = strWord
                          f.txbBrE.Text = "wɜːd"
                          f.txbAmE.Text = "wɝd"
                          f.btnInsert.PerformClick()
                          f.txbWordSearch.Text = strWord
                          f.btnRefresh.PerformClick()
                          Return CLng(f.txbWordId.Text)
                      End Function)
    End Function

    Private Sub InsertCollocation(f As frmAdministrator, strPrevious As String, blnBrEChecked As Boolean)
        UI.Run(Sub()
                   f.btnCleanCollocationForm.PerformClick()
                   f.txbColPrevious.Text = strPrevious
                   f.btnCopy2Collocation.PerformClick()
                   f.chkColBrE.Checked = blnBrEChecked
                   f.btnColInsert.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Counts the pixels that the grid draws, in the first row's cell holding the value, in another colour than the cell's background.</summary>
    Private Function TextPixels(grid As DataGridView, value As String) As Integer
        Dim cell = grid.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) value.Equals(c.Value))
        Dim rect = grid.GetCellDisplayRectangle(cell.ColumnIndex, 0, False)
        Dim intCount = 0
        Using bmp As New System.Drawing.Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(bmp, New System.Drawing.Rectangle(0, 0, grid.Width, grid.Height))
            For x = rect.Left + 1 To rect.Right - 2
                For y = rect.Top + 1 To rect.Bottom - 2
                    If bmp.GetPixel(x, y) <> bmp.GetPixel(rect.Left + 1, rect.Top + 1) Then intCount += 1
                Next
            Next
        End Using
        Return intCount
    End Function

    <Fact>
    Public Sub UpdateDatabase_InsertsFindsChangesAndDeletesAWord()
        WithForm(Sub(f)
            ' Load found the first word to check.
            Assert.NotEqual("", UI.Run(Function() f.txbWordId.Text))
            ' Clear form empties the id; the inserted word, once loaded, can be updated and deleted.
            UI.Run(Sub() f.btnCleanForm.PerformClick())
            Dim lngId = InsertWord(f, "testword")
            Assert.Equal("testword", UI.Run(Function() f.lblCollocationWord.Text))
            UI.Run(Sub()
                       f.btnCopyWord.PerformClick()
                       f.txbBrE.Text = ""
                       f.btnCopyFromMemo.PerformClick()
                       f.txbAmE.Text = "wɚd"
                       f.chkBrE.Checked = True
                       f.btnUpdate.PerformClick()
                   End Sub)
            Dim oWord = UI.Run(Function() f.Word_GetFromId(lngId))
            Assert.Equal({"testword", "wɜːd", "wɚd"}, {oWord.Word, oWord.BrE, oWord.AmE})
            Assert.True(oWord.BrEChecked)
            Assert.False(oWord.AmEChecked)

            UI.Run(Sub() f.btnDelete.PerformClick())
            Assert.Equal(0L, UI.Run(Function() f.Word_GetFromId(lngId).Id))
        End Sub)
    End Sub

    <Fact>
    Public Sub Collocation_IsInsertedChangedAndDeleted()
        WithForm(Sub(f)
            InsertWord(f, "colword")
            InsertCollocation(f, "the", False)
            ' The reloaded grid selects the new row, which fills the collocation fields.
            Dim lngId = UI.Run(Function() CLng(f.txbCollocationId.Text))
            Assert.Equal("the", UI.Run(Function() f.txbColPrevious.Text))
            ' The grid draws the cell's text (Mono draws none where the font does not fit the row).
            Assert.True(UI.Run(Function() TextPixels(f.DataGridView1, "the")) > 0)
            UI.Run(Sub()
                       f.txbColFollowing.Text = "is"
                       f.btnColUpdate.PerformClick()
                   End Sub)
            Assert.Equal("is", UI.Run(Function() f.Collocation_GetFromId(lngId).FollowingWord))

            UI.Run(Sub() f.btnColDelete.PerformClick())
            Assert.Equal(0, UI.Run(Function() f.DataGridView1.RowCount))
            Assert.Equal(0L, UI.Run(Function() f.Collocation_GetFromId(lngId).Id))
        End Sub)
    End Sub

    <Fact>
    Public Sub VerbAndThirdPerson_AddCheckedRows_DeleteAllKeepsChecked_CheckAllChecksAll()
        WithForm(Sub(f)
            Dim lngId = InsertWord(f, "verbword")
            UI.Run(Sub()
                       f.btnCopy2Collocation.PerformClick()
                       f.btnColVerb.PerformClick()
                       f.btnCol3rdPerson.PerformClick()
                       f.btnColRefresh.PerformClick()
                   End Sub)
            Assert.Equal(41, UI.Run(Function() f.DataGridView1.RowCount))

            ' A row checked for BrE only is kept; a row checked for neither is deleted.
            InsertCollocation(f, "half", True)
            InsertCollocation(f, "none", False)
            Assert.Equal({"Are you sure you want to delete all collocations?"}, UI.Answering(DialogResult.Yes, Sub() f.btnDeleteAll.PerformClick()))
            Dim lstPrevious = UI.Run(Function() f.CollocationList_GetFromWordId(lngId)).Select(Function(c) c.PreviousWord).ToList()
            Assert.Equal(42, lstPrevious.Count)
            Assert.Contains("half", lstPrevious)

            InsertCollocation(f, "none", False)
            UI.Run(Sub() f.btnCheckAll.PerformClick())
            Dim lstCollocations = UI.Run(Function() f.CollocationList_GetFromWordId(lngId))
            Assert.Equal(43, lstCollocations.Count)
            Assert.All(lstCollocations, Sub(c) Assert.True(c.BrEChecked And c.AmEChecked))
            Assert.Equal(43, UI.Run(Function() f.DataGridView1.RowCount))
        End Sub)
    End Sub

    <Fact>
    Public Sub NextPreviousAndHomographFilter_WalkTheWordsToCheck()
        WithForm(Sub(f)
            Dim lstWords = UI.Run(Function() f.Ranking_GetWordsToCheck(False))
            Assert.Equal(lstWords(0), UI.Run(Function() f.txbWordSearch.Text))
            UI.Run(Sub() f.btnNext.PerformClick())
            Assert.Equal(lstWords(1), UI.Run(Function() f.txbWordSearch.Text))
            ' Previous stops at the first word.
            UI.Run(Sub()
                       f.btnPrevious.PerformClick()
                       f.btnPrevious.PerformClick()
                   End Sub)
            Assert.Equal(lstWords(0), UI.Run(Function() f.txbWordSearch.Text))

            ' The filter loads a word in two rows and marks it as a homograph.
            UI.Run(Sub() f.chkHomograph.Checked = True)
            Assert.True(UI.Run(Function() f.lblHomograph.Visible))
            Assert.True(UI.Run(Function() f.lbxWords.Items.Count) >= 2)
        End Sub)
    End Sub

    <Fact>
    Public Sub LoadDatabase_CopiesTheDesktopWordsIntoTheServer()
        WithForm(Sub(f)
            Dim intBefore = UI.Run(Function() f.WordList_GetFromText("").Count)
            ' The button is hidden and disabled in the designer: a one-off tool for the administrator.
            UI.Run(Sub()
                       f.Button1.Visible = True
                       f.Button1.Enabled = True
                       f.Button1.PerformClick()
                   End Sub)
            Assert.Equal(intBefore + 40, UI.Run(Function() f.WordList_GetFromText("").Count))
            Assert.Equal("40 - wildcat", UI.Run(Function() f.lblMessage.Text))
        End Sub)
    End Sub

    <Fact>
    Public Sub EmptyFields_AreRefused()
        WithForm(Sub(f)
            Dim lstTexts = UI.Answering(DialogResult.Cancel, Sub()
                                                                 f.txbWord.Text = ""
                                                                 f.btnInsert.PerformClick()
                                                                 f.btnCleanCollocationForm.PerformClick()
                                                                 f.btnColInsert.PerformClick()
                                                                 f.btnColDelete.PerformClick()
                                                             End Sub)
            Assert.Equal({"Word and/or transcriptions not provided",
                          "WordId, Previous or after words and/or transcriptions not provided",
                          "Collocation Id not provided"}, lstTexts)
        End Sub)
    End Sub

End Class
