' Stand-in for FastColoredTextBoxNS.FastColoredTextBox: a RichTextBox with the members that
' PriTaTorTextBox and UC_DataViewer use. Styles colour the text through the RichTextBox selection.
Namespace FastColoredTextBoxNS

    Public Class FastColoredTextBox
        Inherits RichTextBox
        Implements System.ComponentModel.ISupportInitialize

        Public Property AutoCompleteBracketsList As Char()
        Public Property AutoIndentCharsPatterns As String
        Public Property AutoScrollMinSize As Size
        Public Property BackBrush As Brush
        Public Property CharHeight As Integer
        Public Property CharWidth As Integer
        Public Property DisabledColor As Color
        Public Property IsReplaceMode As Boolean
        Public Property Paddings As Padding
        ''' <summary>The colour of the selection mark; the text colour stays with the styles.</summary>
        Public Shadows Property SelectionColor As Color
        Public Property ServiceColors As ServiceColors
        Public Property ShowLineNumbers As Boolean = True
        Public Property ShowScrollBars As Boolean = True
        Public Property Zoom As Integer = 100

        Public Shadows Event TextChanged As EventHandler(Of TextChangedEventArgs)
        Public Event ToolTipNeeded As EventHandler(Of ToolTipNeededEventArgs)

        Private Styling As Boolean

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Styling Then Exit Sub
            Styling = True
            Try
                RaiseEvent TextChanged(Me, New TextChangedEventArgs(New Range(Me)))
            Finally
                Styling = False
            End Try
        End Sub

        ''' <summary>Colours the text again once the window exists: formatting set before is dropped under Mono.</summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If TextLength > 0 Then OnTextChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Colours Length characters from Start, keeping the caret where it was.</summary>
        Friend Sub Colour(Start As Integer, Length As Integer, Fore As Color, FontStyle As FontStyle)
            Dim OldStart As Integer = SelectionStart, OldLength As Integer = SelectionLength
            Styling = True
            Try
                [Select](Start, Length)
                MyBase.SelectionColor = Fore
                SelectionFont = New Font(Font, FontStyle)
                [Select](OldStart, OldLength)
            Finally
                Styling = False
            End Try
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TextChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property ChangedRange As Range
        Public Sub New(ChangedRange As Range)
            Me.ChangedRange = ChangedRange
        End Sub
    End Class

    Public Class ToolTipNeededEventArgs
        Inherits EventArgs
    End Class

    Public Class ServiceColors
    End Class

End Namespace
