<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Item_New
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
        Me.ItemContol1 = New PriTaTor.ItemContol
        Me.SuspendLayout()
        '
        'ItemContol1
        '
        Me.ItemContol1.AllowDrop = True
        Me.ItemContol1.CurrentItem = Nothing
        Me.ItemContol1.Location = New System.Drawing.Point(12, 12)
        Me.ItemContol1.MaximumSize = New System.Drawing.Size(630, 530)
        Me.ItemContol1.MinimumSize = New System.Drawing.Size(630, 530)
        Me.ItemContol1.Name = "ItemContol1"
        Me.ItemContol1.Size = New System.Drawing.Size(630, 530)
        Me.ItemContol1.TabIndex = 0
        '
        'frm_Item_New
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(651, 550)
        Me.Controls.Add(Me.ItemContol1)
        Me.MaximumSize = New System.Drawing.Size(667, 588)
        Me.MinimumSize = New System.Drawing.Size(667, 588)
        Me.Name = "frm_Item_New"
        Me.Text = "frm_Item_New"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ItemContol1 As PriTaTor.ItemContol
End Class
