' A stand-in for the tools of Infragistics.Win.UltraWinToolbars (buttons, pop-up menus, labels, state
' buttons, combo boxes, control containers, the MDI window list), written from the callers in 001_ZenvaNor
' (MdiMain's designer and code). A tool placed on the ribbon or in a menu is an instance: it takes its
' caption, images and visibility from the root tool of the same key in the manager's Tools.

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum ToolDisplayStyle
        ImageAndText
        ImageOnlyOnToolbars
        TextOnlyAlways
    End Enum

    ''' <summary>Size of a tool on the ribbon; a tool never set to Large is shown small.</summary>
    Public Enum RibbonToolSize
        Large = 1
    End Enum

    Public Enum MdiWindowListCommandDisplayStyle
        Never
    End Enum

    ''' <summary>Holds the Appearance of one image size of a tool.</summary>
    Public Class ToolAppearances
        Public Property Appearance As Appearance
    End Class

    ''' <summary>Properties shared by every instance of a tool key. Visible shows or hides all its items.</summary>
    Public Class SharedProps
        Private _visible As Boolean = True
        Friend ReadOnly Items As New List(Of ToolStripItem)

        Public Property Caption As String = ""
        Public Property CustomizerCaption As String = ""
        Public Property ToolTipText As String = ""
        Public Property DisplayStyle As ToolDisplayStyle
        Public Property Spring As Boolean
        Public ReadOnly Property AppearancesLarge As New ToolAppearances()
        Public ReadOnly Property AppearancesSmall As New ToolAppearances()

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                For Each item As ToolStripItem In Items
                    item.Available = value
                Next
            End Set
        End Property
    End Class

    ''' <summary>Properties of one placement of a tool.</summary>
    Public Class InstanceProps
        Public Property PreferredSizeOnRibbon As RibbonToolSize
        Public Property MinimumSizeOnRibbon As RibbonToolSize
        Public Property IsFirstInGroup As Boolean
        Public Property RecentlyUsed As Boolean = True
    End Class

    Public MustInherit Class ToolBase
        Private ReadOnly _shared As New SharedProps()
        Friend Manager As UltraToolbarsManager

        Protected Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property InstanceProps As New InstanceProps()

        ''' <summary>The tool's own shared properties, as the designer sets them on the root tools.</summary>
        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return _shared
            End Get
        End Property

        ''' <summary>The shared properties in force: those of the root tool of this key.</summary>
        Public ReadOnly Property SharedProps As SharedProps
            Get
                If Manager Is Nothing Then Return _shared
                Return Manager.RootOf(Me)._shared
            End Get
        End Property
    End Class

    Public Class ButtonTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    ''' <summary>A tool that drops down a menu of its Tools.</summary>
    Public Class PopupMenuTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

        Public ReadOnly Property Tools As New ToolsCollection()
    End Class

    Public Class LabelTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    ''' <summary>A button that stays pressed or not; a click toggles it and raises ToolClick. Option sets are not kept.</summary>
    Public Class StateButtonTool
        Inherits ToolBase

        Public Sub New(key As String, optionSetKey As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class ComboBoxTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

        Public Property ValueList As ValueList
    End Class

    Public Class ControlContainerTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    ''' <summary>In a menu, lists the open MDI child windows of the manager's form; a click activates one.</summary>
    Public Class MdiWindowListTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

        Public Property DisplayArrangeIconsCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayCascadeCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayCloseWindowsCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayMinimizeCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayTileHorizontalCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayTileVerticalCommand As MdiWindowListCommandDisplayStyle
    End Class

End Namespace
