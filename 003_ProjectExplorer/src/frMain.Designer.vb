<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Mono's NotifyIcon joins no container: left in the tray, it outlived the window, and its
        ' finalizer, at the program's end, waited on the ended message loop.
        If disposing Then NotifyIcon1.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frMain))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BN1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BS1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PJ_DS1 = New DS_Definition.PJ_DS
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.btSet = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btFilter = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorAcceptChanges = New System.Windows.Forms.ToolStripButton
        Me.gr1 = New System.Windows.Forms.DataGridView
        Me.IDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProjectIconDataGridViewImageColumn = New System.Windows.Forms.DataGridViewImageColumn
        Me.ProgrammerIconDataGridViewImageColumn = New System.Windows.Forms.DataGridViewImageColumn
        Me.ErrorIconDataGridViewImageColumn = New System.Windows.Forms.DataGridViewImageColumn
        Me.TesterDirectCommentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Еще = New System.Windows.Forms.DataGridViewImageColumn
        Me.CM1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ReconnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ДобавитьНовуюИконкуToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.НайтиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ЖурналToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.НапомнитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ПечатьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.НастройкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.СправкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ЗавершениеРаботыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.chTray = New System.Windows.Forms.CheckBox
        Me.SqlCommand1 = New System.Data.SqlClient.SqlCommand
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Icon31 = New ComboLib.Icon3
        Me.PJ_CommentTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_CommentTableAdapter
        Me.PJ_ErrorTypeTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_ErrorTypeTableAdapter
        Me.PJ_ProgTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_ProgTableAdapter
        Me.PJ_ProjectTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_ProjectTableAdapter
        Me.PJ_StateLogTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_StateLogTableAdapter
        Me.PJ_ErrorTA1 = New DS_Definition.PJ_DSTableAdapters.PJ_ErrorTableAdapter
        Me.FindTableAdapter1 = New DS_Definition.PJ_DSTableAdapters.FindTableAdapter
        CType(Me.BN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BN1.SuspendLayout()
        CType(Me.BS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PJ_DS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CM1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BN1
        '
        Me.BN1.AddNewItem = Nothing
        Me.BN1.BindingSource = Me.BS1
        Me.BN1.CountItem = Me.BindingNavigatorCountItem
        Me.BN1.DeleteItem = Nothing
        Me.BN1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BN1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripSeparator6, Me.btSet, Me.ToolStripSeparator5, Me.btFilter, Me.ToolStripSeparator2, Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.BindingNavigatorAcceptChanges})
        Me.BN1.Location = New System.Drawing.Point(0, 249)
        Me.BN1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BN1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BN1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BN1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BN1.Name = "BN1"
        Me.BN1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BN1.Size = New System.Drawing.Size(738, 25)
        Me.BN1.TabIndex = 0
        Me.BN1.Text = "BindingNavigator1"
        '
        'BS1
        '
        Me.BS1.DataMember = "PJ_Error"
        Me.BS1.DataSource = Me.PJ_DS1
        '
        'PJ_DS1
        '
        Me.PJ_DS1.DataSetName = "PJ_DS"
        Me.PJ_DS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(36, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(300, 22)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'btSet
        '
        Me.btSet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btSet.Image = CType(resources.GetObject("btSet.Image"), System.Drawing.Image)
        Me.btSet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btSet.Name = "btSet"
        Me.btSet.Size = New System.Drawing.Size(48, 22)
        Me.btSet.Text = "Change"
        Me.btSet.ToolTipText = "Установить состояние в текущем элементе списка и сохранить его в базу"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'btFilter
        '
        Me.btFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btFilter.Image = CType(resources.GetObject("btFilter.Image"), System.Drawing.Image)
        Me.btFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btFilter.Name = "btFilter"
        Me.btFilter.Size = New System.Drawing.Size(35, 22)
        Me.btFilter.Text = "Filter"
        Me.btFilter.ToolTipText = "Фильтровать список"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        Me.BindingNavigatorAddNewItem.ToolTipText = "Добавить новую запись"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        Me.BindingNavigatorDeleteItem.ToolTipText = "Удалить запись"
        '
        'BindingNavigatorAcceptChanges
        '
        Me.BindingNavigatorAcceptChanges.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAcceptChanges.Image = CType(resources.GetObject("BindingNavigatorAcceptChanges.Image"), System.Drawing.Image)
        Me.BindingNavigatorAcceptChanges.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BindingNavigatorAcceptChanges.Name = "BindingNavigatorAcceptChanges"
        Me.BindingNavigatorAcceptChanges.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAcceptChanges.Text = "ToolStripButton1"
        Me.BindingNavigatorAcceptChanges.ToolTipText = "Обновить состояние записей в кеше"
        '
        'gr1
        '
        Me.gr1.AutoGenerateColumns = False
        Me.gr1.BackgroundColor = System.Drawing.SystemColors.InactiveCaption
        Me.gr1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.gr1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gr1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDataGridViewTextBoxColumn, Me.ProjectIconDataGridViewImageColumn, Me.ProgrammerIconDataGridViewImageColumn, Me.ErrorIconDataGridViewImageColumn, Me.TesterDirectCommentDataGridViewTextBoxColumn, Me.Еще})
        Me.gr1.DataSource = Me.BS1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gr1.DefaultCellStyle = DataGridViewCellStyle2
        Me.gr1.Dock = System.Windows.Forms.DockStyle.Top
        Me.gr1.Location = New System.Drawing.Point(0, 0)
        Me.gr1.MultiSelect = False
        Me.gr1.Name = "gr1"
        Me.gr1.RowTemplate.ContextMenuStrip = Me.CM1
        Me.gr1.RowTemplate.Height = 18
        Me.gr1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gr1.Size = New System.Drawing.Size(738, 247)
        Me.gr1.TabIndex = 1
        '
        'IDataGridViewTextBoxColumn
        '
        Me.IDataGridViewTextBoxColumn.DataPropertyName = "i"
        Me.IDataGridViewTextBoxColumn.HeaderText = "i"
        Me.IDataGridViewTextBoxColumn.Name = "IDataGridViewTextBoxColumn"
        Me.IDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ProjectIconDataGridViewImageColumn
        '
        Me.ProjectIconDataGridViewImageColumn.DataPropertyName = "ProjectIcon"
        Me.ProjectIconDataGridViewImageColumn.HeaderText = ""
        Me.ProjectIconDataGridViewImageColumn.Name = "ProjectIconDataGridViewImageColumn"
        Me.ProjectIconDataGridViewImageColumn.ToolTipText = "Проект"
        '
        'ProgrammerIconDataGridViewImageColumn
        '
        Me.ProgrammerIconDataGridViewImageColumn.DataPropertyName = "ProgrammerIcon"
        Me.ProgrammerIconDataGridViewImageColumn.HeaderText = ""
        Me.ProgrammerIconDataGridViewImageColumn.Name = "ProgrammerIconDataGridViewImageColumn"
        Me.ProgrammerIconDataGridViewImageColumn.ToolTipText = "Программист"
        '
        'ErrorIconDataGridViewImageColumn
        '
        Me.ErrorIconDataGridViewImageColumn.DataPropertyName = "ErrorIcon"
        Me.ErrorIconDataGridViewImageColumn.HeaderText = ""
        Me.ErrorIconDataGridViewImageColumn.Name = "ErrorIconDataGridViewImageColumn"
        Me.ErrorIconDataGridViewImageColumn.ToolTipText = "Тип ошибки/проблемы"
        '
        'TesterDirectCommentDataGridViewTextBoxColumn
        '
        Me.TesterDirectCommentDataGridViewTextBoxColumn.DataPropertyName = "TesterDirectComment"
        Me.TesterDirectCommentDataGridViewTextBoxColumn.HeaderText = "Проблема"
        Me.TesterDirectCommentDataGridViewTextBoxColumn.Name = "TesterDirectCommentDataGridViewTextBoxColumn"
        Me.TesterDirectCommentDataGridViewTextBoxColumn.ToolTipText = "Проблема"
        '
        'Еще
        '
        Me.Еще.DataPropertyName = "CommentIcon"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = CType(resources.GetObject("DataGridViewCellStyle1.NullValue"), Object)
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(2)
        Me.Еще.DefaultCellStyle = DataGridViewCellStyle1
        Me.Еще.HeaderText = ""
        Me.Еще.Name = "Еще"
        Me.Еще.ReadOnly = True
        Me.Еще.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'CM1
        '
        Me.CM1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReconnectToolStripMenuItem, Me.ДобавитьНовуюИконкуToolStripMenuItem, Me.НайтиToolStripMenuItem, Me.ЖурналToolStripMenuItem, Me.SaveToolStripMenuItem, Me.НапомнитьToolStripMenuItem, Me.ПечатьToolStripMenuItem, Me.НастройкаToolStripMenuItem, Me.СправкаToolStripMenuItem, Me.ЗавершениеРаботыToolStripMenuItem})
        Me.CM1.Name = "CM1"
        Me.CM1.Size = New System.Drawing.Size(211, 224)
        '
        'ReconnectToolStripMenuItem
        '
        Me.ReconnectToolStripMenuItem.Name = "ReconnectToolStripMenuItem"
        Me.ReconnectToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ReconnectToolStripMenuItem.Text = "Reconnect"
        '
        'ДобавитьНовуюИконкуToolStripMenuItem
        '
        Me.ДобавитьНовуюИконкуToolStripMenuItem.Name = "ДобавитьНовуюИконкуToolStripMenuItem"
        Me.ДобавитьНовуюИконкуToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ДобавитьНовуюИконкуToolStripMenuItem.Text = "Добавить новую иконку"
        '
        'НайтиToolStripMenuItem
        '
        Me.НайтиToolStripMenuItem.Name = "НайтиToolStripMenuItem"
        Me.НайтиToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.НайтиToolStripMenuItem.Text = "Найти текст"
        '
        'ЖурналToolStripMenuItem
        '
        Me.ЖурналToolStripMenuItem.Name = "ЖурналToolStripMenuItem"
        Me.ЖурналToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ЖурналToolStripMenuItem.Text = "Журнал модификаций"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SaveToolStripMenuItem.Text = "Журнал сеанса"
        '
        'НапомнитьToolStripMenuItem
        '
        Me.НапомнитьToolStripMenuItem.Name = "НапомнитьToolStripMenuItem"
        Me.НапомнитьToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.НапомнитьToolStripMenuItem.Text = "Напомнить"
        '
        'ПечатьToolStripMenuItem
        '
        Me.ПечатьToolStripMenuItem.Name = "ПечатьToolStripMenuItem"
        Me.ПечатьToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ПечатьToolStripMenuItem.Text = "Печать"
        '
        'НастройкаToolStripMenuItem
        '
        Me.НастройкаToolStripMenuItem.Name = "НастройкаToolStripMenuItem"
        Me.НастройкаToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.НастройкаToolStripMenuItem.Text = "Настройка"
        '
        'СправкаToolStripMenuItem
        '
        Me.СправкаToolStripMenuItem.Name = "СправкаToolStripMenuItem"
        Me.СправкаToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.СправкаToolStripMenuItem.Text = "Справка"
        '
        'ЗавершениеРаботыToolStripMenuItem
        '
        Me.ЗавершениеРаботыToolStripMenuItem.Name = "ЗавершениеРаботыToolStripMenuItem"
        Me.ЗавершениеРаботыToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ЗавершениеРаботыToolStripMenuItem.Text = "Завершение работы"
        '
        'chTray
        '
        Me.chTray.AutoSize = True
        Me.chTray.Location = New System.Drawing.Point(666, 230)
        Me.chTray.Name = "chTray"
        Me.chTray.Size = New System.Drawing.Size(60, 17)
        Me.chTray.TabIndex = 5
        Me.chTray.Text = "ToTray"
        Me.ToolTip1.SetToolTip(Me.chTray, "Свернуть в системый трей")
        Me.chTray.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.CM1
        Me.NotifyIcon1.Text = "ProjectExplorer 1.0"
        Me.NotifyIcon1.Visible = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Icon31
        '
        Me.Icon31.CurProgKey = 0
        Me.Icon31.CurProjKey = 0
        Me.Icon31.CurTypeKey = 0
        Me.Icon31.Location = New System.Drawing.Point(12, 211)
        Me.Icon31.Name = "Icon31"
        Me.Icon31.Size = New System.Drawing.Size(285, 22)
        Me.Icon31.TabIndex = 6
        '
        'PJ_CommentTA1
        '
        Me.PJ_CommentTA1.ClearBeforeFill = True
        '
        'PJ_ErrorTypeTA1
        '
        Me.PJ_ErrorTypeTA1.ClearBeforeFill = True
        '
        'PJ_ProgTA1
        '
        Me.PJ_ProgTA1.ClearBeforeFill = True
        '
        'PJ_ProjectTA1
        '
        Me.PJ_ProjectTA1.ClearBeforeFill = True
        '
        'PJ_StateLogTA1
        '
        Me.PJ_StateLogTA1.ClearBeforeFill = True
        '
        'PJ_ErrorTA1
        '
        Me.PJ_ErrorTA1.ClearBeforeFill = True
        '
        'FindTableAdapter1
        '
        Me.FindTableAdapter1.ClearBeforeFill = True
        '
        'frMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 274)
        Me.Controls.Add(Me.Icon31)
        Me.Controls.Add(Me.chTray)
        Me.Controls.Add(Me.gr1)
        Me.Controls.Add(Me.BN1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frMain"
        Me.Text = "ProjectExplorer 1.0"
        CType(Me.BN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BN1.ResumeLayout(False)
        Me.BN1.PerformLayout()
        CType(Me.BS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PJ_DS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CM1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BN1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents gr1 As System.Windows.Forms.DataGridView
    Friend WithEvents PJ_CommentTA1 As DS_Definition.PJ_DSTableAdapters.PJ_CommentTableAdapter
    Friend WithEvents PJ_ErrorTypeTA1 As DS_Definition.PJ_DSTableAdapters.PJ_ErrorTypeTableAdapter
    Friend WithEvents PJ_ProgTA1 As DS_Definition.PJ_DSTableAdapters.PJ_ProgTableAdapter
    Friend WithEvents PJ_ProjectTA1 As DS_Definition.PJ_DSTableAdapters.PJ_ProjectTableAdapter
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btSet As System.Windows.Forms.ToolStripButton
    Friend WithEvents btFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents chTray As System.Windows.Forms.CheckBox
    Friend WithEvents SqlCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents PJ_StateLogTA1 As DS_Definition.PJ_DSTableAdapters.PJ_StateLogTableAdapter
    Friend WithEvents CM1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents НайтиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПечатьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ЖурналToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СправкаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ДобавитьНовуюИконкуToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents НапомнитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ReconnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents НастройкаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ЗавершениеРаботыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PJ_DS1 As DS_Definition.PJ_DS
    Friend WithEvents PJ_ErrorTA1 As DS_Definition.PJ_DSTableAdapters.PJ_ErrorTableAdapter
    Friend WithEvents Icon31 As ComboLib.Icon3
    Public WithEvents BS1 As System.Windows.Forms.BindingSource
    Friend WithEvents BindingNavigatorAcceptChanges As System.Windows.Forms.ToolStripButton
    Friend WithEvents IDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectIconDataGridViewImageColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ProgrammerIconDataGridViewImageColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ErrorIconDataGridViewImageColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents TesterDirectCommentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Еще As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents FindTableAdapter1 As DS_Definition.PJ_DSTableAdapters.FindTableAdapter

End Class
