' Stand-in for the ComponentOne print preview control (C1.Win.C1Preview.C1PrintPreviewControl)
' and the parts of it that the forms' Designer code sets (preview pane, outline and thumbnail
' views, text search panel, tool bars, export options and enums). The control shows, as plain
' text in its preview pane, the document it is given (a C1Report's Document: report name,
' layout file, filter, fields and the report's rows). Only the members the program calls are here.
Imports System.ComponentModel

Namespace Global.C1.Win.C1Preview

    Public Enum ZoomModeEnum
        Custom = 0
        ActualSize = 1
        PageWidth = 2
        WholePage = 3
    End Enum

    <Flags>
    Public Enum HideMarginsFlags
        None = 0
        Screen = 1
        Print = 2
    End Enum

    <Flags>
    Public Enum C1PreviewActionFlags
        None = 0
    End Enum

    Public Class ExporterOptions
        Public Property ProviderName As String
        Public Property OptionsFormTypeName As String
        Public Property ShowOptions As Boolean
        Public Property OpenAfterExport As Boolean
        Public Property Enabled As Boolean
        Public Sub New(ByVal providerName As String, ByVal optionsFormTypeName As String, ByVal showOptions As Boolean, ByVal openAfterExport As Boolean, ByVal enabled As Boolean)
            Me.ProviderName = providerName
            Me.OptionsFormTypeName = optionsFormTypeName
            Me.ShowOptions = showOptions
            Me.OpenAfterExport = openAfterExport
            Me.Enabled = enabled
        End Sub
    End Class

    Public Class ExportOptionsCollection
        Public Property Content As ExporterOptions()
    End Class

    ''' <summary>The pane that shows the document, here as plain text.</summary>
    Public Class C1PreviewPane
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ExportOptions As New ExportOptionsCollection
        Public Property IntegrateExternalTools As Boolean
        ''' <summary>
        ''' ZoomMode, ZoomSteps and the margin flags are only stored, and OnPaint ignores them. The
        ''' real pane zooms and hides margins according to them.
        ''' </summary>
        Public Property ZoomMode As ZoomModeEnum
        Public Property ZoomSteps As Single()
        Public Property HideMargins As HideMarginsFlags
        Public Property HideMarginsState As HideMarginsFlags

        Public Sub New()
            BackColor = SystemColors.AppWorkspace
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Text = "" Then Return
            Dim sayfa As New Rectangle(10, 10, Math.Max(ClientSize.Width - 20, 0), Math.Max(ClientSize.Height - 20, 0))
            e.Graphics.FillRectangle(Brushes.White, sayfa)
            sayfa.Inflate(-10, -10)
            TextRenderer.DrawText(e.Graphics, Text, Font, sayfa, Color.Black, TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    Public Class C1PreviewOutlineView
        Inherits TreeView
    End Class

    Public Class C1PreviewThumbnailView
        Inherits ListView
        Public Property ThumbnailSize As Size
        Public Property UseImageAsThumbnail As Boolean
    End Class

    Public Class C1PreviewTextSearchPanel
        Inherits UserControl
        Public Property FindWhatText As String
        Public Property HideButtonText As String
        Public Property MatchCaseText As String
        Public Property MatchWordText As String
        Public Property PageCaptionText As String
        Public Property SearchButtonText As String
        Public Property SearchUpText As String
        Public Property TextCaptionText As String
    End Class

    Public Class FileToolBar
        Public ReadOnly Property ToolStrip As New ToolStrip
        Public ReadOnly Property Open As New ToolStripButton
        Public ReadOnly Property Save As New ToolStripButton
        Public ReadOnly Property PageSetup As New ToolStripButton
        Public ReadOnly Property Reflow As New ToolStripButton
        Public ReadOnly Property Print As New ToolStripButton
    End Class

    Public Class NavigationToolBar
        Public ReadOnly Property GoFirst As New ToolStripButton
        Public ReadOnly Property GoLast As New ToolStripButton
        Public ReadOnly Property GoNext As New ToolStripButton
        Public ReadOnly Property GoPrev As New ToolStripButton
        Public ReadOnly Property HistoryNext As New ToolStripSplitButton
        Public ReadOnly Property HistoryPrev As New ToolStripSplitButton
        Public ReadOnly Property LblOfPages As New ToolStripLabel
        Public ReadOnly Property LblPage As New ToolStripLabel
    End Class

    Public Class PageToolBar
        Public ReadOnly Property Continuous As New ToolStripButton
        Public ReadOnly Property Facing As New ToolStripButton
        Public ReadOnly Property FacingContinuous As New ToolStripButton
        Public ReadOnly Property [Single] As New ToolStripButton
    End Class

    Public Class TextToolBar
        Public ReadOnly Property Find As New ToolStripButton
        Public ReadOnly Property Hand As New ToolStripButton
        Public ReadOnly Property SelectText As New ToolStripButton
    End Class

    Public Class ZoomToolBar
        Public ReadOnly Property DropZoomFactor As New ToolStripDropDownButton
        Public ReadOnly Property ZoomIn As New ToolStripButton
        Public ReadOnly Property ZoomOut As New ToolStripButton
        Public ReadOnly Property ZoomTool As New ToolStripSplitButton
        Public ReadOnly Property ZoomInTool As New ToolStripMenuItem
        Public ReadOnly Property ZoomOutTool As New ToolStripMenuItem
    End Class

    Public Class PreviewToolBars
        Public ReadOnly Property File As New FileToolBar
        Public ReadOnly Property Navigation As New NavigationToolBar
        Public ReadOnly Property Page As New PageToolBar
        Public ReadOnly Property Text As New TextToolBar
        Public ReadOnly Property Zoom As New ZoomToolBar
    End Class

    Public Class C1PrintPreviewControl
        Inherits Control

        Private belge As Object
        Public ReadOnly Property PreviewPane As New C1PreviewPane
        Public ReadOnly Property PreviewOutlineView As New C1PreviewOutlineView
        Public ReadOnly Property PreviewThumbnailView As New C1PreviewThumbnailView
        Public ReadOnly Property PreviewTextSearchPanel As New C1PreviewTextSearchPanel
        Public ReadOnly Property ToolBars As New PreviewToolBars
        Public Property AvailablePreviewActions As C1PreviewActionFlags
        Public Property NavigationPanelVisible As Boolean
        Public Property OutlineViewCaption As String
        Public Property ThumbnailViewCaption As String

        ''' <summary>
        ''' Only the preview pane is added to the control. The outline, thumbnail and search views
        ''' and the tool bars are created but never shown, unlike the real control, which displays
        ''' them.
        ''' </summary>
        Public Sub New()
            PreviewPane.Dock = DockStyle.Fill
            Controls.Add(PreviewPane)
        End Sub

        ''' <summary>The document shown; its text goes to the preview pane.</summary>
        Public Property Document As Object
            Get
                Return belge
            End Get
            Set(ByVal value As Object)
                ' Any object is accepted, and only its ToString() text is drawn, as plain text in
                ' the pane. The real control lays out and renders the document's pages.
                belge = value
                PreviewPane.Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

End Namespace
