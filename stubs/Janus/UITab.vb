' Stand-in for the Janus WinForms control suite, which can't be had here: the tab control.
' A row of tab buttons on top, and under it the selected page.
Imports System.ComponentModel
Imports Janus.Windows.Common

Namespace Janus.Windows.UI.Tab

    Public Enum TabVisualStyle
        Standard
        Office2003
        WhidbeyApplication
    End Enum

    Public Enum TabDisplay
        Text
        TextOnly
        ImageWithText
        ImageAndTextVertical
    End Enum

    Public Class TabEventArgs
        Inherits EventArgs
        Public ReadOnly Property Page As UITabPage
        Public Sub New(page As UITabPage)
            Me.Page = page
        End Sub
    End Class

    ''' <summary>
    ''' Tab control. The first page added is the selected one. Setting a page's Selected to True (or
    ''' clicking its tab) selects it, shows it and raises SelectedTabChanged. Exactly one page is
    ''' selected while the control has pages. Hiding a tab (TabVisible = False) does not change the
    ''' selection: when the selected page's tab is hidden, no page is shown until a page whose tab is
    ''' visible is selected.
    ''' </summary>
    Public Class UITab
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly strip As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True,
            .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = True}
        Private current As UITabPage
        Public Event SelectedTabChanged(sender As Object, e As TabEventArgs)

        ''' <summary>The pages in tab order; TabPages("key") finds a page by its Key (see KeyedItems).</summary>
        Public ReadOnly Property TabPages As KeyedItems(Of UITabPage)
        Public Property VisualStyle As TabVisualStyle
        Public Property TabDisplay As TabDisplay
        Public ReadOnly Property TabsStateStyles As New StateStyles()

        Public Property FirstTabOffset As Integer
        Public ReadOnly Property SelectedTab As UITabPage
            Get
                Return current
            End Get
        End Property
        Public Sub New()
            TabPages = New KeyedItems(Of UITabPage)(Function(p) p.Key, AddressOf AddPage, "tab page")
            Controls.Add(strip)
        End Sub
        Private Sub AddPage(page As UITabPage)
            page.Owner = Me
            strip.Controls.Add(page.Header)
            page.Dock = DockStyle.Fill
            Controls.Add(page)
            strip.SendToBack() ' docked first, so the pages fill the space under it
            If current Is Nothing Then current = page
            UpdateView()
        End Sub
        Friend Sub SelectPage(page As UITabPage)
            If page Is current Then Return
            current = page
            UpdateView()
            RaiseEvent SelectedTabChanged(Me, New TabEventArgs(page))
        End Sub
        Friend Sub UpdateView()
            For Each p As UITabPage In TabPages
                p.Header.Visible = p.TabVisible
                p.Header.Checked = p Is current
                p.Visible = p.TabVisible AndAlso p Is current
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A page of a UITab: a container for controls, with a tab showing its Text.</summary>
    Public Class UITabPage
        Inherits Panel
        Friend Owner As UITab
        Friend ReadOnly Header As New RadioButton With {.Appearance = Appearance.Button,
            .AutoCheck = False, .AutoSize = True, .MinimumSize = New Size(0, 26), .Margin = New Padding(0, 2, 2, 0)}
        Private shown As Boolean = True
        Public Property Key As String = ""
        Public ReadOnly Property StateStyles As New StateStyles()
        Public Sub New()
            AddHandler Header.Click, Sub() Selected = True
        End Sub

        ''' <summary>Whether the page's tab is shown.</summary>
        Public Property TabVisible As Boolean
            Get
                Return shown
            End Get
            Set(value As Boolean)
                shown = value
                If Owner IsNot Nothing Then Owner.UpdateView()
            End Set
        End Property

        ''' <summary>True for the selected page of the owning UITab. Setting True selects this page;
        ''' setting False does nothing (select another page instead).</summary>
        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectPage(Me)
            End Set
        End Property
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Header.Text = Text
        End Sub
        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Header.Enabled = Enabled
        End Sub
    End Class

End Namespace
