' Stand-in for the Janus WinForms control suite, which can't be had here: the explorer bar.
' A scrolling column of group headers, each followed by its items while the group is expanded.
Imports System.ComponentModel
Imports Janus.Windows.Common

Namespace Janus.Windows.ExplorerBar

    Public Enum Alignment
        Near
        Center
        Far
    End Enum

    Public Enum TriState
        [Default]
        [True]
        [False]
    End Enum

    Public Enum VisualStyle
        Standard
        Office2003
        VS2005
        Office2007
    End Enum

    Public Enum HeaderRoundCorners
        None
        Top
        Bottom
    End Enum

    Public Enum BackgroundThemeStyle
        [Default]
        Reserved2
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As ExplorerBarItem
        Public Sub New(item As ExplorerBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class ScrollBarColors
        Public Property ControlColor As Color
        Public Property HoverBaseColor As Color
        Public Property HoverBlendColor As Color
        Public Property ScrollBarColor As Color
    End Class

    Public Class VisualStyleAreas
        Public Property BackgroundStyle As VisualStyle
        Public Property GroupHeaderStyle As VisualStyle
        Public Property HoverItemStyle As VisualStyle
        Public Property ItemsStyle As VisualStyle
    End Class

    ''' <summary>
    ''' Shows its visible groups from the top: a header per group (a click on it expands or collapses
    ''' the group) and, while the group is expanded, a clickable line per item. Clicking an item, or
    ''' calling its PerformClick, raises ItemClick with that item.
    ''' </summary>
    Public Class ExplorerBar
        Inherits Panel
        Implements ISupportInitialize
        Public Event ItemClick(sender As Object, e As ItemEventArgs)

        ''' <summary>The groups in display order; Groups("key") finds one by its Key (see KeyedItems).</summary>
        Public ReadOnly Property Groups As KeyedItems(Of ExplorerBarGroup)
        Public Property GroupSeparation As Integer = 10
        Public Property TopMargin As Integer = 5
        Public ReadOnly Property GroupsStateStyles As New StateStyles()
        Public ReadOnly Property ItemsStateStyles As New StateStyles()
        Public ReadOnly Property SpecialGroupsStateStyles As New StateStyles()
        Public ReadOnly Property BackgroundFormatStyle As New FormatStyle()
        Public ReadOnly Property ScrollBarStyle As New ScrollBarColors()
        Public ReadOnly Property VisualStyleAreas As New VisualStyleAreas()
        Public Property BackgroundThemeStyle As BackgroundThemeStyle
        Public Property HeaderRoundedCorners As HeaderRoundCorners
        Public Property BlendColor As Color
        Public Property FlatBorderColor As Color
        Public Property UseCompatibleTextRendering As Boolean
        Public Property VisualStyleManager As VisualStyleManager
        Public Sub New()
            AutoScroll = True
            BackColor = SystemColors.Window
            Groups = New KeyedItems(Of ExplorerBarGroup)(Function(g) g.Key, AddressOf AddGroup, "group")
        End Sub
        Private Sub AddGroup(group As ExplorerBarGroup)
            group.Bar = Me
            Controls.Add(group.Header)
            For Each it As ExplorerBarItem In group.Items
                Controls.Add(it.Link)
            Next
            UpdateView()
        End Sub
        Friend Sub AddItem(item As ExplorerBarItem)
            Controls.Add(item.Link)
            UpdateView()
        End Sub
        Friend Sub RaiseItemClick(item As ExplorerBarItem)
            RaiseEvent ItemClick(Me, New ItemEventArgs(item))
        End Sub
        Friend Sub UpdateView()
            For Each g As ExplorerBarGroup In Groups
                g.Header.Visible = g.Visible
                For Each it As ExplorerBarItem In g.Items
                    it.Link.Visible = g.Visible AndAlso g.Expanded
                Next
            Next
            PerformLayout()
        End Sub
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Groups Is Nothing Then Return ' layout during the base constructor
            Dim y As Integer = TopMargin + AutoScrollPosition.Y
            Dim w As Integer = Math.Max(ClientSize.Width - 8, 20)
            For Each g As ExplorerBarGroup In Groups
                If Not g.Visible Then Continue For
                g.Header.SetBounds(4, y, w, 24)
                y += 24
                If g.Expanded Then
                    For Each it As ExplorerBarItem In g.Items
                        it.Link.SetBounds(16, y, w - 12, 20)
                        y += 20
                    Next
                End If
                y += GroupSeparation
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ExplorerBarGroup
        Friend Bar As ExplorerBar
        Friend ReadOnly Header As New Label With {.TextAlign = ContentAlignment.MiddleLeft,
            .BackColor = Color.LightSteelBlue, .Cursor = Cursors.Hand}
        Private shown As Boolean = True
        Private open As Boolean = True

        ''' <summary>The items in display order; Items("key") finds one by its Key (see KeyedItems).</summary>
        Public ReadOnly Property Items As KeyedItems(Of ExplorerBarItem)
        Public Property Key As String = ""
        Public Property Icon As Icon
        Public Property Cursor As Cursor
        Public Sub New()
            Items = New KeyedItems(Of ExplorerBarItem)(Function(i) i.Key, AddressOf AddItem, "item")
            Header.Font = New Font(Header.Font, FontStyle.Bold)
            AddHandler Header.Click, Sub() Expanded = Not Expanded
        End Sub
        Private Sub AddItem(item As ExplorerBarItem)
            item.Owner = Me
            If Bar IsNot Nothing Then Bar.AddItem(item)
        End Sub
        Public Property Text As String
            Get
                Return Header.Text
            End Get
            Set(value As String)
                Header.Text = value
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return shown
            End Get
            Set(value As Boolean)
                shown = value
                If Bar IsNot Nothing Then Bar.UpdateView()
            End Set
        End Property

        ''' <summary>Whether the group's items are shown under its header.</summary>
        Public Property Expanded As Boolean
            Get
                Return open
            End Get
            Set(value As Boolean)
                open = value
                If Bar IsNot Nothing Then Bar.UpdateView()
            End Set
        End Property
    End Class

    Public Class ExplorerBarItem
        Private Shared ReadOnly tips As New ToolTip()
        Friend ReadOnly Link As New Label With {.TextAlign = ContentAlignment.MiddleLeft,
            .ForeColor = Color.Navy, .Cursor = Cursors.Hand}
        Private tip As String = ""
        Public Property Key As String = ""
        Public Property TextAlignment As Alignment
        Public Property Shortcut As Shortcut
        Public ReadOnly Property StateStyles As New StateStyles()
        Friend Owner As ExplorerBarGroup
        Public ReadOnly Property Group As ExplorerBarGroup
            Get
                Return Owner
            End Get
        End Property
        Public Sub New()
            AddHandler Link.Click, Sub() PerformClick()
        End Sub
        Public Property Text As String
            Get
                Return Link.Text
            End Get
            Set(value As String)
                Link.Text = value
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return tip
            End Get
            Set(value As String)
                tip = value
                tips.SetToolTip(Link, value)
            End Set
        End Property

        ''' <summary>
        ''' Raises the bar's ItemClick for this item, as a click on it does. Like a click it needs the
        ''' item to be in a group that is in a bar; it does not check that the group is visible or
        ''' expanded, so tests can click any item.
        ''' </summary>
        Public Sub PerformClick()
            If Owner IsNot Nothing AndAlso Owner.Bar IsNot Nothing Then Owner.Bar.RaiseItemClick(Me)
        End Sub
    End Class

End Namespace
