Imports System.Reflection

Public Class IPAPanelTests

    ''' <summary>
    ''' Finds the one label on the tab page whose Tag equals the symbol (Single throws if none or
    ''' several match). It then raises that label's Click by invoking the protected Control.OnClick
    ''' through reflection, since a Label has no PerformClick.
    ''' </summary>
    Private Shared Sub ClickSymbol(ByVal Page As TabPage, ByVal Symbol As String)
        Dim lbl = Page.Controls.OfType(Of Label)().Single(Function(l) CStr(l.Tag) = Symbol)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lbl, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub SymbolClicks_WriteAtTheCaretInOrder()
        UI.CloseDocuments()
        UI.Run(Sub() UI.Main.Document_New())
        Dim doc = UI.ActiveDocument()

        UI.Run(Sub()
                   doc.txtText.Text = "ab"
                   ' With the caret between "a" and "b" and nothing selected, each click inserts
                   ' at the caret and leaves the caret after the insert, so the symbols land in
                   ' click order before "b".
                   doc.txtText.Select(1, 0)
                   ClickSymbol(UI.Main.TabPage1, "ʃ")
                   ClickSymbol(UI.Main.TabPage1, "iː")
                   ClickSymbol(UI.Main.TabPage2, ChrW(&H325))
               End Sub)
        Assert.Equal("aʃiː" & ChrW(&H325) & "b", UI.Run(Function() doc.txtText.Text))
    End Sub

End Class
