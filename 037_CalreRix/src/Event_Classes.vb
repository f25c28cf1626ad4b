Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports SDS_Globals
''' <summary>
''' Messages that tell a receiver which item to show, each naming its target either by a numeric
''' ID or by a chain of names (controller, aggregate, volume, qtree), with the constructor
''' choosing which. All fields are public and mutable, and any field a constructor skips keeps its
''' default: Nothing for strings, 0 for Long. Receivers tell the two forms apart in several ways:
''' a ByName flag, a -1 ID set by name-based constructors, or which names are Nothing.
''' </summary>
Public Class ShowAggrEventArgs
  Inherits System.EventArgs
  Public AggrName As String
  Public Controller As String
  Public ID As Long

  ''' <summary>
  ''' Controller-only form: AggrName stays Nothing and ID stays 0, so a receiver can tell it from
  ''' the two-name form by checking AggrName.
  ''' </summary>
  Public Sub New(ByVal Controller As String)
    Me.Controller = Controller

  End Sub

  Public Sub New(ByVal Controller As String, ByVal Aggr As String)
    Me.Controller = Controller
    Me.AggrName = Aggr
  End Sub

  ''' <summary>
  ''' ID-only form leaves both names Nothing; the name forms of this class set no -1 marker, so ID
  ''' is 0 there.
  ''' </summary>
  Public Sub New(ByVal AggrID As Long)
    ID = AggrID
  End Sub

End Class

Public Class ShowFlexvolEventArgs
  Inherits System.EventArgs
  Public VolName As String
  Public AggrName As String
  Public Controller As String
  Public FlexvolID As Long

  Public Sub New(ByVal FlexvolID As Long)
    Me.FlexvolID = FlexvolID
  End Sub

  ''' <summary>
  ''' All three names are set, but FlexvolID keeps its default 0 rather than the -1 that the
  ''' two-name form sets.
  ''' </summary>
  Public Sub New(ByVal Controller As String, ByVal Aggr As String, ByVal Volume As String)
    Me.Controller = Controller
    Me.AggrName = Aggr
    Me.VolName = Volume
  End Sub

  Public Sub New(ByVal Controller As String, ByVal Aggr As String)
    Me.Controller = Controller
    Me.AggrName = Aggr
    ' -1 marks a name-based request; with VolName still Nothing, the request stops at the
    ' aggregate.
    Me.FlexvolID = -1
  End Sub

End Class

Public Class ShowControllerEventArgs
  Inherits System.EventArgs
  Public ClusterName As String
  Public Controller As String
  Public ID As Long
  ''' <summary>
  ''' IsController is False in both constructors; only a later assignment to the public field can
  ''' make it True.
  ''' </summary>
  Public IsController As Boolean
  ''' <summary>
  ''' Tells receivers which field to read: True means Controller is filled and ID is 0, False
  ''' means ID is filled and Controller is Nothing.
  ''' </summary>
  Public ByName As Boolean

  Public Sub New(ByVal Controller As String)
    Me.Controller = Controller
    ID = 0
    IsController = False
    ByName = True
  End Sub

  Public Sub New(ByVal ControllerID As Long)
    ID = ControllerID
    Controller = Nothing
    IsController = False
    ByName = False
  End Sub

End Class

Public Class ShowHostEventArgs
  Inherits System.EventArgs
  Public Hostname As String
  Public ID As Long

  Public Sub New(ByVal HostID As Long)
    ID = HostID
    ' No constructor fills Hostname, so it holds a value only if a caller assigns the field
    ' afterwards.
    Hostname = Nothing
  End Sub

End Class

Public Class ShowHBAEventArgs
  Inherits System.EventArgs
  Public HostID As Long
  Public ID As Long

  ''' <summary>
  ''' Host ID comes first and HBA ID second; swapping them at a call site would still compile,
  ''' because both are Long.
  ''' </summary>
  Public Sub New(ByVal HostID As Long, ByVal HBAID As Long)
    Me.HostID = HostID
    Me.ID = HBAID
  End Sub


End Class

Public Class ShowLUNEventArgs
  Inherits System.EventArgs
  Public VolName As String
  Public AggrName As String
  Public Qtree As String
  Public Controller As String
  Public LUNID As Long

  Public Sub New(ByVal LUNID As Long)
    Me.LUNID = LUNID
  End Sub

  ''' <summary>
  ''' -1 marks a lookup by names; AggrName is never set by any constructor of this class.
  ''' </summary>
  Public Sub New(ByVal Controller As String, ByVal Volume As String, ByVal Qtree As String)
    Me.Controller = Controller
    Me.VolName = Volume
    Me.Qtree = Qtree
    Me.LUNID = -1
  End Sub

  Public Sub New(ByVal Controller As String, ByVal Volume As String)
    Me.Controller = Controller
    Me.VolName = Volume
    ' Qtree set to Nothing is what separates this volume-level request from the three-name form.
    Me.Qtree = Nothing
    Me.LUNID = -1
  End Sub

End Class

