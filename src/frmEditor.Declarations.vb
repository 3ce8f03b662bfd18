' Declares the controls, native entry points, constructor and cleanup of the editor's main window
' form. Each control sits in a Friend WithEvents field, so any method with a Handles clause on it
' is attached as soon as the field is assigned. SendMessage sends raw window messages.
' GetFontUnicodeRanges reports on whatever font is currently selected into a device context, so
' SelectObject has to run before it. Dispose releases the designer's component container before
' handing over to the base form.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEditor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields detaches its handlers from
    ''' the old control and attaches them to the new one. Until a field is assigned it is Nothing
    ''' and raises no events.
    ''' </summary>
    Friend WithEvents ToolTip As ToolTip
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel

    Friend WithEvents ToolStrip As ToolStrip
    Friend WithEvents NewToolStripButton As ToolStripButton
    Friend WithEvents OpenToolStripButton As ToolStripButton
    Friend WithEvents SaveToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents PrintToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents CutToolStripButton As ToolStripButton
    Friend WithEvents CopyToolStripButton As ToolStripButton
    Friend WithEvents PasteToolStripButton As ToolStripButton
    Friend WithEvents toolStripSeparator9 As ToolStripSeparator
    Friend WithEvents HelpToolStripButton1 As ToolStripButton
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents FileMenu As ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintSetupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditMenu As ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsMenu As ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpMenu As ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cmbFont As ToolStripComboBox
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents cmbFontSize As ToolStripComboBox
    Friend WithEvents ToolsMenu As ToolStripMenuItem
    Friend WithEvents Text2PhoneticsMenuItem As ToolStripMenuItem
    Friend WithEvents ConnectedSpeechProcToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BottomToolStripPanel As ToolStripPanel
    Friend WithEvents TopToolStripPanel As ToolStripPanel
    Friend WithEvents RightToolStripPanel As ToolStripPanel
    Friend WithEvents LeftToolStripPanel As ToolStripPanel
    Friend WithEvents ContentPanel As ToolStripContentPanel
    Friend WithEvents tabIPA As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents lblSyllabic As Label
    Friend WithEvents lblStress As Label
    Friend WithEvents lblDiphthongs As Label
    Friend WithEvents lblVowels As Label
    Friend WithEvents lblConsonants As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents pnlLeft As Panel
    Friend WithEvents lblArrows As Label
    Friend WithEvents lblNonSpacing As Label
    Friend WithEvents lblDiacritics As Label
    Friend WithEvents lblAlphabetic As Label
    Friend WithEvents ExportTranscriptionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents ImportTranscriptionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents ImportToolStripButton As ToolStripButton
    Friend WithEvents ExportToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents WordRhymesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Text2PhoneticsToolStripButton As ToolStripButton
    ''' <summary>
    ''' PrintDocument1 raises PrintPage once per page until the handler sets HasMorePages to False.
    ''' The preview and print dialogs only act on it once their Document property refers to it.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents WordWrapToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents SoundPatternsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents StatisticsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StatisticsToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents WordRhymesToolStripButton As ToolStripButton
    Friend WithEvents SoundPatternsToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents NarrowTranscriptionToolStripButton As ToolStripButton
    Friend WithEvents ViewHelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AdminToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoadDBToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Being an Integer field, it starts at zero for each new instance of the form.
    ''' </summary>
    Private m_ChildFormNumber As Integer

    ''' <summary>
    ''' Declare Auto lets the runtime pick the ANSI or Unicode export. IntPtr for wParam, lParam and
    ''' the result keeps them pointer-sized in both 32-bit and 64-bit processes, where an Integer
    ''' would cut handles short.
    ''' </summary>
    Private Declare Auto Function SendMessage Lib "user32" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    ''' <summary>
    ''' Called with a null second argument, it returns the size in bytes of the GLYPHSET buffer
    ''' needed. Called again with a buffer of that size, it fills in the ranges. A zero return means
    ''' failure.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="GetFontUnicodeRanges")>
    Public Shared Function GetFontUnicodeRanges(hds As IntPtr, lpgs As IntPtr) As UInt32
    End Function

    ''' <summary>
    ''' Returns the handle of the object that was selected into the device context before. Selecting
    ''' that handle back once the font query is done leaves the context as it was found.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="SelectObject")>
    Public Shared Function SelectObject(hDc As IntPtr, hObject As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent runs, so no control may be
    ''' touched before this call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form's own cleanup runs even if disposing the container
        ' throws.
        Try
            ' When disposing is False, the call comes from the finalizer, where other managed
            ' objects may already have been collected. So the container is only disposed on an
            ' explicit Dispose, and only when it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
