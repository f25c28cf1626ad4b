Imports System.ComponentModel
Imports System.Resources

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPluginDetails
    Inherits System.Windows.Forms.Form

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdPluginDetails = New System.Windows.Forms.DataGridView()
        Me.dsPluginData = New System.Data.DataSet()
        Me.tabPluginDetails = New System.Data.DataTable()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVersion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCertificationLevel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCertificationImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colLicensed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAuthor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWebsite = New System.Windows.Forms.DataGridViewLinkColumn()
        Dim DataColumn1 As System.Data.DataColumn = New System.Data.DataColumn()
        Dim DataColumn3 As System.Data.DataColumn = New System.Data.DataColumn()
        Dim DataColumn2 As System.Data.DataColumn = New System.Data.DataColumn()
        Dim DataColumn4 As System.Data.DataColumn = New System.Data.DataColumn()
        Dim DataColumn6 As System.Data.DataColumn = New System.Data.DataColumn()
        Dim DataColumn5 As System.Data.DataColumn = New System.Data.DataColumn()
        Dim DataColumn7 As System.Data.DataColumn = New System.Data.DataColumn()
        Dim DataColumn8 As System.Data.DataColumn = New System.Data.DataColumn()
        CType(Me.grdPluginDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsPluginData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPluginDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        DataColumn1.Caption = "Name"
        DataColumn1.ColumnName = "Name"
        DataColumn1.DefaultValue = My.Resources.CERT_LEVEL_NONE
        DataColumn3.Caption = "Version"
        DataColumn3.ColumnName = "Version"
        DataColumn3.DefaultValue = My.Resources.CERT_LEVEL_NONE

        DataColumn2.Caption = "Cert. Level"
        DataColumn2.ColumnName = "CertificationLevel"
        DataColumn2.DefaultValue = My.Resources.CERT_LEVEL_NONE

        DataColumn4.Caption = "Author"
        DataColumn4.ColumnName = "Author"
        DataColumn4.DefaultValue = My.Resources.CERT_LEVEL_NONE

        DataColumn6.Caption = "Website"
        DataColumn6.ColumnName = "Website"
        DataColumn6.DefaultValue = My.Resources.CERT_LEVEL_NONE

        DataColumn5.Caption = "Licensed"
        DataColumn5.ColumnName = "Licensed"
        DataColumn5.DefaultValue = My.Resources.CERT_LEVEL_NONE

        DataColumn7.Caption = "Plugin"
        DataColumn7.ColumnName = "Plugin"
        DataColumn7.DataType = System.Type.GetType("System.Object")

        DataColumn8.Caption = My.Resources.CERT_LEVEL_NONE
        DataColumn8.ColumnName = "CertificationImage"
        DataColumn8.DataType = System.Type.GetType("System.Object")
        '
        'grdPluginDetails
        '
        Me.grdPluginDetails.AllowUserToAddRows = False
        Me.grdPluginDetails.AllowUserToDeleteRows = False
        Me.grdPluginDetails.AllowUserToResizeRows = False
        Me.grdPluginDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPluginDetails.AutoGenerateColumns = False
        Me.grdPluginDetails.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.grdPluginDetails.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdPluginDetails.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdPluginDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPluginDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colVersion, Me.colCertificationLevel, Me.colCertificationImage, Me.colLicensed, Me.colAuthor, Me.colWebsite})
        Me.grdPluginDetails.DataMember = "PluginDetails"
        Me.grdPluginDetails.DataSource = Me.dsPluginData
        Me.grdPluginDetails.Location = New System.Drawing.Point(12, 68)
        Me.grdPluginDetails.Name = "grdPluginDetails"
        Me.grdPluginDetails.RowHeadersVisible = False
        Me.grdPluginDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPluginDetails.Size = New System.Drawing.Size(670, 350)
        Me.grdPluginDetails.TabIndex = 1
        '
        'dsPluginData
        '
        Me.dsPluginData.DataSetName = "PluginData"
        Me.dsPluginData.Tables.AddRange(New System.Data.DataTable() {Me.tabPluginDetails})
        '
        'tabPluginDetails
        '
        Me.tabPluginDetails.Columns.AddRange(New System.Data.DataColumn() {DataColumn1, DataColumn3, DataColumn2, DataColumn4, DataColumn6, DataColumn5, DataColumn7, DataColumn8})
        Me.tabPluginDetails.TableName = "PluginDetails"
        '
        'lblDescription
        '
        Me.lblDescription.ForeColor = System.Drawing.Color.White
        Me.lblDescription.Location = New System.Drawing.Point(13, 13)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(571, 43)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "GaldaLor Synergy has detected the following plugins:"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(310, 434)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DataGridViewImageColumn1.DataPropertyName = "CertificationImage"
        Me.DataGridViewImageColumn1.FillWeight = 1.0!
        Me.DataGridViewImageColumn1.HeaderText = My.Resources.Resources.CERT_LEVEL_NONE
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        '
        'colName
        '
        Me.colName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colName.DataPropertyName = "Name"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colName.DefaultCellStyle = DataGridViewCellStyle1
        Me.colName.FillWeight = 1.0!
        Me.colName.HeaderText = "Name"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colName.Width = 67
        '
        'colVersion
        '
        Me.colVersion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colVersion.DataPropertyName = "Version"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colVersion.DefaultCellStyle = DataGridViewCellStyle2
        Me.colVersion.FillWeight = 1.0!
        Me.colVersion.HeaderText = "Version"
        Me.colVersion.Name = "colVersion"
        Me.colVersion.ReadOnly = True
        Me.colVersion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colVersion.Width = 58
        '
        'colCertificationLevel
        '
        Me.colCertificationLevel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colCertificationLevel.DataPropertyName = "CertificationLevel"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCertificationLevel.DefaultCellStyle = DataGridViewCellStyle3
        Me.colCertificationLevel.FillWeight = 1.0!
        Me.colCertificationLevel.HeaderText = "Cert. Level"
        Me.colCertificationLevel.Name = "colCertificationLevel"
        Me.colCertificationLevel.ReadOnly = True
        Me.colCertificationLevel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCertificationLevel.Width = 75
        '
        'colCertificationImage
        '
        Me.colCertificationImage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colCertificationImage.DataPropertyName = "CertificationImage"
        Me.colCertificationImage.FillWeight = 1.0!
        Me.colCertificationImage.HeaderText = My.Resources.CERT_LEVEL_NONE
        Me.colCertificationImage.Name = "colCertificationImage"
        Me.colCertificationImage.ReadOnly = True
        Me.colCertificationImage.Width = 5
        '
        'colLicensed
        '
        Me.colLicensed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colLicensed.DataPropertyName = "Licensed"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colLicensed.DefaultCellStyle = DataGridViewCellStyle4
        Me.colLicensed.FillWeight = 1.0!
        Me.colLicensed.HeaderText = "Licensed"
        Me.colLicensed.Name = "colLicensed"
        Me.colLicensed.ReadOnly = True
        Me.colLicensed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colLicensed.Width = 66
        '
        'colAuthor
        '
        Me.colAuthor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colAuthor.DataPropertyName = "Author"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colAuthor.DefaultCellStyle = DataGridViewCellStyle5
        Me.colAuthor.FillWeight = 1.0!
        Me.colAuthor.HeaderText = "Author"
        Me.colAuthor.Name = "colAuthor"
        Me.colAuthor.ReadOnly = True
        Me.colAuthor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colAuthor.Width = 71
        '
        'colWebsite
        '
        Me.colWebsite.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colWebsite.DataPropertyName = "Website"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colWebsite.DefaultCellStyle = DataGridViewCellStyle6
        Me.colWebsite.FillWeight = 10.0!
        Me.colWebsite.HeaderText = "Website"
        Me.colWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.colWebsite.MinimumWidth = 150
        Me.colWebsite.Name = "colWebsite"
        Me.colWebsite.ReadOnly = True
        Me.colWebsite.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colWebsite.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colWebsite.TrackVisitedState = False
        Me.colWebsite.Width = 150
        '
        'frmPluginDetails
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(694, 464)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.grdPluginDetails)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPluginDetails"
        Me.Text = "Plugin Details"
        CType(Me.grdPluginDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsPluginData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPluginDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdPluginDetails As System.Windows.Forms.DataGridView
    Friend WithEvents dsPluginData As System.Data.DataSet
    Friend WithEvents tabPluginDetails As System.Data.DataTable
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVersion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCertificationLevel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCertificationImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colLicensed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAuthor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWebsite As System.Windows.Forms.DataGridViewLinkColumn
End Class
