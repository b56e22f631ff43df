' A stand-in for Infragistics.Win.UltraWinToolbars (the toolbars manager with its ribbon), written from the
' callers in 001_ZenvaNor (MdiMain's designer and code). The manager keeps the tools, tabs and groups the
' designer builds; once its container is set and EndInit has run it shows the ribbon on WinForms
' (ToolbarsView.vb) and raises ToolClick and BeforeRibbonTabSelected. Tool classes are in ToolbarsTools.vb.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum ToolbarStyle
        Office2010
    End Enum

    Public Enum FormDisplayStyle
        RoundedLeftAndRightFixed
    End Enum

    Public Enum RibbonDisplayMode
        [Default]
    End Enum

    Public Enum FileMenuStyle
        [Default]
    End Enum

    Public Enum DockedPosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub

        Public ReadOnly Property Tool As ToolBase
    End Class

    Public Class RibbonTabEventArgs
        Inherits EventArgs

        Public Sub New(tab As RibbonTab)
            Me.Tab = tab
        End Sub

        Public ReadOnly Property Tab As RibbonTab
    End Class

    ''' <summary>Raised before a tab the user clicked becomes the selected one; Cancel keeps the old tab.</summary>
    Public Class BeforeRibbonTabSelectedEventArgs
        Inherits RibbonTabEventArgs

        Public Sub New(tab As RibbonTab)
            MyBase.New(tab)
        End Sub

        Public Property Cancel As Boolean
    End Class

    ''' <summary>Items found by position or by key (keys compare without regard to case).</summary>
    Public MustInherit Class KeyedItemsCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Protected MustOverride Function KeyOf(item As T) As String

        Default Public Overloads ReadOnly Property Item(key As String) As T
            Get
                Dim found As T = Nothing
                If Not TryFind(key, found) Then Throw New KeyNotFoundException("Key not found: " & key)
                Return found
            End Get
        End Property

        Friend Function TryFind(key As String, ByRef found As T) As Boolean
            For Each x As T In Me
                If String.Equals(KeyOf(x), key, StringComparison.OrdinalIgnoreCase) Then
                    found = x
                    Return True
                End If
            Next
            Return False
        End Function

        Public Sub AddRange(items As T())
            For Each x As T In items
                Add(x)
            Next
        End Sub
    End Class

    Public Class ToolsCollection
        Inherits KeyedItemsCollection(Of ToolBase)

        Private ReadOnly _manager As UltraToolbarsManager

        Friend Sub New(Optional manager As UltraToolbarsManager = Nothing)
            _manager = manager
        End Sub

        Protected Overrides Function KeyOf(item As ToolBase) As String
            Return item.Key
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As ToolBase)
            If _manager IsNot Nothing Then item.Manager = _manager
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class RibbonTabsCollection
        Inherits KeyedItemsCollection(Of RibbonTab)

        Protected Overrides Function KeyOf(item As RibbonTab) As String
            Return item.Key
        End Function
    End Class

    Public Class RibbonGroupsCollection
        Inherits KeyedItemsCollection(Of RibbonGroup)

        Protected Overrides Function KeyOf(item As RibbonGroup) As String
            Return item.Key
        End Function
    End Class

    Public Class RibbonTab
        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public Property Caption As String = ""
        Public ReadOnly Property Groups As New RibbonGroupsCollection()
    End Class

    Public Class RibbonGroup
        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public Property Caption As String = ""
        Public ReadOnly Property Tools As New ToolsCollection()
    End Class

    Public Class ApplicationMenuArea
        Public ReadOnly Property NonInheritedTools As New ToolsCollection()
    End Class

    ''' <summary>The menu behind the file button at the left of the tab row.</summary>
    Public Class ApplicationMenu
        Public ReadOnly Property ToolAreaLeft As New ApplicationMenuArea()
    End Class

    ''' <summary>The tools shown at the right of the tab row.</summary>
    Public Class TabItemToolbar
        Public ReadOnly Property NonInheritedTools As New ToolsCollection()
    End Class

    Public Class Ribbon
        Private ReadOnly _manager As UltraToolbarsManager
        Private ReadOnly _tabs As New RibbonTabsCollection()
        Private _visible As Boolean
        Private _selectedTab As RibbonTab

        Friend Sub New(manager As UltraToolbarsManager)
            _manager = manager
        End Sub

        Public ReadOnly Property ApplicationMenu As New ApplicationMenu()
        Public ReadOnly Property TabItemToolbar As New TabItemToolbar()

        Public ReadOnly Property NonInheritedRibbonTabs As RibbonTabsCollection
            Get
                Return _tabs
            End Get
        End Property

        ''' <summary>
        ''' In this stub, Tabs and NonInheritedRibbonTabs return the same collection. In
        ''' Infragistics, Tabs can also hold tabs merged in from MDI child forms' toolbars managers,
        ''' while NonInheritedRibbonTabs holds only this manager's own tabs.
        ''' </summary>
        Public ReadOnly Property Tabs As RibbonTabsCollection
            Get
                Return _tabs
            End Get
        End Property

        Public Property DisplayMode As RibbonDisplayMode
        Public Property AllowAutoHide As DefaultableBoolean
        Public Property FileMenuStyle As FileMenuStyle
        Public Property FileMenuButtonCaption As String = ""
        Public Property FileMenuButtonCaptionVisible As Boolean = True

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If _manager.View IsNot Nothing Then _manager.View.ApplyVisible()
            End Set
        End Property

        ''' <summary>The tab whose groups are shown. Setting it in code raises no event.</summary>
        Public Property SelectedTab As RibbonTab
            Get
                Return _selectedTab
            End Get
            Set(value As RibbonTab)
                _selectedTab = value
                If _manager.View IsNot Nothing Then _manager.View.ShowTab(value)
            End Set
        End Property
    End Class

    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _tools As ToolsCollection
        Private ReadOnly _ribbon As Ribbon
        Private _container As Control
        Private _initializing As Boolean
        Private _initialized As Boolean
        Friend View As RibbonView
        Friend ReadOnly DockAreas As New List(Of UltraToolbarsDockArea)

        Public Event ToolClick(sender As Object, e As ToolClickEventArgs)
        Public Event BeforeRibbonTabSelected(sender As Object, e As BeforeRibbonTabSelectedEventArgs)

        Public Sub New()
            _tools = New ToolsCollection(Me)
            _ribbon = New Ribbon(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        ''' <summary>The root tools: each holds the shared properties (caption, images, visibility) of its key.</summary>
        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _tools
            End Get
        End Property

        Public ReadOnly Property Ribbon As Ribbon
            Get
                Return _ribbon
            End Get
        End Property

        ''' <summary>
        ''' Style and the properties after it, down to SettingsKey, are only stored in this stub and
        ''' change nothing on screen. In Infragistics, Style picks the visual theme used to draw the
        ''' ribbon and toolbars.
        ''' </summary>
        Public Property Style As ToolbarStyle
        Public Property FormDisplayStyle As FormDisplayStyle
        Public Property DockWithinContainerBaseType As Type
        ''' <summary>
        ''' Nothing in this stub reads ImageListSmall, whereas Infragistics tools can show images
        ''' taken from this list.
        ''' </summary>
        Public Property ImageListSmall As ImageList
        Public Property Office2007UICompatibility As Boolean
        Public Property AlwaysShowMenusExpanded As DefaultableBoolean
        Public Property ShowFullMenusDelay As Integer
        Public Property SettingsKey As String

        ''' <summary>The form the ribbon is shown on.</summary>
        Public Property DockWithinContainer As Control
            Get
                Return _container
            End Get
            Set(value As Control)
                _container = value
                If _initialized Then BuildView()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            _initialized = True
            BuildView()
        End Sub

        Private Sub BuildView()
            If _initializing OrElse _container Is Nothing OrElse View IsNot Nothing Then Return
            Dim area As UltraToolbarsDockArea = Nothing
            For Each a As UltraToolbarsDockArea In DockAreas
                If a.DockedPosition = DockedPosition.Top AndAlso Not a.IsDisposed Then
                    area = a
                    Exit For
                End If
            Next
            If area Is Nothing Then
                area = New UltraToolbarsDockArea()
                area.DockedPosition = DockedPosition.Top
                area.ToolbarsManager = Me
                _container.Controls.Add(area)
            End If
            View = New RibbonView(Me, area)
        End Sub

        ''' <summary>The root tool of a tool's key (the tool itself when it is not among the root tools).</summary>
        Friend Function RootOf(tool As ToolBase) As ToolBase
            Dim root As ToolBase = Nothing
            If _tools.TryFind(tool.Key, root) Then Return root
            Return tool
        End Function

        Friend Sub OnToolClick(tool As ToolBase)
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(tool))
        End Sub

        ''' <summary>Raises BeforeRibbonTabSelected; True when a handler cancelled the change.</summary>
        Friend Function OnBeforeRibbonTabSelected(tab As RibbonTab) As Boolean
            Dim e As New BeforeRibbonTabSelectedEventArgs(tab)
            RaiseEvent BeforeRibbonTabSelected(Me, e)
            Return e.Cancel
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso View IsNot Nothing Then
                View.Dispose()
                View = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
