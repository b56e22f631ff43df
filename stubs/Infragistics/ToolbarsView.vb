' A stand-in for the docking areas of Infragistics.Win.UltraWinToolbars and the ribbon they show, written
' from the callers in 001_ZenvaNor (MdiMain). The top dock area holds the ribbon drawn with WinForms
' ToolStrips: a row with the file-menu button, one button per tab and the tab-item tools at the right,
' and below it the groups of the selected tab, each a strip of its tools over the group's caption.
' Pop-up menu tools drop down their tools; clicking a tool raises the manager's ToolClick.

Namespace Infragistics.Win.UltraWinToolbars

    ''' <summary>A strip docked on one side of the form; the top one shows the manager's ribbon.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Control

        Private _position As DockedPosition
        Private _manager As UltraToolbarsManager

        Public Property DockedPosition As DockedPosition
            Get
                Return _position
            End Get
            Set(value As DockedPosition)
                _position = value
                Select Case value
                    Case DockedPosition.Left : Dock = DockStyle.Left
                    Case DockedPosition.Right : Dock = DockStyle.Right
                    Case DockedPosition.Top : Dock = DockStyle.Top
                    Case DockedPosition.Bottom : Dock = DockStyle.Bottom
                End Select
            End Set
        End Property

        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _manager
            End Get
            Set(value As UltraToolbarsManager)
                If _manager IsNot Nothing Then _manager.DockAreas.Remove(Me)
                _manager = value
                If _manager IsNot Nothing Then _manager.DockAreas.Add(Me)
            End Set
        End Property

        Public Property InitialResizeAreaExtent As Integer
    End Class

    ''' <summary>The ribbon of a manager, built on WinForms in its top dock area.</summary>
    Friend Class RibbonView
        Implements IDisposable

        Private Const LargeImageSize As Integer = 32
        Private Const SmallImageSize As Integer = 16
        Private Const GroupAreaHeight As Integer = 104

        Private ReadOnly _manager As UltraToolbarsManager
        Private ReadOnly _area As UltraToolbarsDockArea
        Private ReadOnly _tabRow As ToolStrip
        Private ReadOnly _groupArea As Panel
        Private ReadOnly _tabButtons As New Dictionary(Of RibbonTab, ToolStripButton)
        Private ReadOnly _pages As New Dictionary(Of RibbonTab, Control)
        Private ReadOnly _boundItems As New List(Of KeyValuePair(Of SharedProps, ToolStripItem))
        Private _built As Boolean

        Public Sub New(manager As UltraToolbarsManager, area As UltraToolbarsDockArea)
            _manager = manager
            _area = area
            Dim ribbon As Ribbon = manager.Ribbon

            _tabRow = New ToolStrip()
            _tabRow.GripStyle = ToolStripGripStyle.Hidden
            _tabRow.Dock = DockStyle.Top
            _tabRow.CanOverflow = True
            _tabRow.Padding = New Padding(2, 1, 2, 1)

            _tabRow.Items.Add(MakeFileMenuButton())
            For Each tab As RibbonTab In ribbon.Tabs
                Dim tabButton As New ToolStripButton(tab.Caption)
                tabButton.DisplayStyle = ToolStripItemDisplayStyle.Text
                tabButton.Margin = New Padding(4, 1, 4, 1)
                Dim t As RibbonTab = tab
                AddHandler tabButton.Click, Sub(s, e) OnTabClicked(t)
                _tabButtons(tab) = tabButton
                _tabRow.Items.Add(tabButton)
            Next
            ' Right-aligned items are laid out from the right edge, so they are added last one first.
            Dim tabItemTools As ToolsCollection = ribbon.TabItemToolbar.NonInheritedTools
            For i As Integer = tabItemTools.Count - 1 To 0 Step -1
                Dim item As ToolStripItem = MakeToolbarItem(tabItemTools(i), False)
                item.Alignment = ToolStripItemAlignment.Right
                _tabRow.Items.Add(item)
            Next

            _groupArea = New Panel()
            _groupArea.Dock = DockStyle.Fill
            For Each tab As RibbonTab In ribbon.Tabs
                Dim page As Control = MakePage(tab)
                page.Visible = False
                _pages(tab) = page
                _groupArea.Controls.Add(page)
            Next

            ' The last control added is docked first: the tab row takes the top, the groups the rest.
            _area.Controls.Add(_groupArea)
            _area.Controls.Add(_tabRow)
            Dim lastWidth As Integer = _area.Width
            AddHandler _area.SizeChanged,
                Sub(s, e)
                    If _area.Width = lastWidth Then Return
                    lastWidth = _area.Width
                    ApplyVisible()
                End Sub

            ' The manager does not hold this view yet, so the tab is shown here rather than by the Ribbon.
            If ribbon.SelectedTab Is Nothing AndAlso ribbon.Tabs.Count > 0 Then ribbon.SelectedTab = ribbon.Tabs(0)
            ShowTab(ribbon.SelectedTab)
            _built = True
            ApplyVisible()
        End Sub

        Public Sub ApplyVisible()
            If _manager.Ribbon.Visible Then
                ' Groups wider than the form scroll sideways: the area grows by the scroll bar so it covers no caption.
                Dim scrollBar As Integer = 0
                For Each page As Control In _groupArea.Controls
                    If page.Visible AndAlso PageWidth(page) > _area.ClientSize.Width Then scrollBar = SystemInformation.HorizontalScrollBarHeight
                Next
                _area.Height = _tabRow.PreferredSize.Height + GroupAreaHeight + scrollBar
                _area.Visible = True
            Else
                _area.Visible = False
            End If
        End Sub

        Private Shared Function PageWidth(page As Control) As Integer
            Dim width As Integer = page.Padding.Horizontal
            For Each box As Control In page.Controls
                width += box.Width + box.Margin.Horizontal
            Next
            Return width
        End Function

        Public Sub ShowTab(tab As RibbonTab)
            For Each pair As KeyValuePair(Of RibbonTab, Control) In _pages
                pair.Value.Visible = pair.Key Is tab
            Next
            For Each pair As KeyValuePair(Of RibbonTab, ToolStripButton) In _tabButtons
                pair.Value.Checked = pair.Key Is tab
            Next
            ApplyVisible()
        End Sub

        Private Sub OnTabClicked(tab As RibbonTab)
            If tab Is _manager.Ribbon.SelectedTab Then Return
            If _manager.OnBeforeRibbonTabSelected(tab) Then
                ShowTab(_manager.Ribbon.SelectedTab)
            Else
                _manager.Ribbon.SelectedTab = tab
            End If
        End Sub

        ''' <summary>The button at the left of the tab row that drops down the application menu.</summary>
        Private Function MakeFileMenuButton() As ToolStripItem
            Dim ribbon As Ribbon = _manager.Ribbon
            Dim button As New ToolStripDropDownButton()
            If ribbon.FileMenuButtonCaptionVisible AndAlso ribbon.FileMenuButtonCaption <> "" Then
                button.Text = ribbon.FileMenuButtonCaption
            End If
            Dim form As Form = TryCast(_manager.DockWithinContainer, Form)
            If form IsNot Nothing AndAlso form.Icon IsNot Nothing Then
                Try
                    button.Image = New Icon(form.Icon, SmallImageSize, SmallImageSize).ToBitmap()
                Catch ex As Exception
                    button.Image = Nothing
                End Try
            End If
            If button.Text = "" AndAlso button.Image Is Nothing Then button.Text = "..."
            ' Only the tools of the application menu's left tool area are listed here.
            ' Infragistics's ApplicationMenu also shows its ToolAreaRight tools beside them.
            FillMenu(button, ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools, 0)
            Return button
        End Function

        ''' <summary>The groups of one tab side by side, each with its caption at the bottom.</summary>
        Private Function MakePage(tab As RibbonTab) As Control
            Dim page As New FlowLayoutPanel()
            page.Dock = DockStyle.Fill
            page.WrapContents = False
            page.AutoScroll = True
            page.Padding = New Padding(2)
            For Each group As RibbonGroup In tab.Groups
                page.Controls.Add(MakeGroup(group))
            Next
            Return page
        End Function

        Private Function MakeGroup(group As RibbonGroup) As Control
            Dim box As New Panel()
            box.Margin = New Padding(0, 0, 2, 0)
            box.Height = GroupAreaHeight - 8

            Dim strip As New ToolStrip()
            strip.GripStyle = ToolStripGripStyle.Hidden
            strip.Dock = DockStyle.None
            strip.CanOverflow = False
            strip.BackColor = Color.Transparent
            strip.Location = New Point(1, 1)
            For Each tool As ToolBase In group.Tools
                ' A tool counts as large when either its preferred or its minimum ribbon size is
                ' Large, and it keeps that size at any width. The Infragistics ribbon instead
                ' shrinks tools and collapses groups as it narrows; here wide groups only scroll
                ' sideways.
                Dim large As Boolean = tool.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large OrElse
                                       tool.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large
                If tool.InstanceProps.IsFirstInGroup AndAlso strip.Items.Count > 0 Then
                    ' The separator shows and hides with the tool it stands before.
                    Dim separator As New ToolStripSeparator()
                    Bind(_manager.RootOf(tool).SharedPropsInternal, separator)
                    strip.Items.Add(separator)
                End If
                strip.Items.Add(MakeToolbarItem(tool, large))
            Next

            Dim caption As New Label()
            caption.Text = group.Caption
            caption.AutoSize = False
            caption.Dock = DockStyle.Bottom
            caption.Height = 15
            caption.TextAlign = ContentAlignment.MiddleCenter
            caption.ForeColor = SystemColors.GrayText

            box.Controls.Add(strip)
            box.Controls.Add(caption)
            strip.AutoSize = False
            strip.Height = box.Height - caption.Height - 2
            Dim fit As EventHandler =
                Sub(s, e)
                    Dim itemsWidth As Integer = strip.Padding.Horizontal + 10
                    For Each item As ToolStripItem In strip.Items
                        If item.Available Then itemsWidth += Math.Max(item.Width, item.GetPreferredSize(Size.Empty).Width) + item.Margin.Horizontal
                    Next
                    strip.Width = itemsWidth
                    Dim w As Integer = Math.Max(itemsWidth, TextRenderer.MeasureText(group.Caption, caption.Font).Width + 8)
                    If box.Width <> w + 4 Then
                        box.Width = w + 4
                        If _built Then ApplyVisible()
                    End If
                End Sub
            AddHandler strip.LayoutCompleted, fit
            fit(strip, EventArgs.Empty)
            AddHandler box.Paint,
                Sub(s, e)
                    e.Graphics.DrawLine(SystemPens.ControlDark, box.Width - 1, 4, box.Width - 1, box.Height - 4)
                End Sub
            Return box
        End Function

        ''' <summary>An item for a tool on a toolbar (a ribbon group or the tab row).</summary>
        Private Function MakeToolbarItem(tool As ToolBase, large As Boolean) As ToolStripItem
            Dim root As ToolBase = _manager.RootOf(tool)
            Dim props As SharedProps = root.SharedPropsInternal
            Dim item As ToolStripItem
            If TypeOf root Is PopupMenuTool OrElse TypeOf root Is MdiWindowListTool Then
                Dim drop As New ToolStripDropDownButton()
                FillMenuWith(drop, root, 0)
                item = drop
            ElseIf TypeOf root Is LabelTool Then
                item = New ToolStripLabel()
            ElseIf TypeOf root Is ComboBoxTool Then
                ' The combo box is left with no items and no click handler, and its caption is
                ' used only as the tooltip. The Infragistics ComboBoxTool lists the entries of its
                ' ValueList.
                Dim combo As New ToolStripComboBox()
                combo.DropDownStyle = ComboBoxStyle.DropDownList
                item = combo
            Else
                Dim button As New ToolStripButton()
                If TypeOf root Is StateButtonTool Then button.CheckOnClick = True
                AddHandler button.Click, Sub(s, e) _manager.OnToolClick(tool)
                item = button
            End If

            Dim caption As String = props.Caption
            If TypeOf item Is ToolStripComboBox Then
                item.ToolTipText = caption
            Else
                item.Text = If(large, WrapCaption(caption), caption)
                item.ToolTipText = If(props.ToolTipText <> "", props.ToolTipText, caption.Replace("&", ""))
                item.Image = ToolImage(props, large)
                item.ImageScaling = ToolStripItemImageScaling.None
                If large Then
                    ' Sized here: a strip does not make room for an image above two lines of text by itself.
                    item.TextImageRelation = TextImageRelation.ImageAboveText
                    Dim text As Size = TextRenderer.MeasureText(item.Text.Replace("&", ""), item.Font)
                    Dim arrow As Integer = If(TypeOf item Is ToolStripDropDownButton, 12, 0)
                    item.AutoSize = False
                    item.Size = New Size(Math.Max(text.Width, LargeImageSize) + 6 + arrow, LargeImageSize + text.Height + 8)
                End If
                Select Case props.DisplayStyle
                    Case ToolDisplayStyle.ImageOnlyOnToolbars
                        item.DisplayStyle = If(item.Image IsNot Nothing, ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.Text)
                    Case ToolDisplayStyle.TextOnlyAlways
                        item.DisplayStyle = ToolStripItemDisplayStyle.Text
                    Case Else
                        item.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                End Select
            End If
            Bind(props, item)
            Return item
        End Function

        ''' <summary>Fills a drop-down with the tools of a pop-up menu tool (or the window list).</summary>
        Private Sub FillMenuWith(owner As ToolStripDropDownItem, root As ToolBase, depth As Integer)
            Dim popup As PopupMenuTool = TryCast(root, PopupMenuTool)
            If popup IsNot Nothing Then
                FillMenu(owner, popup.Tools, depth)
            ElseIf TypeOf root Is MdiWindowListTool Then
                AddWindowList(owner)
            End If
        End Sub

        Private Sub FillMenu(owner As ToolStripDropDownItem, tools As ToolsCollection, depth As Integer)
            For Each tool As ToolBase In tools
                Dim root As ToolBase = _manager.RootOf(tool)
                If TypeOf root Is MdiWindowListTool Then
                    AddWindowList(owner)
                    Continue For
                End If
                If tool.InstanceProps.IsFirstInGroup AndAlso owner.DropDownItems.Count > 0 Then
                    Dim separator As New ToolStripSeparator()
                    Bind(root.SharedPropsInternal, separator)
                    owner.DropDownItems.Add(separator)
                End If
                owner.DropDownItems.Add(MakeMenuItem(tool, root, depth + 1))
            Next
        End Sub

        ''' <summary>An item for a tool inside a drop-down menu.</summary>
        Private Function MakeMenuItem(tool As ToolBase, root As ToolBase, depth As Integer) As ToolStripItem
            Dim props As SharedProps = root.SharedPropsInternal
            Dim item As ToolStripItem
            If TypeOf root Is LabelTool Then
                item = New ToolStripLabel(props.Caption)
            Else
                Dim menuItem As New ToolStripMenuItem(props.Caption)
                menuItem.Image = ToolImage(props, False)
                If props.DisplayStyle = ToolDisplayStyle.TextOnlyAlways Then menuItem.DisplayStyle = ToolStripItemDisplayStyle.Text
                If props.ToolTipText <> "" Then menuItem.ToolTipText = props.ToolTipText
                If TypeOf root Is PopupMenuTool Then
                    If depth < 8 Then FillMenuWith(menuItem, root, depth)
                Else
                    If TypeOf root Is StateButtonTool Then menuItem.CheckOnClick = True
                    AddHandler menuItem.Click, Sub(s, e) _manager.OnToolClick(tool)
                End If
                item = menuItem
            End If
            Bind(props, item)
            Return item
        End Function

        ''' <summary>Lists the MDI child windows of the manager's form each time the menu opens.</summary>
        Private Sub AddWindowList(owner As ToolStripDropDownItem)
            Dim listed As New List(Of ToolStripItem)
            Dim first As Integer = owner.DropDownItems.Count
            AddHandler owner.DropDownOpening,
                Sub(s, e)
                    For Each old As ToolStripItem In listed
                        owner.DropDownItems.Remove(old)
                        old.Dispose()
                    Next
                    listed.Clear()
                    Dim form As Form = TryCast(_manager.DockWithinContainer, Form)
                    If form Is Nothing OrElse Not form.IsMdiContainer Then Return
                    Dim at As Integer = Math.Min(first, owner.DropDownItems.Count)
                    For Each child As Form In form.MdiChildren
                        If Not child.Visible Then Continue For
                        Dim c As Form = child
                        Dim entry As New ToolStripMenuItem(child.Text)
                        entry.Checked = child Is form.ActiveMdiChild
                        AddHandler entry.Click, Sub(s2, e2) c.Activate()
                        owner.DropDownItems.Insert(at, entry)
                        at += 1
                        listed.Add(entry)
                    Next
                End Sub
        End Sub

        Private Sub Bind(props As SharedProps, item As ToolStripItem)
            item.Available = props.Visible
            props.Items.Add(item)
            _boundItems.Add(New KeyValuePair(Of SharedProps, ToolStripItem)(props, item))
        End Sub

        ''' <summary>Splits a long caption of a large tool over two lines at the space nearest its middle.</summary>
        Private Shared Function WrapCaption(caption As String) As String
            If caption Is Nothing OrElse caption.Length <= 14 OrElse caption.Contains(vbLf) Then Return caption
            Dim middle As Integer = caption.Length \ 2
            Dim best As Integer = -1
            For i As Integer = 0 To caption.Length - 1
                If caption(i) = " "c AndAlso (best < 0 OrElse Math.Abs(i - middle) < Math.Abs(best - middle)) Then best = i
            Next
            If best <= 0 Then Return caption
            Return caption.Substring(0, best) & vbCrLf & caption.Substring(best + 1)
        End Function

        ''' <summary>
        ''' The tool's image: from its large or small appearance (the other one when that size has none), an Image
        ''' or a key or index into the manager's ImageListSmall, scaled to the size shown.
        ''' </summary>
        Private Function ToolImage(props As SharedProps, large As Boolean) As Image
            Dim first As ToolAppearances = If(large, props.AppearancesLarge, props.AppearancesSmall)
            Dim second As ToolAppearances = If(large, props.AppearancesSmall, props.AppearancesLarge)
            Dim img As Image = ResolveImage(first)
            If img Is Nothing Then img = ResolveImage(second)
            If img Is Nothing Then Return Nothing
            Dim size As Integer = If(large, LargeImageSize, SmallImageSize)
            If img.Width = size AndAlso img.Height = size Then Return img
            Return New Bitmap(img, size, size)
        End Function

        Private Function ResolveImage(appearances As ToolAppearances) As Image
            If appearances.Appearance Is Nothing Then Return Nothing
            Dim value As Object = appearances.Appearance.Image
            If value Is Nothing Then Return Nothing
            If TypeOf value Is Image Then Return DirectCast(value, Image)
            ' Keys and indexes are always looked up in ImageListSmall here, even for large tools.
            ' Infragistics takes the images of large tools from the manager's ImageListLarge.
            Dim list As ImageList = _manager.ImageListSmall
            If list Is Nothing Then Return Nothing
            Try
                If TypeOf value Is String Then
                    Dim key As String = DirectCast(value, String)
                    If list.Images.ContainsKey(key) Then Return list.Images(key)
                ElseIf TypeOf value Is Integer Then
                    Dim index As Integer = CInt(value)
                    If index >= 0 AndAlso index < list.Images.Count Then Return list.Images(index)
                End If
            Catch ex As Exception
                ' An image list whose images could not be read shows the tool without an image.
            End Try
            Return Nothing
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each pair As KeyValuePair(Of SharedProps, ToolStripItem) In _boundItems
                pair.Key.Items.Remove(pair.Value)
            Next
            _boundItems.Clear()
            If Not _area.IsDisposed Then
                _area.Controls.Remove(_tabRow)
                _area.Controls.Remove(_groupArea)
            End If
            _tabRow.Dispose()
            _groupArea.Dispose()
        End Sub
    End Class

End Namespace
