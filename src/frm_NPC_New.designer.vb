<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_NPC_New
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.NpcControl1 = New PriTaTor.NPCControl()
        Me.SuspendLayout()
        '
        'NpcControl1
        '
        Me.NpcControl1.CurrentNPC = Nothing
        Me.NpcControl1.Location = New System.Drawing.Point(3, 3)
        Me.NpcControl1.Name = "NpcControl1"
        Me.NpcControl1.Size = New System.Drawing.Size(569, 586)
        Me.NpcControl1.TabIndex = 0
        '
        'frm_NPC_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 591)
        Me.Controls.Add(Me.NpcControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(590, 630)
        Me.MinimumSize = New System.Drawing.Size(590, 630)
        Me.Name = "frm_NPC_New"
        Me.Text = "frm_Map_New"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NpcControl1 As PriTaTor.NPCControl
End Class
