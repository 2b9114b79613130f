<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Listview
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.lbl_Search_Object = New System.Windows.Forms.Label
        Me.cb_Search_Object = New System.Windows.Forms.ComboBox
        Me.UC_DataViewer1 = New PriTaTor.UC_DataViewer
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbl_Search_Object)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cb_Search_Object)
        Me.SplitContainer1.Panel1MinSize = 75
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UC_DataViewer1)
        Me.SplitContainer1.Size = New System.Drawing.Size(730, 487)
        Me.SplitContainer1.SplitterDistance = 75
        Me.SplitContainer1.TabIndex = 1
        '
        'lbl_Search_Object
        '
        Me.lbl_Search_Object.AutoSize = True
        Me.lbl_Search_Object.Location = New System.Drawing.Point(12, 9)
        Me.lbl_Search_Object.Name = "lbl_Search_Object"
        Me.lbl_Search_Object.Size = New System.Drawing.Size(44, 13)
        Me.lbl_Search_Object.TabIndex = 9
        Me.lbl_Search_Object.Text = "Search:"
        '
        'cb_Search_Object
        '
        Me.cb_Search_Object.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_Search_Object.FormattingEnabled = True
        Me.cb_Search_Object.Location = New System.Drawing.Point(12, 25)
        Me.cb_Search_Object.Name = "cb_Search_Object"
        Me.cb_Search_Object.Size = New System.Drawing.Size(142, 21)
        Me.cb_Search_Object.TabIndex = 8
        '
        'UC_DataViewer1
        '
        Me.UC_DataViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UC_DataViewer1.Data = Nothing
        Me.UC_DataViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_DataViewer1.Location = New System.Drawing.Point(0, 0)
        Me.UC_DataViewer1.Name = "UC_DataViewer1"
        Me.UC_DataViewer1.Size = New System.Drawing.Size(730, 408)
        Me.UC_DataViewer1.TabIndex = 0
        Me.UC_DataViewer1.Visiblecolumns = Nothing
        '
        'frm_Listview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 487)
        Me.Controls.Add(Me.SplitContainer1)
        Me.MinimumSize = New System.Drawing.Size(535, 300)
        Me.Name = "frm_Listview"
        Me.Text = "Searcher"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lbl_Search_Object As System.Windows.Forms.Label
    Friend WithEvents cb_Search_Object As System.Windows.Forms.ComboBox
    Friend WithEvents UC_DataViewer1 As PriTaTor.UC_DataViewer
End Class