Public Class ShowQtreeEventArgs
  Inherits System.EventArgs
  Public Volume As String
  Public Controller As String
  Public ID As Long
  Public ByName As Boolean

  ''' <summary>
  ''' Name form: ID -1 and ByName True; the ID form leaves Volume at Nothing.
  ''' </summary>
  Public Sub New(ByVal Controller As String, ByVal Volume As String)
    Me.Controller = Controller
    Me.ID = -1
    Me.Volume = Volume
    ByName = True
  End Sub

  Public Sub New(ByVal QtreeID As Long)
    ID = QtreeID
    Controller = Nothing
    ByName = False
  End Sub
End Class

Public Class ShowInterfaceEventArgs
  Inherits System.EventArgs
  Public InterfaceID As String
  Public InterfaceType As NodeType

  Public Sub New(ByVal ID As Long, ByVal myType As NodeType)
    ' CStr stores the Long as decimal text, so an ID of 42 is stored as "42".
    InterfaceID = CStr(ID)
    Me.InterfaceType = myType
  End Sub

End Class

Public Class ShowMultiStoreEventArgs
  Inherits System.EventArgs
  Public vFilerID As Long
  Public ControllerID As Long

  Public Sub New(ByVal ControllerID As Long, ByVal vFilerID As Long)
    Me.vFilerID = vFilerID
    Me.ControllerID = ControllerID
  End Sub

End Class

Public Class ShowDisksEventArgs
  Inherits System.EventArgs
  Public ClusterID As Long

  Public Sub New(ByVal ClusterID As Long)
    Me.ClusterID = ClusterID
  End Sub

End Class

Public Class ShowiGroupEventArgs
  Inherits System.EventArgs
  Public iGroupID As Long

  Public Sub New(ByVal iGroupID As Long)
    Me.iGroupID = iGroupID
  End Sub

End Class

Public Class ProjectSelectedEventArgs
  Inherits System.EventArgs
  Public filename As String

  Public Sub New(ByVal File As String)
    filename = File
  End Sub
End Class

Public Class FCSwitchEventArgs
  Inherits System.EventArgs
  Public ID As Long

  Public Sub New(ByVal ID As Long)
    Me.ID = ID
  End Sub
End Class

Public Class OpenTabEventArgs
  Inherits System.EventArgs
  Public TabName As TabName
  Public ID As Long
  Public NodeType As NodeType
  Public ID1 As Long
  Public ID2 As Long
  Public ID3 As Long
  Public mode As OpenMode

  ''' <summary>
  ''' Tab-only form: NodeType, the IDs and mode are not assigned, so mode holds OpenMode's zero
  ''' value.
  ''' </summary>
  Public Sub New(ByVal TabName As TabName)
    Me.TabName = TabName
  End Sub

  Public Sub New(ByVal TabName As TabName, ByVal PopulateType As NodeType, ByVal PopulateID As Long)
    Me.TabName = TabName
    Me.NodeType = PopulateType
    Me.ID = PopulateID

    mode = OpenMode.Populate
  End Sub

  Public Sub New(ByVal TabName As TabName, ByVal PopulateType As NodeType, ByVal ID1 As Long,
                 ByVal ID2 As Long, ByVal ID3 As Long)
    Me.TabName = TabName
    Me.NodeType = PopulateType
    ' ID1 is copied into ID as well, so code that reads only ID gets the first ID in both
    ' Populate and AddItem modes.
    Me.ID = ID1
    Me.ID1 = ID1
    Me.ID2 = ID2
    Me.ID3 = ID3
    mode = OpenMode.AddItem
  End Sub

End Class

Public Class FindReplaceEventArgs
  Inherits System.EventArgs
  Public txtFind As String
  Public txtReplace As String
  ''' <summary>
  ''' A numeric code for the search scope, stored exactly as the caller passes it.
  ''' </summary>
  Public lookin As Integer
  Public matchCaseOption As Boolean
  Public matchWholeOption As Boolean

  ''' <summary>
  ''' Find-only form leaves txtReplace Nothing, which marks a plain search as opposed to a replace
  ''' request.
  ''' </summary>
  Public Sub New(ByVal txtFind As String, ByVal lookin As Integer,
                 Optional ByVal matchCase As Boolean = False, Optional ByVal matchWhole As Boolean = False)
    Me.txtFind = txtFind
    Me.lookin = lookin
    Me.matchCaseOption = matchCase
    Me.matchWholeOption = matchWhole
  End Sub

  Public Sub New(ByVal txtFind As String, ByVal lookin As Integer, ByVal replace As String,
                 Optional ByVal matchCase As Boolean = False, Optional ByVal matchWhole As Boolean = False)
    Me.txtFind = txtFind
    Me.lookin = lookin
    Me.matchCaseOption = matchCase
    Me.matchWholeOption = matchWhole
    txtReplace = replace
  End Sub
End Class

Public Class ShowSummaryPanelEventArgs
  Inherits System.EventArgs
  Public id As Integer
  Public summaryPanel As Integer
  ''' <summary>
  ''' Unlike most messages here, both values are Integer rather than Long.
  ''' </summary>
  Public Sub New(ByVal id As Integer, ByVal panel As Integer)
    Me.id = id
    Me.summaryPanel = panel
  End Sub

End Class

Public Class ShowCustomerEventArgs
  Inherits System.EventArgs
  Public ID As Long

  Public Sub New(ByVal CustomerID As Long)
    ID = CustomerID
  End Sub

End Class
