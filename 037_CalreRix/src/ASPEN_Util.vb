Imports System.IO
Imports System.Web
Imports System
Imports System.Text.RegularExpressions
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' Shared helpers used across the forms: they turn UI strings (combo selections, card descriptions,
''' disk types, port names) into the counts, letters and enum values the data model uses, and check
''' names, version strings and rack slot overlaps. The save path builders share one naming scheme,
''' Company_Project[_Version].ads under BaseDir\Company\Project\, which MakeBackupCopy and
''' EmailProject reuse. Settings are read through getApplicationSetting from the dictionary in
''' SDS_Globals.ASPEN_Settings, so that dictionary must be filled before the path, snapshot reserve
''' or e-mail helpers run. Lookups that fail fall back to empty strings, zero or False, or they show
''' a modal ExceptionDialog through HandleEx.
''' </summary>
Public Module ASPEN_Util


    ''====================================================
    ''	Service	   : HandleEx
    ''----------------------------------------------------
    ''	Date	   :  
    ''	Parameters : Exception ex, bool EmailOption(optional)
    ''	Returns	   : 
    ''	Purpose	   :  Display error message and prompt to email development team
    ''	Remarks	   : 
    ''====================================================
    Public Sub HandleEx(ByVal ex As Exception, Optional ByVal EmailOption As Boolean = True) 'Error Handler Routine
        ' Builds the dialog from the exception with False as the second argument, then shows it
        ' modally, so the caller is blocked until the user closes it; the EmailOption argument is
        ' not read here.
        Dim edlg = New ExceptionDialog(ex, False)
        edlg.ShowDialog()
    End Sub

    Public Sub HandleEx(ByVal msg As String, ByVal information_level As Boolean)
        ' Message-only overload; information_level goes straight to the dialog, and every caller
        ' in this module passes True for it.
        Dim edlg = New ExceptionDialog(msg, information_level)
        edlg.ShowDialog()
    End Sub

    ''====================================================
    ''	Service	   : GetPluginDirectory
    ''----------------------------------------------------
    ''	Date	   :  
    ''	Parameters : sting directory path
    ''	Returns	   : 
    ''	Purpose	   :  to avoid relative folder structure for specifying plugin directory
    ''	Remarks	   : 
    ''====================================================
    Public Function GetPluginDirectory() As String
        ' Built from the running executable's folder, so the result does not depend on the current
        ' working directory; the path has no trailing backslash, so callers must add one before
        ' appending a file name.
        ' A test host, whose program folder is the test runner's, names a folder of its own in the app
        ' domain's "SDSPluginDirectory" data; the program sets none.
        Dim ownDir As Object = AppDomain.CurrentDomain.GetData("SDSPluginDirectory")
        GetPluginDirectory = If(ownDir IsNot Nothing, CStr(ownDir), My.Application.Info.DirectoryPath + "\plugins\Storage Design Studio")
        Return GetPluginDirectory
    End Function

    ''====================================================
    ''	Service	   : NumberTOPortLetter
    ''----------------------------------------------------
    ''	Date	   :  
    ''	Parameters : 
    ''	Returns	   : 
    ''	Purpose	   :  used to get the port letter of the AggrFilerDS from the number
    ''	Remarks	   : 
    ''====================================================
    Public Function NumberTOPortLetter(ByVal num As Long) As String
        ' Maps 1 to 10 onto "a" to "j" (for example 3 gives "c"), the reverse of
        ' GetIndexFromPortName; 0, negative numbers and anything above 10 give an empty string
        ' rather than an error.
        Select Case num
            Case 1
                Return "a"
            Case 2
                Return "b"
            Case 3
                Return "c"
            Case 4
                Return "d"
            Case 5
                Return "e"
            Case 6
                Return "f"
            Case 7
                Return "g"
            Case 8
                Return "h"
            Case 9
                Return "i"
            Case 10
                Return "j"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Returns the selected item as text: a String item is returned as-is and a DataRowView item
    ''' returns the value of column ColumnName, so ColumnName only matters for data-bound combos. No
    ''' selection, or an item of any other type, falls through to the empty string at the end.
    ''' </summary>
    Public Function GetComboBoxValue(ByVal cbox As ComboBox, Optional ByVal ColumnName As String = Nothing) As String
        Dim myobject As Type = Nothing
        If Not (cbox.SelectedItem Is Nothing) Then
            myobject = cbox.SelectedItem.GetType()

            Dim dataRowObj As DataRowView
            Try
                ' The switch is on the exact runtime type name, so only plain String and
                ' DataRowView items are recognised.
                Select Case myobject.FullName
                    Case "System.String"
                        Return cbox.SelectedItem.ToString
                    Case "System.Data.DataRowView"
                        dataRowObj = CType(cbox.SelectedItem, DataRowView)
                        Return CStr(dataRowObj.Row(ColumnName))
                End Select
            Catch ex As DeletedRowInaccessibleException
                '----------------------------- Handling Error ------------------------------------------------------------------
                ' Below we are checking that if user tries to access the data that has already been marked as deleted
                ' from lun node page ( we are marking the LUNRow deleted but when lun node get surrported we are not
                ' deleting lunrow in filerdataset ). After clicking on LUN's Broken Path selection leads to this exception
                ' as DataManager.GetGaldaLorFC funtion tries to access Patform.ModelName that doest exists. This is because in
                ' Synergy Script trying to access platform that are not in catalog now. Same script is written at
                ' Filer\Upgrade in System Manger.
                '---------------------------------------------------------------------------------------------------------------
                Return ""
            End Try
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Same logic as the ComboBox overload for the Syncfusion ComboBoxAdv, except that it also
    ''' returns "" when the selected row has already been removed from its table; the item is cast
    ''' to Object first so GetType and ToString can be called on it.
    ''' </summary>
    Public Function GetComboBoxValue(ByVal cbox As Syncfusion.Windows.Forms.Tools.ComboBoxAdv, Optional ByVal ColumnName As String = Nothing) As String
        Dim myobject As Type = Nothing
        If Not (cbox.SelectedItem Is Nothing) Then
            myobject = DirectCast(cbox.SelectedItem, Object).GetType()

            Dim dataRowObj As DataRowView
            Try
                Select Case myobject.FullName
                    Case "System.String"
                        Return DirectCast(cbox.SelectedItem, Object).ToString
                    Case "System.Data.DataRowView"
                        dataRowObj = DirectCast(cbox.SelectedItem, DataRowView)
                        Return CStr(dataRowObj.Row(ColumnName))
                End Select
            Catch ex As DeletedRowInaccessibleException
                '----------------------------- Handling Error ------------------------------------------------------------------
                ' Below we are checking that if user tries to access the data that has already been marked as deleted
                ' from lun node page ( we are marking the LUNRow deleted but when lun node get surrported we are not
                ' deleting lunrow in filerdataset ). After clicking on LUN's Broken Path selection leads to this exception
                ' as DataManager.GetGaldaLorFC funtion tries to access Patform.ModelName that doest exists. This is because in
                ' Synergy Script trying to access platform that are not in catalog now. Same script is written at
                ' Filer\Upgrade in System Manger.
                '---------------------------------------------------------------------------------------------------------------
                Return ""
            Catch ex As System.Data.RowNotInTableException
                ' The row behind the selected DataRowView is no longer in its table, so it has no
                ' value to read; treated the same as no selection.
                Return ""
            End Try
        End If
        Return ""
    End Function

    ''' <summary>
    ''' An empty or Nothing value clears the selection; VB treats Nothing = "" as True, so the
    ''' second test alone would already cover both.
    ''' </summary>
    Public Sub SetComboBoxValue(ByVal cbox As System.Windows.Forms.ComboBox, ByVal Value As String)
        If Value Is Nothing Or Value = "" Then
            cbox.SelectedIndex = -1
        Else

            ' FindString returns the first item whose text starts with Value, ignoring case, so
            ' "FAS" can select "FAS3040"; it returns -1 when nothing matches.
            Dim myidx As Long = cbox.FindString(Value)
            If myidx < 0 Then
                ' When no item matches, an information dialog is shown, and the following line
                ' then sets SelectedIndex to -1, so the combo ends up with no selection.
                HandleEx("SetComboBoxValue: Can't find string (" + Value + ") in ComboBox (" + cbox.Name + ")", True)
            End If
            cbox.SelectedIndex = myidx
        End If
    End Sub


    ''' <summary>
    ''' Same steps as the ComboBox overload above, applied to a Syncfusion ComboBoxAdv.
    ''' </summary>
    Public Sub SetComboBoxValue(ByVal cbox As Syncfusion.Windows.Forms.Tools.ComboBoxAdv, ByVal Value As String)
        If Value Is Nothing Or Value = "" Then
            cbox.SelectedIndex = -1
        Else

            Dim myidx As Long = cbox.FindString(Value)
            If myidx < 0 Then
                HandleEx("SetComboBoxValue: Can't find string (" + Value + ") in ComboBox (" + cbox.Name + ")", True)
            End If
            cbox.SelectedIndex = myidx
        End If
    End Sub

    ''' <summary>
    ''' The text must end with the literal suffix, since parentheses have no special meaning in a
    ''' Like pattern: "Card (Quad Port)" gives 4. Any other text gives 0, unlike GetCardPortCount,
    ''' which defaults to 1.
    ''' </summary>
    Public Function PortCount(ByVal mytext As String) As Long
        If mytext Like "*(Dual Port)" Then
            Return 2
        ElseIf mytext Like "*(Quad Port)" Then
            Return 4
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' "Target" can appear anywhere in the text; every other string, including the empty string,
    ''' counts as Initiator.
    ''' </summary>
    Public Function GetPortMode(ByVal mytext As String) As String
        If mytext Like "*Target*" Then
            Return "Target"
        End If
        Return "Initiator"
    End Function

    ''' <summary>
    ''' The order matters: "FCVI" must be tested as an exact match before "FC*", or it would be
    ''' classed as a fibre channel card. "SAS" is an exact match too, so a longer SAS description
    ''' falls through to OtherCard.
    ''' </summary>
    Public Function CardType(ByVal mytext As String) As SDS_Globals.PCICardType
        If mytext Like "FCVI" Then
            Return SDS_Globals.PCICardType.ClusterCard
        ElseIf mytext Like "FC*" Then
            Return SDS_Globals.PCICardType.FibreChannelCard
        ElseIf mytext Like "Ethernet*" Then
            Return SDS_Globals.PCICardType.EthernetCard
        ElseIf mytext Like "SAS" Then
            Return SDS_Globals.PCICardType.SASAdapterCard
        Else
            Return SDS_Globals.PCICardType.OtherCard
        End If
    End Function
    ''' <summary>
    ''' Starts from one port and multiplies by 2 for "Dual" or by 4 for "Quad" found anywhere in the
    ''' description; Dual is tested first, so text containing both words gives 2.
    ''' </summary>
    Public Function GetCardPortCount(ByVal CardDescription As String) As Long
        Dim ret As Long = 1
        If CardDescription Like "*Dual*" Then
            ret = ret * 2
        ElseIf CardDescription Like "*Quad*" Then
            ret = ret * 4
        End If
        Return ret
    End Function


    ''' <summary>
    ''' Only the four exact uppercase unit names map to single letters, for example "GB" to "g";
    ''' anything else, including "gb", returns Nothing rather than an empty string.
    ''' </summary>
    Public Function ConvertToShortUnit(ByVal SourceUnit As String) As String
        Select Case SourceUnit
            Case "GB"
                Return "g"
            Case "MB"
                Return "m"
            Case "TB"
                Return "t"
            Case "KB"
                Return "k"
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Reads only the last character of the name, so "e0c" gives 3; an uppercase or unlisted letter
    ''' gives 0. PortName must hold at least one character, because Substring(-1, 1) throws on an
    ''' empty string.
    ''' </summary>
    Public Function GetIndexFromPortName(ByVal PortName As String) As Integer
        Dim smallChar As String = PortName.Substring(PortName.Length - 1, 1)
        Select Case smallChar
            Case "a"
                Return 1
            Case "b"
                Return 2
            Case "c"
                Return 3
            Case "d"
                Return 4
            Case "e"
                Return 5
            Case "f"
                Return 6
            Case "g"
                Return 7
            Case "h"
                Return 8
            Case "i"
                Return 9
            Case "j"
                Return 10
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Drives UpdateSaveButton: Save and Add enable the button, and the Disabled variants keep the
    ''' same caption but disable the button.
    ''' </summary>
    Public Enum SaveMode
        Save
        Add
        DisabledSave
        DisabledAdd
    End Enum

    Public Enum SummaryPanel
        AggrSummary
        ClusterSummary
        ControllerSummary
        FlexvolSummary
        LUNSummary
        iGroupSummary
    End Enum

    ''' <summary>
    ''' Each unit occupies the inclusive slot range from Slot to Slot + RU - 1; a unit is reported
    ''' as colliding when the item's range overlaps the compared unit's range in the same cabinet.
    ''' </summary>
    Public Function CabinetCollision(ByVal ItemCabinet As String, _
           ByVal ItemSlot As Long, ByVal ItemRU As Long, _
           ByVal CompareCabinet As String, ByVal CompareSlot As Long, _
           ByVal CompareRU As Long) As Boolean
        Dim CompareLowerSlot As Long, CompareUpperSlot As Long
        Dim ItemLowerSlot As Long, ItemUpperSlot As Long
        ' Example: slot 10 with RU 2 occupies slots 10 to 11; a compared unit at slot 11 with RU 3
        ' occupies 11 to 13, so the upper-end test below returns True.
        ItemUpperSlot = ItemSlot + ItemRU - 1
        ItemLowerSlot = ItemSlot
        CompareUpperSlot = CompareSlot + CompareRU - 1
        CompareLowerSlot = CompareSlot

        'check if the compare nodes are unassigned
        If CompareSlot = -1 Then
            Return False
        End If

        'check if the ru node is within the cabinet range we are checking against
        If ItemCabinet <> CompareCabinet Then
            ' Cabinets are compared as exact strings, so a difference in case or spacing counts as
            ' a different cabinet.
            Return False
        End If

        'check if the node is violating the spots seated by existing nodes
        If ItemUpperSlot >= CompareLowerSlot And ItemUpperSlot <= CompareUpperSlot Then
            Return True
        ElseIf ItemLowerSlot <= CompareUpperSlot And ItemLowerSlot >= CompareLowerSlot Then
            Return True
        ElseIf ItemLowerSlot <= CompareLowerSlot And ItemUpperSlot >= CompareUpperSlot Then
            Return True
        End If
        Return False
    End Function


    ''====================================================
    ''	Service	   : UpdateSaveButton
    ''----------------------------------------------------
    ''	Date	   :  
    ''	Parameters : mode is an enum, file type is an enum, saveButton is a button instance
    ''	Returns	   : 
    ''	Purpose	   :  updates button text, save file type
    ''	Remarks	   : 
    ''====================================================
    Public Sub UpdateSaveButton(ByVal SaveButton As System.Windows.Forms.Button, ByVal Mode As SaveMode, Optional ByVal appendedStr As String = "")
        ' The caption is "Add" or "Save", followed by a space and appendedStr when one is given:
        ' SaveMode.Save with "LUN" shows "Save LUN". The Disabled modes keep the same caption and
        ' only disable the button.
        Select Case Mode
            Case SaveMode.Add
                SaveButton.Enabled = True
                SaveButton.Text = "Add" & IIf(appendedStr.Length > 0, " " + appendedStr, "")
            Case SaveMode.Save
                SaveButton.Enabled = True
                SaveButton.Text = "Save" & IIf(appendedStr.Length > 0, " " + appendedStr, "")
            Case SaveMode.DisabledAdd
                SaveButton.Enabled = False
                SaveButton.Text = "Add" & IIf(appendedStr.Length > 0, " " + appendedStr, "")
            Case SaveMode.DisabledSave
                SaveButton.Enabled = False
                SaveButton.Text = "Save" & IIf(appendedStr.Length > 0, " " + appendedStr, "")
        End Select
    End Sub

    ''' <summary>
    ''' Overload where the caller supplies the complete caption for each mode; Enabled follows the
    ''' same rule as above.
    ''' </summary>
    Public Sub UpdateSaveButton(ByVal SaveButton As System.Windows.Forms.Button, ByVal Mode As SaveMode, ByVal saveModeStr As String, ByVal addModeStr As String)
        Select Case Mode
            Case SaveMode.Add
                SaveButton.Enabled = True
                SaveButton.Text = addModeStr
            Case SaveMode.Save
                SaveButton.Enabled = True
                SaveButton.Text = saveModeStr
            Case SaveMode.DisabledAdd
                SaveButton.Enabled = False
                SaveButton.Text = addModeStr
            Case SaveMode.DisabledSave
                SaveButton.Enabled = False
                SaveButton.Text = saveModeStr
        End Select
    End Sub


    ''====================================================
    ''	Service	   : GetDefaultSnapReserveAggr
    ''----------------------------------------------------
    ''	Date	   :  
    ''	Parameters : xml file - contains common settings
    ''	Returns	   : 
    ''	Purpose	   :   reads xml file and returns the snapshot reserve percentage to be allocated at an aggregate level
    ''	Remarks	   : 
    ''====================================================
    Public Function GetDefaultSnapReserveAggr() As Long
        ' The setting is stored as a string and is converted to Long when returned; the key must
        ' be present in the settings dictionary for a number to come back.
        Return getApplicationSetting("DefaultSnapReserveAggr")
    End Function

    ''====================================================
    ''	Service	   : GetDiskConnectivityType
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string disk type
    ''	Returns	   : SDS_Globals.DiskConnectivityType
    ''	Purpose	   :  returns the disk connectivity type to in order to set the port link rate
    ''	Remarks	   :  
    ''====================================================
    Public Function GetDiskConnectivityType(ByVal DiskType As String) As SDS_Globals.DiskConnectivityType


        ' Tested in the order ATA, FC, SAS, and each test is a substring match, so "SATA" is
        ' classed as ATA because it contains "ATA" and is never reached by the SAS check.
        If ASPEN_Util.IsDiskATA(DiskType) Then
            Return SDS_Globals.DiskConnectivityType.ATA
        ElseIf ASPEN_Util.IsDiskFC(DiskType) Then
            Return SDS_Globals.DiskConnectivityType.FC
        ElseIf ASPEN_Util.IsDiskSAS(DiskType) Then
            Return SDS_Globals.DiskConnectivityType.SAS
        Else
            ' When no type matches, the dialog is shown and the function ends without a Return, so
            ' the caller receives the enum's default (zero) value.
            ASPEN_Util.HandleEx("GetDiskConnectivityType: Cannot determine type of " + DiskType + ".", True)
        End If

    End Function


    ''====================================================
    ''	Service	   : IsDiskATA
    ''----------------------------------------------------
    ''	Date	   :  
    ''	Parameters : String DiskType
    ''	Returns	   : 
    ''	Purpose	   :  input string disktype and return true if it contains 'ATA'
    ''	Remarks	   : 
    ''====================================================
    Public Function IsDiskATA(ByVal DiskType As String) As Boolean
        ' A substring match on the pattern; for example "SATA" also contains "ATA" and returns
        ' True.
        If DiskType Like "*ATA*" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''====================================================
    ''	Service	   : IsDiskFC
    ''----------------------------------------------------
    ''	Date	   :  
    ''	Parameters : String DiskType
    ''	Returns	   : 
    ''	Purpose	   :  input string disktype and return true if it contains FC
    ''	Remarks	   : 
    ''====================================================
    Public Function IsDiskFC(ByVal DiskType As String) As Boolean
        ' A substring match, so any type name that contains "FC" anywhere returns True.
        If DiskType Like "*FC*" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''====================================================
    ''	Service	   : IsDiskSAS
    ''----------------------------------------------------
    ''	Date	   :  
    ''	Parameters : String DiskType
    ''	Returns	   : 
    ''	Purpose	   : input string disktype and return true if it contains 'SAS'
    ''	Remarks	   : 
    ''====================================================
    Public Function IsDiskSAS(ByVal DiskType As String) As Boolean
        ' A substring match, so any type name that contains "SAS" anywhere returns True.
        If DiskType Like "*SAS*" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''====================================================
    ''	Service	   : GenerateSaveFilePath
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string base directory, string company, string project, string version
    ''	Returns	   :  string saveFilePath
    ''	Purpose	   : takes base directory, company and project to return formatted complete save file path.
    ''	Remarks	   : 
    ''====================================================
    Public Function GenerateSaveFilePath(ByVal BaseDir As String, ByVal Company As String, ByVal Project As String, Optional ByVal Version As String = "") As String
        ' Joins GenerateSaveDir, which already ends in a backslash, with GenerateSaveFileName;
        ' BaseDir only affects the directory part.
        Dim SaveFilePath As String
        SaveFilePath = GenerateSaveDir(BaseDir, Company, Project) + "\" + GenerateSaveFileName(BaseDir, Company, Project, Version)
        Return SaveFilePath
    End Function

    ''====================================================
    ''	Service	   : GenerateSaveFileName
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string base directory, string company, string project, string version
    ''	Returns	   :  saveFileName (Company_Project_Version.ads)
    ''	Purpose	   : takes base directory, company, project and version to return formatted save file name.
    ''	Remarks	   : 
    ''====================================================
    Public Function GenerateSaveFileName(ByVal BaseDir As String, ByVal Company As String, ByVal Project As String, Optional ByVal Version As String = "") As String
        Dim SaveFileName As String
        ' Company and Project are trimmed but Version is not, and an empty Version leaves out its
        ' underscore: (" Acme ", "P1", "3") gives "Acme_P1_3.ads", and ("Acme", "P1") gives
        ' "Acme_P1.ads". BaseDir is not used.
        SaveFileName = Trim(Company) + "_" + Trim(Project) & IIf(Version <> "", "_" + Version, "") & ".ads"
        Return SaveFileName
    End Function

    ''====================================================
    ''	Service	   : GenerateSaveDir
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string base directory, string company, string project
    ''	Returns	   :   saveDir(BaseDir\Company\Project)
    ''	Purpose	   : takes base directory, company, and project to return formatted save directory.
    ''	Remarks	   : 
    ''====================================================
    Public Function GenerateSaveDir(ByVal BaseDir As String, ByVal Company As String, ByVal Project As String) As String
        Dim SaveDir As String
        ' Always ends with a backslash; only Company and Project are trimmed, so ("D:\Out", " Acme
        ' ", "P1") gives "D:\Out\Acme\P1\".
        SaveDir = BaseDir + "\" + Trim(Company) + "\" + Trim(Project) + "\"
        Return SaveDir
    End Function

    ''====================================================
    ''	Service	   : GenerateSaveDirStandAlone
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string customer name, string project name
    ''	Returns	   : save directory (OutputPath\Customer\Project\)
    ''	Purpose	   : builds the save directory from the OutputPath setting when the application is launched in Standalone mode
    ''	Remarks	   : 
    ''====================================================
    Public Function GenerateSaveDirStandAlone(ByVal customerName As String, ByVal projectName As String)
        ' Unlike GenerateSaveDir, the base folder comes from the OutputPath setting rather than
        ' from the caller.
        Dim OutputPath As String = ASPEN_Util.getApplicationSetting("OutputPath")
        Dim strProjName, strCustName, strSaveDir As String
        strCustName = Trim(customerName)
        strProjName = Trim(projectName)
        If strCustName = "" Or strProjName = "" Then
            MsgBox("No company or project information saved.")
            GenerateSaveDirStandAlone = Nothing
            Exit Function
        End If

        ' A separator is added only when OutputPath does not already end in a backslash, so
        ' "D:\Out" and "D:\Out\" both give "D:\Out\Acme\P1\".
        strSaveDir = OutputPath & IIf(Right(OutputPath, 1) = "\", "", "\") & strCustName & "\" & strProjName & "\"

        GenerateSaveDirStandAlone = strSaveDir

    End Function

    ''====================================================
    ''	Service	   : GetNextInstance
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : FilerDataSet, the concerned data row, the name of node, the node type
    ''	Returns	   : 
    ''	Purpose	   : Determines the next value available for the supplied node name to maintain uniqueness of name
    ''	Remarks	   : 
    ''====================================================
    Public Function GetNextInstance(ByVal FilerDS As FilerDataSet, ByVal dr As DataRow, ByVal Name As String, ByVal myType As SDS_Globals.NodeType) As Long
        ' Counts the rows already named Name followed by "(" under the same filer, and under the
        ' same volume for LUNs and qtrees, then returns one more than the larger of that count and
        ' the highest numeric suffix found: with "vol(1)" and
        ' "vol(2)" present, "vol" gives 3. Node types other than these three return 0. dr must
        ' have a FilerID column, and a VolumeID column for LUN and Qtree.
        Dim FilerID As Long = dr("FilerID")
        ' Single quotes are doubled because the name is placed inside a quoted literal in the
        ' DataTable Select filter expression.
        Dim FilterName As String = Replace(Name, "'", "''")
        Dim MyVolumeID As Long
        Select Case myType
            Case SDS_Globals.NodeType.FlexVolume
                Return GetNextSuffix(FilerDS.FlexVol.Select("FilerID = " + CStr(FilerID) + " AND Name like '" + FilterName + "(%'"), Name)
            Case SDS_Globals.NodeType.LUN
                MyVolumeID = dr("VolumeID")
                Return GetNextSuffix(FilerDS.LUN.Select("FilerID = " + CStr(FilerID) + " AND VolumeID = " + CStr(MyVolumeID) + " AND Name like '" + FilterName + "(%'"), Name)
            Case SDS_Globals.NodeType.Qtree
                MyVolumeID = dr("VolumeID")
                Return GetNextSuffix(FilerDS.Qtree.Select("FilerID = " + CStr(FilerID) + " AND VolumeID = " + CStr(MyVolumeID) + " AND Name like '" + FilterName + "(%'"), Name)
        End Select

    End Function

    Private Function GetNextSuffix(ByVal rows As DataRow(), ByVal Name As String) As Long
        Dim maxSuffix As Long = rows.Length
        For Each row As DataRow In rows
            Dim rowName As String = CStr(row("Name"))
            Dim suffix As Long
            If rowName.Length > Len(Name) + 1 AndAlso rowName.EndsWith(")") AndAlso Long.TryParse(rowName.Substring(Len(Name) + 1, rowName.Length - Len(Name) - 2), suffix) AndAlso suffix > maxSuffix Then maxSuffix = suffix
        Next
        Return maxSuffix + 1
    End Function

    ''====================================================
    ''	Service	   : Load_Zipped_XML
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : byte array
    ''	Returns	   : stream
    ''	Purpose	   : Unzips the stream to load it into filerdataset  
    ''	Remarks	   : 
    ''====================================================
    Public Function Load_Zipped_XML(ByVal bytes As Byte()) As Stream
        ' No data is decompressed here: the bytes are wrapped in a read-only MemoryStream behind a
        ' GZipStream, so decompression, and any error from data that is not valid gzip, happens
        ' only as the caller reads. The caller owns the stream and should dispose it. A Nothing
        ' array returns Nothing.
        Dim unzippedStream As System.IO.Compression.GZipStream = Nothing
        If Not bytes Is Nothing Then
            Dim compressedStream As MemoryStream = New MemoryStream(bytes, False)
            unzippedStream = New System.IO.Compression.GZipStream(compressedStream, System.IO.Compression.CompressionMode.Decompress)
        End If
        Return unzippedStream
    End Function

    ''====================================================
    ''	Service	   : getApplicationSetting
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : 
    ''	Returns	   : 
    ''	Purpose	   :Reads the global variables from XML file, this functions returns its values on specifying the key
    ''	Remarks	   : 
    ''====================================================
    Public Function getApplicationSetting(ByVal strKey As String) As String
        ' A missing key gives Nothing, so callers that build paths from the result must have the
        ' key present in SDS_Globals.ASPEN_Settings.
        If SDS_Globals.ASPEN_Settings.ContainsKey(strKey) Then
            getApplicationSetting = SDS_Globals.ASPEN_Settings(strKey)
        Else
            getApplicationSetting = Nothing
        End If

    End Function

    ''====================================================
    ''	Service	   : MakeBackupCopy
    ''----------------------------------------------------
    ''	Date	   :  
    ''	Parameters : original file(string path), Basedir directory(string directory),Company name(string company), Project name(string Project)
    ''	Returns	   : 
    ''	Purpose	   :  make a backup copy in the RecentSaveFiles directory(only five latest files)
    ''	Remarks	   : 
    ''====================================================
    Public Sub MakeBackupCopy(ByVal OriginalFile As String, ByVal Basedir As String, ByVal Company As String, ByVal Project As String) 'make a backup copy in the RecentSaveFiles directory(only five latest files), or delete a file in the RecentSaveFiles directory
        ' Backups go in a RecentSaveFiles folder under the project's save directory.
        ' GenerateSaveDir already ends in a backslash, so the path holds a doubled separator,
        ' which FixFileName collapses before each file system call.
        Dim myBackupDir As String = GenerateSaveDir(Basedir, Company, Project) + "\RecentSaveFiles"
        Dim curTime As DateTime = DateTime.Now
        ' The time stamp is passed as the version, so the name becomes
        ' Company_Project_<stamp>.bak.ads; the parts are zero-padded, so month 3, day 7 at
        ' 9:05:02 contributes "0307_090502" after the year.
        Dim mySaveFileName As String = GenerateSaveFileName(Basedir, Company, Project, curTime.ToString("yyyyMMdd_HHmmss", Globalization.CultureInfo.InvariantCulture) + ".bak")
        Dim myBackupFileName As String = myBackupDir + "\" + mySaveFileName
        If Not Directory.Exists(FixFileName(myBackupDir)) Then Directory.CreateDirectory(FixFileName(myBackupDir))
        Dim di As New DirectoryInfo(FixFileName(myBackupDir))
        Dim fi As FileInfo() = di.GetFiles
        ' FileInfoComparer sorts newest first, so index 4 is the fifth most recent file.
        Array.Sort(fi, New FileInfoComparer)

        ' Runs before the move, so when the folder holds five files, the oldest of the five is
        ' deleted and the new backup brings the count back to five. Files whose names contain
        ' "_AutoGenerate" are kept, and only one file is removed per call.
        If fi.Length > 4 Then
            If Not fi(4).FullName.Contains("_AutoGenerate") Then File.Delete(fi(4).FullName)
        End If

        If File.Exists(FixFileName(OriginalFile)) AndAlso Not File.Exists(FixFileName(myBackupFileName)) Then
            ' The current save file is moved, not copied, so after this call it no longer exists
            ' at OriginalFile. A backup already made in the same second is kept, and the file
            ' then stays to be overwritten by the save.
            File.Move(FixFileName(OriginalFile), FixFileName(myBackupFileName))
        End If
    End Sub

    ''' <summary>
    ''' Orders files by LastWriteTime in descending order: y is compared with x, so newer files sort
    ''' first.
    ''' </summary>
    Public Class FileInfoComparer
        Implements IComparer(Of FileInfo)

        Public Function Compare(ByVal x As FileInfo, ByVal y As FileInfo) As Integer Implements System.Collections.Generic.IComparer(Of System.IO.FileInfo).Compare
            Return DateTime.Compare(y.LastWriteTime, x.LastWriteTime)
        End Function
    End Class

    ''' <summary>
    ''' True only when the platform for Model is found, its SDS_SingleEnclosureCluster value is not
    ''' null, and that value is non-zero; an unknown model gives False.
    ''' </summary>
    Public Function isSingleEnclosure(ByVal Model As String) As Boolean

        Dim platform = SynergyDataManager.getInstance.getGaldaLorPlatform(Model)

        If Not platform Is Nothing Then
            If Not platform.IsSDS_SingleEnclosureClusterNull AndAlso platform.SDS_SingleEnclosureCluster <> 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Writes the project's FilerDataSet as plain XML to OutputPath\TempOutput\Company_Project.ads,
    ''' then opens a mailto URI through the shell so the default mail handler composes the message.
    ''' </summary>
    Public Sub EmailProject(ByVal project As SDSProject)
        If project.customerName Is Nothing Then
            MsgBox("No project information.  Can't email project.")
            Exit Sub
        End If
        ' InputBox returns an empty string when the user cancels; the file is still written below,
        ' and only the mail step is skipped.
        Dim mymailto As String = InputBox("Enter email address to send project to:", "Enter email address")
        Dim mymessage As String = "Please see attached ASPEN project."
        Dim OutputPath As String = getApplicationSetting("OutputPath")
        Dim TempOutputDir As String = OutputPath + "\TempOutput\"
        ' Nothing is passed for BaseDir because GenerateSaveFileName does not use it; no version
        ' is given, so each send reuses the same file name.
        Dim SaveFilePath As String = TempOutputDir + GenerateSaveFileName(Nothing, project.customerName, project.projectName)
        If Not Directory.Exists(TempOutputDir) Then Directory.CreateDirectory(TempOutputDir)
        ' A copy left over from an earlier send is removed before the dataset is written again to
        ' the same path.
        If File.Exists(SaveFilePath) Then File.Delete(SaveFilePath)
        project.FilerDS.WriteXml(SaveFilePath)
        Dim params As String
        If mymailto <> "" Then
            ' The Attachment field is not part of the standard mailto parameters, so whether the
            ' file gets attached depends on the registered mail handler.
            params = ("mailto:" + mymailto) & "?subject=ASPEN Project:" + project.customerName + " - " + project.projectName & "&body=" + mymessage + "&Attachment=""" + SaveFilePath + """"
            Dim myProcess As Process
            myProcess = New Process
            With myProcess
                .StartInfo.FileName = params
                .StartInfo.UseShellExecute = True
                .StartInfo.RedirectStandardOutput = False
                ' With UseShellExecute the URI is handed to its registered handler; disposing the
                ' Process object right after Start only releases this local handle.
                .Start()
                .Dispose()
            End With
        End If
    End Sub
    ''====================================================
    ''	Service	   : FixFileName
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string file name
    ''	Returns	   : string file name
    ''	Purpose	   : Replace forward slash("/") to "_", since it's an invalid character for file name. Replace two consecutive backslash("\\") to "\", since it's an invalid
    ''                        volumes shares end in /
    ''	Remarks	   : 
    ''====================================================
    Public Function FixFileName(ByVal filename As String) As String
        ' Regex.Match always returns a Match object, so both If blocks always run; Replace leaves
        ' the string unchanged when there is nothing to replace. Each "/" becomes two underscores,
        ' so "vol/share" gives "vol__share".
        Dim mymatch As Match = Regex.Match(filename, "/")
        ' Where "/" is the directory separator (Mono on Linux) it is part of the path and stays.
        If Not mymatch Is Nothing AndAlso IO.Path.DirectorySeparatorChar <> "/"c Then
            filename = filename.Replace("/", "__")
        End If
        mymatch = Regex.Match(filename, "\\")
        If Not mymatch Is Nothing Then
            ' VB string literals have no escapes, so this replaces two backslashes with one in a
            ' single pass: "P1\\RecentSaveFiles" becomes "P1\RecentSaveFiles", and four
            ' backslashes in a row become two.
            ' A leading pair of backslashes, as in a network share path, is kept.
            Dim isNetworkPath As Boolean = filename.StartsWith("\\")
            filename = filename.Replace("\\", "\")
            If isNetworkPath Then filename = "\" + filename
        End If
        Return filename
    End Function

    ''' <summary>
    ''' One DBHelper bound to the dataset is reused for every FlexVol row, and RecalcVolumeSizes is
    ''' called once per row in table order.
    ''' </summary>
    Public Sub UpdateFlexvolSizes(ByVal filerDS As FilerDataSet)
        Dim mydb As New DBHelper(filerDS)
        Dim aFV As FilerDataSet.FlexVolRow

        For Each aFV In filerDS.FlexVol
            mydb.RecalcVolumeSizes(aFV)
        Next
    End Sub


    ''' <summary>
    ''' str1 is the text being searched for and str2 the text searched in: ("vol", "MyVol1", True,
    ''' False) is True after both are lowercased. An empty str1 matches any str2 in partial mode.
    ''' </summary>
    Public Function isTextMatch(ByVal str1 As String, ByVal str2 As String, ByVal isIgnoreCase As Boolean, ByVal isMatchWhole As Boolean) As Boolean
        If isIgnoreCase Then
            str1 = str1.ToLower
            str2 = str2.ToLower
        End If
        If isMatchWhole Then
            If str1 = str2 Then
                Return True
            Else
                Return False
            End If
        Else
            If str2.Contains(str1) Then
                Return True
            End If
        End If
        Return False
    End Function


    ''====================================================
    ''	Service	   : getNumberOfSpareDisks
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : total count of disks
    ''	Returns	   : count of spare disks
    ''	Purpose	   : To find out how many spare disk allowed based on total number of disks
    ''	Remarks	   : 
    ''====================================================
    Public Function getNumberOfSpareDisks(ByVal diskcount As Integer) As Integer
        ' No disks need no spares, up to 100 disks need 2, and above 100 one more spare is added
        ' for roughly every 84 further disks. The division is floating point and the quotient is
        ' rounded down: 101 gives 3, 300 gives 4 ((300 - 100) / 84 = 2.38, rounded down to 2,
        ' plus 2), and 350 gives 4.
        If diskcount = 0 Then
            getNumberOfSpareDisks = 0
        Else
            getNumberOfSpareDisks = 2
            If diskcount > 100 Then
                Dim temp As Double = CDbl(diskcount - 100) / 84
                Dim num As Integer = CInt(Math.Floor(temp))
                ' When the excess is an exact multiple of 84, the count is lowered by one: 268
                ' gives temp = num = 2, so num becomes 1 and the result is 2 + 2 = 4.
                If temp >= 1 AndAlso temp = num Then
                    num = num - 1
                End If
                If num >= 2 Then
                    getNumberOfSpareDisks += num
                Else
                    getNumberOfSpareDisks += (num + 1)
                End If
            End If
        End If
    End Function

    ''====================================================
    ''	Service	   : isValidName
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string strName 
    ''	Returns	   : true or false
    ''	Purpose	   : Validates the string against the given pattern by which name should be
    ''	Remarks	   : 
    ''====================================================
    Public Function IsValidName(ByVal strName As String) As Boolean
        ' The first character may be a letter, an underscore or a parenthesis, since these are
        ' literals inside the character class; the remaining characters may only be letters,
        ' digits or underscores. An empty string fails because the first character is required.
        Dim validator As Regex
        validator = New Regex("^[a-zA-Z(_)][0-9a-zA-Z_]*$")
        Return (validator.IsMatch(strName))
    End Function

    ''====================================================
    ''	Service	   : isValidLUNName
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string strName 
    ''	Returns	   : true or false
    ''	Purpose	   : Validates the string against the given pattern by which name should be
    ''	Remarks	   : 
    ''====================================================
    Public Function IsValidLUNName(ByVal strName As String) As Boolean
        ' Like IsValidName, but a dot is also allowed, both as the first character and in the rest
        ' of the name.
        Dim validator As Regex
        validator = New Regex("^[a-zA-Z(_)(.)][0-9a-zA-Z_.]*$")
        Return (validator.IsMatch(strName))
    End Function

    ''====================================================
    ''	Service	   : isValidCustProjName
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string strName 
    ''	Returns	   : true or false
    ''	Purpose	   : Validates the string against the given pattern by which name should be. Allows hyphen, underscore, left bracket and spaces
    ''	Remarks	   : 
    ''====================================================
    Public Function IsValidCustProjName(ByVal strName As String) As Boolean
        ' The first character may be a letter, digit, underscore, hyphen, space or parenthesis,
        ' and the rest may be spaces, letters, digits, hyphens or underscores; the Contains test
        ' then rejects any name with "(", so of the two brackets only ")" can still appear, and
        ' only as the first character.
        Dim validator As Regex
        validator = New Regex("^[a-zA-Z0-9(_)(-)( )][ 0-9a-zA-Z-_]*$")
        Return (validator.IsMatch(strName) And Not (strName.Contains("(")))
    End Function

    ''====================================================
    ''	Service	   : isValidONTAPVersion
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : string strOntapversion and comparing ontap version compareOntapVersion , includeCompareOntapVersion
    ''	Returns	   : true or false
    ''	Purpose	   : Compares two ONTAP versions
    ''	Remarks	   : 
    ''====================================================
    Public Function isValidONTAPVersion(ByVal strOntapversion As String, ByVal compareOntapVersion As String, Optional ByVal includeCompareOntapVersion As Boolean = True) As Boolean
        ' Returns True when strOntapversion is newer than compareOntapVersion, or equal to it when
        ' includeCompareOntapVersion is True. The dot-separated parts are compared as integers
        ' from left to right, and the first part that differs decides: "7.3.1" against "7.2.4" is
        ' True at the second part.
        Dim Ontap_version() As String = strOntapversion.Split(".")
        Dim compareOntapVer() As String = compareOntapVersion.Split(".")
        Dim i As Integer
        Dim CompareVer As String, OriVer As String, OriIntVer As Integer, CompareIntVer As Integer
        For i = 0 To Ontap_version.Length - 1
            If compareOntapVer.Length < i + 1 Then
                Return True
            End If
            OriVer = Ontap_version(i)
            CompareVer = compareOntapVer(i)

            ' A part that is not numeric has each non-digit character replaced by "0" before it is
            ' converted, so such parts compare as larger numbers rather than failing.
            If Not IsNumeric(OriVer) Then OriVer = Regex.Replace(OriVer, "\D", "0")
            If Not IsNumeric(CompareVer) Then CompareVer = Regex.Replace(CompareVer, "\D", "0")

            OriIntVer = CInt(OriVer)
            CompareIntVer = CInt(CompareVer)

            If OriIntVer = CompareIntVer Then
                Continue For
            ElseIf OriIntVer > CompareIntVer Then
                Return True
            Else
                Return False
            End If
        Next
        ' The version being tested is a prefix of a longer comparison string, so it counts as
        ' older: "7.2" against "7.2.4" gives False.
        If compareOntapVer.Length > Ontap_version.Length Then
            Return False
        End If
        'if includeCompareOntapVersion = true then then supplied compareOntapVersion is treated as valid
        'ex: call isValidONTAPVersion("7.3.1.1","7.3.1.1")
        If includeCompareOntapVersion = True Then
            Return True
        End If
        Return False
    End Function

    ''====================================================
    ''	Service	   : getMaxNumberOfDiskOfFMC()
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : 1) number of ports are used on filer.
    '' 				2)the Ontap version.
    ''	Returns	   : Retruns the max number of disks that can be selected in Fabric MetroCluster.
    ''----------------------------------------------------
    '' Purpose	   : Calculation for maximum number of disk that can be added in the FabricMetroCluster is 
    ''               done based on number of ports used on filer.
    '' Remark      :Based on above formula (( 7*4 ) * 6)=168 that is possible number of disks if 
    '' 4ports are used on filer and Number of shelf=(168/14)=6.
    ''In above example 84 disks can be added to each side of Filer.: Limitation: Not of every port can be used with 6 disks.
    ''Minimum two ports are needed with 6 disks and number of ports is variable from controller to controller.
    ''Because minimum number of shelves required which depend upon the number of disks. for that purpose max number
    ''of disks are allowed is 7*4*6=168 based upon 4 ports of each controller. About 28 disks(2 shelves are possible 
    ''by each port) are allowed on each port.
    '' 12 ports on filer are used to added 504 disks on Filer, current design now supports 21 shelves.
    ''====================================================
    Public Function getMaxNumberOfDiskOfFMC(ByVal numberOfPorts As Integer, _
                                    ByVal ontapVersion As String) As Integer
        ' Below 16 ports the limit is 28 disks for each port beyond the first four (8 ports gives
        ' 112, and 4 ports gives 0). From 16 ports up, the limit depends only on the version: 504
        ' at or above 7.2.4, otherwise 336. ontapVersion is read only in the 16-plus case.
        Dim maxNumOfDisks As Long = 0
        If numberOfPorts < 16 Then
            maxNumOfDisks = 28 * (numberOfPorts - 4)  ' Till 7.2.3 GA
        ElseIf isValidONTAPVersion(ontapVersion, "7.2.4") Then
            maxNumOfDisks = 504    '7.2.4 3p and higher
        Else
            maxNumOfDisks = 336     ' 7.2.2p2
        End If
        Return maxNumOfDisks
    End Function

    ''====================================================
    ''	Service	   : IsDS4243Controller()
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : StorageSystemRow
    ''	Returns	   : Boolean
    ''	Purpose	   : Determines if given controller is of type DS4243
    ''	Remarks	   : 
    ''====================================================
    Public Function IsDS4243Controller(ByVal drStorage As FilerDataSet.StorageSystemRow, ByVal FilerDS As FilerDataSet) As Boolean
        ' A null metro cluster flag counts as False, so only an explicitly set flag rules the
        ' controller out.
        Dim IsFabricMetroCluster As Boolean = If(drStorage.IsFabricMetroClusterNull(), False, drStorage.FabricMetroCluster)
        Dim IsStrechMetroCluster As Boolean = If(drStorage.IsStrechMetroClusterNull(), False, drStorage.StrechMetroCluster)
        Dim isDS4243Model As Boolean = False
        Dim isOntapVersionValid As Boolean = False
        If ASPEN_Util.IsDS4243Model(drStorage.Model) Then
            isDS4243Model = True
        Else
            isDS4243Model = False
        End If

        ' When no Filer row matches PrimaryFilerID, isOntapVersionValid stays False and the result
        ' is False.
        If (Not FilerDS.Filer.FindByFilerID(drStorage.PrimaryFilerID) Is Nothing) Then
            Dim Ontap_Ver As String = FilerDS.Filer.FindByFilerID(drStorage.PrimaryFilerID).ONTAPVersion
            ' The primary filer's version must be 7.3.2 or later; the version itself counts as
            ' valid because of the default third argument.
            isOntapVersionValid = isValidONTAPVersion(Ontap_Ver, "7.3.2")
        End If

        ' True only when neither metro cluster flag is set, the model passes IsDS4243Model, and
        ' the primary filer's version passed the check above.
        If IsFabricMetroCluster Or IsStrechMetroCluster Or Not isDS4243Model Or Not isOntapVersionValid Then
            Return False
        Else
            Return True
        End If

    End Function

    ''====================================================
    ''	Service	   : IsDS4243Model()
    ''----------------------------------------------------
    ''	Date	   : 
    ''	Parameters : String
    ''	Returns	   : Boolean
    ''	Purpose	   : Determines if a FAS model is VSerisOf SASStorage
    ''	Remarks	   : 
    ''====================================================
    Public Function IsDS4243Model(ByVal Model As String) As Boolean
        ' Prefix patterns cover whole model families, for example "FAS6080", while the 30x0 and
        ' 2040 models must match exactly, so "FAS3050" and "FAS2050" return False.
        If Model Like "FAS60*" Or Model Like "V60*" Or Model Like "FAS31*" Or Model Like "V31*" Or _
        Model = "FAS3040" Or Model = "V3040" Or Model = "FAS3070" Or Model = "V3070" Or Model = "FAS2040" Then
            Return True
        Else
            Return False
        End If
    End Function

End Module
