<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Icon3
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.cbProj = New System.Windows.Forms.ComboBox
        Me.cbProg = New System.Windows.Forms.ComboBox
        Me.cbType = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'cbProj
        '
        Me.cbProj.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbProj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProj.Location = New System.Drawing.Point(0, 0)
        Me.cbProj.Name = "cbProj"
        Me.cbProj.Size = New System.Drawing.Size(93, 22)
        Me.cbProj.TabIndex = 0
        '
        'cbProg
        '
        Me.cbProg.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbProg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProg.Location = New System.Drawing.Point(96, 0)
        Me.cbProg.Name = "cbProg"
        Me.cbProg.Size = New System.Drawing.Size(93, 22)
        Me.cbProg.TabIndex = 1
        '
        'cbType
        '
        Me.cbType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbType.Location = New System.Drawing.Point(192, 0)
        Me.cbType.Name = "cbType"
        Me.cbType.Size = New System.Drawing.Size(93, 22)
        Me.cbType.TabIndex = 2
        '
        'Icon3
        '
        Me.Controls.Add(Me.cbProj)
        Me.Controls.Add(Me.cbProg)
        Me.Controls.Add(Me.cbType)
        Me.Name = "Icon3"
        Me.Size = New System.Drawing.Size(285, 22)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbProj As System.Windows.Forms.ComboBox
    Friend WithEvents cbProg As System.Windows.Forms.ComboBox
    Friend WithEvents cbType As System.Windows.Forms.ComboBox
End Class
