Imports System.Reflection
Imports System.Threading

' All tests share the one main window, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' steps on one Windows Forms thread, where the main window is created and shown
''' as My.Application creates it (the default instance of frmEditor), and answers message boxes.
''' </summary>
Public Module UI
    Private m_Main As frmEditor
    Private ReadOnly m_Lock As New Object
    Private m_Error As Exception

    Public ReadOnly Property Main As frmEditor
        Get
            SyncLock m_Lock
                If m_Main Is Nothing Then
                    Dim ready As New ManualResetEvent(False)
                    Dim t As New Thread(Sub()
                                            ' An exception in an event of the window thread fails the step that caused it.
                                            Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                            AddHandler Application.ThreadException, Sub(s, e) m_Error = e.Exception
                                            m_Main = PhoTransEdit.My.MyProject.Forms.frmEditor
                                            m_Main.Show()
                                            ready.Set()
                                            Application.Run()
                                        End Sub)
                    t.IsBackground = True
                    t.SetApartmentState(ApartmentState.STA)
                    t.Start()
                    ready.WaitOne()
                End If
                Return m_Main
            End SyncLock
        End Get
    End Property

    ''' <summary>Runs a step on the window thread and lets the window handle what it posted.</summary>
    Public Function Run(Of T)(f As Func(Of T)) As T
        Dim result As T = Main.Invoke(Function()
                                          Dim r As T = f()
                                          Application.DoEvents()
                                          Return r
                                      End Function)
        If m_Error IsNot Nothing Then
            Dim ex = m_Error
            m_Error = Nothing
            Throw New Exception("On the window thread: " & ex.Message, ex)
        End If
        Return result
    End Function

    Public Sub Run(a As Action)
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    ''' <summary>
    ''' Runs a step on the window thread, answering each message box it shows with the given
    ''' result, and returns the texts of those message boxes.
    ''' </summary>
    Public Function Answering(answer As DialogResult, a As Action) As List(Of String)
        Dim texts As New List(Of String)
        RunTicking(a, Sub()
                          For Each f As Form In Application.OpenForms
                              If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                  Dim fld = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                  texts.Add(CStr(fld.GetValue(f)))
                                  f.DialogResult = answer
                                  Exit For
                              End If
                          Next
                      End Sub)
        Return texts
    End Function

    ''' <summary>
    ''' Runs a step on the window thread, calling tick every 50 ms meanwhile, so that tick can
    ''' answer the dialogs the step waits on.
    ''' </summary>
    Public Sub RunTicking(a As Action, tick As Action)
        Run(Sub()
                Dim tmr As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler tmr.Tick, Sub() tick()
                tmr.Start()
                Try
                    a()
                Finally
                    tmr.Stop()
                    tmr.Dispose()
                End Try
            End Sub)
    End Sub

    ''' <summary>Closes every document, saying No to any question about saving.</summary>
    Public Sub CloseDocuments()
        Answering(DialogResult.No, Sub()
                                       For Each f In Main.MdiChildren
                                           f.Close()
                                       Next
                                   End Sub)
    End Sub

    ''' <summary>Clicks a menu item or toolbar button of the main window and returns the tool it opened.</summary>
    Public Function OpenTool(Of TForm As Form)(ByVal item As ToolStripItem) As TForm
        Return Run(Function()
                       item.PerformClick()
                       Return Main.OwnedForms.OfType(Of TForm)().Last()
                   End Function)
    End Function

    Public Function ActiveDocument() As frmDocument
        Return Run(Function() CType(Main.ActiveMdiChild, frmDocument))
    End Function
End Module
