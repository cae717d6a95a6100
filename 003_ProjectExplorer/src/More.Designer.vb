<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class More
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(More))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txMore = New System.Windows.Forms.RichTextBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.СкопироватьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btAttachDir = New System.Windows.Forms.Button
        Me.txAttach = New System.Windows.Forms.TextBox
        Me.btOK = New System.Windows.Forms.Button
        Me.btAttach = New System.Windows.Forms.Button
        Me.lbAttach = New System.Windows.Forms.Label
        Me.btComment = New System.Windows.Forms.Button
        Me.lbURl = New System.Windows.Forms.Label
        Me.btUrl = New System.Windows.Forms.Button
        Me.txURL = New System.Windows.Forms.TextBox
        Me.txComment = New System.Windows.Forms.RichTextBox
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.SqlCommand1 = New System.Data.SqlClient.SqlCommand
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PJ_CommentTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_CommentTableAdapter
        Me.PJ_DS1 = New DS_Definition.PJ_DS
        Me.SqlCommand2 = New System.Data.SqlClient.SqlCommand
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PJ_DS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1MinSize = 100
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel2MinSize = 100
        Me.SplitContainer1.Size = New System.Drawing.Size(441, 505)
        Me.SplitContainer1.SplitterDistance = 307
        Me.SplitContainer1.TabIndex = 19
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txMore)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(437, 303)
        Me.Panel1.TabIndex = 0
        '
        'txMore
        '
        Me.txMore.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txMore.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txMore.Cursor = System.Windows.Forms.Cursors.Default
        Me.txMore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txMore.Location = New System.Drawing.Point(0, 0)
        Me.txMore.Name = "txMore"
        Me.txMore.ReadOnly = True
        Me.txMore.Size = New System.Drawing.Size(437, 303)
        Me.txMore.TabIndex = 17
        Me.txMore.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СкопироватьToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(191, 26)
        '
        'СкопироватьToolStripMenuItem
        '
        Me.СкопироватьToolStripMenuItem.Name = "СкопироватьToolStripMenuItem"
        Me.СкопироватьToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.СкопироватьToolStripMenuItem.Text = "Скопировать в Word"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btAttachDir)
        Me.GroupBox1.Controls.Add(Me.txAttach)
        Me.GroupBox1.Controls.Add(Me.btOK)
        Me.GroupBox1.Controls.Add(Me.btAttach)
        Me.GroupBox1.Controls.Add(Me.lbAttach)
        Me.GroupBox1.Controls.Add(Me.btComment)
        Me.GroupBox1.Controls.Add(Me.lbURl)
        Me.GroupBox1.Controls.Add(Me.btUrl)
        Me.GroupBox1.Controls.Add(Me.txURL)
        Me.GroupBox1.Controls.Add(Me.txComment)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(437, 190)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Добавить:"
        '
        'btAttachDir
        '
        Me.btAttachDir.Image = Global.ProjectExplorer.My.Resources.Resources.More
        Me.btAttachDir.Location = New System.Drawing.Point(303, 157)
        Me.btAttachDir.Name = "btAttachDir"
        Me.btAttachDir.Size = New System.Drawing.Size(18, 19)
        Me.btAttachDir.TabIndex = 26
        Me.btAttachDir.UseVisualStyleBackColor = True
        '
        'txAttach
        '
        Me.txAttach.Enabled = False
        Me.txAttach.Location = New System.Drawing.Point(90, 157)
        Me.txAttach.Name = "txAttach"
        Me.txAttach.Size = New System.Drawing.Size(214, 20)
        Me.txAttach.TabIndex = 25
        '
        'btOK
        '
        Me.btOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btOK.Location = New System.Drawing.Point(349, 157)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(78, 19)
        Me.btOK.TabIndex = 24
        Me.btOK.Text = "OK"
        Me.btOK.UseVisualStyleBackColor = True
        '
        'btAttach
        '
        Me.btAttach.Image = Global.ProjectExplorer.My.Resources.Resources._Get
        Me.btAttach.Location = New System.Drawing.Point(321, 157)
        Me.btAttach.Name = "btAttach"
        Me.btAttach.Size = New System.Drawing.Size(18, 19)
        Me.btAttach.TabIndex = 23
        Me.btAttach.UseVisualStyleBackColor = True
        '
        'lbAttach
        '
        Me.lbAttach.AutoSize = True
        Me.lbAttach.Location = New System.Drawing.Point(6, 163)
        Me.lbAttach.Name = "lbAttach"
        Me.lbAttach.Size = New System.Drawing.Size(80, 13)
        Me.lbAttach.TabIndex = 22
        Me.lbAttach.Text = "Вложить файл"
        '
        'btComment
        '
        Me.btComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btComment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btComment.Image = Global.ProjectExplorer.My.Resources.Resources.Paste
        Me.btComment.Location = New System.Drawing.Point(410, 86)
        Me.btComment.Name = "btComment"
        Me.btComment.Size = New System.Drawing.Size(18, 19)
        Me.btComment.TabIndex = 21
        Me.btComment.UseVisualStyleBackColor = True
        '
        'lbURl
        '
        Me.lbURl.AutoSize = True
        Me.lbURl.Location = New System.Drawing.Point(6, 124)
        Me.lbURl.Name = "lbURl"
        Me.lbURl.Size = New System.Drawing.Size(32, 13)
        Me.lbURl.TabIndex = 20
        Me.lbURl.Text = "URL:"
        '
        'btUrl
        '
        Me.btUrl.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btUrl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btUrl.Image = Global.ProjectExplorer.My.Resources.Resources.Paste
        Me.btUrl.Location = New System.Drawing.Point(409, 122)
        Me.btUrl.Name = "btUrl"
        Me.btUrl.Size = New System.Drawing.Size(18, 19)
        Me.btUrl.TabIndex = 19
        Me.btUrl.UseVisualStyleBackColor = True
        '
        'txURL
        '
        Me.txURL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txURL.Location = New System.Drawing.Point(42, 122)
        Me.txURL.MaxLength = 300
        Me.txURL.Name = "txURL"
        Me.txURL.Size = New System.Drawing.Size(368, 20)
        Me.txURL.TabIndex = 18
        '
        'txComment
        '
        Me.txComment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txComment.Location = New System.Drawing.Point(9, 19)
        Me.txComment.Name = "txComment"
        Me.txComment.Size = New System.Drawing.Size(418, 86)
        Me.txComment.TabIndex = 17
        Me.txComment.Text = ""
        '
        'SqlConnection1
        '
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'SqlCommand1
        '
        Me.SqlCommand1.Connection = Me.SqlConnection1
        '
        'PJ_CommentTA1
        '
        Me.PJ_CommentTA1.ClearBeforeFill = True
        '
        'PJ_DS1
        '
        Me.PJ_DS1.DataSetName = "PJ_DS"
        Me.PJ_DS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SqlCommand2
        '
        Me.SqlCommand2.Connection = Me.SqlConnection1
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'More
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 505)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "More"
        Me.ShowInTaskbar = False
        Me.Text = "Подробные комментарии к текущей ошибке"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PJ_DS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txMore As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btComment As System.Windows.Forms.Button
    Friend WithEvents lbURl As System.Windows.Forms.Label
    Friend WithEvents btUrl As System.Windows.Forms.Button
    Friend WithEvents txURL As System.Windows.Forms.TextBox
    Friend WithEvents txComment As System.Windows.Forms.RichTextBox
    Friend WithEvents PJ_CommentTA1 As DS_Definition.PJ_DSTableAdapters.PJ_CommentTableAdapter
    Friend WithEvents PJ_DS1 As DS_Definition.PJ_DS
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents SqlCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents btAttach As System.Windows.Forms.Button
    Friend WithEvents lbAttach As System.Windows.Forms.Label
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents txAttach As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SqlCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents СкопироватьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btAttachDir As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
End Class
