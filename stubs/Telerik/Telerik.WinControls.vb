' Stand-in for Telerik UI for WinForms (not served by any registry here): only the members that
' the booster calls. RadListBox draws each item's image, Text and DescriptionText with plain
' Windows Forms.

Namespace Telerik.WinControls
    Public Enum ElementVisibility
        Collapsed
    End Enum
End Namespace

Namespace Telerik.WinControls.Enumerations
    Public Enum SortStyle
        None
    End Enum
End Namespace

Namespace Telerik.WinControls.Themes
    ''' <summary>
    ''' An empty component here, whereas Telerik's BreezeTheme supplies the Breeze theme's look to
    ''' its controls.
    ''' </summary>
    Public Class BreezeTheme
        Inherits System.ComponentModel.Component
    End Class
End Namespace

Namespace Telerik.WinControls.UI
    Public Class RadListBoxItem
        Public Property Text As String = ""
        Public Property DescriptionText As String = ""
        Public Property ImageIndex As Integer = -1
        Public Property Tag As Object
        Public Property TextImageRelation As TextImageRelation
        ''' <summary>
        ''' Stored but never read by OnDrawItem, so it does not colour the item, unlike Telerik,
        ''' where an item's BackColor paints its background.
        ''' </summary>
        Public Property BackColor As Color
        Public Property TextSeparatorVisibility As ElementVisibility
        Public Property AutoSize As Boolean
    End Class

    ' The items live in the underlying ListBox, which scrolls and repaints them.
    Public Class RadListBoxItemCollection
        Private ReadOnly oList As ListBox.ObjectCollection

        Friend Sub New(ByVal list As ListBox.ObjectCollection)
            oList = list
        End Sub

        Public Sub Add(ByVal item As RadListBoxItem)
            oList.Add(item)
        End Sub

        Public Sub Clear()
            oList.Clear()
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            oList.RemoveAt(index)
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return oList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As RadListBoxItem
            Get
                Return CType(oList(index), RadListBoxItem)
            End Get
        End Property
    End Class

    Public Class RadListBox
        Inherits ListBox

        Private ReadOnly oItems As RadListBoxItemCollection

        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
            ItemHeight = 36
            oItems = New RadListBoxItemCollection(MyBase.Items)
        End Sub

        Public Shadows ReadOnly Property Items() As RadListBoxItemCollection
            Get
                Return oItems
            End Get
        End Property

        ' Only None is used, which keeps the items in the order they were added.
        Public Shadows Property Sorted As Telerik.WinControls.Enumerations.SortStyle

        Public Property ImageList As ImageList

        Public Function FindItem(ByVal text As String) As RadListBoxItem
            For iIndex As Integer = 0 To oItems.Count - 1
                If oItems(iIndex).Text = text Then Return oItems(iIndex)
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index < 0 OrElse e.Index >= oItems.Count Then Return
            Dim oItem As RadListBoxItem = oItems(e.Index)
            If ImageList IsNot Nothing AndAlso oItem.ImageIndex >= 0 AndAlso oItem.ImageIndex < ImageList.Images.Count Then
                e.Graphics.DrawImage(ImageList.Images(oItem.ImageIndex), e.Bounds.X + 2, e.Bounds.Y + 2, 16, 16)
            End If
            Dim oTextBounds As New Rectangle(e.Bounds.X + 22, e.Bounds.Y + 2, e.Bounds.Width - 24, e.Bounds.Height - 4)
            ' Two lines per item, such as the process text over its trimmed description, in a row
            ' 36 pixels high, with any icon drawn at 16 by 16 pixels to its left.
            TextRenderer.DrawText(e.Graphics, oItem.Text & vbNewLine & oItem.DescriptionText.Trim(), e.Font, oTextBounds, e.ForeColor, TextFormatFlags.Left)
        End Sub
    End Class
End Namespace
