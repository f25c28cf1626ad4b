Imports System
Imports System.IO
Imports System.Data
Imports System.Windows.Forms
Imports System.Threading


''' <summary>
''' Holds the watched dataset and the project identity that the background loop reads on every pass.
''' AutoSave starts the loop and CloseAutoSave stops it. Callers set ProjectId, CompanyName and
''' ProjectName, and changing them takes effect on the next pass.
''' </summary>
Public Class AutoSaveProject

    Private workerThread As Thread
    ''' <summary>
    ''' The loop does work only while this is zero or greater. A negative value pauses checking but
    ''' leaves the thread running.
    ''' </summary>
    Public ProjectId As Integer
    ''' <summary>
    ''' Rebuilt on every pass from the OutputPath setting and the current names, so it always
    ''' follows the latest values.
    ''' </summary>
    Private SaveFileName As String
    Public CompanyName As String
    Public ProjectName As String
    ''' <summary>
    ''' The live dataset, assigned by AutoSave before the thread starts. It is compared against the
    ''' file on disk and is what SaveFile writes.
    ''' </summary>
    Private filerDS As FilerDataSet
    ''' <summary>
    ''' The context of the thread that called AutoSave, which owns the dataset; the comparison and
    ''' the save run there, never beside an edit.
    ''' </summary>
    Private ownerContext As SynchronizationContext

    Public Sub New()
    End Sub


    Public Sub AutoSave(ByVal filerDS As FilerDataSet)

        Me.filerDS = filerDS
        Me.ownerContext = If(SynchronizationContext.Current, New SynchronizationContext())
        Me.workerThread = New Thread(AddressOf Me.AutoSaveThread)
        Me.workerThread.Start()

    End Sub

    Private Sub AutoSaveThread()

        ' The first pass with a valid project only works out the path and skips the comparison, so
        ' the earliest backup comes one interval after start.
        Dim FirstTime As Boolean = True
        Dim SleepIntervals As Integer
        Dim isUpdated As Boolean

        While (True)

            If (ProjectId >= 0) Then
                ' only check against is project updated after 1st run

                SaveFileName = GenerateSaveFilePath(CStr(ASPEN_Settings.Item("OutputPath")), Me.CompanyName, Me.ProjectName, "")
                If (FirstTime = False) Then
                    Me.ownerContext.Send(Sub(state)
                                             isUpdated = CBool(Me.isProjectUpdated(Me.SaveFileName))
                                             If (isUpdated) Then
                                                 Me.Save_ASPEN_File(Me.SaveFileName)
                                             End If
                                         End Sub, Nothing)
                End If
                FirstTime = False
            End If
            ' The interval is in minutes and is read after each pass. For example, a setting of 5
            ' gives 5 * 60 * 1000 = 300000 ms of sleep.
            SleepIntervals = Convert.ToInt32(ASPEN_Settings.Item("OptionAutoSaveProjectIntervals"))
            Thread.Sleep(SleepIntervals * 60 * 1000)
        End While

    End Sub
    ''' <summary>
    ''' Loads the saved file into a fresh FilerDataSet, marks it unchanged, then compares it with
    ''' the live data. A missing file counts as changed, so the first backup is still written.
    ''' </summary>
    Private Function isProjectUpdated(ByVal filename As String)

        ' Check is there any modification to the data, if true then create a file
        Dim retValue As Boolean = False
        If (File.Exists(filename)) Then

            Dim OutputFilerDS As FilerDataSet
            OutputFilerDS = New FilerDataSet

            ' Constraints are off so a file whose rows break the dataset's keys or relations can
            ' still load for the comparison.
            OutputFilerDS.EnforceConstraints = False
            Try
                OutputFilerDS.ReadXml(FixFileName(filename))
            Catch ex As Exception
                Return False
            End Try
            OutputFilerDS.AcceptChanges()
            retValue = CheckIsProjectUpdated(OutputFilerDS)
            OutputFilerDS = Nothing
        Else
            retValue = True
        End If
        Return retValue

    End Function

    ''' <summary>
    ''' Makes sure the main save file's folder exists. A backup is written only when that main file
    ''' itself exists, and the backup goes to RecentSaveFiles, never over the main file.
    ''' </summary>
    Private Sub Save_ASPEN_File(ByVal filename As String)

        Me.CheckPath(FixFileName(filename))
        'export the project to a file
        If (File.Exists(FixFileName(filename))) Then
            Me.SaveFile(filename, CStr(ASPEN_Settings.Item("OutputPath")), Me.CompanyName, Me.ProjectName)

        End If

    End Sub

    Public Sub SaveFile(ByVal OriginalFile As String, ByVal Basedir As String, ByVal Company As String, ByVal Project As String)

        Dim tempFolder As String
        Dim filename As String
        ' Backups go into a RecentSaveFiles subfolder under the project's save folder, named by
        ' GenerateSaveFileName with the "AutoGenerate" tag.
        tempFolder = GenerateSaveDir(Basedir, Company, Project) & "\RecentSaveFiles"
        Dim myDate As DateTime = DateTime.Now
        Dim outfile As String = ASPEN_Util.GenerateSaveFileName(Basedir, Company, Project, "AutoGenerate")

        filename = tempFolder & "\" & outfile
        If Not Directory.Exists(ASPEN_Util.FixFileName(tempFolder)) Then
            Directory.CreateDirectory(ASPEN_Util.FixFileName(tempFolder))
        End If

        ' Write errors are swallowed so a failed backup does not end the thread. The next pass
        ' compares again and retries while the data still differs.
        Try
            Me.filerDS.WriteXml(ASPEN_Util.FixFileName(filename))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Creates the parent folder of the given file. A null name is reported through HandleEx
    ''' instead.
    ''' </summary>
    Private Sub CheckPath(ByVal filename As String)

        If (Not (filename Is Nothing)) Then
            Dim directory_name As String
            Dim base_filename As String
            directory_name = Path.GetDirectoryName(ASPEN_Util.FixFileName(filename))
            base_filename = Path.GetFileName(ASPEN_Util.FixFileName(filename))
            If Not Directory.Exists(ASPEN_Util.FixFileName(directory_name)) Then
                Directory.CreateDirectory(ASPEN_Util.FixFileName(directory_name))
            End If
        Else
            Call HandleEx("Filename does not defined for this project", True)
        End If

    End Sub

    Public Sub CloseAutoSave()

        ' Close the autosave project thread
        Try
            ' Any exception is ignored, for example when AutoSave was never called and
            ' workerThread is still Nothing.
            Me.workerThread.Abort()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True on the first table whose row count differs, or on the first column whose text
    ''' differs in a matched row. The saved file decides which tables and columns are checked.
    ''' </summary>
    Private Function CheckIsProjectUpdated(ByVal FilerDS2 As DataSet) As Boolean

        ' Compare the saved data with the current data, table by table and row by row
        Dim primaryKeys() As DataColumn
        For Each savedTable As DataTable In FilerDS2.Tables
            Dim tableName As String = savedTable.TableName
            Dim savedCount As Integer
            Dim currentCount As Integer
            savedCount = savedTable.Rows.Count
            currentCount = filerDS.Tables(tableName).Rows.Count
            If savedCount <> currentCount Then
                Return True
            End If
            primaryKeys = savedTable.PrimaryKey
            For Each savedRow As DataRow In savedTable.Rows
                Dim currentRows() As DataRow
                Dim filter As String = ""
                Dim column As DataColumn
                ' Builds a key filter. For example, keys FilerID (Int32) = 3 and Name (String) =
                ' O'Neil give "FilerID = 3 AND Name = 'O''Neil'". Only Int32, String and Char key
                ' columns are added.
                For i As Integer = 0 To primaryKeys.Length - 1
                    If primaryKeys(i).DataType.Name = "Int32" Then
                        filter = filter & primaryKeys(i).ColumnName & " = " & savedRow(primaryKeys(i).ColumnName).ToString()
                    ElseIf primaryKeys(i).DataType.Name = "String" Then
                        filter = filter & primaryKeys(i).ColumnName & " = '" & savedRow(primaryKeys(i).ColumnName).ToString().Replace("'", "''") & "'"
                    ElseIf primaryKeys(i).DataType.Name = "Char" Then
                        filter = filter & primaryKeys(i).ColumnName & " = '" & savedRow(primaryKeys(i).ColumnName).ToString().Replace("'", "''") & "'"
                    End If
                    If i <> primaryKeys.Length - 1 AndAlso filter <> "" AndAlso Not filter.EndsWith(" AND ") Then
                        filter &= " AND "
                    End If
                Next
                If filter.EndsWith(" AND ") Then
                    filter = filter.Substring(0, filter.Length - 5)
                End If
                ' A saved row with no match in the live table is passed over, so only row counts
                ' and matched rows decide the result.
                currentRows = filerDS.Tables(tableName).Select(filter)
                If currentRows.Length > 0 Then
                    For Each column In savedTable.Columns
                        ' Values are compared as text, so a DBNull and an empty string look the
                        ' same.
                        If savedRow(column.ColumnName).ToString() <> currentRows(0)(column.ColumnName).ToString() Then
                            Return True
                        End If
                    Next
                End If
            Next
        Next
        Return False

    End Function
End Class
