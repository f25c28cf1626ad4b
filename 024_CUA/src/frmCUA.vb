Option Strict On
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports System.IO
Imports SynergyDatabaseInterface


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCUA
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The Try/Finally makes the base form's Dispose run even if disposing the component
            ' container throws, so the window handle and child controls are still released.
            If disposing AndAlso components IsNot Nothing Then
                ' When disposing is False the call comes from the finalizer, where other managed
                ' objects may already be collected, so the container is touched only on an
                ' explicit Dispose. It also stays Nothing if the designer created no components
                ' that need it.
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base form apply the same
            ' explicit-versus-finalizer rule to its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind with Handles clauses and moves them to the new object
    ''' automatically if a field is reassigned. Friend makes each control reachable from anywhere in
    ''' the assembly, not only from this form.
    ''' </summary>
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CUAStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents mainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents reviewTab As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents systemID As System.Windows.Forms.TextBox
    Friend WithEvents release As System.Windows.Forms.TextBox
    Friend WithEvents serialNumber As System.Windows.Forms.TextBox
    Friend WithEvents systemModel As System.Windows.Forms.TextBox
    Friend WithEvents systemName As System.Windows.Forms.TextBox
    Friend WithEvents adviseTab As System.Windows.Forms.TabPage
    Friend WithEvents importTab As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ProgressBar.Value must stay between Minimum and Maximum, or the setter throws
    ''' ArgumentOutOfRangeException. Any code advancing this bar or asupProgressBar has to clamp to
    ''' that range. For example, with Maximum 100, setting 101 fails.
    ''' </summary>
    Friend WithEvents sectionProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents AsupSearchControl1 As com.galdalor.pelnevan.synergy.AsupWrangler.AsupSearchControl
    Friend WithEvents openButton As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents systemTree As System.Windows.Forms.TreeView
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents configTab As System.Windows.Forms.TabControl
    Friend WithEvents slots As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The six text boxes in this run pair by name with the slot, adapter, port, loop, shelf and
    ''' disk tab pages. Each page holds one box.
    ''' </summary>
    Friend WithEvents slotText As System.Windows.Forms.TextBox
    Friend WithEvents adapters As System.Windows.Forms.TabPage
    Friend WithEvents adapterText As System.Windows.Forms.TextBox
    Friend WithEvents ports As System.Windows.Forms.TabPage
    Friend WithEvents portText As System.Windows.Forms.TextBox
    Friend WithEvents loops As System.Windows.Forms.TabPage
    Friend WithEvents loopText As System.Windows.Forms.TextBox
    Friend WithEvents shelves As System.Windows.Forms.TabPage
    Friend WithEvents shelfText As System.Windows.Forms.TextBox
    Friend WithEvents disks As System.Windows.Forms.TabPage
    Friend WithEvents disksText As System.Windows.Forms.TextBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents partnerTree As System.Windows.Forms.TreeView
    Friend WithEvents AsupSectionLoader1 As com.galdalor.pelnevan.synergy.AsupWrangler.AsupSectionLoader
    Friend WithEvents AsupSearchResults1 As com.galdalor.pelnevan.synergy.AsupWrangler.AsupSearchResults
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents progressLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents asupProgressBar As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' A LinkLabel only raises LinkClicked when clicked and opens nothing by itself, so any action
    ''' these two links take depends on a handler.
    ''' </summary>
    Friend WithEvents Open_CUA_Templates As System.Windows.Forms.LinkLabel
    Friend WithEvents EmailFeedback As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents powerCordGroup As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons that share one parent container clear each other automatically. A pair such as
    ''' these two, or mpYes and mpNo, can then have only one button checked at a time.
    ''' </summary>
    Friend WithEvents thirdPartyCabinet As System.Windows.Forms.RadioButton
    Friend WithEvents GaldaLorCabinet As System.Windows.Forms.RadioButton
    Friend WithEvents Advise As System.Windows.Forms.Button
    Friend WithEvents upgradeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so under Option Strict On it needs an explicit conversion
    ''' such as CInt before it is used as an Integer count. CInt rounds halves to even, so 2.5
    ''' becomes 2.
    ''' </summary>
    Friend WithEvents itemQuantity As System.Windows.Forms.NumericUpDown
    Friend WithEvents Clear As System.Windows.Forms.Button
    Friend WithEvents Remove As System.Windows.Forms.Button
    Friend WithEvents addButton As System.Windows.Forms.Button
    Friend WithEvents loopCombo As System.Windows.Forms.ComboBox
    Friend WithEvents capacityCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents driveTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents diskShelfCombo As System.Windows.Forms.ComboBox
    Friend WithEvents quoteGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DisttoNextShelfComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents outputButton As System.Windows.Forms.Button
    Friend WithEvents thirdPartyPower As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Autosupportdisabledtext As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DataGridView row and column indices start at 0, unlike the Collection fields below, which
    ''' start at 1.
    ''' </summary>
    Friend WithEvents quoteQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quotePartNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quoteDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Option Strict On blocks implicit String-to-Integer conversion. Numbers written to or read
    ''' from these slot, port, drive and capacity boxes need an explicit ToString or parse.
    ''' </summary>
    Friend WithEvents availableSlots As System.Windows.Forms.TextBox
    Friend WithEvents freeSlots As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents usedSlots As System.Windows.Forms.TextBox
    Friend WithEvents storageGroup As System.Windows.Forms.GroupBox
    Friend WithEvents unidentifiedDrives As System.Windows.Forms.TextBox
    Friend WithEvents l_unidentifiedDrives As System.Windows.Forms.Label
    Friend WithEvents tb_expansionDrives As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tb_currentDriveCount As System.Windows.Forms.TextBox
    Friend WithEvents numberofshelves As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tb_maxDriveCount As System.Windows.Forms.TextBox
    Friend WithEvents tb_expansionTB As System.Windows.Forms.TextBox
    Friend WithEvents Numberofloops As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tb_currentRawTB As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tb_maxRawTB As System.Windows.Forms.TextBox
    Friend WithEvents freePorts As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents usedPorts As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents installedPorts As System.Windows.Forms.TextBox
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents driveType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents capacity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Speed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents existingLoop As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DisttoNextShelf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents multipathGroup As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents mpNo As System.Windows.Forms.RadioButton
    Friend WithEvents mpYes As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel

    ''' <summary>
    ''' A Stream keeps its source open until it is closed or disposed. The components container
    ''' disposed above holds only what was added to it, so closing this stream and partnerStream
    ''' falls to whoever assigns them.
    ''' </summary>
    Dim systemStream As Stream
    Dim partnerStream As Stream

End Class
