Public Class PriTaTorTextBox

#Region "Private vars"
    '------------------------------------------------
    'Vorgefertigte Coloring Strukturen
    Private CommandStyle As FastColoredTextBoxNS.Style
    Private CommentStyle As FastColoredTextBoxNS.Style
    '------------------------------------------------
    'Text check vars
    Private Enum Encoding
        Korean = 1
        Western_European = 2
    End Enum
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        CommentStyle = New FastColoredTextBoxNS.TextStyle(Brushes.Green, Nothing, FontStyle.Regular)
        CommandStyle = New FastColoredTextBoxNS.TextStyle(Brushes.Blue, Nothing, FontStyle.Regular)

        ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Checked = False
        ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Checked = True


    End Sub
    ''' <summary>
    ''' Encoding here means the private enum, not System.Text.Encoding; its start value matches the
    ''' menu item checked in New.
    ''' </summary>
    Private Enc As Encoding = Encoding.Western_European
    Private mText As String = ""
    ''' <summary>mText as the Korean view shows it, to tell an edit there from the view alone.</summary>
    Private mKorean As String
    Private _T As Type
#End Region

#Region "Public vars"
    ''' <summary>
    ''' der enthaltene Text
    ''' </summary>
    Public Overrides Property Text As String
        Get
            ' The Korean view hands out the file's own text, or an edit there turned back into
            ' the file's codepage 1252 characters.
            If Enc = Encoding.Western_European Then Return TB_Object.Text
            If TB_Object.Text = mKorean Then Return mText
            Return StringOperations.ByteArrayToTextString(StringOperations.TextStringToByteArray(TB_Object.Text, 949), 1252)
        End Get
        Set(value As String)
            TB_Object.Text = value
            mText = value
            ' A text given in the Korean view is shown as that view shows it.
            If Enc = Encoding.Korean Then
                Enc = Encoding.Western_European
                ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem_Click(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Das Objekt, was auf Commands überprüft werden soll.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property T As Type
        Get
            Return _T
        End Get
        Set(value As Type)
            _T = value
        End Set
    End Property
    ''' <summary>
    ''' GetArray mit allen Zeilen des Textes
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Lines As String()
        Get
            If Enc = Encoding.Korean Then Return Text.Split({vbCrLf, vbLf}, StringSplitOptions.None)
            Return TB_Object.Lines
        End Get
    End Property

#End Region

#Region "Sub"

    Private Sub PriTaTorTextBox_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        TB_Status.Location = New Point(0, Me.Height - TB_Status.Height)
        TB_Object.Width = Me.Width
        ' The editor fills the space between the menu and the status box. At height 612, with the
        ' menu 24 high and the status box 20, it gets 568.
        TB_Object.Height = Me.Height - (MS_TextEditor.Height + TB_Status.Height)
        TB_Object.Location = New Point(0, MS_TextEditor.Height)
    End Sub
#End Region

#Region ""

    Private Sub ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Click
        If Enc = Encoding.Korean Then Exit Sub

        ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Checked = True
        ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Checked = False
        Enc = Encoding.Korean
        ' The conversion always restarts from mText, the text last assigned through Text, so
        ' repeated switches never stack one conversion on another.
        ' Re-reads the codepage 1252 bytes of the text as codepage 949.
        TB_Object.Text = StringOperations.ByteArrayToTextString(StringOperations.TextStringToByteArray(mText, 1252), 949)
        mKorean = TB_Object.Text
    End Sub
    Private Sub ANSILatin1WesternEuropeanWindowsToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Click
        If Enc = Encoding.Western_European Then Exit Sub

        ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Checked = False
        ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Checked = True
        Enc = Encoding.Western_European
        TB_Object.Text = mText
        TB_Object.Text = StringOperations.ByteArrayToTextString(StringOperations.TextStringToByteArray(Text.ToString, 1252), 1252)
    End Sub
#End Region

#Region "TB_object"


    Private Sub TB_Object_TextChanged(sender As Object, e As FastColoredTextBoxNS.TextChangedEventArgs) Handles TB_Object.TextChanged
        If T Is Nothing Then Exit Sub

        '...and keywords
        e.ChangedRange.ClearStyle(CommandStyle, CommentStyle)
        'comment highlighting
        e.ChangedRange.SetStyle(CommentStyle, "^\/\/.*$", System.Text.RegularExpressions.RegexOptions.Multiline)

        Dim cmds As New System.Text.StringBuilder
        Dim fieldinfo As System.Reflection.FieldInfo
        ' GetValue gets the Type object as its target, which works only for Shared or Const fields
        ' of T.
        For Each fieldinfo In T.GetFields()
            ' Fields with exactly this value are left out of the pattern.
            If CStr(fieldinfo.GetValue(T)) = "µ· " Then Continue For

            ' Only the first character of each value is escaped with a backslash; the rest goes
            ' into the pattern as written.
            cmds.Append("\" + fieldinfo.GetValue(T).ToString.Trim + "|")
        Next

        ' Remove drops the trailing "|". With no usable fields, cmds is empty and Remove throws. A
        ' command is coloured only at the start of a line and only when a space or tab follows it.
        e.ChangedRange.SetStyle(CommandStyle, String.Format("^({0})([ ]|[\x09])", cmds.Remove(cmds.Length - 1, 1).ToString), System.Text.RegularExpressions.RegexOptions.Multiline)
    End Sub

    Private Sub TB_Object_ToolTipNeeded(sender As Object, e As FastColoredTextBoxNS.ToolTipNeededEventArgs) Handles TB_Object.ToolTipNeeded
    End Sub

#End Region

End Class
