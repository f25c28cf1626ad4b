Imports com.galdalor.pelnevan.synergy.pluginAPI


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVTLCapacity
    Inherits SynergyForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which means Dispose was
        ' called directly. On the finalizer path (False), other managed objects may already have
        ' been finalized, so they are left alone. The Nothing check covers a form whose component
        ' container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, even when components is Nothing, so SynergyForm still
        ' does its own cleanup. It comes after the component release so the container is emptied
        ' while the form is still intact.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblUnitMarketingRaw As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents RectangleShape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents gcNumCont As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents BETANotes As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A bare Dim at class level declares a Private field, so these lists and the values below are
    ''' reachable only from inside frmVTLCapacity. An ArrayList stores its items as Object, so an
    ''' item must be cast, or used late bound, before its members can be read.
    ''' </summary>
    Dim vtlModelList As ArrayList
    Dim shelfModelList As ArrayList
    Dim diskModelList As ArrayList
    Dim vtlSoftwareList As ArrayList
    Dim vtapeDriveList As ArrayList

    ''' <summary>
    ''' Each index starts at 0, like any unassigned Integer field. Read against its list, an index
    ''' is valid only from 0 to Count - 1, so an empty list has no valid index at all.
    ''' </summary>
    Dim curVtlModelIdx As Integer
    Dim curShelfModelIdx As Integer
    Dim curDiskModelIdx As Integer
    Dim curVtlSoftwareIdx As Integer
    Dim curVtapeDriveIdx As Integer

    ''' <summary>
    ''' These counts also start at 0 until assigned.
    ''' </summary>
    Dim numShelves As Integer
    Dim numSpares As Integer
    Dim numDisks As Integer
    ''' <summary>
    ''' rawCap is an Integer, so it holds whole numbers only, from -2,147,483,648 to 2,147,483,647.
    ''' A fractional value converted into it is rounded to the nearest whole number, with halves
    ''' going to the even neighbour: 2.5 becomes 2 and 3.5 becomes 4. A value past either limit
    ''' throws an OverflowException.
    ''' </summary>
    Dim rawCap As Integer

    ''' <summary>
    ''' Decimal keeps fractional values exactly in base ten, so a result such as 12.5 stays 12.5
    ''' here, where rawCap would round it to 12.
    ''' </summary>
    Dim useCap1to1 As Decimal
    Dim custRatio As Decimal

    Dim maxDiskPerLD As Integer

    ''' <summary>
    ''' Starts False, as every Boolean field does, and keeps that value until code in the class
    ''' assigns it.
    ''' </summary>
    Dim initComplete As Boolean
End Class
