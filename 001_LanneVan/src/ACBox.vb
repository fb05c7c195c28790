' Hosts the autocomplete suggestion rows as child controls and tracks which one is highlighted.
' Suggestions rebuilds a list from the child controls on every read, casting each to ACItem. The
' selection methods mark at most one row as selected through ACItem.IsSelected, which also copies
' that row's URL into the tab's address bar. inme records whether keyboard selection has started
' since the box last changed visibility, so the first SelectNext or SelectPrevious jumps to the
' last suggestion and later calls step from currentind.
Imports System.Windows.Forms

Public Class ACBox

    Public inme As Boolean = False
    Public currentind As Byte = 0
    Private Sub ACBox_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Grows the box to fit its rows, taking every row to be as tall as the first: four
        ' 30-pixel rows give 4 * 30 + 3 = 123 pixels.
        Me.Height = (Me.Controls.Count * Me.Controls.Item(0).Height) + 3
    End Sub

    Public Sub SelectNext()
        If inme = False Then
            Try
                ' With no suggestions Count - 1 is -1, which cannot be stored in a Byte, so the
                ' assignment throws, is caught, and currentind keeps its old value.
                currentind = Suggestions.Count - 1
            Catch ex As Exception
                inme = False
            End Try
            inme = True
        Else
            Try
                ' Steps toward index 0; at 0 the result -1 overflows the Byte and the catch pins
                ' the index at 0.
                currentind = currentind - 1
            Catch ex As Exception
                currentind = 0
            End Try
            inme = True
        End If
        For i = 0 To Suggestions.Count - 1
            If currentind = i Then
                Suggestions(i).IsSelected = True
            Else
                Suggestions(i).IsSelected = False
            End If
        Next
    End Sub

    Public Sub SelectPrevious()
        If inme = False Then
            currentind = Suggestions.Count - 1
            inme = True
        Else
            Try
                ' Steps toward the end with no upper clamp: once currentind passes the last index
                ' the loop below selects nothing, and only a Byte overflow past 255 sends it back
                ' to 0.
                currentind = currentind + 1
            Catch ex As Exception
                currentind = 0
            End Try
            inme = True
        End If
        For i = 0 To Suggestions.Count - 1
            If currentind = i Then
                Suggestions(i).IsSelected = True
            Else
                Suggestions(i).IsSelected = False
            End If
        Next
    End Sub

    Public Sub SelectItem(i As ACItem)
        ' Selects by reference rather than by index and leaves currentind and inme unchanged, so a
        ' later keyboard step moves from the last keyboard position, not from this item.
        For j = 0 To Suggestions.Count - 1
            If Suggestions(j) Is i Then
                Suggestions(j).IsSelected = True
            Else
                Suggestions(j).IsSelected = False
            End If
        Next
    End Sub

    Public ReadOnly Property Suggestions As List(Of ACItem)
        Get
            ' A new list is built on every read, so the loops that index Suggestions repeatedly
            ' rebuild it each time; DirectCast throws if any child control is not an ACItem.
            Dim lst As New List(Of ACItem)
            For k = 0 To Me.Controls.Count - 1
                lst.Add(DirectCast(Me.Controls(k), ACItem))
            Next
            Return lst
        End Get
    End Property

    Public ReadOnly Property SelectedItem As ACItem
        Get
            ' Returns the first selected row, or Nothing when none is selected.
            For i = 0 To Suggestions.Count - 1
                If Suggestions(i).IsSelected = True Then
                    Return Suggestions(i)
                End If
            Next
            Return Nothing
        End Get
    End Property

    Private Sub ACBox_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.DrawRectangle(Pens.Silver, 0, -1, Me.Width - 1, Me.Height)
        e.Graphics.DrawLine(Pens.Silver, 0, Me.Height - 2, Me.Width, Me.Height - 2)
    End Sub

    Private Sub ACBox_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Resetting here makes the next keyboard step after the box is shown or hidden start again
        ' from the last suggestion.
        inme = False
    End Sub
End Class
