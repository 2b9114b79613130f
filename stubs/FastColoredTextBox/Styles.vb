' Stand-in for the FastColoredTextBox styles: a Range is the whole text of its box, and a
' TextStyle colours what a pattern matches.
Namespace FastColoredTextBoxNS

    Public MustInherit Class Style
    End Class

    Public Class TextStyle
        Inherits Style
        Public ForeBrush As Brush
        Public BackgroundBrush As Brush
        Public FontStyle As FontStyle
        Public Sub New(ForeBrush As Brush, BackgroundBrush As Brush, FontStyle As FontStyle)
            Me.ForeBrush = ForeBrush
            Me.BackgroundBrush = BackgroundBrush
            Me.FontStyle = FontStyle
        End Sub
    End Class

    Public Class Range
        Private ReadOnly Box As FastColoredTextBox

        Public Sub New(Box As FastColoredTextBox)
            Me.Box = Box
        End Sub

        ''' <summary>
        ''' Styles is ignored here: all text goes back to the box colour in regular type, while the
        ''' library clears only the styles passed.
        ''' </summary>
        Public Sub ClearStyle(ParamArray Styles As Style())
            Box.Colour(0, Box.TextLength, Box.ForeColor, FontStyle.Regular)
        End Sub

        Public Sub SetStyle(Style As Style, Pattern As String, Options As System.Text.RegularExpressions.RegexOptions)
            Dim Text As TextStyle = DirectCast(Style, TextStyle)
            Dim Fore As Color = If(TypeOf Text.ForeBrush Is SolidBrush, DirectCast(Text.ForeBrush, SolidBrush).Color, Box.ForeColor)
            For Each Found As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(Box.Text, Pattern, Options)
                Box.Colour(Found.Index, Found.Length, Fore, Text.FontStyle)
            Next
        End Sub
    End Class

End Namespace
