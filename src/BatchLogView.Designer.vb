<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchLogView
    Inherits TALMEBEX.Infrastructure.Layout.BaseClass_Form

    'Form overrides dispose to clean up the component list.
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpBatchLogSearch = New System.Windows.Forms.GroupBox()
        Me.dtmEndTime = New System.Windows.Forms.DateTimePicker()
        Me.dtmStartTime = New System.Windows.Forms.DateTimePicker()
        Me.lblEndtime = New System.Windows.Forms.Label()
        Me.lblStartTime = New System.Windows.Forms.Label()
        Me.btnLoadRefresh = New System.Windows.Forms.Button()
        Me.dtmStartDate = New TALMEBEX.Infrastructure.Control.WICDateTimePicker()
        Me.cboBatchProcess = New TALMEBEX.Infrastructure.Control.WICComboBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblBatchProcess = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.dtmEndDate = New TALMEBEX.Infrastructure.Control.WICDateTimePicker()
        Me.lblBatchLogEntries = New System.Windows.Forms.Label()
        Me.lblDetails = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.BatchProcess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Disposition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchCdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecordCdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InsertDtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DetailDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SortOrderDataGridViewImageColumn = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupIdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsNewDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IsChangedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OriginalValuesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefaultValuesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalModifiedDtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalInsertDtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModifiedUserNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModifiedDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalModifiedDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdBatchLog = New TALMEBEX.Infrastructure.Control.WICDataGridView()
        Me.bsBatchLogViewer = New System.Windows.Forms.BindingSource(Me.components)
        Me.extBase = New TALMEBEX.Infrastructure.Control.WICExtender(Me.components)
        Me.hpHelp = New System.Windows.Forms.HelpProvider()
        Me.DataGridViewLinkColumn1 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.ColBatchProcess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartRecordDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DisplayDetail = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.ColDisposition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColInsertDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchCdDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecordCdDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InsertDtDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DetailDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SortOrderDataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupIdDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsNewDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IsChangedDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OriginalValuesDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefaultValuesDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalModifiedDtDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalInsertDtDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModifiedUserNameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModifiedDateDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalModifiedDateDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpBatchLogSearch.SuspendLayout()
        CType(Me.grdBatchLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsBatchLogViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblmodifiedDate
        '
        Me.lblmodifiedDate.Location = New System.Drawing.Point(705, 936)
        Me.extBase.SetNeverResize(Me.lblmodifiedDate, False)
        Me.extBase.SetRequired(Me.lblmodifiedDate, False)
        Me.lblmodifiedDate.Size = New System.Drawing.Size(71, 13)
        Me.lblmodifiedDate.UseMnemonic = False
        '
        'lblModifiedUser
        '
        Me.lblModifiedUser.Location = New System.Drawing.Point(122, 936)
        Me.extBase.SetNeverResize(Me.lblModifiedUser, False)
        Me.extBase.SetRequired(Me.lblModifiedUser, False)
        Me.lblModifiedUser.Size = New System.Drawing.Size(564, 13)
        Me.lblModifiedUser.UseMnemonic = False
        '
        'txtFocus
        '
        Me.extBase.SetCanBeNegative(Me.txtFocus, False)
        Me.extBase.SetIntegerLength(Me.txtFocus, CType(0, Byte))
        Me.extBase.SetValueType(Me.txtFocus, TALMEBEX.Infrastructure.Control.AcceptedType.String)
        '
        'grpBatchLogSearch
        '
        Me.grpBatchLogSearch.Controls.Add(Me.dtmEndTime)
        Me.grpBatchLogSearch.Controls.Add(Me.dtmStartTime)
        Me.grpBatchLogSearch.Controls.Add(Me.lblEndtime)
        Me.grpBatchLogSearch.Controls.Add(Me.lblStartTime)
        Me.grpBatchLogSearch.Controls.Add(Me.btnLoadRefresh)
        Me.grpBatchLogSearch.Controls.Add(Me.dtmStartDate)
        Me.grpBatchLogSearch.Controls.Add(Me.cboBatchProcess)
        Me.grpBatchLogSearch.Controls.Add(Me.lblEndDate)
        Me.grpBatchLogSearch.Controls.Add(Me.lblBatchProcess)
        Me.grpBatchLogSearch.Controls.Add(Me.lblStartDate)
        Me.grpBatchLogSearch.Controls.Add(Me.dtmEndDate)
        Me.grpBatchLogSearch.Location = New System.Drawing.Point(10, 26)
        Me.grpBatchLogSearch.Name = "grpBatchLogSearch"
        Me.grpBatchLogSearch.Size = New System.Drawing.Size(764, 99)
        Me.grpBatchLogSearch.TabIndex = 402
        Me.grpBatchLogSearch.TabStop = False
        Me.grpBatchLogSearch.Text = "Search"
        '
        'dtmEndTime
        '
        Me.dtmEndTime.CustomFormat = "hh:mm tt"
        Me.dtmEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmEndTime.Location = New System.Drawing.Point(652, 59)
        Me.dtmEndTime.Name = "dtmEndTime"
        Me.dtmEndTime.ShowUpDown = True
        Me.dtmEndTime.Size = New System.Drawing.Size(78, 20)
        Me.dtmEndTime.TabIndex = 6
        '
        'dtmStartTime
        '
        Me.dtmStartTime.CustomFormat = "hh:mm tt"
        Me.dtmStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmStartTime.Location = New System.Drawing.Point(271, 59)
        Me.dtmStartTime.Name = "dtmStartTime"
        Me.dtmStartTime.ShowUpDown = True
        Me.dtmStartTime.Size = New System.Drawing.Size(78, 20)
        Me.dtmStartTime.TabIndex = 4
        '
        'lblEndtime
        '
        Me.lblEndtime.AutoSize = True
        Me.lblEndtime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndtime.Location = New System.Drawing.Point(601, 62)
        Me.lblEndtime.Name = "lblEndtime"
        Me.extBase.SetNeverResize(Me.lblEndtime, False)
        Me.extBase.SetRequired(Me.lblEndtime, False)
        Me.lblEndtime.Size = New System.Drawing.Size(50, 13)
        Me.lblEndtime.TabIndex = 13
        Me.lblEndtime.Text = "End Time"
        Me.lblEndtime.UseMnemonic = False
        '
        'lblStartTime
        '
        Me.lblStartTime.AutoSize = True
        Me.lblStartTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartTime.Location = New System.Drawing.Point(213, 62)
        Me.lblStartTime.Name = "lblStartTime"
        Me.extBase.SetNeverResize(Me.lblStartTime, False)
        Me.extBase.SetRequired(Me.lblStartTime, False)
        Me.lblStartTime.Size = New System.Drawing.Size(56, 13)
        Me.lblStartTime.TabIndex = 11
        Me.lblStartTime.Text = "Start Time"
        Me.lblStartTime.UseMnemonic = False
        '
        'btnLoadRefresh
        '
        Me.btnLoadRefresh.Location = New System.Drawing.Point(652, 22)
        Me.btnLoadRefresh.Name = "btnLoadRefresh"
        Me.btnLoadRefresh.Size = New System.Drawing.Size(77, 23)
        Me.btnLoadRefresh.TabIndex = 2
        Me.btnLoadRefresh.Text = "Search"
        Me.btnLoadRefresh.UseVisualStyleBackColor = True
        '
        'dtmStartDate
        '
        Me.dtmStartDate.BindType = TALMEBEX.Infrastructure.Control.WICDateTimePicker.BindTypes.DateOnly
        Me.dtmStartDate.CalendarForeColor = System.Drawing.Color.Black
        Me.dtmStartDate.CalendarMonthBackground = System.Drawing.Color.FloralWhite
        Me.dtmStartDate.CanBeNull = False
        Me.dtmStartDate.CustomFormat = "MM/dd/yyyy"
        Me.dtmStartDate.DateAsSaved = New System.DateTimeOffset(1, 1, 1, 0, 0, 0, 0, System.TimeSpan.Parse("00:00:00"))
        Me.dtmStartDate.DateOnly = New Date(2011, 6, 22, 0, 0, 0, 0)
        Me.dtmStartDate.DateType = TALMEBEX.Infrastructure.Control.WICDateTimePicker.DateTypes.NoDefault
        Me.dtmStartDate.IncompleteDate = False
        Me.dtmStartDate.Location = New System.Drawing.Point(95, 59)
        Me.dtmStartDate.Name = "dtmStartDate"
        Me.dtmStartDate.NullableDateAsSaved = New System.DateTimeOffset(1, 1, 1, 0, 0, 0, 0, System.TimeSpan.Parse("00:00:00"))
        Me.dtmStartDate.Offset = New System.DateTimeOffset(2011, 6, 22, 13, 14, 32, 0, System.TimeSpan.Parse("-04:00:00"))
        Me.dtmStartDate.ReadOnly = False
        Me.dtmStartDate.Size = New System.Drawing.Size(96, 20)
        Me.dtmStartDate.SuppressValidation = False
        Me.dtmStartDate.TabIndex = 3
        Me.dtmStartDate.UseTime = False
        Me.dtmStartDate.UseUTC = False
        Me.dtmStartDate.UsingShortDate = False
        Me.dtmStartDate.Value = New Date(2011, 6, 22, 13, 14, 32, 0)
        '
        'cboBatchProcess
        '
        Me.cboBatchProcess.AllowNull = False
        Me.cboBatchProcess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBatchProcess.FormattingEnabled = True
        Me.cboBatchProcess.Location = New System.Drawing.Point(95, 22)
        Me.cboBatchProcess.MyActiveList = Nothing
        Me.cboBatchProcess.MyList = Nothing
        Me.cboBatchProcess.Name = "cboBatchProcess"
        Me.cboBatchProcess.ReadOnly = False
        Me.cboBatchProcess.Size = New System.Drawing.Size(481, 21)
        Me.cboBatchProcess.TabIndex = 1
        Me.cboBatchProcess.Type = TALMEBEX.Infrastructure.Control.AcceptedType.String
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndDate.Location = New System.Drawing.Point(422, 62)
        Me.lblEndDate.Name = "lblEndDate"
        Me.extBase.SetNeverResize(Me.lblEndDate, False)
        Me.extBase.SetRequired(Me.lblEndDate, False)
        Me.lblEndDate.Size = New System.Drawing.Size(51, 13)
        Me.lblEndDate.TabIndex = 10
        Me.lblEndDate.Text = "End Date"
        Me.lblEndDate.UseMnemonic = False
        '
        'lblBatchProcess
        '
        Me.lblBatchProcess.AutoSize = True
        Me.lblBatchProcess.Location = New System.Drawing.Point(18, 25)
        Me.lblBatchProcess.Name = "lblBatchProcess"
        Me.extBase.SetNeverResize(Me.lblBatchProcess, False)
        Me.extBase.SetRequired(Me.lblBatchProcess, False)
        Me.lblBatchProcess.Size = New System.Drawing.Size(74, 13)
        Me.lblBatchProcess.TabIndex = 0
        Me.lblBatchProcess.Text = "Batch Process"
        Me.lblBatchProcess.UseMnemonic = False
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartDate.Location = New System.Drawing.Point(35, 62)
        Me.lblStartDate.Name = "lblStartDate"
        Me.extBase.SetNeverResize(Me.lblStartDate, False)
        Me.extBase.SetRequired(Me.lblStartDate, False)
        Me.lblStartDate.Size = New System.Drawing.Size(57, 13)
        Me.lblStartDate.TabIndex = 2
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.UseMnemonic = False
        '
        'dtmEndDate
        '
        Me.dtmEndDate.BindType = TALMEBEX.Infrastructure.Control.WICDateTimePicker.BindTypes.DateOnly
        Me.dtmEndDate.CalendarForeColor = System.Drawing.Color.Black
        Me.dtmEndDate.CalendarMonthBackground = System.Drawing.Color.FloralWhite
        Me.dtmEndDate.CanBeNull = False
        Me.dtmEndDate.CustomFormat = "MM/dd/yyyy"
        Me.dtmEndDate.DateAsSaved = New System.DateTimeOffset(1, 1, 1, 0, 0, 0, 0, System.TimeSpan.Parse("00:00:00"))
        Me.dtmEndDate.DateOnly = New Date(2011, 6, 22, 0, 0, 0, 0)
        Me.dtmEndDate.DateType = TALMEBEX.Infrastructure.Control.WICDateTimePicker.DateTypes.NoDefault
        Me.dtmEndDate.IncompleteDate = False
        Me.dtmEndDate.Location = New System.Drawing.Point(475, 59)
        Me.dtmEndDate.Name = "dtmEndDate"
        Me.dtmEndDate.NullableDateAsSaved = New System.DateTimeOffset(1, 1, 1, 0, 0, 0, 0, System.TimeSpan.Parse("00:00:00"))
        Me.dtmEndDate.Offset = New System.DateTimeOffset(2011, 6, 22, 13, 14, 32, 0, System.TimeSpan.Parse("-04:00:00"))
        Me.dtmEndDate.ReadOnly = False
        Me.dtmEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtmEndDate.SuppressValidation = False
        Me.dtmEndDate.TabIndex = 5
        Me.dtmEndDate.UseTime = False
        Me.dtmEndDate.UseUTC = False
        Me.dtmEndDate.UsingShortDate = False
        Me.dtmEndDate.Value = New Date(2011, 6, 22, 13, 14, 32, 0)
        '
        'lblBatchLogEntries
        '
        Me.lblBatchLogEntries.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblBatchLogEntries.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchLogEntries.Location = New System.Drawing.Point(10, 138)
        Me.lblBatchLogEntries.Name = "lblBatchLogEntries"
        Me.extBase.SetNeverResize(Me.lblBatchLogEntries, False)
        Me.extBase.SetRequired(Me.lblBatchLogEntries, False)
        Me.lblBatchLogEntries.Size = New System.Drawing.Size(764, 13)
        Me.lblBatchLogEntries.TabIndex = 403
        Me.lblBatchLogEntries.Text = "Batch Log Entries"
        Me.lblBatchLogEntries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBatchLogEntries.UseMnemonic = False
        '
        'lblDetails
        '
        Me.lblDetails.Frozen = True
        Me.lblDetails.HeaderText = "Details"
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.ReadOnly = True
        Me.lblDetails.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lblDetails.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.lblDetails.Width = 70
        '
        'BatchProcess
        '
        Me.BatchProcess.DataPropertyName = "BatchCd"
        Me.BatchProcess.FillWeight = 35.0!
        Me.BatchProcess.HeaderText = "Batch Process"
        Me.BatchProcess.MaxInputLength = 35
        Me.BatchProcess.Name = "BatchProcess"
        Me.BatchProcess.ReadOnly = True
        Me.BatchProcess.Width = 250
        '
        'StartRecord
        '
        Me.StartRecord.DataPropertyName = "Detail"
        Me.StartRecord.FillWeight = 500.0!
        Me.StartRecord.HeaderText = "Start Record Details"
        Me.StartRecord.MaxInputLength = 35
        Me.StartRecord.Name = "StartRecord"
        Me.StartRecord.ReadOnly = True
        Me.StartRecord.Width = 200
        '
        'Disposition
        '
        Me.Disposition.DataPropertyName = "RecordCd"
        Me.Disposition.HeaderText = "Disposition"
        Me.Disposition.MaxInputLength = 11
        Me.Disposition.Name = "Disposition"
        Me.Disposition.ReadOnly = True
        Me.Disposition.Width = 115
        '
        'StartDate
        '
        Me.StartDate.DataPropertyName = "InsertDt"
        Me.StartDate.HeaderText = "Start Date And Time"
        Me.StartDate.MaxInputLength = 22
        Me.StartDate.Name = "StartDate"
        Me.StartDate.ReadOnly = True
        Me.StartDate.Width = 130
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        '
        'BatchCdDataGridViewTextBoxColumn
        '
        Me.BatchCdDataGridViewTextBoxColumn.DataPropertyName = "BatchCd"
        Me.BatchCdDataGridViewTextBoxColumn.HeaderText = "BatchCd"
        Me.BatchCdDataGridViewTextBoxColumn.Name = "BatchCdDataGridViewTextBoxColumn"
        '
        'RecordCdDataGridViewTextBoxColumn
        '
        Me.RecordCdDataGridViewTextBoxColumn.DataPropertyName = "RecordCd"
        Me.RecordCdDataGridViewTextBoxColumn.HeaderText = "RecordCd"
        Me.RecordCdDataGridViewTextBoxColumn.Name = "RecordCdDataGridViewTextBoxColumn"
        '
        'InsertDtDataGridViewTextBoxColumn
        '
        Me.InsertDtDataGridViewTextBoxColumn.DataPropertyName = "InsertDt"
        Me.InsertDtDataGridViewTextBoxColumn.HeaderText = "InsertDt"
        Me.InsertDtDataGridViewTextBoxColumn.Name = "InsertDtDataGridViewTextBoxColumn"
        '
        'DetailDataGridViewTextBoxColumn
        '
        Me.DetailDataGridViewTextBoxColumn.DataPropertyName = "Detail"
        Me.DetailDataGridViewTextBoxColumn.HeaderText = "Detail"
        Me.DetailDataGridViewTextBoxColumn.Name = "DetailDataGridViewTextBoxColumn"
        '
        'SortOrderDataGridViewImageColumn
        '
        Me.SortOrderDataGridViewImageColumn.DataPropertyName = "SortOrder"
        Me.SortOrderDataGridViewImageColumn.HeaderText = "SortOrder"
        Me.SortOrderDataGridViewImageColumn.Name = "SortOrderDataGridViewImageColumn"
        '
        'GroupIdDataGridViewTextBoxColumn
        '
        Me.GroupIdDataGridViewTextBoxColumn.DataPropertyName = "GroupId"
        Me.GroupIdDataGridViewTextBoxColumn.HeaderText = "GroupId"
        Me.GroupIdDataGridViewTextBoxColumn.Name = "GroupIdDataGridViewTextBoxColumn"
        '
        'IsNewDataGridViewCheckBoxColumn
        '
        Me.IsNewDataGridViewCheckBoxColumn.DataPropertyName = "isNew"
        Me.IsNewDataGridViewCheckBoxColumn.HeaderText = "isNew"
        Me.IsNewDataGridViewCheckBoxColumn.Name = "IsNewDataGridViewCheckBoxColumn"
        Me.IsNewDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'IsChangedDataGridViewCheckBoxColumn
        '
        Me.IsChangedDataGridViewCheckBoxColumn.DataPropertyName = "isChanged"
        Me.IsChangedDataGridViewCheckBoxColumn.HeaderText = "isChanged"
        Me.IsChangedDataGridViewCheckBoxColumn.Name = "IsChangedDataGridViewCheckBoxColumn"
        '
        'AreDefaultsChangedDataGridViewCheckBoxColumn
        '
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn.DataPropertyName = "AreDefaultsChanged"
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn.HeaderText = "AreDefaultsChanged"
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn.Name = "AreDefaultsChangedDataGridViewCheckBoxColumn"
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'OriginalValuesDataGridViewTextBoxColumn
        '
        Me.OriginalValuesDataGridViewTextBoxColumn.DataPropertyName = "OriginalValues"
        Me.OriginalValuesDataGridViewTextBoxColumn.HeaderText = "OriginalValues"
        Me.OriginalValuesDataGridViewTextBoxColumn.Name = "OriginalValuesDataGridViewTextBoxColumn"
        '
        'DefaultValuesDataGridViewTextBoxColumn
        '
        Me.DefaultValuesDataGridViewTextBoxColumn.DataPropertyName = "DefaultValues"
        Me.DefaultValuesDataGridViewTextBoxColumn.HeaderText = "DefaultValues"
        Me.DefaultValuesDataGridViewTextBoxColumn.Name = "DefaultValuesDataGridViewTextBoxColumn"
        '
        'LocalModifiedDtDataGridViewTextBoxColumn
        '
        Me.LocalModifiedDtDataGridViewTextBoxColumn.DataPropertyName = "LocalModifiedDt"
        Me.LocalModifiedDtDataGridViewTextBoxColumn.HeaderText = "LocalModifiedDt"
        Me.LocalModifiedDtDataGridViewTextBoxColumn.Name = "LocalModifiedDtDataGridViewTextBoxColumn"
        '
        'LocalInsertDtDataGridViewTextBoxColumn
        '
        Me.LocalInsertDtDataGridViewTextBoxColumn.DataPropertyName = "LocalInsertDt"
        Me.LocalInsertDtDataGridViewTextBoxColumn.HeaderText = "LocalInsertDt"
        Me.LocalInsertDtDataGridViewTextBoxColumn.Name = "LocalInsertDtDataGridViewTextBoxColumn"
        '
        'ModifiedUserNameDataGridViewTextBoxColumn
        '
        Me.ModifiedUserNameDataGridViewTextBoxColumn.DataPropertyName = "ModifiedUserName"
        Me.ModifiedUserNameDataGridViewTextBoxColumn.HeaderText = "ModifiedUserName"
        Me.ModifiedUserNameDataGridViewTextBoxColumn.Name = "ModifiedUserNameDataGridViewTextBoxColumn"
        '
        'ModifiedDateDataGridViewTextBoxColumn
        '
        Me.ModifiedDateDataGridViewTextBoxColumn.DataPropertyName = "ModifiedDate"
        Me.ModifiedDateDataGridViewTextBoxColumn.HeaderText = "ModifiedDate"
        Me.ModifiedDateDataGridViewTextBoxColumn.Name = "ModifiedDateDataGridViewTextBoxColumn"
        '
        'LocalModifiedDateDataGridViewTextBoxColumn
        '
        Me.LocalModifiedDateDataGridViewTextBoxColumn.DataPropertyName = "LocalModifiedDate"
        Me.LocalModifiedDateDataGridViewTextBoxColumn.HeaderText = "LocalModifiedDate"
        Me.LocalModifiedDateDataGridViewTextBoxColumn.Name = "LocalModifiedDateDataGridViewTextBoxColumn"
        '
        'grdBatchLog
        '
        Me.grdBatchLog.AddRowButton = Nothing
        Me.grdBatchLog.AllowUserToAddRows = False
        Me.grdBatchLog.AllowUserToDeleteRows = False
        Me.grdBatchLog.AllowUserToResizeColumns = False
        Me.grdBatchLog.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Lavender
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        Me.grdBatchLog.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdBatchLog.AutoGenerateColumns = False
        Me.grdBatchLog.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdBatchLog.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdBatchLog.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdBatchLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdBatchLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLinkColumn1, Me.ColBatchProcess, Me.StartRecordDetails, Me.DisplayDetail, Me.ColDisposition, Me.ColInsertDate, Me.IDDataGridViewTextBoxColumn1, Me.BatchCdDataGridViewTextBoxColumn1, Me.RecordCdDataGridViewTextBoxColumn1, Me.InsertDtDataGridViewTextBoxColumn1, Me.DetailDataGridViewTextBoxColumn1, Me.SortOrderDataGridViewImageColumn1, Me.GroupIdDataGridViewTextBoxColumn1, Me.IsNewDataGridViewCheckBoxColumn1, Me.IsChangedDataGridViewCheckBoxColumn1, Me.AreDefaultsChangedDataGridViewCheckBoxColumn1, Me.OriginalValuesDataGridViewTextBoxColumn1, Me.DefaultValuesDataGridViewTextBoxColumn1, Me.LocalModifiedDtDataGridViewTextBoxColumn1, Me.LocalInsertDtDataGridViewTextBoxColumn1, Me.ModifiedUserNameDataGridViewTextBoxColumn1, Me.ModifiedDateDataGridViewTextBoxColumn1, Me.LocalModifiedDateDataGridViewTextBoxColumn1})
        Me.grdBatchLog.DataSource = Me.bsBatchLogViewer
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdBatchLog.DefaultCellStyle = DataGridViewCellStyle10
        Me.grdBatchLog.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.grdBatchLog.EnableHeadersVisualStyles = False
        Me.grdBatchLog.GridColor = System.Drawing.SystemColors.Control
        Me.grdBatchLog.Location = New System.Drawing.Point(10, 151)
        Me.grdBatchLog.MultiSelect = False
        Me.grdBatchLog.Name = "grdBatchLog"
        Me.grdBatchLog.RemoveRowButton = Nothing
        Me.grdBatchLog.RowEditing = -1
        Me.grdBatchLog.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdBatchLog.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.grdBatchLog.RowHeadersWidth = 21
        Me.grdBatchLog.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdBatchLog.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.grdBatchLog.RowValid = True
        Me.grdBatchLog.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdBatchLog.Size = New System.Drawing.Size(764, 249)
        Me.grdBatchLog.TabIndex = 404
        '
        'bsBatchLogViewer
        '
        Me.bsBatchLogViewer.DataMember = "cFilteredBatchLogList"
        Me.bsBatchLogViewer.DataSource = GetType(TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities.cBatchLogResultDatasetEntity)
        '
        'hpHelp
        '
        Me.hpHelp.HelpNamespace = "TALMEBEX_Help.chm"
        '
        'DataGridViewLinkColumn1
        '
        Me.DataGridViewLinkColumn1.HeaderText = "Details"
        Me.DataGridViewLinkColumn1.Name = "DataGridViewLinkColumn1"
        Me.DataGridViewLinkColumn1.ReadOnly = True
        Me.DataGridViewLinkColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewLinkColumn1.Text = "Details"
        Me.DataGridViewLinkColumn1.UseColumnTextForLinkValue = True
        Me.DataGridViewLinkColumn1.Width = 55
        '
        'ColBatchProcess
        '
        Me.ColBatchProcess.DataPropertyName = "BatchProcess"
        Me.ColBatchProcess.HeaderText = "Batch Process"
        Me.ColBatchProcess.MinimumWidth = 80
        Me.ColBatchProcess.Name = "ColBatchProcess"
        Me.ColBatchProcess.ReadOnly = True
        Me.ColBatchProcess.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColBatchProcess.Width = 185
        '
        'StartRecordDetails
        '
        Me.StartRecordDetails.DataPropertyName = "Detail"
        Me.StartRecordDetails.HeaderText = "Start Record Details"
        Me.StartRecordDetails.MinimumWidth = 80
        Me.StartRecordDetails.Name = "StartRecordDetails"
        Me.StartRecordDetails.ReadOnly = True
        Me.StartRecordDetails.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StartRecordDetails.Width = 280
        '
        'DisplayDetail
        '
        Me.DisplayDetail.DataPropertyName = "Detail"
        Me.DisplayDetail.HeaderText = "Start Record Detail"
        Me.DisplayDetail.MinimumWidth = 80
        Me.DisplayDetail.Name = "DisplayDetail"
        Me.DisplayDetail.ReadOnly = True
        Me.DisplayDetail.Width = 280
        '
        'ColDisposition
        '
        Me.ColDisposition.DataPropertyName = "Disposition"
        Me.ColDisposition.HeaderText = "Disposition"
        Me.ColDisposition.MinimumWidth = 20
        Me.ColDisposition.Name = "ColDisposition"
        Me.ColDisposition.ReadOnly = True
        Me.ColDisposition.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDisposition.Width = 75
        '
        'ColInsertDate
        '
        Me.ColInsertDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColInsertDate.DataPropertyName = "FormattedInsertDt"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColInsertDate.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColInsertDate.HeaderText = "Start Date and Time"
        Me.ColInsertDate.Name = "ColInsertDate"
        Me.ColInsertDate.ReadOnly = True
        Me.ColInsertDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'IDDataGridViewTextBoxColumn1
        '
        Me.IDDataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn1.Name = "IDDataGridViewTextBoxColumn1"
        Me.IDDataGridViewTextBoxColumn1.Visible = False
        '
        'BatchCdDataGridViewTextBoxColumn1
        '
        Me.BatchCdDataGridViewTextBoxColumn1.DataPropertyName = "BatchCd"
        Me.BatchCdDataGridViewTextBoxColumn1.HeaderText = "BatchCd"
        Me.BatchCdDataGridViewTextBoxColumn1.Name = "BatchCdDataGridViewTextBoxColumn1"
        Me.BatchCdDataGridViewTextBoxColumn1.Visible = False
        '
        'RecordCdDataGridViewTextBoxColumn1
        '
        Me.RecordCdDataGridViewTextBoxColumn1.DataPropertyName = "RecordCd"
        Me.RecordCdDataGridViewTextBoxColumn1.HeaderText = "RecordCd"
        Me.RecordCdDataGridViewTextBoxColumn1.Name = "RecordCdDataGridViewTextBoxColumn1"
        Me.RecordCdDataGridViewTextBoxColumn1.Visible = False
        '
        'InsertDtDataGridViewTextBoxColumn1
        '
        Me.InsertDtDataGridViewTextBoxColumn1.DataPropertyName = "InsertDt"
        Me.InsertDtDataGridViewTextBoxColumn1.HeaderText = "InsertDt"
        Me.InsertDtDataGridViewTextBoxColumn1.Name = "InsertDtDataGridViewTextBoxColumn1"
        Me.InsertDtDataGridViewTextBoxColumn1.Visible = False
        '
        'DetailDataGridViewTextBoxColumn1
        '
        Me.DetailDataGridViewTextBoxColumn1.DataPropertyName = "Detail"
        Me.DetailDataGridViewTextBoxColumn1.HeaderText = "Detail"
        Me.DetailDataGridViewTextBoxColumn1.Name = "DetailDataGridViewTextBoxColumn1"
        Me.DetailDataGridViewTextBoxColumn1.Visible = False
        '
        'SortOrderDataGridViewImageColumn1
        '
        Me.SortOrderDataGridViewImageColumn1.DataPropertyName = "SortOrder"
        Me.SortOrderDataGridViewImageColumn1.HeaderText = "SortOrder"
        Me.SortOrderDataGridViewImageColumn1.Name = "SortOrderDataGridViewImageColumn1"
        Me.SortOrderDataGridViewImageColumn1.Visible = False
        '
        'GroupIdDataGridViewTextBoxColumn1
        '
        Me.GroupIdDataGridViewTextBoxColumn1.DataPropertyName = "GroupId"
        Me.GroupIdDataGridViewTextBoxColumn1.HeaderText = "GroupId"
        Me.GroupIdDataGridViewTextBoxColumn1.Name = "GroupIdDataGridViewTextBoxColumn1"
        Me.GroupIdDataGridViewTextBoxColumn1.Visible = False
        '
        'IsNewDataGridViewCheckBoxColumn1
        '
        Me.IsNewDataGridViewCheckBoxColumn1.DataPropertyName = "isNew"
        Me.IsNewDataGridViewCheckBoxColumn1.HeaderText = "isNew"
        Me.IsNewDataGridViewCheckBoxColumn1.Name = "IsNewDataGridViewCheckBoxColumn1"
        Me.IsNewDataGridViewCheckBoxColumn1.ReadOnly = True
        Me.IsNewDataGridViewCheckBoxColumn1.Visible = False
        '
        'IsChangedDataGridViewCheckBoxColumn1
        '
        Me.IsChangedDataGridViewCheckBoxColumn1.DataPropertyName = "isChanged"
        Me.IsChangedDataGridViewCheckBoxColumn1.HeaderText = "isChanged"
        Me.IsChangedDataGridViewCheckBoxColumn1.Name = "IsChangedDataGridViewCheckBoxColumn1"
        Me.IsChangedDataGridViewCheckBoxColumn1.Visible = False
        '
        'AreDefaultsChangedDataGridViewCheckBoxColumn1
        '
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn1.DataPropertyName = "AreDefaultsChanged"
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn1.HeaderText = "AreDefaultsChanged"
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn1.Name = "AreDefaultsChangedDataGridViewCheckBoxColumn1"
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn1.ReadOnly = True
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn1.Visible = False
        '
        'OriginalValuesDataGridViewTextBoxColumn1
        '
        Me.OriginalValuesDataGridViewTextBoxColumn1.DataPropertyName = "OriginalValues"
        Me.OriginalValuesDataGridViewTextBoxColumn1.HeaderText = "OriginalValues"
        Me.OriginalValuesDataGridViewTextBoxColumn1.Name = "OriginalValuesDataGridViewTextBoxColumn1"
        Me.OriginalValuesDataGridViewTextBoxColumn1.Visible = False
        '
        'DefaultValuesDataGridViewTextBoxColumn1
        '
        Me.DefaultValuesDataGridViewTextBoxColumn1.DataPropertyName = "DefaultValues"
        Me.DefaultValuesDataGridViewTextBoxColumn1.HeaderText = "DefaultValues"
        Me.DefaultValuesDataGridViewTextBoxColumn1.Name = "DefaultValuesDataGridViewTextBoxColumn1"
        Me.DefaultValuesDataGridViewTextBoxColumn1.Visible = False
        '
        'LocalModifiedDtDataGridViewTextBoxColumn1
        '
        Me.LocalModifiedDtDataGridViewTextBoxColumn1.DataPropertyName = "LocalModifiedDt"
        Me.LocalModifiedDtDataGridViewTextBoxColumn1.HeaderText = "LocalModifiedDt"
        Me.LocalModifiedDtDataGridViewTextBoxColumn1.Name = "LocalModifiedDtDataGridViewTextBoxColumn1"
        Me.LocalModifiedDtDataGridViewTextBoxColumn1.Visible = False
        '
        'LocalInsertDtDataGridViewTextBoxColumn1
        '
        Me.LocalInsertDtDataGridViewTextBoxColumn1.DataPropertyName = "LocalInsertDt"
        Me.LocalInsertDtDataGridViewTextBoxColumn1.HeaderText = "LocalInsertDt"
        Me.LocalInsertDtDataGridViewTextBoxColumn1.Name = "LocalInsertDtDataGridViewTextBoxColumn1"
        Me.LocalInsertDtDataGridViewTextBoxColumn1.Visible = False
        '
        'ModifiedUserNameDataGridViewTextBoxColumn1
        '
        Me.ModifiedUserNameDataGridViewTextBoxColumn1.DataPropertyName = "ModifiedUserName"
        Me.ModifiedUserNameDataGridViewTextBoxColumn1.HeaderText = "ModifiedUserName"
        Me.ModifiedUserNameDataGridViewTextBoxColumn1.Name = "ModifiedUserNameDataGridViewTextBoxColumn1"
        Me.ModifiedUserNameDataGridViewTextBoxColumn1.Visible = False
        '
        'ModifiedDateDataGridViewTextBoxColumn1
        '
        Me.ModifiedDateDataGridViewTextBoxColumn1.DataPropertyName = "ModifiedDate"
        Me.ModifiedDateDataGridViewTextBoxColumn1.HeaderText = "ModifiedDate"
        Me.ModifiedDateDataGridViewTextBoxColumn1.Name = "ModifiedDateDataGridViewTextBoxColumn1"
        Me.ModifiedDateDataGridViewTextBoxColumn1.Visible = False
        '
        'LocalModifiedDateDataGridViewTextBoxColumn1
        '
        Me.LocalModifiedDateDataGridViewTextBoxColumn1.DataPropertyName = "LocalModifiedDate"
        Me.LocalModifiedDateDataGridViewTextBoxColumn1.HeaderText = "LocalModifiedDate"
        Me.LocalModifiedDateDataGridViewTextBoxColumn1.Name = "LocalModifiedDateDataGridViewTextBoxColumn1"
        Me.LocalModifiedDateDataGridViewTextBoxColumn1.Visible = False
        '
        'BatchLogView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.grdBatchLog)
        Me.Controls.Add(Me.lblBatchLogEntries)
        Me.Controls.Add(Me.grpBatchLogSearch)
        Me.HeaderText = "Batch Log Viewer"
        Me.hpHelp.SetHelpKeyword(Me, "/System_Administration_Panels/System_Wide_Panels/Batch_Log_Viewer_Panel.htm")
        Me.hpHelp.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Name = "BatchLogView"
        Me.hpHelp.SetShowHelp(Me, True)
        Me.Controls.SetChildIndex(Me.grpBatchLogSearch, 0)
        Me.Controls.SetChildIndex(Me.lblBatchLogEntries, 0)
        Me.Controls.SetChildIndex(Me.lblmodifiedDate, 0)
        Me.Controls.SetChildIndex(Me.lblModifiedUser, 0)
        Me.Controls.SetChildIndex(Me.txtFocus, 0)
        Me.Controls.SetChildIndex(Me.grdBatchLog, 0)
        Me.grpBatchLogSearch.ResumeLayout(False)
        Me.grpBatchLogSearch.PerformLayout()
        CType(Me.grdBatchLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsBatchLogViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpBatchLogSearch As System.Windows.Forms.GroupBox
    Friend WithEvents btnLoadRefresh As System.Windows.Forms.Button
    Friend WithEvents dtmStartDate As TALMEBEX.Infrastructure.Control.WICDateTimePicker
    Friend WithEvents cboBatchProcess As TALMEBEX.Infrastructure.Control.WICComboBox
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblBatchProcess As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents dtmEndDate As TALMEBEX.Infrastructure.Control.WICDateTimePicker
    Friend WithEvents lblEndtime As System.Windows.Forms.Label
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents lblBatchLogEntries As System.Windows.Forms.Label
    Friend WithEvents bsBatchLogViewer As System.Windows.Forms.BindingSource
    Friend WithEvents lblDetails As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents BatchProcess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartRecord As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Disposition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtmEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtmStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchCdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecordCdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InsertDtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DetailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SortOrderDataGridViewImageColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents GroupIdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsNewDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IsChangedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AreDefaultsChangedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OriginalValuesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefaultValuesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocalModifiedDtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocalInsertDtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModifiedUserNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModifiedDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocalModifiedDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdBatchLog As TALMEBEX.Infrastructure.Control.WICDataGridView
    Friend WithEvents extBase As TALMEBEX.Infrastructure.Control.WICExtender
    Friend WithEvents hpHelp As System.Windows.Forms.HelpProvider
    Friend WithEvents DataGridViewLinkColumn1 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents ColBatchProcess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartRecordDetails As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DisplayDetail As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents ColDisposition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColInsertDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchCdDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecordCdDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InsertDtDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DetailDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SortOrderDataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents GroupIdDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsNewDataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IsChangedDataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AreDefaultsChangedDataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OriginalValuesDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefaultValuesDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocalModifiedDtDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocalInsertDtDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModifiedUserNameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModifiedDateDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocalModifiedDateDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
