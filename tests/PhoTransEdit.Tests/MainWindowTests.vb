Public Class MainWindowTests

    <Fact>
    Public Sub Start_ThenDocumentNew_LeavesAnActiveDocument()
        UI.CloseDocuments()
        UI.Run(Sub() UI.Main.Document_New())

        Dim doc = UI.ActiveDocument()
        Assert.NotNull(doc)
        Assert.Same(UI.Main, UI.Run(Function() g_frmMainForm))
        Assert.Equal("Untitled", UI.Run(Function() doc.Text).Split(" "c)(0))
        UI.Run(Sub() doc.txtText.Text = "ə")
        Assert.Equal("ə", UI.Run(Function() doc.txtText.Text))
    End Sub

End Class
