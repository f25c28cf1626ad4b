' Keeps an append-only, tab-separated metrics log file in the settings data directory, shared
' through one lazily created instance. Each call to log appends one line holding Unix time, an ID,
' a code, a subcode and free text. log and clearLog take the same Shared lock, so appends and
' deletion never interleave within the process. initLogFile works out the path that both use and
' moves an existing file over from the old data directory.
Imports System.IO
Imports com.galdalor.pelnevan.synergy.common.TimeUtil

Partial Public Class SynergyMetricsLog

    Private Const MetricsFileName As String = "SynergyMetrics.dat"
    ''' <summary>
    ''' Index 0 is the separator, so log("X", 5) produces
    ''' "time&lt;tab&gt;X&lt;tab&gt;5&lt;tab&gt;0&lt;tab&gt;" with an empty trailing data field.
    ''' </summary>
    Private Const strMetricRecordFormat As String = "{1}{0}{2}{0}{3}{0}{4}{0}{5}" 'timeStamp, ID, Code, SubCode, Data
    ''' <summary>
    ''' Shared, so every write and delete in the process is serialized.
    ''' </summary>
    Private Shared lckLog As New Object
    Private Shared lckInstance As New Object
    Private Shared smlInstance As SynergyMetricsLog = Nothing

    Private dateOrigin As Date
    Private strFileName As String

    Public Shared ReadOnly Property Instance() As SynergyMetricsLog
        Get
            SyncLock lckInstance
                If smlInstance Is Nothing Then smlInstance = New SynergyMetricsLog
                Return smlInstance
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property FileName() As String
        Get
            Return strFileName
        End Get
    End Property

    Private Sub initLogFile()
        Dim sttgs As com.galdalor.pelnevan.synergy.common.SynergySettings
        sttgs = com.galdalor.pelnevan.synergy.common.SynergySettings.Instance
        Me.strFileName = String.Format("{0}{1}{2}", sttgs.DataDirectory, Path.DirectorySeparatorChar, MetricsFileName)
        ' An existing file in the current directory wins, and the old directory is then ignored.
        If File.Exists(Me.FileName) Then Return

        Dim objOldFile As Object = String.Format("{0}{1}{2}", sttgs.OldDataDirectory, Path.DirectorySeparatorChar, MetricsFileName)
        If Not File.Exists(objOldFile) Then Return

        'Copy from the old file to the new in order to prevent a second creation of the old file:
        Try
            File.Copy(objOldFile, Me.FileName)
            ' The old file is removed only after the copy is confirmed, so a failed copy leaves
            ' the original in place.
            If File.Exists(Me.FileName) Then File.Delete(objOldFile)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the file is gone afterwards, including when it was already missing; any
    ''' delete error gives False.
    ''' </summary>
    Public Function clearLog() As Boolean
        Dim bSucces As Boolean = False

        SyncLock lckLog
            Try
                File.Delete(strFileName)
                bSucces = True
            Catch ex As Exception
            End Try
        End SyncLock

        Return bSucces
    End Function

    ''' <summary>
    ''' Append mode creates the file when it is missing, so the first entry after clearLog starts a
    ''' new file. FileShare.Read lets other readers open the file while a line is written. Any error
    ''' gives False.
    ''' </summary>
    Public Function log(ByVal strID As String, ByVal nCode As Integer, Optional ByVal nSubCode As Integer = 0, Optional ByVal strData As String = "") As Boolean
        Dim bSuccess As Boolean = False

        SyncLock lckLog
            Try
                Using fs As FileStream = New FileStream(strFileName, FileMode.Append, FileAccess.Write, FileShare.Read)
                    If fs IsNot Nothing Then
                        Dim sw As StreamWriter = New StreamWriter(fs)
                        If sw IsNot Nothing Then
                            Dim arrParms() As Object = _
                                New Object() {ControlChars.Tab, getUnixTime(), strID, nCode, nSubCode, strData}
                            Dim strNextRecord As String = String.Format(strMetricRecordFormat, arrParms)

                            sw.WriteLine(strNextRecord)
                            ' Closing the writer flushes the line before Using disposes the
                            ' stream.
                            sw.Close()
                            bSuccess = True
                        End If
                    End If
                End Using
            Catch ex As Exception
            End Try
        End SyncLock
        Return bSuccess
    End Function

    ''' <summary>
    ''' Lets callers log without fetching Instance themselves.
    ''' </summary>
    Public Shared Function logData(ByVal strID As String, ByVal nCode As Integer, Optional ByVal nSubCode As Integer = 0, Optional ByVal strData As String = "") As Boolean
        Return Instance.log(strID, nCode, nSubCode, strData)
    End Function
End Class
