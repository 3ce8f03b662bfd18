''' <summary>
''' MDI child of frmEditor holding one document: its text in txtText and its file in DocumentFile.
''' </summary>
Public Class frmDocument

    Public DocumentFile As New pteFile

End Class
