' Table adapters that fill a DocsDataSet table by reading DocsData.xml into a fresh DocsDataSet
' and merging the table of the same name into the caller's table. Each of the three adapter
' classes only forwards its own ClearBeforeFill flag, which defaults to True, to DocsData.Fill.
Namespace DocsDataSetTableAdapters

    ''' <summary>
    ''' Fills a DocsDataSet table from DocsData.xml, the module list that ships in the folder the
    ''' form sets as DataDirectory (the plug-in directory).
    ''' </summary>
    Friend Module DocsData
        Friend Function Fill(ByVal table As DataTable, ByVal clearBeforeFill As Boolean) As Integer
            Dim data As New DocsDataSet
            ' The whole file is read again on every call, so filling all three tables reads it
            ' three times. The path comes from the current AppDomain's DataDirectory value, which
            ' must be set before any Fill.
            data.ReadXml(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")) & "\DocsData.xml")
            If clearBeforeFill Then table.Clear()
            ' DataTable.Merge matches rows by primary key where the table has one, so without
            ' clearing, rows already present are updated rather than duplicated; without a key
            ' they are appended.
            table.Merge(data.Tables(table.TableName))
            ' The count is of the rows read from the file for this table, not of the rows now in
            ' the target after merging.
            Return data.Tables(table.TableName).Rows.Count
        End Function
    End Module

    Public Class PresetsTableAdapter
        Public Property ClearBeforeFill As Boolean = True
        Public Function Fill(ByVal dataTable As DocsDataSet.PresetsDataTable) As Integer
            Return DocsData.Fill(dataTable, ClearBeforeFill)
        End Function
    End Class

    Public Class PresetMembersTableAdapter
        Public Property ClearBeforeFill As Boolean = True
        Public Function Fill(ByVal dataTable As DocsDataSet.PresetMembersDataTable) As Integer
            Return DocsData.Fill(dataTable, ClearBeforeFill)
        End Function
    End Class

    Public Class DocListTableAdapter
        Public Property ClearBeforeFill As Boolean = True
        Public Function Fill(ByVal dataTable As DocsDataSet.DocListDataTable) As Integer
            Return DocsData.Fill(dataTable, ClearBeforeFill)
        End Function
    End Class
End Namespace
