' Stands in for the DevExpress end-user report designer (DevExpress.XtraReports.UserDesigner, .Design): the
' design panel, its bar and dock managers, dock panels and command items keep what the form's designer code
' sets. The designer's work (opening reports, running commands, host services, the field list) comes with
' issue 9 and throws NotImplementedException until then.
Imports System.ComponentModel.Design
Imports System.IO
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraReports.UserDesigner

    ''' <summary>CType(1, ReportCommand) opens a new report (ImportExcelRange).</summary>
    Public Enum ReportCommand
        None
        NewReport = 1
        NewReportWizard
        SaveFile
        SaveFileAs
        [Exit]
        Undo
        Redo
        Cut
        Copy
        Paste
        Delete
        SelectAll
        FontBold
        FontItalic
        FontUnderline
        ForeColor
        BackColor
        JustifyLeft
        JustifyCenter
        JustifyRight
        JustifyJustify
        AlignLeft
        AlignVerticalCenters
        AlignRight
        AlignTop
        AlignHorizontalCenters
        AlignBottom
        AlignToGrid
        SizeToControlWidth
        SizeToControlHeight
        SizeToControl
        SizeToGrid
        HorizSpaceMakeEqual
        HorizSpaceIncrease
        HorizSpaceDecrease
        HorizSpaceConcatenate
        VertSpaceMakeEqual
        VertSpaceIncrease
        VertSpaceDecrease
        VertSpaceConcatenate
        CenterHorizontally
        CenterVertically
        BringToFront
        SendToBack
        ZoomIn
        ZoomOut
    End Enum

    Public Enum ReportState
        None
        Saved
    End Enum

    Public Enum DesignDockPanelType
        FieldList
    End Enum

    ''' <summary>Takes designer commands before the designer runs them (set handled to stop it).</summary>
    Public Interface ICommandHandler
        Sub HandleCommand(ByVal command As ReportCommand, ByVal args() As Object, ByRef handled As Boolean)
        Function CanHandleCommand(ByVal command As ReportCommand) As Boolean
    End Interface

    Friend Module Designer
        Function Later() As Exception
            Return New NotImplementedException("The end-user report designer comes with issue 9.")
        End Function
    End Module

    ''' <summary>The design surface: holds the open report and the command handlers added to it.</summary>
    Public Class XRDesignPanel
        Inherits Panel
        Implements ISupportInitialize
        Friend ReadOnly CommandHandlers As New List(Of ICommandHandler)
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Report As XtraReport
        Public Property ReportState As ReportState

        Public Sub AddCommandHandler(ByVal handler As ICommandHandler)
            CommandHandlers.Add(handler)
        End Sub
        Public Sub ExecCommand(ByVal command As ReportCommand)
            Throw Later()
        End Sub
        Public Sub OpenReport(ByVal fileName As String)
            Throw Later()
        End Sub
        Public Sub OpenReport(ByVal stream As Stream)
            Throw Later()
        End Sub
        Public Sub OpenReport(ByVal report As XtraReport)
            Throw Later()
        End Sub
        ''' <summary>The designer's services (IDesignerHost).</summary>
        Public Shadows Function GetService(ByVal serviceType As Type) As Object
            Throw Later()
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CommandBarItem
        Inherits BarButtonItem
        Public Property Command As ReportCommand
        Public Property Enabled As Boolean = True
        Public Property ItemShortcut As BarShortcut
    End Class

    Public Class CommandColorBarItem
        Inherits CommandBarItem
        Public Property ButtonStyle As BarButtonStyle
        Public Property CloseSubMenuOnClick As Boolean = True
        Public Property Glyph As Image
    End Class

    Public Class BarDockPanelsListItem
        Inherits BarItem
        Public Property ShowCustomizationItem As Boolean = True
        Public Property ShowDockPanels As Boolean = True
        Public Property ShowToolbars As Boolean = True
    End Class

    Public Class BarReportTabButtonsListItem
        Inherits BarItem
    End Class

    Public Class XRBarToolbarsListItem
        Inherits BarItem
    End Class

    Public Class XRZoomBarEditItem
        Inherits BarEditItem
        Public Property Enabled As Boolean = True
    End Class

    Public Class DesignRepositoryItemComboBox
        Inherits RepositoryItemComboBox
        Public Property AutoComplete As Boolean = True
    End Class

    Public Class RecentlyUsedItemsComboBox
        Inherits RepositoryItemComboBox
    End Class

    Public Class DesignBarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>A menu, tool or status bar of the designer: its links to the bar items and where it docks.</summary>
    Public Class DesignBar
        Inherits Bar
        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property CanDockStyle As BarCanDockStyle
        Public Property DockStyle As BarDockStyle
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New DesignBarOptions
    End Class

    ''' <summary>The designer's bars, items and editors.</summary>
    Public Class XRDesignBarManager
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property DockManager As XRDesignDockManager
        Public Property Form As Control
        Public Property ImageStream As ImageCollectionStreamer
        Public Property MaxItemId As Integer
        Public Property XRDesignPanel As XRDesignPanel
        Public Property FontNameBox As RecentlyUsedItemsComboBox
        Public Property FontNameEdit As BarEditItem
        Public Property FontSizeBox As DesignRepositoryItemComboBox
        Public Property FontSizeEdit As BarEditItem
        Public Property HintStaticItem As BarStaticItem
        Public Property ZoomItem As XRZoomBarEditItem
        Public Property MainMenu As DesignBar
        Public Property Toolbar As DesignBar
        Public Property FormattingToolbar As DesignBar
        Public Property LayoutToolbar As DesignBar
        Public Property StatusBar As DesignBar

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The designer's dock panels; the indexer finds the panel of a kind among them.</summary>
    Public Class XRDesignDockManager
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property AutoHideContainers As New List(Of AutoHideContainer)
        Public ReadOnly Property RootPanels As New List(Of DockPanel)
        Public ReadOnly Property TopZIndexControls As New List(Of String)
        Public Property Form As Control
        Public Property ImageStream As ImageCollectionStreamer
        Public Property XRDesignPanel As XRDesignPanel

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal panelType As DesignDockPanelType) As DockPanel
            Get
                Return Find(RootPanels.Cast(Of Control)().Concat(AutoHideContainers))
            End Get
        End Property

        ''' <summary>The first field list panel in the controls or their children (FieldList is the only kind).</summary>
        Private Shared Function Find(ByVal controls As IEnumerable(Of Control)) As DockPanel
            For Each c As Control In controls
                If TypeOf c Is FieldListDockPanel Then Return CType(c, DockPanel)
                Dim found As DockPanel = Find(c.Controls.Cast(Of Control)())
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A dock panel of the designer, tied to its design panel.</summary>
    Public Class DesignDockPanel
        Inherits DockPanel
        Public Property XRDesignPanel As XRDesignPanel
    End Class

    Public Class FieldListDockPanel
        Inherits DesignDockPanel
        ''' <summary>Shows the fields of the report's data source, read through the designer host.</summary>
        Public Sub UpdateDataSource(ByVal host As IDesignerHost)
            Throw Later()
        End Sub
    End Class

    Public Class PropertyGridDockPanel
        Inherits DesignDockPanel
    End Class

    Public Class ReportExplorerDockPanel
        Inherits DesignDockPanel
    End Class

    Public Class GroupAndSortDockPanel
        Inherits DesignDockPanel
    End Class

    Public Class ErrorListDockPanel
        Inherits DesignDockPanel
    End Class

    ''' <summary>Holds the content of a designer dock panel.</summary>
    Public Class DesignControlContainer
        Inherits Panel
    End Class

End Namespace

Namespace DevExpress.XtraReports.Design

    Public NotInheritable Class DesignToolHelper
        ''' <summary>Adds a component (a data set, an adapter) to the designer host's container.</summary>
        Public Shared Sub AddToContainer(ByVal host As IDesignerHost, ByVal component As IComponent, Optional ByVal name As String = Nothing)
            Throw New NotImplementedException("The end-user report designer comes with issue 9.")
        End Sub
    End Class

End Namespace
