<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frDebugSaveChanges
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frDebugSaveChanges))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.g1 = New System.Windows.Forms.DataGridView
        Me.I = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DS_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.State = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BindingSource_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grid_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.g1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 610)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(583, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.g1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(583, 610)
        Me.Panel1.TabIndex = 3
        '
        'g1
        '
        Me.g1.AllowUserToAddRows = False
        Me.g1.AllowUserToDeleteRows = False
        Me.g1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.g1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.g1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.I, Me.DS_Index, Me.State, Me.BindingSource_index, Me.Grid_Index})
        Me.g1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.g1.Location = New System.Drawing.Point(0, 0)
        Me.g1.Name = "g1"
        Me.g1.RowTemplate.Height = 18
        Me.g1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.g1.Size = New System.Drawing.Size(583, 610)
        Me.g1.TabIndex = 1
        '
        'I
        '
        Me.I.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.I.FillWeight = 56.81672!
        Me.I.HeaderText = "DataBaseKey(I)"
        Me.I.Name = "I"
        Me.I.ReadOnly = True
        Me.I.Width = 106
        '
        'DS_Index
        '
        Me.DS_Index.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DS_Index.FillWeight = 76.14214!
        Me.DS_Index.HeaderText = "DataSet_Index"
        Me.DS_Index.Name = "DS_Index"
        Me.DS_Index.ReadOnly = True
        Me.DS_Index.Width = 103
        '
        'State
        '
        Me.State.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.State.FillWeight = 167.0412!
        Me.State.HeaderText = "DataSet_State"
        Me.State.Name = "State"
        Me.State.ReadOnly = True
        Me.State.Width = 102
        '
        'BindingSource_index
        '
        Me.BindingSource_index.HeaderText = "BindingSource_index"
        Me.BindingSource_index.Name = "BindingSource_index"
        Me.BindingSource_index.ReadOnly = True
        Me.BindingSource_index.Width = 114
        '
        'Grid_Index
        '
        Me.Grid_Index.HeaderText = "Grid_Index"
        Me.Grid_Index.Name = "Grid_Index"
        Me.Grid_Index.ReadOnly = True
        Me.Grid_Index.Width = 115
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'frDebugSaveChanges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 632)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frDebugSaveChanges"
        Me.ShowInTaskbar = False
        Me.Text = "Кеш ProjectExplorer'а "
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.g1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents g1 As System.Windows.Forms.DataGridView
    Friend WithEvents I As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DS_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents State As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BindingSource_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
