' Replaces the maker's TSSFL library (TSSFL.UIControl), which can't be had: only the members the program calls.
Imports System.Windows.Forms

Namespace TSSFL.UIControl

    ''' <summary>A ListView that also raises Scroll when the list scrolls.</summary>
    Public Class TListView
        Inherits ListView

        Private Const WM_HSCROLL As Integer = &H114
        Private Const WM_VSCROLL As Integer = &H115

        Public Event Scroll As ScrollEventHandler

        Public Sub New()
            ' Mono draws the list itself and keeps its scroll bars as private child controls, so no
            ' WM_VSCROLL/WM_HSCROLL reaches WndProc there: listen to those bars instead. On Windows
            ' there are no such fields and this finds nothing.
            For Each f As Reflection.FieldInfo In GetType(ListView).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                If GetType(ScrollBar).IsAssignableFrom(f.FieldType) Then
                    Dim bar As ScrollBar = TryCast(f.GetValue(Me), ScrollBar)
                    If bar IsNot Nothing Then AddHandler bar.ValueChanged, AddressOf Bar_ValueChanged
                End If
            Next
        End Sub

        Private Sub Bar_ValueChanged(sender As Object, e As EventArgs)
            Dim bar As ScrollBar = DirectCast(sender, ScrollBar)
            RaiseEvent Scroll(Me, New ScrollEventArgs(ScrollEventType.ThumbPosition, bar.Value,
                If(TypeOf bar Is HScrollBar, ScrollOrientation.HorizontalScroll, ScrollOrientation.VerticalScroll)))
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg = WM_VSCROLL OrElse m.Msg = WM_HSCROLL Then
                RaiseEvent Scroll(Me, New ScrollEventArgs(CType(m.WParam.ToInt64() And &HFFFF, ScrollEventType), 0,
                    If(m.Msg = WM_HSCROLL, ScrollOrientation.HorizontalScroll, ScrollOrientation.VerticalScroll)))
            End If
        End Sub

    End Class

    ''' <summary>Compares two ListViewItems on one column, ascending or descending.</summary>
    Public Class ListViewItemComparer
        Implements Collections.IComparer

        Private ReadOnly _column As Integer
        Private ReadOnly _order As SortOrder

        Public Sub New(column As Integer, order As SortOrder)
            _column = column
            _order = order
        End Sub

        Public Function Compare(x As Object, y As Object) As Integer Implements Collections.IComparer.Compare
            Dim a As ListViewItem = DirectCast(x, ListViewItem)
            Dim b As ListViewItem = DirectCast(y, ListViewItem)
            Dim result As Integer
            Dim na, nb As Decimal
            If _column = 1 AndAlso ByNum(a, na) AndAlso ByNum(b, nb) Then
                ' The size column: the byte count AddFiles keeps in the tag, "BYNUM" & bytes.
                result = na.CompareTo(nb)
            Else
                Dim ta As String = CellText(a), tb As String = CellText(b)
                If Decimal.TryParse(ta.Replace(",", ""), na) AndAlso Decimal.TryParse(tb.Replace(",", ""), nb) Then
                    result = na.CompareTo(nb)
                Else
                    result = String.Compare(ta, tb, StringComparison.CurrentCultureIgnoreCase)
                End If
            End If
            If _order = SortOrder.Descending Then result = -result
            Return result
        End Function

        Private Function CellText(item As ListViewItem) As String
            If _column < item.SubItems.Count Then Return item.SubItems(_column).Text
            Return ""
        End Function

        Private Shared Function ByNum(item As ListViewItem, ByRef value As Decimal) As Boolean
            If item.SubItems.Count < 2 Then Return False
            Dim tag As String = TryCast(item.SubItems(1).Tag, String)
            Return tag IsNot Nothing AndAlso tag.StartsWith("BYNUM") AndAlso Decimal.TryParse(tag.Substring(5), value)
        End Function

    End Class

End Namespace
