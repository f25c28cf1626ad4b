Partial Class HardwareDataSet

    Partial Public Class FilerHardwareDataTable

        ''' <summary>
        ''' Runs through OnRowChanging before each FilerHardware row change takes effect, with e.Row
        ''' typed and e.Action naming the change.
        ''' </summary>
        Private Sub FilerHardwareDataTable_FilerHardwareRowChanging(ByVal sender As System.Object, ByVal e As CalreRix.HardwareDataSet.FilerHardwareRowChangeEvent) Handles Me.FilerHardwareRowChanging

        End Sub
    End Class

End Class
