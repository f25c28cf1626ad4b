Imports Microsoft.Office.Interop

''' <summary>
''' Page and connection point helpers of the rear (cabling) view.
''' </summary>
Module Visio_RearView_Pages
    Public Enum ShelfModuleConnectionPoint
        InPort
        OutPort
    End Enum

    ''' <summary>The shelf module's cell where an incoming or outgoing loop cable is glued.</summary>
    Public Function getShelfModuleConnectionPointStr(ByVal shelfModel As String, ByVal point As ShelfModuleConnectionPoint) As String
        Return If(point = ShelfModuleConnectionPoint.InPort, "Connections.LoopIn", "Connections.LoopOut")
    End Function

    ''' <summary>
    ''' Starts the next cabling page of a storage system and makes it current. Up to 8 loops fit
    ''' at 1 in per foot; more loops, or stacks of ten shelves, need the smaller scales.
    ''' </summary>
    Public Sub StartNewPage(ByVal clusterName As String, ByVal projectName As String, ByVal LoopCount As Integer, ByVal Is10Shelves As Boolean)
        PageCount += 1
        Dim title As String = "Cabling Diagram for " & clusterName & If(PageCount > 1, " (" & PageCount & ")", "")
        currentPageObj = make_new_page(title, title, projectName)
        If Is10Shelves Then
            SetScale(0.5)
        ElseIf LoopCount > 8 Then
            SetScale(0.75)
        Else
            SetScale(1)
        End If
    End Sub
End Module
