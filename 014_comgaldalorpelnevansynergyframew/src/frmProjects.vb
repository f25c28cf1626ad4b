Imports System.IO
Imports System.Collections.Generic
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.databaseManager
Imports System.Web.Services.Protocols
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Drawing
Imports System.Windows.Forms
Imports com.galdalor.pelnevan.synergy.common.exceptions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProjects
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm
    Implements IMyPortfolioProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents bbImportFromXML As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents mnuNothingTag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bbTop As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents tbSearch As System.Windows.Forms.TextBox
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents sep1 As ICreate.Controls.Bars.ButtonBarSeparator
    Friend WithEvents bbSearch As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents layoutForm As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' tvProjects is a Syncfusion TreeViewAdv, so its nodes are TreeNodeAdv objects rather than
    ''' standard TreeNode objects, and the node fields of this class use that type to match.
    ''' </summary>
    Friend WithEvents tvProjects As Syncfusion.Windows.Forms.Tools.TreeViewAdv
    Friend WithEvents ShowHiddenNodesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSolutionsAddProjectFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PublishToEALToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProjectsImportSolution As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSolutionExportSolution As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents splitterMain As System.Windows.Forms.SplitContainer
    Friend WithEvents layoutRight As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbIcon As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTitleRight As System.Windows.Forms.Label
    Friend WithEvents layoutTree As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bbTree As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents btnExpand As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents btnCollapse As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents btnPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents btnSave As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ButtonBarSeparator1 As ICreate.Controls.Bars.ButtonBarSeparator
    Friend WithEvents btnPublish As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents btnEnvLibrary As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These are compile-time constants, so changing a server or parameter here needs a rebuild and
    ''' applies to every use in the class.
    ''' </summary>
    Const EL_SERVER_PROD As String = "el-prod.example"
    Const EL_SERVER_TEST As String = "el-test.example"
    Const EL_PARAM_PROD As String = ""
    Const EL_PARAM_DEV As String = "?devData=true"
    ''' <summary>
    ''' A format string where {0} takes a server name, such as one of the two server constants
    ''' above, and {1} takes one of the parameter constants. String.Format given fewer than two
    ''' arguments throws FormatException.
    ''' </summary>
    Const EL_SERVER_URL As String = "http://{0}/RulesProcessor/elSearch.htm{1}"
    ''' <summary>
    ''' Only {0} is used here, for the server name. String.Format ignores any extra arguments, so
    ''' passing a parameter constant as well has no effect on the result.
    ''' </summary>
    Const EL_PUBLISH_URL As String = "http://{0}/raptor/RaptorServices"

    Private sr As StreamWriter
    ''' <summary>
    ''' Declared without an initializer, so it is Nothing until assigned, and calling a member on it
    ''' before then throws NullReferenceException.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Typed as TreeNodeAdv, so it can hold any node of tvProjects, or Nothing when no node is
    ''' stored; it starts as Nothing.
    ''' </summary>
    Private m_OldSelectNode As TreeNodeAdv
    ''' <summary>
    ''' Stored as an Integer rather than a node reference, so it starts at 0 rather than Nothing.
    ''' </summary>
    Private m_CutCopyNode As Integer
    ''' <summary>
    ''' Starts as Nothing, which differs from an empty string when compared with Is Nothing.
    ''' </summary>
    Private originalText As String

    ''' <summary>
    ''' Holds a TreeNodeAdv reference and starts as Nothing, so code reading it must allow for no
    ''' node being set.
    ''' </summary>
    Private currentSourceNode As TreeNodeAdv
    ''' <summary>
    ''' Typed as the base Control class so any control can be stored here; it starts as Nothing.
    ''' </summary>
    Private ctrlDetails As Control

    ''' <summary>
    ''' Has no As clause, so the constant takes the type Boolean from its literal. Because it is a
    ''' constant, any If that tests it is decided at compile time, and the other branch is never
    ''' reached at run time.
    ''' </summary>
    Const bPublishThroughNowProxy = True

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws, so the
        ' base form's cleanup is not skipped.
        Try
            ' The components are disposed only on an explicit Dispose call, where disposing is
            ' True. When Dispose runs from a finalizer, other managed objects may already be
            ' finalized. components is Nothing when the designer created no components that need
            ' disposal, and this test skips it then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base form apply the same
            ' explicit-versus-finalizer rule to its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
