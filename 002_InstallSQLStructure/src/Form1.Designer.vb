<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits InstallSQLStructure.MasterForm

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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txServer = New System.Windows.Forms.TextBox
        Me.rbWindows = New System.Windows.Forms.RadioButton
        Me.rbSql = New System.Windows.Forms.RadioButton
        Me.txLogin = New System.Windows.Forms.TextBox
        Me.txPass = New System.Windows.Forms.TextBox
        Me.rb2005 = New System.Windows.Forms.RadioButton
        Me.rb2000 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chConnectOnly = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(479, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SQL-сервер"
        '
        'txServer
        '
        Me.txServer.Location = New System.Drawing.Point(560, 5)
        Me.txServer.Name = "txServer"
        Me.txServer.Size = New System.Drawing.Size(222, 20)
        Me.txServer.TabIndex = 2
        Me.txServer.Text = "127.0.0.1"
        '
        'rbWindows
        '
        Me.rbWindows.AutoSize = True
        Me.rbWindows.Location = New System.Drawing.Point(479, 31)
        Me.rbWindows.Name = "rbWindows"
        Me.rbWindows.Size = New System.Drawing.Size(152, 17)
        Me.rbWindows.TabIndex = 3
        Me.rbWindows.Text = "Windows-аутентификация"
        '
        'rbSql
        '
        Me.rbSql.AutoSize = True
        Me.rbSql.Checked = True
        Me.rbSql.Location = New System.Drawing.Point(479, 54)
        Me.rbSql.Name = "rbSql"
        Me.rbSql.Size = New System.Drawing.Size(66, 17)
        Me.rbSql.TabIndex = 4
        Me.rbSql.TabStop = True
        Me.rbSql.Text = "SQL-логин"
        '
        'txLogin
        '
        Me.txLogin.Location = New System.Drawing.Point(580, 53)
        Me.txLogin.Name = "txLogin"
        Me.txLogin.Size = New System.Drawing.Size(98, 20)
        Me.txLogin.TabIndex = 5
        Me.txLogin.Text = "sa"
        '
        'txPass
        '
        Me.txPass.Location = New System.Drawing.Point(684, 53)
        Me.txPass.Name = "txPass"
        Me.txPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txPass.Size = New System.Drawing.Size(98, 20)
        Me.txPass.TabIndex = 6
        '
        'rb2005
        '
        Me.rb2005.AutoSize = True
        Me.rb2005.Checked = True
        Me.rb2005.Location = New System.Drawing.Point(0, 0)
        Me.rb2005.Name = "rb2005"
        Me.rb2005.Size = New System.Drawing.Size(110, 17)
        Me.rb2005.TabIndex = 0
        Me.rb2005.TabStop = True
        Me.rb2005.Text = "SQL Server 2005"
        '
        'rb2000
        '
        Me.rb2000.AutoSize = True
        Me.rb2000.Location = New System.Drawing.Point(120, 0)
        Me.rb2000.Name = "rb2000"
        Me.rb2000.Size = New System.Drawing.Size(110, 17)
        Me.rb2000.TabIndex = 1
        Me.rb2000.Text = "SQL Server 2000"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rb2005)
        Me.Panel1.Controls.Add(Me.rb2000)
        Me.Panel1.Location = New System.Drawing.Point(479, 79)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(303, 18)
        Me.Panel1.TabIndex = 7
        '
        'chConnectOnly
        '
        Me.chConnectOnly.AutoSize = True
        Me.chConnectOnly.Location = New System.Drawing.Point(479, 101)
        Me.chConnectOnly.Name = "chConnectOnly"
        Me.chConnectOnly.Size = New System.Drawing.Size(250, 17)
        Me.chConnectOnly.TabIndex = 8
        Me.chConnectOnly.Text = "Только подключиться к существующей базе"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(560, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Далее"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(794, 155)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txServer)
        Me.Controls.Add(Me.rbWindows)
        Me.Controls.Add(Me.rbSql)
        Me.Controls.Add(Me.txLogin)
        Me.Controls.Add(Me.txPass)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chConnectOnly)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txServer As System.Windows.Forms.TextBox
    Friend WithEvents rbWindows As System.Windows.Forms.RadioButton
    Friend WithEvents rbSql As System.Windows.Forms.RadioButton
    Friend WithEvents txLogin As System.Windows.Forms.TextBox
    Friend WithEvents txPass As System.Windows.Forms.TextBox
    Friend WithEvents rb2005 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2000 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chConnectOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
