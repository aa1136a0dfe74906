' Stand-in for the UI controls of TSSFL, the maker's own library, which cannot be had here.
' Written from the program's callers: only the members it uses.
Imports System.Collections

Namespace TSSFL.UIControl

    ''' <summary>
    ''' A ListView that sorts by the column whose header is clicked; a second click reverses.
    ''' </summary>
    Public Class TListView
        Inherits ListView

        ''' <summary>The column the list is sorted by; Sorting gives the direction.</summary>
        Public Property SortColumn As Integer

        Public Sub New()
            ListViewItemSorter = New ColumnSorter(Me)
        End Sub

        Protected Overrides Sub OnColumnClick(e As ColumnClickEventArgs)
            If SortColumn = e.Column Then
                Sorting = If(Sorting = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Else
                SortColumn = e.Column
                Sorting = SortOrder.Ascending
            End If
            Sort()
            MyBase.OnColumnClick(e)
        End Sub

        Private Class ColumnSorter
            Implements IComparer

            Private ReadOnly owner As TListView

            Public Sub New(owner As TListView)
                Me.owner = owner
            End Sub

            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
                Dim a As ListViewItem.ListViewSubItem = SubItemOf(x), b As ListViewItem.ListViewSubItem = SubItemOf(y)
                Dim result As Integer = CompareSubItems(a, b)
                Return If(owner.Sorting = SortOrder.Descending, -result, result)
            End Function

            Private Function SubItemOf(item As Object) As ListViewItem.ListViewSubItem
                Dim lvi As ListViewItem = CType(item, ListViewItem)
                If owner.SortColumn < lvi.SubItems.Count Then Return lvi.SubItems(owner.SortColumn)
                Return Nothing
            End Function

            Private Shared Function CompareSubItems(a As ListViewItem.ListViewSubItem, b As ListViewItem.ListViewSubItem) As Integer
                If a Is Nothing OrElse b Is Nothing Then Return If(a Is Nothing, 0, 1) - If(b Is Nothing, 0, 1)
                Dim ta As String = If(TryCast(a.Tag, String), ""), tb As String = If(TryCast(b.Tag, String), "")
                Dim na, nb As Double, da, db As Date
                ' Sizes carry their byte count in the Tag as "BYNUM<bytes>".
                If ta.StartsWith("BYNUM") AndAlso tb.StartsWith("BYNUM") AndAlso
                    Double.TryParse(ta.Substring(5), na) AndAlso Double.TryParse(tb.Substring(5), nb) Then Return na.CompareTo(nb)
                If Double.TryParse(a.Text, na) AndAlso Double.TryParse(b.Text, nb) Then Return na.CompareTo(nb)
                If Date.TryParse(a.Text, da) AndAlso Date.TryParse(b.Text, db) Then Return da.CompareTo(db)
                Return String.Compare(a.Text, b.Text, StringComparison.CurrentCultureIgnoreCase)
            End Function
        End Class
    End Class

    ''' <summary>
    ''' Paints the menu item under the mouse in the given colour.
    ''' </summary>
    Public Class CMSMouseOverColorRenderer
        Inherits ToolStripProfessionalRenderer

        Private ReadOnly overColor As Color

        Public Sub New(overColor As Color)
            Me.overColor = overColor
        End Sub

        Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
            If e.Item.Selected AndAlso e.Item.Enabled Then
                Using b As New SolidBrush(overColor)
                    e.Graphics.FillRectangle(b, New Rectangle(Point.Empty, e.Item.Size))
                End Using
            Else
                MyBase.OnRenderMenuItemBackground(e)
            End If
        End Sub
    End Class

End Namespace
