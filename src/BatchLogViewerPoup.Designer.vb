<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchLogViewerPoup
    Inherits TALMEBEX.Infrastructure.Layout.BaseClass_Simple_Popup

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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblBatchCode = New System.Windows.Forms.Label
        Me.lblBatchProcessValue = New System.Windows.Forms.Label
        Me.bsBatchLogDetails = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblBatchProcess = New System.Windows.Forms.Label
        Me.lblBatchCodeValue = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.grdBatchLogDetails = New TALMEBEX.Infrastructure.Control.WICDataGridView
        Me.RecordCdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DetailDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FormattedInsertDtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InsertDtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DispositionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BatchProcessDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BatchCdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SortOrderDataGridViewImageColumn = New System.Windows.Forms.DataGridViewImageColumn
        Me.GroupIdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IsNewDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.IsChangedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OriginalValuesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DefaultValuesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocalModifiedDtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocalInsertDtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ModifiedUserNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ModifiedDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LocalModifiedDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hpHelp = New System.Windows.Forms.HelpProvider
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.bsBatchLogDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBatchLogDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblModifiedUser
        '
        Me.lblModifiedUser.Size = New System.Drawing.Size(397, 13)
        Me.lblModifiedUser.UseMnemonic = False
        '
        'lblModifiedDate
        '
        Me.lblModifiedDate.Size = New System.Drawing.Size(71, 13)
        Me.lblModifiedDate.UseMnemonic = False
        '
        'lblBatchCode
        '
        Me.lblBatchCode.AutoSize = True
        Me.lblBatchCode.Location = New System.Drawing.Point(104, 19)
        Me.lblBatchCode.Name = "lblBatchCode"
        Me.lblBatchCode.Size = New System.Drawing.Size(66, 13)
        Me.lblBatchCode.TabIndex = 402
        Me.lblBatchCode.Text = "Batch Code:"
        Me.lblBatchCode.UseMnemonic = False
        '
        'lblBatchProcessValue
        '
        Me.lblBatchProcessValue.AutoSize = True
        Me.lblBatchProcessValue.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBatchLogDetails, "BatchProcess", True))
        Me.lblBatchProcessValue.Location = New System.Drawing.Point(430, 19)
        Me.lblBatchProcessValue.Name = "lblBatchProcessValue"
        Me.lblBatchProcessValue.Size = New System.Drawing.Size(0, 13)
        Me.lblBatchProcessValue.TabIndex = 403
        Me.lblBatchProcessValue.UseMnemonic = False
        '
        'bsBatchLogDetails
        '
        Me.bsBatchLogDetails.DataMember = "cBatchLogResultList"
        Me.bsBatchLogDetails.DataSource = GetType(TALMEBEX.SystemWide.BatchLogViewer.Interface.BusinessEntities.cBatchLogResultDatasetEntity)
        '
        'lblBatchProcess
        '
        Me.lblBatchProcess.AutoSize = True
        Me.lblBatchProcess.Location = New System.Drawing.Point(351, 19)
        Me.lblBatchProcess.Name = "lblBatchProcess"
        Me.lblBatchProcess.Size = New System.Drawing.Size(78, 13)
        Me.lblBatchProcess.TabIndex = 404
        Me.lblBatchProcess.Text = "Batch Process:"
        Me.lblBatchProcess.UseMnemonic = False
        '
        'lblBatchCodeValue
        '
        Me.lblBatchCodeValue.AutoSize = True
        Me.lblBatchCodeValue.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBatchLogDetails, "BatchCd", True))
        Me.lblBatchCodeValue.Location = New System.Drawing.Point(165, 19)
        Me.lblBatchCodeValue.Name = "lblBatchCodeValue"
        Me.lblBatchCodeValue.Size = New System.Drawing.Size(0, 13)
        Me.lblBatchCodeValue.TabIndex = 405
        Me.lblBatchCodeValue.UseMnemonic = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(7, 55)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(669, 13)
        Me.lblTitle.TabIndex = 406
        Me.lblTitle.Text = "Batch Log Detail Records"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitle.UseMnemonic = False
        '
        'grdBatchLogDetails
        '
        Me.grdBatchLogDetails.AddRowButton = Nothing
        Me.grdBatchLogDetails.AllowUserToAddRows = False
        Me.grdBatchLogDetails.AllowUserToDeleteRows = False
        Me.grdBatchLogDetails.AllowUserToResizeColumns = False
        Me.grdBatchLogDetails.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Lavender
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        Me.grdBatchLogDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdBatchLogDetails.AutoGenerateColumns = False
        Me.grdBatchLogDetails.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdBatchLogDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdBatchLogDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdBatchLogDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdBatchLogDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RecordCdDataGridViewTextBoxColumn, Me.DetailDataGridViewTextBoxColumn, Me.FormattedInsertDtDataGridViewTextBoxColumn, Me.InsertDtDataGridViewTextBoxColumn, Me.DispositionDataGridViewTextBoxColumn, Me.BatchProcessDataGridViewTextBoxColumn, Me.IDDataGridViewTextBoxColumn, Me.BatchCdDataGridViewTextBoxColumn, Me.SortOrderDataGridViewImageColumn, Me.GroupIdDataGridViewTextBoxColumn, Me.IsNewDataGridViewCheckBoxColumn, Me.IsChangedDataGridViewCheckBoxColumn, Me.AreDefaultsChangedDataGridViewCheckBoxColumn, Me.OriginalValuesDataGridViewTextBoxColumn, Me.DefaultValuesDataGridViewTextBoxColumn, Me.LocalModifiedDtDataGridViewTextBoxColumn, Me.LocalInsertDtDataGridViewTextBoxColumn, Me.ModifiedUserNameDataGridViewTextBoxColumn, Me.ModifiedDateDataGridViewTextBoxColumn, Me.LocalModifiedDateDataGridViewTextBoxColumn})
        Me.grdBatchLogDetails.DataSource = Me.bsBatchLogDetails
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdBatchLogDetails.DefaultCellStyle = DataGridViewCellStyle9
        Me.grdBatchLogDetails.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.grdBatchLogDetails.EnableHeadersVisualStyles = False
        Me.grdBatchLogDetails.GridColor = System.Drawing.SystemColors.Control
        Me.grdBatchLogDetails.Location = New System.Drawing.Point(7, 68)
        Me.grdBatchLogDetails.MultiSelect = False
        Me.grdBatchLogDetails.Name = "grdBatchLogDetails"
        Me.grdBatchLogDetails.RemoveRowButton = Nothing
        Me.grdBatchLogDetails.RowEditing = -1
        Me.grdBatchLogDetails.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdBatchLogDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdBatchLogDetails.RowHeadersWidth = 21
        Me.grdBatchLogDetails.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdBatchLogDetails.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdBatchLogDetails.RowValid = True
        Me.grdBatchLogDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdBatchLogDetails.Size = New System.Drawing.Size(669, 304)
        Me.grdBatchLogDetails.TabIndex = 407
        '
        'RecordCdDataGridViewTextBoxColumn
        '
        Me.RecordCdDataGridViewTextBoxColumn.DataPropertyName = "RecordCd"
        Me.RecordCdDataGridViewTextBoxColumn.HeaderText = "Type"
        Me.RecordCdDataGridViewTextBoxColumn.Name = "RecordCdDataGridViewTextBoxColumn"
        Me.RecordCdDataGridViewTextBoxColumn.ReadOnly = True
        Me.RecordCdDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RecordCdDataGridViewTextBoxColumn.Width = 70
        '
        'DetailDataGridViewTextBoxColumn
        '
        Me.DetailDataGridViewTextBoxColumn.DataPropertyName = "Detail"
        Me.DetailDataGridViewTextBoxColumn.HeaderText = "Details"
        Me.DetailDataGridViewTextBoxColumn.Name = "DetailDataGridViewTextBoxColumn"
        Me.DetailDataGridViewTextBoxColumn.ReadOnly = True
        Me.DetailDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DetailDataGridViewTextBoxColumn.Width = 430
        '
        'FormattedInsertDtDataGridViewTextBoxColumn
        '
        Me.FormattedInsertDtDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.FormattedInsertDtDataGridViewTextBoxColumn.DataPropertyName = "FormattedInsertDt"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FormattedInsertDtDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.FormattedInsertDtDataGridViewTextBoxColumn.HeaderText = "Date and Time"
        Me.FormattedInsertDtDataGridViewTextBoxColumn.Name = "FormattedInsertDtDataGridViewTextBoxColumn"
        Me.FormattedInsertDtDataGridViewTextBoxColumn.ReadOnly = True
        Me.FormattedInsertDtDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'InsertDtDataGridViewTextBoxColumn
        '
        Me.InsertDtDataGridViewTextBoxColumn.DataPropertyName = "InsertDt"
        Me.InsertDtDataGridViewTextBoxColumn.HeaderText = "InsertDt"
        Me.InsertDtDataGridViewTextBoxColumn.Name = "InsertDtDataGridViewTextBoxColumn"
        Me.InsertDtDataGridViewTextBoxColumn.Visible = False
        '
        'DispositionDataGridViewTextBoxColumn
        '
        Me.DispositionDataGridViewTextBoxColumn.DataPropertyName = "Disposition"
        Me.DispositionDataGridViewTextBoxColumn.HeaderText = "Disposition"
        Me.DispositionDataGridViewTextBoxColumn.Name = "DispositionDataGridViewTextBoxColumn"
        Me.DispositionDataGridViewTextBoxColumn.ReadOnly = True
        Me.DispositionDataGridViewTextBoxColumn.Visible = False
        '
        'BatchProcessDataGridViewTextBoxColumn
        '
        Me.BatchProcessDataGridViewTextBoxColumn.DataPropertyName = "BatchProcess"
        Me.BatchProcessDataGridViewTextBoxColumn.HeaderText = "BatchProcess"
        Me.BatchProcessDataGridViewTextBoxColumn.Name = "BatchProcessDataGridViewTextBoxColumn"
        Me.BatchProcessDataGridViewTextBoxColumn.Visible = False
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.Visible = False
        '
        'BatchCdDataGridViewTextBoxColumn
        '
        Me.BatchCdDataGridViewTextBoxColumn.DataPropertyName = "BatchCd"
        Me.BatchCdDataGridViewTextBoxColumn.HeaderText = "BatchCd"
        Me.BatchCdDataGridViewTextBoxColumn.Name = "BatchCdDataGridViewTextBoxColumn"
        Me.BatchCdDataGridViewTextBoxColumn.Visible = False
        '
        'SortOrderDataGridViewImageColumn
        '
        Me.SortOrderDataGridViewImageColumn.DataPropertyName = "SortOrder"
        Me.SortOrderDataGridViewImageColumn.HeaderText = "SortOrder"
        Me.SortOrderDataGridViewImageColumn.Name = "SortOrderDataGridViewImageColumn"
        Me.SortOrderDataGridViewImageColumn.Visible = False
        '
        'GroupIdDataGridViewTextBoxColumn
        '
        Me.GroupIdDataGridViewTextBoxColumn.DataPropertyName = "GroupId"
        Me.GroupIdDataGridViewTextBoxColumn.HeaderText = "GroupId"
        Me.GroupIdDataGridViewTextBoxColumn.Name = "GroupIdDataGridViewTextBoxColumn"
        Me.GroupIdDataGridViewTextBoxColumn.Visible = False
        '
        'IsNewDataGridViewCheckBoxColumn
        '
        Me.IsNewDataGridViewCheckBoxColumn.DataPropertyName = "isNew"
        Me.IsNewDataGridViewCheckBoxColumn.HeaderText = "isNew"
        Me.IsNewDataGridViewCheckBoxColumn.Name = "IsNewDataGridViewCheckBoxColumn"
        Me.IsNewDataGridViewCheckBoxColumn.ReadOnly = True
        Me.IsNewDataGridViewCheckBoxColumn.Visible = False
        '
        'IsChangedDataGridViewCheckBoxColumn
        '
        Me.IsChangedDataGridViewCheckBoxColumn.DataPropertyName = "isChanged"
        Me.IsChangedDataGridViewCheckBoxColumn.HeaderText = "isChanged"
        Me.IsChangedDataGridViewCheckBoxColumn.Name = "IsChangedDataGridViewCheckBoxColumn"
        Me.IsChangedDataGridViewCheckBoxColumn.Visible = False
        '
        'AreDefaultsChangedDataGridViewCheckBoxColumn
        '
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn.DataPropertyName = "AreDefaultsChanged"
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn.HeaderText = "AreDefaultsChanged"
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn.Name = "AreDefaultsChangedDataGridViewCheckBoxColumn"
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn.ReadOnly = True
        Me.AreDefaultsChangedDataGridViewCheckBoxColumn.Visible = False
        '
        'OriginalValuesDataGridViewTextBoxColumn
        '
        Me.OriginalValuesDataGridViewTextBoxColumn.DataPropertyName = "OriginalValues"
        Me.OriginalValuesDataGridViewTextBoxColumn.HeaderText = "OriginalValues"
        Me.OriginalValuesDataGridViewTextBoxColumn.Name = "OriginalValuesDataGridViewTextBoxColumn"
        Me.OriginalValuesDataGridViewTextBoxColumn.Visible = False
        '
        'DefaultValuesDataGridViewTextBoxColumn
        '
        Me.DefaultValuesDataGridViewTextBoxColumn.DataPropertyName = "DefaultValues"
        Me.DefaultValuesDataGridViewTextBoxColumn.HeaderText = "DefaultValues"
        Me.DefaultValuesDataGridViewTextBoxColumn.Name = "DefaultValuesDataGridViewTextBoxColumn"
        Me.DefaultValuesDataGridViewTextBoxColumn.Visible = False
        '
        'LocalModifiedDtDataGridViewTextBoxColumn
        '
        Me.LocalModifiedDtDataGridViewTextBoxColumn.DataPropertyName = "LocalModifiedDt"
        Me.LocalModifiedDtDataGridViewTextBoxColumn.HeaderText = "LocalModifiedDt"
        Me.LocalModifiedDtDataGridViewTextBoxColumn.Name = "LocalModifiedDtDataGridViewTextBoxColumn"
        Me.LocalModifiedDtDataGridViewTextBoxColumn.Visible = False
        '
        'LocalInsertDtDataGridViewTextBoxColumn
        '
        Me.LocalInsertDtDataGridViewTextBoxColumn.DataPropertyName = "LocalInsertDt"
        Me.LocalInsertDtDataGridViewTextBoxColumn.HeaderText = "LocalInsertDt"
        Me.LocalInsertDtDataGridViewTextBoxColumn.Name = "LocalInsertDtDataGridViewTextBoxColumn"
        Me.LocalInsertDtDataGridViewTextBoxColumn.Visible = False
        '
        'ModifiedUserNameDataGridViewTextBoxColumn
        '
        Me.ModifiedUserNameDataGridViewTextBoxColumn.DataPropertyName = "ModifiedUserName"
        Me.ModifiedUserNameDataGridViewTextBoxColumn.HeaderText = "ModifiedUserName"
        Me.ModifiedUserNameDataGridViewTextBoxColumn.Name = "ModifiedUserNameDataGridViewTextBoxColumn"
        Me.ModifiedUserNameDataGridViewTextBoxColumn.Visible = False
        '
        'ModifiedDateDataGridViewTextBoxColumn
        '
        Me.ModifiedDateDataGridViewTextBoxColumn.DataPropertyName = "ModifiedDate"
        Me.ModifiedDateDataGridViewTextBoxColumn.HeaderText = "ModifiedDate"
        Me.ModifiedDateDataGridViewTextBoxColumn.Name = "ModifiedDateDataGridViewTextBoxColumn"
        Me.ModifiedDateDataGridViewTextBoxColumn.Visible = False
        '
        'LocalModifiedDateDataGridViewTextBoxColumn
        '
        Me.LocalModifiedDateDataGridViewTextBoxColumn.DataPropertyName = "LocalModifiedDate"
        Me.LocalModifiedDateDataGridViewTextBoxColumn.HeaderText = "LocalModifiedDate"
        Me.LocalModifiedDateDataGridViewTextBoxColumn.Name = "LocalModifiedDateDataGridViewTextBoxColumn"
        Me.LocalModifiedDateDataGridViewTextBoxColumn.Visible = False
        '
        'hpHelp
        '
        Me.hpHelp.HelpNamespace = "TALMEBEX_Help.chm"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(274, 389)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 408
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'BatchLogViewerPoup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 464)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.grdBatchLogDetails)
        Me.Controls.Add(Me.lblBatchCodeValue)
        Me.Controls.Add(Me.lblBatchProcess)
        Me.Controls.Add(Me.lblBatchProcessValue)
        Me.Controls.Add(Me.lblBatchCode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.hpHelp.SetHelpKeyword(Me, "/System_Administration_Panels/System_Wide_Panels/Batch_Log_Detail_Pop-Up.htm")
        Me.hpHelp.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Name = "BatchLogViewerPoup"
        Me.hpHelp.SetShowHelp(Me, True)
        Me.Controls.SetChildIndex(Me.lblModifiedDate, 0)
        Me.Controls.SetChildIndex(Me.lblModifiedUser, 0)
        Me.Controls.SetChildIndex(Me.lblBatchCode, 0)
        Me.Controls.SetChildIndex(Me.lblBatchProcessValue, 0)
        Me.Controls.SetChildIndex(Me.lblBatchProcess, 0)
        Me.Controls.SetChildIndex(Me.lblBatchCodeValue, 0)
        Me.Controls.SetChildIndex(Me.grdBatchLogDetails, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        CType(Me.bsBatchLogDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBatchLogDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBatchCode As System.Windows.Forms.Label
    Friend WithEvents lblBatchProcessValue As System.Windows.Forms.Label
    Friend WithEvents lblBatchProcess As System.Windows.Forms.Label
    Friend WithEvents lblBatchCodeValue As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents grdBatchLogDetails As TALMEBEX.Infrastructure.Control.WICDataGridView
    Friend WithEvents bsBatchLogDetails As System.Windows.Forms.BindingSource
    Friend WithEvents RecordCdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DetailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormattedInsertDtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InsertDtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DispositionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchProcessDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchCdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents hpHelp As System.Windows.Forms.HelpProvider
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
