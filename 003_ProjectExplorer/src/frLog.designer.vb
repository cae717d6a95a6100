<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frLog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frLog))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.IDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToErrorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StateDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StateSignatureDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OldProgDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OldProjDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OldTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NewProgDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NewProjDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NewTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PJ_DS1 = New DS_Definition.PJ_DS
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.PJ_StateLogTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_StateLogTableAdapter
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.SqlCommand1 = New System.Data.SqlClient.SqlCommand
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PJ_DS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.DataGridView1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(514, 112)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(514, 137)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDataGridViewTextBoxColumn, Me.ToErrorDataGridViewTextBoxColumn, Me.StateDateDataGridViewTextBoxColumn, Me.StateSignatureDataGridViewTextBoxColumn, Me.OldProgDataGridViewTextBoxColumn, Me.OldProjDataGridViewTextBoxColumn, Me.OldTypeDataGridViewTextBoxColumn, Me.NewProgDataGridViewTextBoxColumn, Me.NewProjDataGridViewTextBoxColumn, Me.NewTypeDataGridViewTextBoxColumn})
        Me.DataGridView1.DataMember = "PJ_StateLog"
        Me.DataGridView1.DataSource = Me.PJ_DS1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 18
        Me.DataGridView1.Size = New System.Drawing.Size(514, 112)
        Me.DataGridView1.TabIndex = 0
        '
        'IDataGridViewTextBoxColumn
        '
        Me.IDataGridViewTextBoxColumn.DataPropertyName = "i"
        Me.IDataGridViewTextBoxColumn.HeaderText = "i"
        Me.IDataGridViewTextBoxColumn.Name = "IDataGridViewTextBoxColumn"
        Me.IDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDataGridViewTextBoxColumn.Visible = False
        '
        'ToErrorDataGridViewTextBoxColumn
        '
        Me.ToErrorDataGridViewTextBoxColumn.DataPropertyName = "ToError"
        Me.ToErrorDataGridViewTextBoxColumn.HeaderText = "ToError"
        Me.ToErrorDataGridViewTextBoxColumn.Name = "ToErrorDataGridViewTextBoxColumn"
        Me.ToErrorDataGridViewTextBoxColumn.Visible = False
        '
        'StateDateDataGridViewTextBoxColumn
        '
        Me.StateDateDataGridViewTextBoxColumn.DataPropertyName = "StateDate"
        Me.StateDateDataGridViewTextBoxColumn.FillWeight = 130.0!
        Me.StateDateDataGridViewTextBoxColumn.HeaderText = "StateDate"
        Me.StateDateDataGridViewTextBoxColumn.Name = "StateDateDataGridViewTextBoxColumn"
        Me.StateDateDataGridViewTextBoxColumn.Width = 130
        '
        'StateSignatureDataGridViewTextBoxColumn
        '
        Me.StateSignatureDataGridViewTextBoxColumn.DataPropertyName = "StateSignature"
        Me.StateSignatureDataGridViewTextBoxColumn.FillWeight = 130.0!
        Me.StateSignatureDataGridViewTextBoxColumn.HeaderText = "StateSignature"
        Me.StateSignatureDataGridViewTextBoxColumn.Name = "StateSignatureDataGridViewTextBoxColumn"
        Me.StateSignatureDataGridViewTextBoxColumn.Width = 130
        '
        'OldProgDataGridViewTextBoxColumn
        '
        Me.OldProgDataGridViewTextBoxColumn.DataPropertyName = "OldProg"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.OldProgDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.OldProgDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.OldProgDataGridViewTextBoxColumn.HeaderText = "OldProg"
        Me.OldProgDataGridViewTextBoxColumn.Name = "OldProgDataGridViewTextBoxColumn"
        Me.OldProgDataGridViewTextBoxColumn.Width = 50
        '
        'OldProjDataGridViewTextBoxColumn
        '
        Me.OldProjDataGridViewTextBoxColumn.DataPropertyName = "OldProj"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.OldProjDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.OldProjDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.OldProjDataGridViewTextBoxColumn.HeaderText = "OldProj"
        Me.OldProjDataGridViewTextBoxColumn.Name = "OldProjDataGridViewTextBoxColumn"
        Me.OldProjDataGridViewTextBoxColumn.Width = 50
        '
        'OldTypeDataGridViewTextBoxColumn
        '
        Me.OldTypeDataGridViewTextBoxColumn.DataPropertyName = "OldType"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.OldTypeDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.OldTypeDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.OldTypeDataGridViewTextBoxColumn.HeaderText = "OldType"
        Me.OldTypeDataGridViewTextBoxColumn.Name = "OldTypeDataGridViewTextBoxColumn"
        Me.OldTypeDataGridViewTextBoxColumn.Width = 50
        '
        'NewProgDataGridViewTextBoxColumn
        '
        Me.NewProgDataGridViewTextBoxColumn.DataPropertyName = "NewProg"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.NewProgDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.NewProgDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.NewProgDataGridViewTextBoxColumn.HeaderText = "NewProg"
        Me.NewProgDataGridViewTextBoxColumn.Name = "NewProgDataGridViewTextBoxColumn"
        Me.NewProgDataGridViewTextBoxColumn.Width = 50
        '
        'NewProjDataGridViewTextBoxColumn
        '
        Me.NewProjDataGridViewTextBoxColumn.DataPropertyName = "NewProj"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.NewProjDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.NewProjDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.NewProjDataGridViewTextBoxColumn.HeaderText = "NewProj"
        Me.NewProjDataGridViewTextBoxColumn.Name = "NewProjDataGridViewTextBoxColumn"
        Me.NewProjDataGridViewTextBoxColumn.Width = 50
        '
        'NewTypeDataGridViewTextBoxColumn
        '
        Me.NewTypeDataGridViewTextBoxColumn.DataPropertyName = "NewType"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.NewTypeDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.NewTypeDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.NewTypeDataGridViewTextBoxColumn.HeaderText = "NewType"
        Me.NewTypeDataGridViewTextBoxColumn.Name = "NewTypeDataGridViewTextBoxColumn"
        Me.NewTypeDataGridViewTextBoxColumn.Width = 50
        '
        'PJ_DS1
        '
        Me.PJ_DS1.DataSetName = "PJ_DS"
        Me.PJ_DS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripComboBox1, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(233, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(77, 22)
        Me.ToolStripLabel1.Text = "Номер задачи"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.Find
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        '
        'PJ_StateLogTA1
        '
        Me.PJ_StateLogTA1.ClearBeforeFill = True
        '
        'SqlConnection1
        '
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'SqlCommand1
        '
        Me.SqlCommand1.CommandText = "select distinct toError from PJ_StateLog order by toError"
        Me.SqlCommand1.Connection = Me.SqlConnection1
        '
        'frLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 137)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frLog"
        Me.Text = "Журнал операций"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PJ_DS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PJ_DS1 As DS_Definition.PJ_DS
    Friend WithEvents PJ_StateLogTA1 As DS_Definition.PJ_DSTableAdapters.PJ_StateLogTableAdapter
    Public Sub New(ByVal CurrentID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CurRow = CurrentID
    End Sub
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents SqlCommand1 As System.Data.SqlClient.SqlCommand
    Public CurRow As Integer
    Friend WithEvents IDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToErrorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StateDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StateSignatureDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OldProgDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OldProjDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OldTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NewProgDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NewProjDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NewTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
