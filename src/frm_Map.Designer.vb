<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Map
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
        Me.lv_Map_Monster = New System.Windows.Forms.ListView()
        Me.lv_Map_Col_MonsterName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lv_Map_Col_Level = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lv_Map_Col_Exp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.tb_Map_FileName = New System.Windows.Forms.TextBox()
        Me.tb_Map_AppearingIntervallMax = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.tb_Map_LimitMax = New System.Windows.Forms.TextBox()
        Me.tb_Map_AppearingIntervallMin = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.tb_Map_OpenLimit = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.dgv_MapMonster = New System.Windows.Forms.DataGridView()
        Me.dgv_Col_MonsterName = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.dgv_Col_MonsterProbaility = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.dgv_MapBoss = New System.Windows.Forms.DataGridView()
        Me.dgv_Col_BossName = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.dgv_Col_BossGuards = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.dgv_Col_NumberOfBossGuards = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.dgv_Col_AppearingHours = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.GroupBox22.SuspendLayout()
        CType(Me.dgv_MapMonster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_MapBoss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lv_Map_Monster
        '
        Me.lv_Map_Monster.AllowDrop = True
        Me.lv_Map_Monster.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lv_Map_Col_MonsterName, Me.lv_Map_Col_Level, Me.lv_Map_Col_Exp})
        Me.lv_Map_Monster.FullRowSelect = True
        Me.lv_Map_Monster.Location = New System.Drawing.Point(397, 25)
        Me.lv_Map_Monster.MultiSelect = False
        Me.lv_Map_Monster.Name = "lv_Map_Monster"
        Me.lv_Map_Monster.Size = New System.Drawing.Size(245, 480)
        Me.lv_Map_Monster.TabIndex = 68
        Me.lv_Map_Monster.UseCompatibleStateImageBehavior = False
        Me.lv_Map_Monster.View = System.Windows.Forms.View.Details
        '
        'lv_Map_Col_MonsterName
        '
        Me.lv_Map_Col_MonsterName.Text = "Name"
        '
        'lv_Map_Col_Level
        '
        Me.lv_Map_Col_Level.Text = "Level"
        '
        'lv_Map_Col_Exp
        '
        Me.lv_Map_Col_Exp.Text = "Experience"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label29)
        Me.GroupBox22.Controls.Add(Me.tb_Map_FileName)
        Me.GroupBox22.Controls.Add(Me.tb_Map_AppearingIntervallMax)
        Me.GroupBox22.Controls.Add(Me.Label36)
        Me.GroupBox22.Controls.Add(Me.tb_Map_LimitMax)
        Me.GroupBox22.Controls.Add(Me.tb_Map_AppearingIntervallMin)
        Me.GroupBox22.Controls.Add(Me.Label97)
        Me.GroupBox22.Controls.Add(Me.tb_Map_OpenLimit)
        Me.GroupBox22.Controls.Add(Me.Label98)
        Me.GroupBox22.Location = New System.Drawing.Point(12, 25)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(379, 84)
        Me.GroupBox22.TabIndex = 67
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Map Info"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(209, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 13)
        Me.Label29.TabIndex = 59
        Me.Label29.Text = "FileName:"
        '
        'tb_Map_FileName
        '
        Me.tb_Map_FileName.Location = New System.Drawing.Point(269, 17)
        Me.tb_Map_FileName.Name = "tb_Map_FileName"
        Me.tb_Map_FileName.Size = New System.Drawing.Size(104, 20)
        Me.tb_Map_FileName.TabIndex = 58
        '
        'tb_Map_AppearingIntervallMax
        '
        Me.tb_Map_AppearingIntervallMax.Location = New System.Drawing.Point(166, 43)
        Me.tb_Map_AppearingIntervallMax.Name = "tb_Map_AppearingIntervallMax"
        Me.tb_Map_AppearingIntervallMax.Size = New System.Drawing.Size(35, 20)
        Me.tb_Map_AppearingIntervallMax.TabIndex = 57
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 20)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(115, 13)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "MaxConcurrentSpawn:"
        '
        'tb_Map_LimitMax
        '
        Me.tb_Map_LimitMax.Location = New System.Drawing.Point(126, 17)
        Me.tb_Map_LimitMax.Name = "tb_Map_LimitMax"
        Me.tb_Map_LimitMax.Size = New System.Drawing.Size(75, 20)
        Me.tb_Map_LimitMax.TabIndex = 49
        '
        'tb_Map_AppearingIntervallMin
        '
        Me.tb_Map_AppearingIntervallMin.Location = New System.Drawing.Point(126, 43)
        Me.tb_Map_AppearingIntervallMin.Name = "tb_Map_AppearingIntervallMin"
        Me.tb_Map_AppearingIntervallMin.Size = New System.Drawing.Size(35, 20)
        Me.tb_Map_AppearingIntervallMin.TabIndex = 51
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(42, 46)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(78, 13)
        Me.Label97.TabIndex = 52
        Me.Label97.Text = "SpawnInterval:"
        '
        'tb_Map_OpenLimit
        '
        Me.tb_Map_OpenLimit.Location = New System.Drawing.Point(269, 43)
        Me.tb_Map_OpenLimit.Name = "tb_Map_OpenLimit"
        Me.tb_Map_OpenLimit.Size = New System.Drawing.Size(104, 20)
        Me.tb_Map_OpenLimit.TabIndex = 53
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(216, 46)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(47, 13)
        Me.Label98.TabIndex = 54
        Me.Label98.Text = "Chance:"
        '
        'dgv_MapMonster
        '
        Me.dgv_MapMonster.AllowDrop = True
        Me.dgv_MapMonster.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgv_MapMonster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_MapMonster.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_Col_MonsterName, Me.dgv_Col_MonsterProbaility})
        Me.dgv_MapMonster.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_MapMonster.Location = New System.Drawing.Point(12, 115)
        Me.dgv_MapMonster.Name = "dgv_MapMonster"
        Me.dgv_MapMonster.Size = New System.Drawing.Size(379, 390)
        Me.dgv_MapMonster.TabIndex = 65
        '
        'dgv_Col_MonsterName
        '
        Me.dgv_Col_MonsterName.HeaderText = "Monster Name"
        Me.dgv_Col_MonsterName.Name = "dgv_Col_MonsterName"
        Me.dgv_Col_MonsterName.Width = 101
        '
        'dgv_Col_MonsterProbaility
        '
        Me.dgv_Col_MonsterProbaility.HeaderText = "Probability"
        Me.dgv_Col_MonsterProbaility.Name = "dgv_Col_MonsterProbaility"
        Me.dgv_Col_MonsterProbaility.Width = 80
        '
        'dgv_MapBoss
        '
        Me.dgv_MapBoss.AllowDrop = True
        Me.dgv_MapBoss.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgv_MapBoss.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_MapBoss.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_Col_BossName, Me.dgv_Col_BossGuards, Me.dgv_Col_NumberOfBossGuards, Me.dgv_Col_AppearingHours})
        Me.dgv_MapBoss.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_MapBoss.Location = New System.Drawing.Point(12, 511)
        Me.dgv_MapBoss.Name = "dgv_MapBoss"
        Me.dgv_MapBoss.Size = New System.Drawing.Size(630, 147)
        Me.dgv_MapBoss.TabIndex = 66
        '
        'dgv_Col_BossName
        '
        Me.dgv_Col_BossName.HeaderText = "Boss Name"
        Me.dgv_Col_BossName.Name = "dgv_Col_BossName"
        Me.dgv_Col_BossName.Width = 79
        '
        'dgv_Col_BossGuards
        '
        Me.dgv_Col_BossGuards.HeaderText = "Boss Guards"
        Me.dgv_Col_BossGuards.Name = "dgv_Col_BossGuards"
        Me.dgv_Col_BossGuards.Width = 85
        '
        'dgv_Col_NumberOfBossGuards
        '
        Me.dgv_Col_NumberOfBossGuards.HeaderText = "Number of Guards"
        Me.dgv_Col_NumberOfBossGuards.Name = "dgv_Col_NumberOfBossGuards"
        Me.dgv_Col_NumberOfBossGuards.Width = 78
        '
        'dgv_Col_AppearingHours
        '
        Me.dgv_Col_AppearingHours.HeaderText = "Appearing Hours"
        Me.dgv_Col_AppearingHours.Name = "dgv_Col_AppearingHours"
        Me.dgv_Col_AppearingHours.Width = 102
        '
        'frm_Map
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 671)
        Me.Controls.Add(Me.lv_Map_Monster)
        Me.Controls.Add(Me.GroupBox22)
        Me.Controls.Add(Me.dgv_MapMonster)
        Me.Controls.Add(Me.dgv_MapBoss)
        Me.MaximumSize = New System.Drawing.Size(672, 709)
        Me.Name = "frm_Map"
        Me.Text = "Map"
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.dgv_MapMonster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_MapBoss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lv_Map_Monster As System.Windows.Forms.ListView
    Friend WithEvents lv_Map_Col_MonsterName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lv_Map_Col_Level As System.Windows.Forms.ColumnHeader
    Friend WithEvents lv_Map_Col_Exp As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents tb_Map_FileName As System.Windows.Forms.TextBox
    Friend WithEvents tb_Map_AppearingIntervallMax As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tb_Map_LimitMax As System.Windows.Forms.TextBox
    Friend WithEvents tb_Map_AppearingIntervallMin As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents tb_Map_OpenLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents dgv_MapMonster As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_Col_MonsterName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_Col_MonsterProbaility As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_MapBoss As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_Col_BossName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_Col_BossGuards As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_Col_NumberOfBossGuards As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_Col_AppearingHours As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
