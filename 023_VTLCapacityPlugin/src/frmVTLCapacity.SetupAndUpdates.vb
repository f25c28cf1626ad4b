Imports System.IO
Imports System.Xml
Imports System.Math
Imports System.Globalization

Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.common.modXmlUtil

Partial Public Class frmVTLCapacity
    Inherits SynergyForm

    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal data As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, data)
    End Sub

    ''' <summary>
    ''' Lists and indices are reset before InitializeComponent, and initComplete stays False until
    ''' the lists are loaded and bound, so SelectedIndexChanged events raised while the combo boxes
    ''' get their DataSource only record an index and do not run the update methods on half-built
    ''' data.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        vtlModelList = New ArrayList
        shelfModelList = New ArrayList
        diskModelList = New ArrayList
        vtlSoftwareList = New ArrayList
        vtapeDriveList = New ArrayList

        ' Indices start at 0, the first item of each list, which the update methods read before
        ' the user selects anything.
        curVtlModelIdx = 0
        curShelfModelIdx = 0
        curDiskModelIdx = 0
        curVtlSoftwareIdx = 0
        curVtapeDriveIdx = 0

        numShelves = 1
        numSpares = 1

        numDisks = 0
        rawCap = 0
        useCap1to1 = 0
        ' custRatio starts at 1, so at start the custom-ratio figure equals the 1:1 figure.
        custRatio = 1

        maxDiskPerLD = 0
        initComplete = False

        InitializeComponent()
        ' InitData must fill the lists before Populate_Controls binds them, because the update
        ' calls below index the lists directly and need at least one item in each.
        Me.InitData()
        Me.Populate_Controls()

        initComplete = True
        ' The order matters: UpdateMaxShelves sets the shelf spinner range before the disk count
        ' reads it, UpdateTotalNumDisks sets numDisks for SetDefaultHotSpares, SetDefaultHotSpares
        ' sets numSpares for UpdateCapacity, and UpdateCapacity sets useCap1to1 for UpdateVtapes.
        Me.UpdateNotes()
        Me.UpdateControllers()
        Me.UpdateMaxShelves()
        Me.UpdateTotalNumDisks()
        Me.SetDefaultHotSpares()
        Me.UpdateCapacity()
        Me.UpdateVtapes()
    End Sub

    ''' <summary>
    ''' Each combo box shows one field of the objects in its list; the handlers use only
    ''' SelectedIndex, which maps straight back to the same position in that list.
    ''' </summary>
    Private Sub Populate_Controls()
        Me.SuspendLayout()
        With Me.cbModel
            .DataSource = vtlModelList
            .DisplayMember = "desc"
            .ValueMember = "id"
        End With
        With Me.cbShelfMod
            .DataSource = shelfModelList
            .DisplayMember = "desc"
        End With
        With Me.cbDiskMod
            .DataSource = diskModelList
            .DisplayMember = "desc"
        End With
        With Me.cbSoftware
            .DataSource = vtlSoftwareList
            .DisplayMember = "version"
        End With
        With Me.cbTapeModel
            .DataSource = vtapeDriveList
            .DisplayMember = "name"
        End With
        Me.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Product data comes from the text of the embedded VtlProdInfo resource rather than a file;
    ''' XmlResolver is set to Nothing so the reader resolves no external references while loading.
    ''' </summary>
    Private Function getVtlXml() As XmlDocument
        Dim myReader As TextReader
        Dim myXMLReader As Object
        Dim doc As XmlDocument = New XmlDocument

        myReader = New StringReader(My.Resources.VtlProdInfo.ToString())
        myXMLReader = New XmlTextReader(myReader) With {.XmlResolver = Nothing}
        doc.Load(myXMLReader)
        If myXMLReader IsNot Nothing Then
            myXMLReader.Close()
        End If
        Return doc
    End Function

    ''' <summary>
    ''' Each section of the product XML is read the same way: for every matching element, its child
    ''' elements fill one new object by tag name, unlisted tags are ignored, and the object is added
    ''' only if its key text (desc, version or name) is non-empty, so list order follows document
    ''' order.
    ''' </summary>
    Private Sub InitData()
        Dim doc As XmlDocument = getVtlXml()
        Dim nodes As XmlNodeList = doc.GetElementsByTagName("vtlModel")

        ' Load VTL Model info
        For Each vtl As XmlNode In nodes
            Dim vtlList As XmlNodeList = vtl.ChildNodes
            Dim myVtl As VtlModel = New VtlModel

            For Each vtlData As XmlNode In vtlList
                ' Only element children are read; text, whitespace and comment nodes fall through
                ' this check.
                Select Case vtlData.NodeType
                    Case XmlNodeType.Element

                        Select Case vtlData.Name
                            Case "desc"
                                myVtl.desc = vtlData.InnerText
                            Case "controllers"
                                Parse_Integer(vtlData.InnerText, myVtl.controllers)
                            Case "partNum"
                                myVtl.partNum = vtlData.InnerText
                            Case "slots"
                                Parse_Integer(vtlData.InnerText, myVtl.slots)
                            Case "maxCompr"
                                Parse_Integer(vtlData.InnerText, myVtl.maxCompr)
                            Case "maxFibre"
                                Parse_Integer(vtlData.InnerText, myVtl.maxFibre)
                            Case "minShelves"
                                Parse_Integer(vtlData.InnerText, myVtl.minShelves)
                            Case "maxShelves"
                                Parse_Integer(vtlData.InnerText, myVtl.maxShelves)
                            Case "maxShelvesPerLoop"
                                Parse_Integer(vtlData.InnerText, myVtl.maxShelvesPerLoop)
                            Case "notes"
                                myVtl.notes = vtlData.InnerText
                        End Select
                End Select
            Next

            If (myVtl.desc <> "") Then
                vtlModelList.Add(myVtl)
            End If
        Next

        ' Load shelf model info
        nodes = doc.GetElementsByTagName("vtlShelfModel")
        For Each shelf As XmlNode In nodes
            Dim shelfList As XmlNodeList = shelf.ChildNodes
            Dim myShelf As ShelfModel = New ShelfModel

            For Each shelfData As XmlNode In shelfList
                Select Case shelfData.NodeType
                    Case XmlNodeType.Element

                        Select Case shelfData.Name
                            Case "desc"
                                myShelf.desc = shelfData.InnerText
                            Case "bays"
                                Parse_Integer(shelfData.InnerText, myShelf.bays)
                            Case "partNum"
                                myShelf.partNum = shelfData.InnerText
                            Case "notes"
                                myShelf.notes = shelfData.InnerText
                        End Select
                End Select
            Next

            If (myShelf.desc <> "") Then
                shelfModelList.Add(myShelf)
            End If
        Next

        ' Load disk model info
        nodes = doc.GetElementsByTagName("vtlDiskModel")
        For Each disk As XmlNode In nodes
            Dim diskList As XmlNodeList = disk.ChildNodes
            Dim myDisk As DiskModel = New DiskModel

            For Each diskData As XmlNode In diskList
                Select Case diskData.NodeType
                    Case XmlNodeType.Element

                        Select Case diskData.Name
                            Case "desc"
                                myDisk.desc = diskData.InnerText
                            Case "size"
                                ' Decimal fields are parsed with NumberStyles.Any and fmtEnUs as
                                ' the format provider, and a value that fails to parse becomes 0.
                                If (Decimal.TryParse(diskData.InnerText, System.Globalization.NumberStyles.Any, fmtEnUs, myDisk.size) = False) Then
                                    myDisk.size = 0
                                End If
                            Case "partNum"
                                myDisk.partNum = diskData.InnerText
                            Case "notes"
                                myDisk.notes = diskData.InnerText
                        End Select
                End Select
            Next

            If (myDisk.desc <> "") Then
                diskModelList.Add(myDisk)
            End If
        Next

        ' Load Software info
        nodes = doc.GetElementsByTagName("vtlOs")
        For Each vera As XmlNode In nodes
            Dim veraList As XmlNodeList = vera.ChildNodes
            Dim myVer As VtlSoftware = New VtlSoftware

            For Each veraData As XmlNode In veraList
                Select Case veraData.NodeType
                    Case XmlNodeType.Element

                        Select Case veraData.Name
                            Case "version"
                                myVer.version = veraData.InnerText
                            Case "overhead"
                                If (Decimal.TryParse(veraData.InnerText, System.Globalization.NumberStyles.Any, fmtEnUs, myVer.overhead) = False) Then
                                    myVer.overhead = 0
                                End If
                            Case "maxLD"
                                ' maxLD is parsed as UInt32, which UpdateCapacity widens to Long
                                ' before dividing.
                                If (UInt32.TryParse(veraData.InnerText, System.Globalization.NumberStyles.Any, fmtEnUs, myVer.maxLD) = False) Then
                                    myVer.maxLD = 0
                                End If
                            Case "maxDiskPerLD"
                                Parse_Integer(veraData.InnerText, myVer.maxDiskPerLD)
                            Case "hotSpare"
                                Parse_Integer(veraData.InnerText, myVer.hotSpare)
                            Case "notes"
                                myVer.notes = veraData.InnerText
                        End Select

                End Select
            Next

            If (myVer.version <> "") Then
                vtlSoftwareList.Add(myVer)
            End If
        Next

        ' This section uses capitalised tag names ("Name", "Raw_Capacity"), unlike the lowercase
        ' tags of the other sections, and matches them in that form.
        nodes = doc.GetElementsByTagName("vtapeDrive")
        For Each vtape As XmlNode In nodes
            Dim vtapeList As XmlNodeList = vtape.ChildNodes
            Dim myVtape As VtapeDrive = New VtapeDrive

            For Each vtapeData As XmlNode In vtapeList
                Select Case vtapeData.NodeType
                    Case XmlNodeType.Element
                        Select Case vtapeData.Name
                            Case "Name"
                                myVtape.name = vtapeData.InnerText
                            Case "Raw_Capacity"
                                If (Decimal.TryParse(vtapeData.InnerText, System.Globalization.NumberStyles.Any, fmtEnUs, myVtape.rawCapacity) = False) Then
                                    myVtape.rawCapacity = 0
                                End If
                        End Select
                End Select
            Next

            If (myVtape.name <> "") Then
                vtapeDriveList.Add(myVtape)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Joins the notes of the selected model, software, disk and shelf, in that order, separated by
    ''' blank lines; like the other Update methods it reads the lists at the stored indices, so each
    ''' index must point at an existing item.
    ''' </summary>
    Public Sub UpdateNotes()
        Dim myVtl As VtlModel = New VtlModel
        myVtl = vtlModelList(curVtlModelIdx)

        Dim myShelf As ShelfModel = New ShelfModel
        myShelf = shelfModelList(curShelfModelIdx)

        Dim myDisk As DiskModel = New DiskModel
        myDisk = diskModelList(curDiskModelIdx)

        Dim mySw As VtlSoftware = New VtlSoftware
        mySw = vtlSoftwareList(curVtlSoftwareIdx)

        tbNotes.Text = myVtl.notes + _
            vbCrLf + vbCrLf + _
            mySw.notes + _
            vbCrLf + vbCrLf + _
            myDisk.notes + _
            vbCrLf + vbCrLf + _
            myShelf.notes
    End Sub

    ''' <summary>
    ''' The gauge shows the controller count of the selected model.
    ''' </summary>
    Public Sub UpdateControllers()
        Dim myVtl As VtlModel = New VtlModel
        myVtl = vtlModelList(curVtlModelIdx)

        Me.gcNumCont.NumericIndicators("Indicator1").Value = myVtl.controllers
    End Sub

    ''' <summary>
    ''' Setting Minimum and Maximum on the NumericUpDown moves its Value into the new range when it
    ''' falls outside, which changes the shelf count that UpdateTotalNumDisks reads.
    ''' </summary>
    Public Sub UpdateMaxShelves()
        Dim myVtl As VtlModel = New VtlModel
        myVtl = vtlModelList(curVtlModelIdx)

        Me.lblMinShelves.Text = "Min. " & myVtl.minShelves
        Me.nUpDnNumShelves.Minimum = myVtl.minShelves
        Me.lblMaxShelves.Text = "Max. " & myVtl.maxShelves
        Me.nUpDnNumShelves.Maximum = myVtl.maxShelves
    End Sub

    ''' <summary>
    ''' Total disks are shelves times bays, e.g. 3 shelves of 16 bays give 48; the result goes to
    ''' numDisks and to the gauge that UpdateCapacity reads for raw capacity.
    ''' </summary>
    Public Sub UpdateTotalNumDisks()
        Dim myShelf As ShelfModel = New ShelfModel
        myShelf = shelfModelList(curShelfModelIdx)

        numDisks = Me.nUpDnNumShelves.Value * myShelf.bays
        Me.gcTotalDisks.NumericIndicators("Indicator1").Value = numDisks
    End Sub

    Public Sub UpdateCapacity()
        Dim myDisk As DiskModel = New DiskModel
        myDisk = diskModelList(curDiskModelIdx)

        Dim mySw As VtlSoftware = New VtlSoftware
        mySw = vtlSoftwareList(curVtlSoftwareIdx)

        Dim numRgLargeType, numRgSmallType As Integer

        ' Raw capacity is disk size times total disks divided by 1000, e.g. 48 disks of size 2000
        ' show 96.
        Me.gcRawCap.NumericIndicators("Indicator1").Value = myDisk.size * Me.gcTotalDisks.NumericIndicators("Indicator1").Value / 1000

        ' A RAID group holds at most maxLD \ size + 1 disks, capped by the version's maxDiskPerLD;
        ' with maxLD 16000, size 2000 and a cap of 12 this gives Min(9, 12) = 9. The size is
        ' converted to Int64 first, so a fractional size is rounded.
        maxDiskPerLD = CInt(Math.Min(CLng(mySw.maxLD) \ Convert.ToInt64(myDisk.size) + 1, mySw.maxDiskPerLD))

        ' Disks left after hot spares are split into full groups of maxDiskPerLD, with a
        ' remainder, e.g. 96 disks and 2 spares give 94 \ 9 = 10 full groups and 94 Mod 9 = 4 left
        ' over.
        numRgLargeType = (numDisks - numSpares) \ maxDiskPerLD   ' a/b rounds down
        numRgSmallType = (numDisks - numSpares) Mod maxDiskPerLD ' REMAINDER ON DIVISION
        ' numSpareDisksInLast is how many disks the remainder lacks to form a group one disk
        ' smaller; if enough full groups exist, that many give up one disk each, so 10 full and 4
        ' left becomes 6 large groups of 9 plus 5 small groups of 8, using all 94 disks.
        Dim numSpareDisksInLast = (maxDiskPerLD - 1) - numRgSmallType
        If numRgSmallType > 0 AndAlso numSpareDisksInLast <= numRgLargeType Then
            numRgLargeType = numRgLargeType - numSpareDisksInLast
            numRgSmallType = numSpareDisksInLast + 1
        Else
            numRgSmallType = 0
        End If

        ' Usable capacity leaves out one disk per group, large or small: 6 × 8 + 5 × 7 = 83 disks,
        ' times size 2000 divided by 1000 gives 166.
        useCap1to1 = numRgLargeType * (maxDiskPerLD - 1) + _
                numRgSmallType * (maxDiskPerLD - 2)
        useCap1to1 = useCap1to1 * myDisk.size / 1000

        Me.lblRgLargeType.Text = CStr(maxDiskPerLD - 1) + " + 1 @"
        Me.gcRgLargeNum.NumericIndicators("Indicator1").Value = numRgLargeType
        Me.gcRgSmallNum.NumericIndicators("Indicator1").Value = numRgSmallType

        ' The small-group label is shown only when small groups exist, and then reads one less
        ' than the large-group label, e.g. "7 + 1 @" beside "8 + 1 @".
        If numRgSmallType > 0 Then
            Me.lblRgSmallType.Text = CStr(maxDiskPerLD - 2) + " + 1 @"
        Else
            Me.lblRgSmallType.Text = ""
        End If

        ' The software overhead is a fraction taken off usable capacity, e.g. an overhead of 0.05
        ' turns 166 into 157.7.
        useCap1to1 = useCap1to1 * (1 - mySw.overhead)

        ' The compressed figures scale the 1:1 value: 2:1 doubles it and the custom figure
        ' multiplies it by custRatio.
        Me.lblVal1to1.Text = String.Format("{0:N}", useCap1to1)
        Me.lblVal2to1.Text = String.Format("{0:N}", useCap1to1 * 2)
        Me.lblValCustTo1.Text = String.Format("{0:N}", custRatio * useCap1to1)

    End Sub

    ''' <summary>
    ''' Default spares are one per hotSpare disks, rounded up by (numDisks - 1) \ hotSpare + 1, e.g.
    ''' 48 disks with hotSpare 30 give 47 \ 30 + 1 = 2 and 30 disks give 1; a hotSpare of 0 or less
    ''' falls back to 1 spare.
    ''' </summary>
    Public Sub SetDefaultHotSpares()
        Dim mySw As VtlSoftware = New VtlSoftware
        mySw = vtlSoftwareList(curVtlSoftwareIdx)
        If mySw.hotSpare > 0 Then
            numSpares = (numDisks - 1) \ mySw.hotSpare + 1
        Else
            numSpares = 1
        End If
        ' The value goes both to the spinner that sets the spare count and to the "Default" label.
        Me.nUpDnHotSpares.Value = numSpares
        Me.lblHotSpareDefault.Text = "Default " & numSpares
    End Sub

    ''' <summary>
    ''' The tape count is usable 1:1 capacity times 1000 divided by one virtual tape's raw capacity;
    ''' \ converts the Decimal operands to Long, so the count is whole, e.g. 157.7 gives 157700 \
    ''' 800 = 197.
    ''' </summary>
    Public Sub UpdateVtapes()
        Dim myTapeDrive As VtapeDrive = New VtapeDrive
        myTapeDrive = vtapeDriveList.Item(curVtapeDriveIdx)

        ' The warning is hidden first and shown again only if either count exceeds 10000, so it
        ' always matches the current figures.
        Me.pbMaxTapesWarning.Visible = False

        Me.gcTapeRawCapacity.NumericIndicators("Indicator1").Value = myTapeDrive.rawCapacity
        Me.lblNumTapes1to1.Text = String.Format("{0:N0}", (useCap1to1 * 1000 \ myTapeDrive.rawCapacity))
        If ((useCap1to1 * 1000 \ myTapeDrive.rawCapacity) > 10000) Then
            lblNumTapes1to1.ForeColor = Color.Red
            pbMaxTapesWarning.Visible = True
        Else
            lblNumTapes1to1.ForeColor = Color.Black
        End If
        ' The 2:1 count doubles the whole 1:1 count rather than dividing the doubled capacity,
        ' e.g. 197 × 2 = 394.
        Me.lblNumTapes2to1.Text = String.Format("{0:N0}", (useCap1to1 * 1000 \ myTapeDrive.rawCapacity) * 2)
        If (useCap1to1 * 1000 \ myTapeDrive.rawCapacity) * 2 > 10000 Then
            lblNumTapes2to1.ForeColor = Color.Red
            pbMaxTapesWarning.Visible = True
        Else
            lblNumTapes2to1.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Each handler always stores the new index but runs updates only after initComplete, and then
    ''' reruns just the steps whose inputs the selection affects, in the same order as
    ''' initializeForm.
    ''' </summary>
    Private Sub cbModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbModel.SelectedIndexChanged
        curVtlModelIdx = Me.cbModel.SelectedIndex
        If (initComplete = True) Then
            Me.UpdateNotes()
            Me.UpdateControllers()
            Me.UpdateMaxShelves()
            Me.UpdateCapacity()
            Me.Recalculate()
        End If
    End Sub

    ''' <summary>
    ''' Hot-spare ratio, maxLD, maxDiskPerLD and overhead all come from the software version, so
    ''' spares are reset before capacity is recomputed, and tapes follow from the new capacity.
    ''' </summary>
    Private Sub cbSoftware_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSoftware.SelectedIndexChanged
        curVtlSoftwareIdx = Me.cbSoftware.SelectedIndex

        If (initComplete = True) Then
            Me.UpdateNotes()
            Me.SetDefaultHotSpares()
            Me.UpdateCapacity()
            UpdateVtapes()
            Me.Recalculate()
        End If
    End Sub

    ''' <summary>
    ''' Disk size changes group size and capacity but not the disk count, so spares are left as they
    ''' are.
    ''' </summary>
    Private Sub cbDiskMod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDiskMod.SelectedIndexChanged
        curDiskModelIdx = Me.cbDiskMod.SelectedIndex
        If (initComplete = True) Then
            Me.UpdateNotes()
            Me.UpdateCapacity()
            UpdateVtapes()
            Me.Recalculate()
        End If
    End Sub

    ''' <summary>
    ''' Bays per shelf change numDisks, so the whole chain from disk count through spares and
    ''' capacity to tapes reruns.
    ''' </summary>
    Private Sub cbShelfMod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShelfMod.SelectedIndexChanged
        curShelfModelIdx = Me.cbShelfMod.SelectedIndex
        If (initComplete = True) Then
            Me.UpdateNotes()
            Me.UpdateTotalNumDisks()
            Me.SetDefaultHotSpares()
            Me.UpdateCapacity()
            Me.UpdateVtapes()

            Me.Recalculate()
        End If
    End Sub

    Private Sub nUpDnNumShelves_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nUpDnNumShelves.Enter
        NumericUpDownContentsSelect(Me.nUpDnNumShelves)
    End Sub
End Class
