Imports Microsoft.Office.Interop
Imports CalreRix

''' <summary>
''' Cabinet front view: one page per storage system holding its 42U cabinets, with the
''' controllers and disk shelves dropped into them. With the advanced feature each item goes to the
''' cabinet and slot the project gives it (a partner in one enclosure with its head shares its
''' shape); without it the controllers and then the shelves fill the cabinets from slot 1 upwards, as do items not yet placed.
''' </summary>
Public Class Visio_FrontView_V2
    Private Const CabinetUnits As Long = 42
    Private ReadOnly fds As FilerDataSet
    Private ReadOnly helper As DBHelper
    Private cabinets As Dictionary(Of Long, Visio.Shape)
    Private nextCabinet As Long
    Private nextSlot As Long

    Public Sub New(ByVal proj As SDSProject)
        fds = proj.FilerDS
        helper = New DBHelper(fds)
    End Sub

    Public Sub DoFrontView()
        Dim systems() As FilerDataSet.StorageSystemRow = fds.StorageSystem.Select()
        If Feature_Advanced AndAlso drStorageSystem IsNot Nothing Then systems = drStorageSystem
        For Each ss As FilerDataSet.StorageSystemRow In systems
            Dim head1 As FilerDataSet.FilerRow = fds.Filer.FindByFilerID(ss.PrimaryFilerID)
            If head1 Is Nothing Then Continue For
            Dim head2 As FilerDataSet.FilerRow = Nothing
            If ss.Clustered Then head2 = fds.Filer.FindByFilerID(ss.PartnerFilerID)
            Dim name As String = head1.Hostname & If(head2 Is Nothing, "", "/" & head2.Hostname)

            currentPageObj = make_new_page("Front View " & name, "Cabinet Front View for " & name, fds.Project(0).ProjectName)
            change_scale_to_12inch_per_foot()
            cabinets = New Dictionary(Of Long, Visio.Shape)
            For c As Long = 1 To helper.GetMaxCabinetCount_V2(ss.ClusterID)
                Cabinet(c)
            Next
            nextCabinet = 1
            nextSlot = 1

            Dim oneEnclosure As Boolean = head2 IsNot Nothing AndAlso isSingleEnclosure(head1.Model)
            Dim headShape As Visio.Shape = PlaceHead(head1, head1, False)
            label_head(headShape, head1.Hostname, oneEnclosure, If(oneEnclosure, head2.Hostname, ""))
            If head2 IsNot Nothing AndAlso Not oneEnclosure Then
                label_head(PlaceHead(head2, head1, True), head2.Hostname)
            End If

            For Each shelf As FilerDataSet.DiskShelfRow In fds.DiskShelf.Select("ClusterID = " & ss.ClusterID, "Cabinet, CabinetSlot")
                Dim units As Long = If(shelf.ShelfModel.Contains("DS4243"), 4, helper.GetRackUnits(shelf.ShelfModel, NodeType.Shelf))
                Dim cab As Long = 0, slot As Long = 0
                If Feature_Advanced AndAlso Not (shelf.IsCabinetNull OrElse shelf.IsCabinetSlotNull) Then cab = shelf.Cabinet : slot = shelf.CabinetSlot
                If cab < 1 Then NextFree(units, cab, slot)
                Dim shelfShape As Visio.Shape = make_shelf(Cabinet(cab), shelf.DiskType, shelf.ShelfModel, shelf.ShelfID)
                move_shape_to_cabinet(shelfShape, Cabinet(cab), slot)
            Next
        Next
    End Sub

    ''' <summary>The partner's cabinet and slot are kept on the primary controller's row.</summary>
    Private Function PlaceHead(ByVal head As FilerDataSet.FilerRow, ByVal primary As FilerDataSet.FilerRow, ByVal partner As Boolean) As Visio.Shape
        Dim units As Long = helper.GetRackUnits(head.Model, NodeType.Controller)
        Dim cab As Long = 0, slot As Long = 0
        If Feature_Advanced AndAlso partner AndAlso Not (primary.IsPartnerCabinetNull OrElse primary.IsPartnerCabinetSlotNull) Then cab = Val(primary.PartnerCabinet) : slot = primary.PartnerCabinetSlot
        If Feature_Advanced AndAlso Not partner AndAlso Not (head.IsCabinetNull OrElse head.IsCabinetSlotNull) Then cab = Val(head.Cabinet) : slot = head.CabinetSlot
        If cab < 1 Then NextFree(units, cab, slot)
        Dim shape As Visio.Shape = make_head(Cabinet(cab), head.Model)
        move_shape_to_cabinet(shape, Cabinet(cab), slot)
        Return shape
    End Function

    ''' <summary>The next slot with room for the given rack units, in a new cabinet when this one is full.</summary>
    Private Sub NextFree(ByVal units As Long, ByRef cab As Long, ByRef slot As Long)
        If nextSlot + units - 1 > CabinetUnits Then
            nextCabinet += 1
            nextSlot = 1
        End If
        cab = nextCabinet
        slot = nextSlot
        nextSlot += units
    End Sub

    ''' <summary>Cabinet n of the page, dropped left to right the first time it is asked for.</summary>
    Private Function Cabinet(ByVal n As Long) As Visio.Shape
        If n < 1 Then n = 1
        If Not cabinets.ContainsKey(n) Then cabinets(n) = make_cabinet(30 + (n - 1) * 36, 60)
        Return cabinets(n)
    End Function
End Class
