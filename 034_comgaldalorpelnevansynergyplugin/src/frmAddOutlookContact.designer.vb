Imports Syncfusion.Windows.Forms.Tools
Imports System.ComponentModel
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddOutlookContact
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddOutlookContact))
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.bbSelectContact = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
        Me.ButtonBar2 = New ICreate.Controls.Bars.ButtonBar
        Me.bbListView = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbDetailsView = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSmallIconView = New ICreate.Controls.Bars.ButtonBarButton
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.OutlookName = New System.Windows.Forms.ColumnHeader
        Me.OutlookTitle = New System.Windows.Forms.ColumnHeader
        Me.OutlookEmailAddress = New System.Windows.Forms.ColumnHeader
        Me.PhoneNumber = New System.Windows.Forms.ColumnHeader
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.bbLargeIconView = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSortAscending = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSortDescending = New ICreate.Controls.Bars.ButtonBarButton
        Me.ProgressBarAdv1 = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv
        Me.lblReadingMicrosoftOutlookContacts = New System.Windows.Forms.Label
        Me.lblReadingMicrosoftOutlookContacts2 = New System.Windows.Forms.Label
        Me.lblReadingMicrosoftOutlookContacts3 = New System.Windows.Forms.Label
        Me.sep1 = New ICreate.Controls.Bars.ButtonBarSeparator
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.ImageSmallList = Me.ImageList1
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 529)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Bottom
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 2
        Me.ButtonBar1.Size = New System.Drawing.Size(782, 37)
        Me.ButtonBar1.SmallImages = True
        Me.ButtonBar1.TabIndex = 46
        Me.ButtonBar1.Text = "ButtonBar3"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "User 3 16 h p.png")
        '
        'bbSelectContact
        '
        Me.bbSelectContact.Image = CType(resources.GetObject("bbSelectContact.Image"), System.Drawing.Image)
        Me.bbSelectContact.Index = 0
        Me.bbSelectContact.MenuText = "Select Contact"
        Me.bbSelectContact.Name = "bbSelectContact"
        Me.bbSelectContact.Parent = Me.ButtonBar1
        Me.bbSelectContact.Tag = Nothing
        Me.bbSelectContact.Text = "Select Contact"
        '
        'bbCancel
        '
        Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
        Me.bbCancel.Index = 1
        Me.bbCancel.MenuText = "Cancel"
        Me.bbCancel.Name = "bbCancel"
        Me.bbCancel.Parent = Me.ButtonBar1
        Me.bbCancel.Tag = Nothing
        Me.bbCancel.Text = "Cancel"
        '
        'ButtonBar2
        '
        Me.ButtonBar2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar2.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar2.Name = "ButtonBar2"
        Me.ButtonBar2.NumberOfDesignTimeItems = 7
        Me.ButtonBar2.Size = New System.Drawing.Size(782, 32)
        Me.ButtonBar2.TabIndex = 47
        Me.ButtonBar2.Text = "ButtonBar3"
        '
        'bbListView
        '
        Me.bbListView.Image = CType(resources.GetObject("bbListView.Image"), System.Drawing.Image)
        Me.bbListView.Index = 4
        Me.bbListView.MenuText = "List View"
        Me.bbListView.Name = "bbListView"
        Me.bbListView.Parent = Me.ButtonBar2
        Me.bbListView.Tag = Nothing
        Me.bbListView.Text = "List"
        '
        'bbDetailsView
        '
        Me.bbDetailsView.Image = CType(resources.GetObject("bbDetailsView.Image"), System.Drawing.Image)
        Me.bbDetailsView.Index = 3
        Me.bbDetailsView.MenuText = "Details View"
        Me.bbDetailsView.Name = "bbDetailsView"
        Me.bbDetailsView.Parent = Me.ButtonBar2
        Me.bbDetailsView.Tag = Nothing
        Me.bbDetailsView.Text = "Details"
        '
        'bbSmallIconView
        '
        Me.bbSmallIconView.Image = CType(resources.GetObject("bbSmallIconView.Image"), System.Drawing.Image)
        Me.bbSmallIconView.Index = 5
        Me.bbSmallIconView.MenuText = "Small Icon View"
        Me.bbSmallIconView.Name = "bbSmallIconView"
        Me.bbSmallIconView.Parent = Me.ButtonBar2
        Me.bbSmallIconView.Tag = Nothing
        Me.bbSmallIconView.Text = "Small Icons"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.OutlookName, Me.OutlookTitle, Me.OutlookEmailAddress, Me.PhoneNumber})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.LargeImageList = Me.ImageList2
        Me.ListView1.Location = New System.Drawing.Point(0, 32)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(782, 497)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.StateImageList = Me.ImageList1
        Me.ListView1.TabIndex = 48
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'OutlookName
        '
        Me.OutlookName.Text = "Name"
        Me.OutlookName.Width = 200
        '
        'OutlookTitle
        '
        Me.OutlookTitle.Text = "Title"
        Me.OutlookTitle.Width = 150
        '
        'OutlookEmailAddress
        '
        Me.OutlookEmailAddress.Text = "Email Address"
        Me.OutlookEmailAddress.Width = 150
        '
        'PhoneNumber
        '
        Me.PhoneNumber.Text = "Phone Number"
        Me.PhoneNumber.Width = 300
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "User 3 48 h p.png")
        '
        'bbLargeIconView
        '
        Me.bbLargeIconView.Image = CType(resources.GetObject("bbLargeIconView.Image"), System.Drawing.Image)
        Me.bbLargeIconView.Index = 6
        Me.bbLargeIconView.MenuText = "Large Icon View"
        Me.bbLargeIconView.Name = "bbLargeIconView"
        Me.bbLargeIconView.Parent = Me.ButtonBar2
        Me.bbLargeIconView.Tag = Nothing
        Me.bbLargeIconView.Text = "Large Icons"
        '
        'bbSortAscending
        '
        Me.bbSortAscending.Image = CType(resources.GetObject("bbSortAscending.Image"), System.Drawing.Image)
        Me.bbSortAscending.Index = 0
        Me.bbSortAscending.MenuText = "Sort Ascending"
        Me.bbSortAscending.Name = "bbSortAscending"
        Me.bbSortAscending.Parent = Me.ButtonBar2
        Me.bbSortAscending.Tag = Nothing
        Me.bbSortAscending.Text = "Sort Ascending"
        '
        'bbSortDescending
        '
        Me.bbSortDescending.Image = CType(resources.GetObject("bbSortDescending.Image"), System.Drawing.Image)
        Me.bbSortDescending.Index = 1
        Me.bbSortDescending.MenuText = "Sort Descending"
        Me.bbSortDescending.Name = "bbSortDescending"
        Me.bbSortDescending.Parent = Me.ButtonBar2
        Me.bbSortDescending.Tag = Nothing
        Me.bbSortDescending.Text = "Sort Descending"
        '
        'ProgressBarAdv1
        '
        Me.ProgressBarAdv1.BackGradientEndColor = System.Drawing.Color.White
        Me.ProgressBarAdv1.BackGradientStartColor = System.Drawing.Color.LightGray
        Me.ProgressBarAdv1.BackMultipleColors = New System.Drawing.Color(-1) {}
        Me.ProgressBarAdv1.BackSegments = False
        Me.ProgressBarAdv1.BackTubeEndColor = System.Drawing.Color.White
        Me.ProgressBarAdv1.BackTubeStartColor = System.Drawing.Color.LightGray
        Me.ProgressBarAdv1.BorderColor = System.Drawing.Color.Black
        Me.ProgressBarAdv1.CustomWaitingRender = False
        Me.ProgressBarAdv1.FontColor = System.Drawing.Color.White
        Me.ProgressBarAdv1.ForeColor = System.Drawing.Color.SteelBlue
        Me.ProgressBarAdv1.ForegroundImage = Nothing
        Me.ProgressBarAdv1.GradientEndColor = System.Drawing.Color.SteelBlue
        Me.ProgressBarAdv1.GradientStartColor = System.Drawing.Color.SkyBlue
        Me.ProgressBarAdv1.Location = New System.Drawing.Point(14, 289)
        Me.ProgressBarAdv1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressBarAdv1.MultipleColors = New System.Drawing.Color(-1) {}
        Me.ProgressBarAdv1.Name = "ProgressBarAdv1"
        Me.ProgressBarAdv1.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.WaitingGradient
        Me.ProgressBarAdv1.SegmentWidth = 12
        Me.ProgressBarAdv1.Size = New System.Drawing.Size(666, 28)
        Me.ProgressBarAdv1.TabIndex = 49
        Me.ProgressBarAdv1.ThemesEnabled = False
        Me.ProgressBarAdv1.TubeEndColor = System.Drawing.Color.Chartreuse
        Me.ProgressBarAdv1.TubeStartColor = System.Drawing.Color.Gainsboro
        Me.ProgressBarAdv1.WaitingGradientWidth = 400
        '
        'lblReadingMicrosoftOutlookContacts
        '
        Me.lblReadingMicrosoftOutlookContacts.AutoSize = True
        Me.lblReadingMicrosoftOutlookContacts.BackColor = System.Drawing.Color.White
        Me.lblReadingMicrosoftOutlookContacts.Location = New System.Drawing.Point(14, 84)
        Me.lblReadingMicrosoftOutlookContacts.Name = "lblReadingMicrosoftOutlookContacts"
        Me.lblReadingMicrosoftOutlookContacts.Size = New System.Drawing.Size(646, 19)
        Me.lblReadingMicrosoftOutlookContacts.TabIndex = 50
        Me.lblReadingMicrosoftOutlookContacts.Text = "Synergy is attempting to display the contacts found in the Microsoft Outook Addre" & _
            "ss Book."
        '
        'lblReadingMicrosoftOutlookContacts2
        '
        Me.lblReadingMicrosoftOutlookContacts2.AutoSize = True
        Me.lblReadingMicrosoftOutlookContacts2.BackColor = System.Drawing.Color.White
        Me.lblReadingMicrosoftOutlookContacts2.Location = New System.Drawing.Point(14, 119)
        Me.lblReadingMicrosoftOutlookContacts2.Name = "lblReadingMicrosoftOutlookContacts2"
        Me.lblReadingMicrosoftOutlookContacts2.Size = New System.Drawing.Size(544, 19)
        Me.lblReadingMicrosoftOutlookContacts2.TabIndex = 51
        Me.lblReadingMicrosoftOutlookContacts2.Text = "If prompted by Microsoft Outlook, check 'Allow Access' and click on 'Yes'."
        '
        'lblReadingMicrosoftOutlookContacts3
        '
        Me.lblReadingMicrosoftOutlookContacts3.BackColor = System.Drawing.Color.White
        Me.lblReadingMicrosoftOutlookContacts3.Location = New System.Drawing.Point(17, 261)
        Me.lblReadingMicrosoftOutlookContacts3.Name = "lblReadingMicrosoftOutlookContacts3"
        Me.lblReadingMicrosoftOutlookContacts3.Size = New System.Drawing.Size(663, 25)
        Me.lblReadingMicrosoftOutlookContacts3.TabIndex = 52
        Me.lblReadingMicrosoftOutlookContacts3.Text = "Reading Microsoft Outlook Contacts.  Please Wait."
        Me.lblReadingMicrosoftOutlookContacts3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'sep1
        '
        Me.sep1.Index = 2
        Me.sep1.Name = "sep1"
        Me.sep1.Parent = Me.ButtonBar2
        Me.sep1.Tag = Nothing
        '
        'frmAddOutlookContact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 566)
        Me.Controls.Add(Me.lblReadingMicrosoftOutlookContacts3)
        Me.Controls.Add(Me.lblReadingMicrosoftOutlookContacts2)
        Me.Controls.Add(Me.lblReadingMicrosoftOutlookContacts)
        Me.Controls.Add(Me.ProgressBarAdv1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ButtonBar2)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmAddOutlookContact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Outlook Contact"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSelectContact As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ButtonBar2 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbListView As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbDetailsView As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSmallIconView As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents bbLargeIconView As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSortAscending As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSortDescending As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ProgressBarAdv1 As Syncfusion.Windows.Forms.Tools.ProgressBarAdv
    Friend WithEvents lblReadingMicrosoftOutlookContacts As System.Windows.Forms.Label
    Friend WithEvents lblReadingMicrosoftOutlookContacts2 As System.Windows.Forms.Label
    Friend WithEvents lblReadingMicrosoftOutlookContacts3 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents OutlookName As System.Windows.Forms.ColumnHeader
    Friend WithEvents OutlookTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents OutlookEmailAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents PhoneNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents sep1 As ICreate.Controls.Bars.ButtonBarSeparator
#End Region

End Class
