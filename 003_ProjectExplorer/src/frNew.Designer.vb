<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frNew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frNew))
        Me.rbProject = New System.Windows.Forms.RadioButton
        Me.rbProg = New System.Windows.Forms.RadioButton
        Me.rbErrorTYpe = New System.Windows.Forms.RadioButton
        Me.lbName = New System.Windows.Forms.Label
        Me.txName = New System.Windows.Forms.TextBox
        Me.btIcon = New System.Windows.Forms.Button
        Me.btOK = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PJ_ErrorTypeTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_ErrorTypeTableAdapter
        Me.PJ_ProjectTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_ProjectTableAdapter
        Me.PJ_ProgTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_ProgTableAdapter
        Me.SuspendLayout()
        '
        'rbProject
        '
        Me.rbProject.AutoSize = True
        Me.rbProject.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbProject.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbProject.Location = New System.Drawing.Point(12, 12)
        Me.rbProject.Name = "rbProject"
        Me.rbProject.Size = New System.Drawing.Size(68, 18)
        Me.rbProject.TabIndex = 0
        Me.rbProject.TabStop = True
        Me.rbProject.Text = "Проект"
        Me.rbProject.UseVisualStyleBackColor = True
        '
        'rbProg
        '
        Me.rbProg.AutoSize = True
        Me.rbProg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbProg.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbProg.Location = New System.Drawing.Point(12, 31)
        Me.rbProg.Name = "rbProg"
        Me.rbProg.Size = New System.Drawing.Size(101, 18)
        Me.rbProg.TabIndex = 1
        Me.rbProg.TabStop = True
        Me.rbProg.Text = "Программист"
        Me.rbProg.UseVisualStyleBackColor = True
        '
        'rbErrorTYpe
        '
        Me.rbErrorTYpe.AutoSize = True
        Me.rbErrorTYpe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbErrorTYpe.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbErrorTYpe.Location = New System.Drawing.Point(12, 50)
        Me.rbErrorTYpe.Name = "rbErrorTYpe"
        Me.rbErrorTYpe.Size = New System.Drawing.Size(91, 18)
        Me.rbErrorTYpe.TabIndex = 2
        Me.rbErrorTYpe.TabStop = True
        Me.rbErrorTYpe.Text = "Тип ошибки"
        Me.rbErrorTYpe.UseVisualStyleBackColor = True
        '
        'lbName
        '
        Me.lbName.AutoSize = True
        Me.lbName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbName.Location = New System.Drawing.Point(133, 12)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(0, 13)
        Me.lbName.TabIndex = 6
        '
        'txName
        '
        Me.txName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txName.Location = New System.Drawing.Point(113, 12)
        Me.txName.MaxLength = 50
        Me.txName.Name = "txName"
        Me.txName.Size = New System.Drawing.Size(260, 20)
        Me.txName.TabIndex = 7
        '
        'btIcon
        '
        Me.btIcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btIcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btIcon.Image = Global.ProjectExplorer.My.Resources.Resources._Get
        Me.btIcon.Location = New System.Drawing.Point(372, 13)
        Me.btIcon.Name = "btIcon"
        Me.btIcon.Size = New System.Drawing.Size(26, 19)
        Me.btIcon.TabIndex = 8
        Me.btIcon.UseVisualStyleBackColor = True
        '
        'btOK
        '
        Me.btOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btOK.Location = New System.Drawing.Point(323, 44)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(75, 23)
        Me.btOK.TabIndex = 10
        Me.btOK.Text = "OK"
        Me.btOK.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PJ_ErrorTypeTA1
        '
        Me.PJ_ErrorTypeTA1.ClearBeforeFill = True
        '
        'PJ_ProjectTA1
        '
        Me.PJ_ProjectTA1.ClearBeforeFill = True
        '
        'PJ_ProgTA1
        '
        Me.PJ_ProgTA1.ClearBeforeFill = True
        '
        'frNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(415, 76)
        Me.Controls.Add(Me.btOK)
        Me.Controls.Add(Me.btIcon)
        Me.Controls.Add(Me.txName)
        Me.Controls.Add(Me.lbName)
        Me.Controls.Add(Me.rbErrorTYpe)
        Me.Controls.Add(Me.rbProg)
        Me.Controls.Add(Me.rbProject)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frNew"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Добавить Наименование и Иконку"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbProject As System.Windows.Forms.RadioButton
    Friend WithEvents rbProg As System.Windows.Forms.RadioButton
    Friend WithEvents rbErrorTYpe As System.Windows.Forms.RadioButton
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents txName As System.Windows.Forms.TextBox
    Friend WithEvents btIcon As System.Windows.Forms.Button
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PJ_ErrorTypeTA1 As DS_Definition.PJ_DSTableAdapters.PJ_ErrorTypeTableAdapter
    Friend WithEvents PJ_ProjectTA1 As DS_Definition.PJ_DSTableAdapters.PJ_ProjectTableAdapter
    Friend WithEvents PJ_ProgTA1 As DS_Definition.PJ_DSTableAdapters.PJ_ProgTableAdapter
End Class
