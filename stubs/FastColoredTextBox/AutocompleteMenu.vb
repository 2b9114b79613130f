' Stand-in for FastColoredTextBoxNS.AutocompleteMenu: while the user types in the target box, a
' list under the caret offers the words that begin with the fragment typed; Enter, Tab or a click
' puts the chosen word in place of the fragment.
Namespace FastColoredTextBoxNS

    ''' <summary>
    ''' The menu here is a ListBox added to the target's form and placed under the caret, whereas
    ''' the library's AutocompleteMenu is a drop-down window of its own, and Items here holds only
    ''' plain words set through SetAutocompleteItems.
    ''' </summary>
    Public Class AutocompleteMenu
        Public Property SelectedColor As Color = SystemColors.Highlight
        Public Property MinFragmentLength As Integer = 2
        Public Property AutoSize As Boolean
        Public ReadOnly Property Items As New AutocompleteItems

        ''' <summary>The words offered for the fragment typed last; shown while it is visible.</summary>
        Public ReadOnly List As New ListBox With {.Visible = False, .IntegralHeight = True, .DrawMode = DrawMode.OwnerDrawFixed}
        Private WithEvents Target As FastColoredTextBox
        Private FragmentStart As Integer

        Public Sub New(Target As FastColoredTextBox)
            Me.Target = Target
            AddHandler List.DrawItem, AddressOf DrawWord
            AddHandler List.MouseClick, Sub() Choose()
        End Sub

        Private Sub Target_TextChanged(sender As Object, e As TextChangedEventArgs) Handles Target.TextChanged
            Dim Caret As Integer = Target.SelectionStart
            Dim Fragment As String = System.Text.RegularExpressions.Regex.Match(Target.Text.Substring(0, Math.Min(Caret, Target.TextLength)), "\w*$").Value
            FragmentStart = Caret - Fragment.Length
            List.Items.Clear()
            If Fragment.Length >= MinFragmentLength Then
                For Each Word In Items.Words
                    If Word.StartsWith(Fragment, StringComparison.OrdinalIgnoreCase) AndAlso Word <> Fragment Then List.Items.Add(Word)
                Next
            End If
            If List.Items.Count = 0 Then
                List.Visible = False
                Exit Sub
            End If
            Dim Host As Control = If(Target.FindForm(), Target.Parent)
            If Host Is Nothing Then Exit Sub
            If List.Parent IsNot Host Then Host.Controls.Add(List)
            List.SelectedIndex = 0
            List.Height = List.ItemHeight * Math.Min(List.Items.Count, 10) + 4
            If AutoSize Then List.Width = Items.Words.Max(Function(W) TextRenderer.MeasureText(W, List.Font).Width) + 24
            Dim Under As Point = Target.GetPositionFromCharIndex(FragmentStart)
            List.Location = Host.PointToClient(Target.PointToScreen(New Point(Under.X, Under.Y + Target.Font.Height + 2)))
            List.Visible = True
            List.BringToFront()
        End Sub

        Private Sub Target_KeyDown(sender As Object, e As KeyEventArgs) Handles Target.KeyDown
            If Not List.Visible Then Exit Sub
            Select Case e.KeyCode
                Case Keys.Down : List.SelectedIndex = Math.Min(List.SelectedIndex + 1, List.Items.Count - 1)
                Case Keys.Up : List.SelectedIndex = Math.Max(List.SelectedIndex - 1, 0)
                Case Keys.Enter, Keys.Tab : Choose()
                Case Keys.Escape : List.Visible = False
                Case Else : Exit Sub
            End Select
            e.SuppressKeyPress = True
        End Sub

        Private Sub Target_Leave(sender As Object, e As EventArgs) Handles Target.Leave
            If Not List.Focused Then List.Visible = False
        End Sub

        ''' <summary>Replaces the fragment with the selected word.</summary>
        Public Sub Choose()
            If List.SelectedItem Is Nothing Then Exit Sub
            Dim Word As String = CStr(List.SelectedItem)
            Target.Select(FragmentStart, Target.SelectionStart - FragmentStart)
            Target.SelectedText = Word
            List.Visible = False
            Target.Focus()
        End Sub

        Private Sub DrawWord(sender As Object, e As DrawItemEventArgs)
            If e.Index < 0 Then Exit Sub
            Dim Selected As Boolean = (e.State And DrawItemState.Selected) = DrawItemState.Selected
            Using Back As New SolidBrush(If(Selected, SelectedColor, List.BackColor))
                e.Graphics.FillRectangle(Back, e.Bounds)
            End Using
            TextRenderer.DrawText(e.Graphics, CStr(List.Items(e.Index)), List.Font, e.Bounds, List.ForeColor, TextFormatFlags.Left)
        End Sub
    End Class

    Public Class AutocompleteItems
        Friend Words As New List(Of String)

        Public Sub SetAutocompleteItems(Words As IEnumerable(Of String))
            Me.Words = Words.ToList()
        End Sub
    End Class

End Namespace
