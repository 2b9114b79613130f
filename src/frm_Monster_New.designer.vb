<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Monster_New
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
        Me.MonsterControl1 = New PriTaTor.MonsterControl()
        Me.SuspendLayout()
        '
        'MonsterControl1
        '
        Me.MonsterControl1.CurrentMonster = Nothing
        Me.MonsterControl1.Location = New System.Drawing.Point(13, 13)
        Me.MonsterControl1.MaximumSize = New System.Drawing.Size(630, 590)
        Me.MonsterControl1.MinimumSize = New System.Drawing.Size(630, 590)
        Me.MonsterControl1.Name = "MonsterControl1"
        Me.MonsterControl1.Size = New System.Drawing.Size(630, 600)
        Me.MonsterControl1.TabIndex = 0
        '
        'frm_Monster_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 612)
        Me.Controls.Add(Me.MonsterControl1)
        Me.MaximumSize = New System.Drawing.Size(660, 650)
        Me.MinimumSize = New System.Drawing.Size(660, 650)
        Me.Name = "frm_Monster_New"
        Me.Text = "frm_Monster_New"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MonsterControl1 As PriTaTor.MonsterControl
End Class
