<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NPCControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TC_NPC = New System.Windows.Forms.TabControl()
        Me.tp_TextFile = New System.Windows.Forms.TabPage()
        Me.ptb_NPC_File = New PriTaTor.PriTaTorTextBox()
        Me.tp_Log = New System.Windows.Forms.TabPage()
        Me.dgw_Log = New System.Windows.Forms.DataGridView()
        Me.TC_NPC.SuspendLayout()
        Me.tp_TextFile.SuspendLayout()
        Me.tp_Log.SuspendLayout()
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC_NPC
        '
        Me.TC_NPC.Controls.Add(Me.tp_TextFile)
        Me.TC_NPC.Controls.Add(Me.tp_Log)
        Me.TC_NPC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TC_NPC.Name = "TC_NPC"
        Me.TC_NPC.SelectedIndex = 0
        Me.TC_NPC.TabIndex = 0
        '
        'tp_TextFile
        '
        Me.tp_TextFile.Controls.Add(Me.ptb_NPC_File)
        Me.tp_TextFile.Name = "tp_TextFile"
        Me.tp_TextFile.Text = "File"
        '
        'ptb_NPC_File
        '
        Me.ptb_NPC_File.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ptb_NPC_File.Name = "ptb_NPC_File"
        '
        'tp_Log
        '
        Me.tp_Log.Controls.Add(Me.dgw_Log)
        Me.tp_Log.Name = "tp_Log"
        Me.tp_Log.Text = "Log"
        '
        'dgw_Log
        '
        Me.dgw_Log.AllowUserToAddRows = False
        Me.dgw_Log.ReadOnly = True
        Me.dgw_Log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgw_Log.Name = "dgw_Log"
        '
        'NPCControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TC_NPC)
        Me.Name = "NPCControl"
        Me.Size = New System.Drawing.Size(569, 586)
        Me.TC_NPC.ResumeLayout(False)
        Me.tp_TextFile.ResumeLayout(False)
        Me.tp_Log.ResumeLayout(False)
        CType(Me.dgw_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TC_NPC As System.Windows.Forms.TabControl
    Friend WithEvents tp_TextFile As System.Windows.Forms.TabPage
    Friend WithEvents ptb_NPC_File As PriTaTor.PriTaTorTextBox
    Friend WithEvents tp_Log As System.Windows.Forms.TabPage
    Friend WithEvents dgw_Log As System.Windows.Forms.DataGridView
End Class
