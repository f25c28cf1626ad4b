<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSynergyCommon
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

    'Required by the Winforms Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Winforms Designer
    'It can be modified using the Winforms Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSynergyCommon))
        Me.imgListMyPortfolio = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'imgListMyPortfolio
        '
        Me.imgListMyPortfolio.ImageStream = CType(resources.GetObject("imgListMyPortfolio.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListMyPortfolio.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListMyPortfolio.Images.SetKeyName(0, "Cog")
        Me.imgListMyPortfolio.Images.SetKeyName(1, "Server")
        Me.imgListMyPortfolio.Images.SetKeyName(2, "Database")
        Me.imgListMyPortfolio.Images.SetKeyName(3, "HardDiskDrive")
        Me.imgListMyPortfolio.Images.SetKeyName(4, "Calculator")
        Me.imgListMyPortfolio.Images.SetKeyName(5, "TraditionalVol")
        Me.imgListMyPortfolio.Images.SetKeyName(6, "Aggregate")
        Me.imgListMyPortfolio.Images.SetKeyName(7, "FlexVol")
        Me.imgListMyPortfolio.Images.SetKeyName(8, "Lun")
        Me.imgListMyPortfolio.Images.SetKeyName(9, "PinBlack")
        Me.imgListMyPortfolio.Images.SetKeyName(10, "PinRed")
        Me.imgListMyPortfolio.Images.SetKeyName(11, "PinBlue")
        Me.imgListMyPortfolio.Images.SetKeyName(12, "PinGreen")
        Me.imgListMyPortfolio.Images.SetKeyName(13, "MetaLun")
        Me.imgListMyPortfolio.Images.SetKeyName(14, "PieChart")
        Me.imgListMyPortfolio.Images.SetKeyName(15, "LineGraph")
        Me.imgListMyPortfolio.Images.SetKeyName(16, "FolderClosed")
        Me.imgListMyPortfolio.Images.SetKeyName(17, "FolderOpen")
        Me.imgListMyPortfolio.Images.SetKeyName(18, "TriangleBlue")
        Me.imgListMyPortfolio.Images.SetKeyName(19, "PencilDocument")
        Me.imgListMyPortfolio.Images.SetKeyName(20, "Appointment")
        Me.imgListMyPortfolio.Images.SetKeyName(21, "FloppyDrive")
        Me.imgListMyPortfolio.Images.SetKeyName(22, "UserGroup")
        Me.imgListMyPortfolio.Images.SetKeyName(23, "Stopwatch")
        Me.imgListMyPortfolio.Images.SetKeyName(24, "ReportPieChart")
        Me.imgListMyPortfolio.Images.SetKeyName(25, "UserGroup1")
        Me.imgListMyPortfolio.Images.SetKeyName(26, "WorldWideWeb")
        Me.imgListMyPortfolio.Images.SetKeyName(27, "OfficeBlock")
        Me.imgListMyPortfolio.Images.SetKeyName(28, "User")
        Me.imgListMyPortfolio.Images.SetKeyName(29, "HardHatMale")
        Me.imgListMyPortfolio.Images.SetKeyName(30, "WhiteCoatMale")
        Me.imgListMyPortfolio.Images.SetKeyName(31, "Spy")
        Me.imgListMyPortfolio.Images.SetKeyName(32, "Note")
        '
        'frmSynergyCommon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(282, 257)
        Me.Name = "frmSynergyCommon"
        Me.Text = "frmSynergyCommon"
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents imgListMyPortfolio As System.Windows.Forms.ImageList

End Class
