' Stands in for the DevExpress end-user report designer (DevExpress.XtraReports.UserDesigner, .Design), plainly:
' the design panel holds the open report and shows it as a tree (bands, controls, parameters, data fields), runs
' the commands of the bars (its command handlers first) and answers the designer host; the bar manager puts the
' bars on the form as menu, tool and status strips; the field list and property grid panels show the report's
' data sources and the selected object.
Imports System.ComponentModel.Design
Imports System.IO
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.Parameters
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

    ''' <summary>
    ''' Only None and Saved exist here, and an edit never marks the report as changed; the
    ''' DevExpress enum also has states for a report that is opening, opened or changed.
    ''' </summary>
    Public Enum ReportState
        None
        Saved
    End Enum

    ''' <summary>
    ''' FieldList is the only panel kind in this stub; DevExpress has a kind for each designer
    ''' panel, such as the property grid and the report explorer.
    ''' </summary>
    Public Enum DesignDockPanelType
        FieldList
    End Enum

    ''' <summary>Takes designer commands before the designer runs them (set handled to stop it).</summary>
    Public Interface ICommandHandler
        Sub HandleCommand(ByVal command As ReportCommand, ByVal args() As Object, ByRef handled As Boolean)
        Function CanHandleCommand(ByVal command As ReportCommand) As Boolean
    End Interface

    ''' <summary>The design surface: holds the open report and shows it as a tree of its bands and controls, its
    ''' parameters and its data source's fields; runs the commands of the bars (the handlers added first).</summary>
    Public Class XRDesignPanel
        Inherits Panel
        Implements ISupportInitialize
        Friend ReadOnly CommandHandlers As New List(Of ICommandHandler)
        Private ReadOnly tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}
        Private host As DesignerHost
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Report As XtraReport
        Public Property ReportState As ReportState
        Public Property FileName As String = ""
        ''' <summary>A report was opened (or a new one made).</summary>
        Friend Event ReportChanged As EventHandler
        ''' <summary>The object of the selected tree node.</summary>
        Friend Event SelectionChanged(ByVal selected As Object)

        Public Sub New()
            Controls.Add(tree)
            AddHandler tree.AfterSelect, Sub(s, e) RaiseEvent SelectionChanged(e.Node.Tag)
        End Sub

        Public Sub AddCommandHandler(ByVal handler As ICommandHandler)
            CommandHandlers.Add(handler)
        End Sub

        ''' <summary>The handlers take the command first; then the panel runs the commands that have a meaning
        ''' here (new, save, save as, exit). Editing commands of a drawn surface do nothing.</summary>
        Public Sub ExecCommand(ByVal command As ReportCommand)
            Dim handled As Boolean
            For Each h As ICommandHandler In CommandHandlers.ToList()
                If h.CanHandleCommand(command) Then h.HandleCommand(command, New Object() {}, handled)
                If handled Then Return
            Next
            ' Only these four commands do anything in this stub. Undo, Redo, the clipboard, font,
            ' alignment, sizing, spacing, ordering and zoom commands fall through silently, while
            ' the DevExpress designer applies them to the report and its selected controls.
            Select Case command
                Case ReportCommand.NewReport : OpenReport(New XtraReport)
                Case ReportCommand.SaveFile : If FileName = "" Then SaveAs() Else SaveTo(FileName)
                Case ReportCommand.SaveFileAs : SaveAs()
                Case ReportCommand.Exit : If FindForm() IsNot Nothing Then FindForm().Close()
            End Select
        End Sub

        Private Sub SaveAs()
            If Report Is Nothing Then Return
            Using d As New SaveFileDialog With {.Filter = "Report files (*.repx)|*.repx|All files (*.*)|*.*", .DefaultExt = "repx", .FileName = FileName}
                If d.ShowDialog(FindForm()) = DialogResult.OK Then SaveTo(d.FileName)
            End Using
        End Sub
        Private Sub SaveTo(ByVal file As String)
            If Report Is Nothing Then Return
            Report.SaveLayout(file)
            FileName = file
            ReportState = ReportState.Saved
        End Sub

        Public Sub OpenReport(ByVal fileName As String)
            Dim r As New XtraReport
            r.LoadLayout(fileName)
            OpenReport(r)
            Me.FileName = fileName
        End Sub
        ''' <summary>Reads the layout from the stream's start (callers hand it over just written).</summary>
        Public Sub OpenReport(ByVal stream As Stream)
            If stream.CanSeek Then stream.Position = 0
            OpenReport(XtraReport.FromStream(stream, True))
        End Sub
        Public Sub OpenReport(ByVal report As XtraReport)
            _Report = report
            host = New DesignerHost(report)
            FileName = ""
            ReportState = ReportState.None
            Refresh()
            RaiseEvent ReportChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The designer host of the open report (Nothing while none is open).</summary>
        Public Shadows Function GetService(ByVal serviceType As Type) As Object
            If serviceType Is GetType(IDesignerHost) Then Return host
            Return MyBase.GetService(serviceType)
        End Function

        ''' <summary>Shows the report again after the code changed it.</summary>
        Public Overrides Sub Refresh()
            ' The report is shown as a tree of nodes, not as the drawn design surface of the
            ' DevExpress panel, so controls are chosen through this tree and changed through the
            ' property grid.
            tree.BeginUpdate()
            tree.Nodes.Clear()
            If Report IsNot Nothing Then
                Dim root As TreeNode = tree.Nodes.Add(If(Report.Name = "", "Report", Report.Name))
                root.Tag = Report
                For Each b As Band In Report.Bands
                    AddControl(root.Nodes, b)
                Next
                AddParameters(root.Nodes, Report)
                If TypeOf Report.DataSource Is DataSet Then AddFields(root.Nodes, CType(Report.DataSource, DataSet))
                root.ExpandAll()
            End If
            tree.EndUpdate()
            MyBase.Refresh()
        End Sub

        ''' <summary>A node for the control ("Name (Type) text, size pt") with nodes for what it holds.</summary>
        Private Shared Sub AddControl(ByVal nodes As TreeNodeCollection, ByVal c As XRControl)
            Dim text As Reflection.PropertyInfo = c.GetType().GetProperty("Text", GetType(String))
            Dim caption As String = c.Name & " (" & c.ControlType & ")"
            If text IsNot Nothing AndAlso CStr(text.GetValue(c)) <> "" Then caption &= " '" & CStr(text.GetValue(c)) & "'"
            If Not TypeOf c Is Band Then caption &= " " & c.Font.Name & " " & Math.Round(c.Font.SizeInPoints, 1) & "pt"
            Dim n As TreeNode = nodes.Add(caption)
            n.Tag = c
            If TypeOf c Is IEnumerable Then
                For Each child As Object In CType(c, IEnumerable)
                    If TypeOf child Is XRControl Then AddControl(n.Nodes, CType(child, XRControl))
                Next
            End If
            If TypeOf c Is XRSubreport AndAlso CType(c, XRSubreport).ReportSource IsNot Nothing Then
                For Each b As Band In CType(c, XRSubreport).ReportSource.Bands
                    AddControl(n.Nodes, b)
                Next
            End If
        End Sub

        Friend Shared Sub AddParameters(ByVal nodes As TreeNodeCollection, ByVal r As XtraReport)
            If r.Parameters.Count = 0 Then Return
            Dim n As TreeNode = nodes.Add("Parameters")
            For Each p As Parameter In r.Parameters
                n.Nodes.Add(p.Name & " (" & p.Type.Name & ") = " & Convert.ToString(p.Value)).Tag = p
            Next
        End Sub

        ''' <summary>A node for the data set with its tables and their fields.</summary>
        Friend Shared Sub AddFields(ByVal nodes As TreeNodeCollection, ByVal ds As DataSet)
            Dim n As TreeNode = nodes.Add("Data source: " & ds.DataSetName)
            n.Tag = ds
            For Each t As DataTable In ds.Tables
                Dim tn As TreeNode = n.Nodes.Add(t.TableName)
                For Each col As DataColumn In t.Columns
                    tn.Nodes.Add(col.ColumnName & " (" & col.DataType.Name & ")").Tag = col
                Next
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The designer host of an open report: its container holds the report (the root), its data source
    ''' and adapter, and the data sets and adapters added later; a report without a data source or adapter
    ''' takes the first one added and keeps the others among its components.</summary>
    Friend Class DesignerHost
        Inherits Container
        Implements IDesignerHost
        Private ReadOnly report As XtraReport
        Private ReadOnly services As New ServiceContainer

        Public Sub New(ByVal report As XtraReport)
            Me.report = report
            Add(report)
            If TypeOf report.DataSource Is IComponent Then Add(CType(report.DataSource, IComponent))
            If TypeOf report.DataAdapter Is IComponent Then Add(CType(report.DataAdapter, IComponent))
            report.Components.ToList().ForEach(Sub(c) Add(c))
        End Sub

        Public Overrides Sub Add(ByVal component As IComponent, ByVal name As String)
            MyBase.Add(component, name)
            If report.DataSource Is Nothing AndAlso TypeOf component Is DataSet Then report.DataSource = component
            If report.DataAdapter Is Nothing AndAlso TypeOf component Is Common.DbDataAdapter Then report.DataAdapter = component
            If component IsNot report AndAlso component IsNot report.DataSource AndAlso component IsNot report.DataAdapter AndAlso Not report.Components.Contains(component) Then report.Components.Add(component)
        End Sub

        Public ReadOnly Property Container As IContainer Implements IDesignerHost.Container
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property RootComponent As IComponent Implements IDesignerHost.RootComponent
            Get
                Return report
            End Get
        End Property
        Public ReadOnly Property RootComponentClassName As String Implements IDesignerHost.RootComponentClassName
            Get
                Return report.GetType().FullName
            End Get
        End Property
        ''' <summary>
        ''' InTransaction and Loading are always False here, Activate does nothing and none of these
        ''' events is ever raised; a working designer host raises them as loading and transactions
        ''' start and end.
        ''' </summary>
        Public ReadOnly Property InTransaction As Boolean Implements IDesignerHost.InTransaction
        Public ReadOnly Property Loading As Boolean Implements IDesignerHost.Loading
        Public ReadOnly Property TransactionDescription As String Implements IDesignerHost.TransactionDescription
        Public Event Activated As EventHandler Implements IDesignerHost.Activated
        Public Event Deactivated As EventHandler Implements IDesignerHost.Deactivated
        Public Event LoadComplete As EventHandler Implements IDesignerHost.LoadComplete
        Public Event TransactionClosed As DesignerTransactionCloseEventHandler Implements IDesignerHost.TransactionClosed
        Public Event TransactionClosing As DesignerTransactionCloseEventHandler Implements IDesignerHost.TransactionClosing
        Public Event TransactionOpened As EventHandler Implements IDesignerHost.TransactionOpened
        Public Event TransactionOpening As EventHandler Implements IDesignerHost.TransactionOpening

        Public Sub Activate() Implements IDesignerHost.Activate
        End Sub
        Public Function CreateComponent(ByVal componentClass As Type) As IComponent Implements IDesignerHost.CreateComponent
            Return CreateComponent(componentClass, Nothing)
        End Function
        Public Function CreateComponent(ByVal componentClass As Type, ByVal name As String) As IComponent Implements IDesignerHost.CreateComponent
            Dim c As IComponent = CType(Activator.CreateInstance(componentClass), IComponent)
            Add(c, name)
            Return c
        End Function
        Public Sub DestroyComponent(ByVal component As IComponent) Implements IDesignerHost.DestroyComponent
            Remove(component)
            component.Dispose()
        End Sub
        ''' <summary>No transactions and no component designers in this plain designer.</summary>
        Public Function CreateTransaction() As DesignerTransaction Implements IDesignerHost.CreateTransaction
            Return Nothing
        End Function
        Public Function CreateTransaction(ByVal description As String) As DesignerTransaction Implements IDesignerHost.CreateTransaction
            Return Nothing
        End Function
        Public Function GetDesigner(ByVal component As IComponent) As IDesigner Implements IDesignerHost.GetDesigner
            Return Nothing
        End Function
        Public Shadows Function [GetType](ByVal typeName As String) As Type Implements IDesignerHost.GetType
            Return Type.GetType(typeName)
        End Function

        Private Function GetHostService(ByVal serviceType As Type) As Object Implements IServiceProvider.GetService
            If serviceType Is GetType(IDesignerHost) OrElse serviceType Is GetType(IContainer) Then Return Me
            Return services.GetService(serviceType)
        End Function
        Public Sub AddService(ByVal serviceType As Type, ByVal serviceInstance As Object) Implements IServiceContainer.AddService
            services.AddService(serviceType, serviceInstance)
        End Sub
        Public Sub AddService(ByVal serviceType As Type, ByVal serviceInstance As Object, ByVal promote As Boolean) Implements IServiceContainer.AddService
            services.AddService(serviceType, serviceInstance, promote)
        End Sub
        Public Sub AddService(ByVal serviceType As Type, ByVal callback As ServiceCreatorCallback) Implements IServiceContainer.AddService
            services.AddService(serviceType, callback)
        End Sub
        Public Sub AddService(ByVal serviceType As Type, ByVal callback As ServiceCreatorCallback, ByVal promote As Boolean) Implements IServiceContainer.AddService
            services.AddService(serviceType, callback, promote)
        End Sub
        Public Sub RemoveService(ByVal serviceType As Type) Implements IServiceContainer.RemoveService
            services.RemoveService(serviceType)
        End Sub
        Public Sub RemoveService(ByVal serviceType As Type, ByVal promote As Boolean) Implements IServiceContainer.RemoveService
            services.RemoveService(serviceType, promote)
        End Sub
    End Class

    ''' <summary>A bar item running a designer command (the bar manager sends it to the design panel).</summary>
    Public Class CommandBarItem
        Inherits BarButtonItem
        Private isEnabled As Boolean = True
        Public Property Command As ReportCommand
        Public Property ItemShortcut As BarShortcut
        Public Property Enabled As Boolean
            Get
                Return isEnabled
            End Get
            Set(ByVal v As Boolean)
                isEnabled = v
                Shown.ForEach(Sub(t) t.Enabled = v)
            End Set
        End Property
        Friend Overrides Function CreateToolStripItem(ByVal inMenu As Boolean) As ToolStripItem
            Dim t As ToolStripItem = MyBase.CreateToolStripItem(inMenu)
            t.Enabled = isEnabled
            If ItemShortcut IsNot Nothing AndAlso TypeOf t Is ToolStripMenuItem Then CType(t, ToolStripMenuItem).ShortcutKeys = ItemShortcut.Keys
            Return t
        End Function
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
        Friend Overrides Function CreateToolStripItem(ByVal inMenu As Boolean) As ToolStripItem
            Dim t As ToolStripItem = MyBase.CreateToolStripItem(inMenu)
            t.Enabled = Enabled
            Return t
        End Function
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

        ''' <summary>Puts the bars into the dock controls of their edge (the main menu as a menu strip, the status bar
        ''' as a status strip) and sends the command items to the design panel after their own ItemClick handlers.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each bar As DesignBar In Bars.OfType(Of DesignBar)().OrderByDescending(Function(b) b.DockRow * 10 + b.DockCol)
                Dim strip As ToolStrip
                If bar Is MainMenu Then
                    strip = New MenuStrip
                ElseIf bar Is StatusBar Then
                    strip = New StatusStrip With {.SizingGrip = False}
                Else
                    strip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
                End If
                strip.Text = bar.Text
                LinkPersistInfo.AddItems(bar.LinksPersistInfo, strip.Items, bar Is MainMenu)
                Dim edge As DockStyle = If(bar.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top)
                strip.Dock = edge
                Dim target As Control = If(CType(DockControls.FirstOrDefault(Function(d) d.Dock = edge), Control), Form)
                target.Controls.Add(strip)
                If TypeOf target Is BarDockControl Then target.Height = target.Controls.Cast(Of Control)().Sum(Function(c) c.PreferredSize.Height)
            Next
            For Each item As CommandBarItem In Items.OfType(Of CommandBarItem)().Where(Function(i) i.Command <> ReportCommand.None)
                AddHandler item.ItemClick, Sub() XRDesignPanel.ExecCommand(item.Command)
            Next
            If XRDesignPanel IsNot Nothing Then AddHandler XRDesignPanel.ReportChanged, AddressOf EnableSaving
        End Sub

        ''' <summary>Save and Save As work once a report is open.</summary>
        Private Sub EnableSaving(ByVal sender As Object, ByVal e As EventArgs)
            For Each item As CommandBarItem In Items.OfType(Of CommandBarItem)()
                If item.Command = ReportCommand.SaveFile OrElse item.Command = ReportCommand.SaveFileAs Then item.Enabled = True
            Next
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
                ' panelType is ignored here: whatever kind is asked for, the first
                ' FieldListDockPanel found is returned, or Nothing, while the DevExpress dock
                ' manager returns the panel of the requested kind.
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

    ''' <summary>A dock panel of the designer, tied to its design panel; its content (if any) goes into its
    ''' content container.</summary>
    Public Class DesignDockPanel
        Inherits DockPanel
        Protected Content As Control
        Private panel As XRDesignPanel
        Public Property XRDesignPanel As XRDesignPanel
            Get
                Return panel
            End Get
            Set(ByVal v As XRDesignPanel)
                panel = v
                Attach(v)
            End Set
        End Property
        Protected Overridable Sub Attach(ByVal panel As XRDesignPanel)
        End Sub
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is DesignControlContainer AndAlso Content IsNot Nothing Then
                Content.Dock = DockStyle.Fill
                e.Control.Controls.Add(Content)
            End If
        End Sub
    End Class

    ''' <summary>Lists the data sets in the designer host's container with their tables and fields, and the
    ''' report's parameters.</summary>
    Public Class FieldListDockPanel
        Inherits DesignDockPanel
        Private ReadOnly tree As New TreeView

        Public Sub New()
            Content = tree
        End Sub
        Protected Overrides Sub Attach(ByVal panel As XRDesignPanel)
            AddHandler panel.ReportChanged, Sub() UpdateDataSource(CType(panel.GetService(GetType(IDesignerHost)), IDesignerHost))
        End Sub

        Public Sub UpdateDataSource(ByVal host As IDesignerHost)
            Dim sets As List(Of DataSet) = host.Container.Components.OfType(Of DataSet)().ToList()
            tree.BeginUpdate()
            tree.Nodes.Clear()
            For Each ds As DataSet In sets
                XRDesignPanel.AddFields(tree.Nodes, ds)
            Next
            If TypeOf host.RootComponent Is XtraReport Then XRDesignPanel.AddParameters(tree.Nodes, CType(host.RootComponent, XtraReport))
            tree.ExpandAll()
            tree.EndUpdate()
        End Sub
    End Class

    ''' <summary>Shows the properties of the object selected in the design panel's tree; a change shows in the tree.</summary>
    Public Class PropertyGridDockPanel
        Inherits DesignDockPanel
        Private ReadOnly grid As New PropertyGrid With {.ToolbarVisible = False}

        Public Sub New()
            Content = grid
        End Sub
        Protected Overrides Sub Attach(ByVal panel As XRDesignPanel)
            AddHandler panel.SelectionChanged, Sub(o) grid.SelectedObject = o
            AddHandler grid.PropertyValueChanged, Sub() panel.Refresh()
        End Sub
    End Class

    ''' <summary>
    ''' The report explorer, group-and-sort and error list panels are empty in this stub; in
    ''' DevExpress they show the report's structure, its grouping and sorting, and its errors.
    ''' </summary>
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
            host.Container.Add(component, name)
        End Sub
    End Class

End Namespace
