Imports com.galdalor.pelnevan.synergy.licensing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control below is a Friend WithEvents field. VB turns each one into a property, so any
    ''' handler declared with Handles on that field is hooked when an instance is assigned and
    ''' unhooked when the field is replaced or set to Nothing. Each field stays Nothing until
    ''' InitializeComponent runs in the constructor, so no code may read these controls before that.
    ''' </summary>
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSave As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' TabPage1 to TabPage6 keep designer-style names, while other pages such as Startup, Network
    ''' and LicenseKeys carry descriptive ones. Handlers and other code reach a page only through
    ''' its field, so renaming a field here means renaming every Handles clause and reference that
    ''' uses it, or the build fails.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' SaveFileDialog1 is a component rather than a control, so it never appears on any tab. It
    ''' shows only when code calls ShowDialog, which blocks until the user picks a path or cancels,
    ''' and the result must be checked before FileName is used.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' ToolTip1 holds no text of its own. A control shows a hint only after SetToolTip has been
    ''' called for that control, and one ToolTip instance serves every control on the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox is used for the add-license result rather than a Label, so the user can select and
    ''' copy the message text as long as the box stays enabled.
    ''' </summary>
    Friend WithEvents txtAddLicenseResultMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnLoadLicenseKeysFromLocalDisk As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' LicenseKeys, Support, Metrics, FormulaTweaks, Localization, Network, AutoComplete,
    ''' FileResources and Startup are tab pages. A page shows only once it is in TabControl1's
    ''' TabPages collection, and its index there sets its place in the tab strip, not the order of
    ''' these declarations.
    ''' </summary>
    Friend WithEvents LicenseKeys As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents LicenseInfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    ''' <summary>
    ''' lbFeatures shows each object in Items by its ToString text. SelectedIndex is -1 when nothing
    ''' is selected, so code reading the selection must handle that case before indexing Items.
    ''' </summary>
    Friend WithEvents lbFeatures As System.Windows.Forms.ListBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtExpireDate and txtExpireDays hold expiry details as text. Any value read back from them
    ''' needs parsing, and an empty box gives nothing to parse.
    ''' </summary>
    Friend WithEvents txtExpireDate As System.Windows.Forms.TextBox
    Friend WithEvents txtExpireDays As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txtproductName As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    ''' <summary>
    ''' lbLicenseKeys follows the same rule as lbFeatures: with no selection, SelectedIndex is -1
    ''' and SelectedItem is Nothing. A delete or detail action must check for this first.
    ''' </summary>
    Friend WithEvents lbLicenseKeys As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cbShowTips As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' TabControl1 hosts all the pages. Setting SelectedTab or SelectedIndex from code raises the
    ''' same selection events as a user click, so handlers on those events also run during
    ''' code-driven switches.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents btAddLicense As System.Windows.Forms.Button
    Friend WithEvents btDeleteLicense As System.Windows.Forms.Button
    ''' <summary>
    ''' RbtExpireDays, RbtNoExpire and RbtKeyExpired show the expiry state. Inside one parent with
    ''' AutoCheck on, checking one clears the others, so at most one of the three reads as checked
    ''' at a time.
    ''' </summary>
    Friend WithEvents RbtExpireDays As System.Windows.Forms.RadioButton
    Friend WithEvents RbtNoExpire As System.Windows.Forms.RadioButton
    Friend WithEvents RbtKeyExpired As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ProductList As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    ''' <summary>
    ''' featurePanel is a Panel. Controls added to its Controls collection at run time are disposed
    ''' with it when the form disposes its controls, so they need no separate cleanup. Removing them
    ''' from the collection does not dispose them.
    ''' </summary>
    Friend WithEvents featurePanel As System.Windows.Forms.Panel
    Friend WithEvents btRequestLicense As System.Windows.Forms.Button
    Friend WithEvents btDeactivateGaldaLorSynergy As System.Windows.Forms.Button
    Friend WithEvents gbDeactivateGaldaLorSynergy As System.Windows.Forms.GroupBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents grpAuthentication As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' cbSaveCredentials, txtUsername and txtPassword make up the proxy sign-in group. A TextBox
    ''' masks input only when PasswordChar or UseSystemPasswordChar is set, and even then its Text
    ''' property returns the plain string.
    ''' </summary>
    Friend WithEvents cbSaveCredentials As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUsername As System.Windows.Forms.Label

    ''' <summary>
    ''' licManager is of type LicenseManager from the imported licensing namespace. As a
    ''' reference-type field it starts as Nothing, so any member that uses it must first assign it,
    ''' or a NullReferenceException is raised.
    ''' </summary>
    Private licManager As LicenseManager

    ''' <summary>
    ''' InitializeComponent must be the first step, because it creates every control field above and
    ''' adds the designer's components to the container. Any code placed after it may rely on those
    ''' fields being set, but code placed before it would find them Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base class disposal always runs, even if disposing the
        ' container throws, so the window handle and child controls are still released.
        Try
            ' disposing is False when the call comes from the finalizer, and managed objects must
            ' not be touched then. components is Nothing when the designer registered no
            ' component, so both checks guard the container's Dispose call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose disposes the child controls and releases the handle. It must
            ' run last, because the container's components may still refer to those controls while
            ' they are being disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
