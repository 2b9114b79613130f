<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PriTaTorTextBox
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PriTaTorTextBox))
        Me.TB_Object = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.MS_TextEditor = New System.Windows.Forms.MenuStrip()
        Me.TextoptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB_Status = New System.Windows.Forms.TextBox()
        CType(Me.TB_Object, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MS_TextEditor.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB_Object
        '
        Me.TB_Object.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.TB_Object.AutoIndentCharsPatterns = ""
        Me.TB_Object.AutoScrollMinSize = New System.Drawing.Size(27, 14)
        Me.TB_Object.BackBrush = Nothing
        Me.TB_Object.CharHeight = 14
        Me.TB_Object.CharWidth = 8
        Me.TB_Object.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TB_Object.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.TB_Object.IsReplaceMode = False
        Me.TB_Object.Location = New System.Drawing.Point(0, 27)
        Me.TB_Object.Name = "TB_Object"
        Me.TB_Object.Paddings = New System.Windows.Forms.Padding(0)
        Me.TB_Object.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB_Object.ServiceColors = CType(resources.GetObject("TB_Object.ServiceColors"), FastColoredTextBoxNS.ServiceColors)
        Me.TB_Object.Size = New System.Drawing.Size(747, 558)
        Me.TB_Object.TabIndex = 0
        Me.TB_Object.Zoom = 100
        '
        'MS_TextEditor
        '
        Me.MS_TextEditor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextoptionToolStripMenuItem})
        Me.MS_TextEditor.Location = New System.Drawing.Point(0, 0)
        Me.MS_TextEditor.Name = "MS_TextEditor"
        Me.MS_TextEditor.Size = New System.Drawing.Size(747, 24)
        Me.MS_TextEditor.TabIndex = 82
        Me.MS_TextEditor.Text = "MenuStrip1"
        '
        'TextoptionToolStripMenuItem
        '
        Me.TextoptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SwitchToToolStripMenuItem})
        Me.TextoptionToolStripMenuItem.Name = "TextoptionToolStripMenuItem"
        Me.TextoptionToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.TextoptionToolStripMenuItem.Text = "Textoption"
        '
        'SwitchToToolStripMenuItem
        '
        Me.SwitchToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem, Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem})
        Me.SwitchToToolStripMenuItem.Name = "SwitchToToolStripMenuItem"
        Me.SwitchToToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.SwitchToToolStripMenuItem.Text = "Codepage"
        '
        'ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem
        '
        Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Name = "ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem"
        Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem.Text = Global.Microsoft.VisualBasic.ChrW(9) & "ANSI/OEM Korean (Unified Hangul Code)"
        '
        'ANSILatin1WesternEuropeanWindowsToolStripMenuItem
        '
        Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Name = "ANSILatin1WesternEuropeanWindowsToolStripMenuItem"
        Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ANSILatin1WesternEuropeanWindowsToolStripMenuItem.Text = "ANSI Latin 1; Western European (Windows)"
        '
        'TB_Status
        '
        Me.TB_Status.Location = New System.Drawing.Point(0, 591)
        Me.TB_Status.Name = "TB_Status"
        Me.TB_Status.ReadOnly = True
        Me.TB_Status.Size = New System.Drawing.Size(747, 20)
        Me.TB_Status.TabIndex = 83
        '
        'PriTaTorTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TB_Status)
        Me.Controls.Add(Me.MS_TextEditor)
        Me.Controls.Add(Me.TB_Object)
        Me.Name = "PriTaTorTextBox"
        Me.Size = New System.Drawing.Size(747, 612)
        CType(Me.TB_Object, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MS_TextEditor.ResumeLayout(False)
        Me.MS_TextEditor.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TB_Object As FastColoredTextBoxNS.FastColoredTextBox
    Public WithEvents MS_TextEditor As System.Windows.Forms.MenuStrip
    Public WithEvents TextoptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents SwitchToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ANSIOEMKoreanUnifiedHangulCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ANSILatin1WesternEuropeanWindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TB_Status As System.Windows.Forms.TextBox
End Class
