' Stand-in for the Janus WinForms control suite, which can't be had here: the shared parts
' (style manager, colour scheme, format styles) and the keyed collection used by the controls.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Janus.Windows.Common

    Public Enum VisualStyle
        [Default]
        Standard
        Office2003
        Office2007
    End Enum

    ''' <summary>A named set of colours. Only stored; nothing is painted with it.</summary>
    Public Class JanusColorScheme
        Public Property Name As String = ""
        Public Property UseThemes As Boolean
        Public Property VisualStyle As VisualStyle
        Public Property OfficeCustomColor As Color
        Public Property ActiveCaptionColor As Color
        Public Property ActiveCaptionTextColor As Color
        Public Property ControlColor As Color
        Public Property ControlDarkColor As Color
        Public Property ControlTextColor As Color
        Public Property DisabledColor As Color
        Public Property GrayTextColor As Color
        Public Property HighlightColor As Color
        Public Property HighlightTextColor As Color
        Public Property InfoColor As Color
        Public Property InfoTextColor As Color
        Public Property MenuColor As Color
        Public Property MenuTextColor As Color
        Public Property WindowColor As Color
        Public Property WindowTextColor As Color
    End Class

    ''' <summary>Holds colour schemes for the controls that refer to it.</summary>
    Public Class VisualStyleManager
        Inherits Component
        Public ReadOnly Property ColorSchemes As New Collection(Of JanusColorScheme)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    ''' <summary>Look of one state of an element. Only stored; the controls draw in their own plain way.</summary>
    Public Class FormatStyle
        Public Property BackColor As Color
        Public Property BackColorGradient As Color
        Public Property ForeColor As Color
        Public Property FontBold As ExplorerBar.TriState
        Public Property FontStrikeout As ExplorerBar.TriState
    End Class

    Public Class StateStyles
        Public ReadOnly Property FormatStyle As New FormatStyle()
        Public ReadOnly Property SelectedFormatStyle As New FormatStyle()
        Public ReadOnly Property HotFormatStyle As New FormatStyle()
    End Class

    ''' <summary>
    ''' An ordered list (For Each, Count, index by position) that can also be indexed by an element's
    ''' Key. The owner is told of every element added, so it can show it.
    ''' </summary>
    Public Class KeyedItems(Of T)
        Inherits Collection(Of T)
        Private ReadOnly keyOf As Func(Of T, String)
        Private ReadOnly added As Action(Of T)
        Private ReadOnly what As String
        Friend Sub New(keyOf As Func(Of T, String), added As Action(Of T), what As String)
            Me.keyOf = keyOf
            Me.added = added
            Me.what = what
        End Sub

        ''' <summary>
        ''' The first element whose Key equals key (exact, case-sensitive). A key that no element has
        ''' throws KeyNotFoundException naming the key, rather than returning Nothing, so that a
        ''' misspelt key is reported where it is used.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(key As String) As T
            Get
                For Each x As T In Me
                    If String.Equals(keyOf(x), key, StringComparison.Ordinal) Then Return x
                Next
                Throw New KeyNotFoundException("No " & what & " has the key '" & key & "'.")
            End Get
        End Property
        Public Sub AddRange(items As T())
            For Each x As T In items
                Add(x)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            added(item)
        End Sub
    End Class

End Namespace
