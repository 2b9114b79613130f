<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_DataViewer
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_DataViewer))
        Me.DGV_DataViewer = New System.Windows.Forms.DataGridView()
        Me.SplitContainer_View = New System.Windows.Forms.SplitContainer()
        Me.lbl_Status = New System.Windows.Forms.Label()
        Me.FastColoredTextBox1 = New FastColoredTextBoxNS.FastColoredTextBox()
        CType(Me.DGV_DataViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer_View.Panel1.SuspendLayout()
        Me.SplitContainer_View.Panel2.SuspendLayout()
        Me.SplitContainer_View.SuspendLayout()
        CType(Me.FastColoredTextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV_DataViewer
        '
        Me.DGV_DataViewer.AllowUserToAddRows = False
        Me.DGV_DataViewer.AllowUserToDeleteRows = False
        Me.DGV_DataViewer.AllowUserToOrderColumns = True
        Me.DGV_DataViewer.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV_DataViewer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_DataViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_DataViewer.Location = New System.Drawing.Point(0, 0)
        Me.DGV_DataViewer.Name = "DGV_DataViewer"
        Me.DGV_DataViewer.ReadOnly = True
        DataGridViewCellStyle6.NullValue = "NULL"
        Me.DGV_DataViewer.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_DataViewer.Size = New System.Drawing.Size(569, 317)
        Me.DGV_DataViewer.TabIndex = 0
        '
        'SplitContainer_View
        '
        Me.SplitContainer_View.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_View.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_View.Name = "SplitContainer_View"
        Me.SplitContainer_View.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer_View.Panel1
        '
        Me.SplitContainer_View.Panel1.Controls.Add(Me.FastColoredTextBox1)
        Me.SplitContainer_View.Panel1.Controls.Add(Me.lbl_Status)
        Me.SplitContainer_View.Panel1MinSize = 50
        '
        'SplitContainer_View.Panel2
        '
        Me.SplitContainer_View.Panel2.Controls.Add(Me.DGV_DataViewer)
        Me.SplitContainer_View.Size = New System.Drawing.Size(569, 373)
        Me.SplitContainer_View.SplitterDistance = 52
        Me.SplitContainer_View.TabIndex = 1
        '
        'lbl_Status
        '
        Me.lbl_Status.AutoSize = True
        Me.lbl_Status.Location = New System.Drawing.Point(3, 23)
        Me.lbl_Status.Name = "lbl_Status"
        Me.lbl_Status.Size = New System.Drawing.Size(19, 13)
        Me.lbl_Status.TabIndex = 1
        Me.lbl_Status.Text = "no"
        '
        'FastColoredTextBox1
        '
        Me.FastColoredTextBox1.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.FastColoredTextBox1.AutoScrollMinSize = New System.Drawing.Size(2, 14)
        Me.FastColoredTextBox1.BackBrush = Nothing
        Me.FastColoredTextBox1.CharHeight = 14
        Me.FastColoredTextBox1.CharWidth = 8
        Me.FastColoredTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FastColoredTextBox1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.FastColoredTextBox1.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.FastColoredTextBox1.IsReplaceMode = False
        Me.FastColoredTextBox1.Location = New System.Drawing.Point(6, 4)
        Me.FastColoredTextBox1.Multiline = False
        Me.FastColoredTextBox1.Name = "FastColoredTextBox1"
        Me.FastColoredTextBox1.Paddings = New System.Windows.Forms.Padding(0)
        Me.FastColoredTextBox1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FastColoredTextBox1.ServiceColors = CType(resources.GetObject("FastColoredTextBox1.ServiceColors"), FastColoredTextBoxNS.ServiceColors)
        Me.FastColoredTextBox1.ShowLineNumbers = False
        Me.FastColoredTextBox1.ShowScrollBars = False
        Me.FastColoredTextBox1.Size = New System.Drawing.Size(560, 16)
        Me.FastColoredTextBox1.TabIndex = 2
        Me.FastColoredTextBox1.Zoom = 100
        '
        'UC_DataViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.SplitContainer_View)
        Me.Name = "UC_DataViewer"
        Me.Size = New System.Drawing.Size(569, 373)
        CType(Me.DGV_DataViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer_View.Panel1.ResumeLayout(False)
        Me.SplitContainer_View.Panel1.PerformLayout()
        Me.SplitContainer_View.Panel2.ResumeLayout(False)
        Me.SplitContainer_View.ResumeLayout(False)
        CType(Me.FastColoredTextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGV_DataViewer As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer_View As System.Windows.Forms.SplitContainer
    Friend WithEvents lbl_Status As System.Windows.Forms.Label
    Friend WithEvents FastColoredTextBox1 As FastColoredTextBoxNS.FastColoredTextBox

End Class
