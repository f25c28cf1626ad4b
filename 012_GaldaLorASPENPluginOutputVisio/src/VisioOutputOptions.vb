Imports GaldaLor.ASPEN.CalreRix

''' <summary>
''' Lists every storage system's cluster name in a checklist, all ticked on load, and on OK turns
''' the ticked names into a DataTable.Select filter over the data set passed to the constructor. The
''' matching rows go into drStorageSystem, which callers read after a DialogResult of OK, while an
''' empty selection shows a message and keeps the dialog open.
''' </summary>
Public Class VisioOutputOptions
    Dim filerDS As FilerDataSet
    ''' <summary>
    ''' This class assigns it only on a successful OK, so it stays Nothing if the dialog is
    ''' cancelled.
    ''' </summary>
    Public drStorageSystem() As FilerDataSet.StorageSystemRow
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim ClusterNameStr As String = ""

        For Each chklstItem As String In Me.chklstStorageSystem.CheckedItems
            ' Single quotes are doubled so each name is a valid filter literal; ticking O'Neil and
            ' B gives 'O''Neil','B' once the trailing comma is removed below.
            ClusterNameStr &= "'" & chklstItem.Replace("'", "''") & "'" & ","

        Next

        If ClusterNameStr <> "" Then

            ClusterNameStr = ClusterNameStr.Remove(ClusterNameStr.Length - 1, 1)
            drStorageSystem = Me.filerDS.StorageSystem.Select("ClusterName in (" & ClusterNameStr & ")")

        Else
            ' Returning before DialogResult is set leaves the dialog open for another try.
            MsgBox("Please select at least one Controller")
            Return
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Public Sub New(ByVal filerDS As FilerDataSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.filerDS = filerDS

    End Sub

    Private Sub VisioOutputOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dr As FilerDataSet.StorageSystemRow
        For Each dr In Me.filerDS.StorageSystem
            ' Every row is added already ticked, so pressing OK without changes selects all
            ' storage systems.
            Me.chklstStorageSystem.Items.Add(CObj(dr.ClusterName), True)
        Next


    End Sub

    Private Sub lnkSelectAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSelectAll.LinkClicked
        Dim i As Integer
        For i = 0 To Me.chklstStorageSystem.Items.Count - 1
            Me.chklstStorageSystem.SetItemChecked(i, True)
        Next

    End Sub

    Private Sub lnkUnSelectAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUnSelectAll.LinkClicked
        Dim i As Integer
        For i = 0 To Me.chklstStorageSystem.Items.Count - 1
            Me.chklstStorageSystem.SetItemChecked(i, False)
        Next

    End Sub
End Class
