Imports com.galdalor.pelnevan.synergy.client.nasim
''' <summary>
''' Module members are shared, so x is called as asupsearch.x without an instance.
''' </summary>
Public Module asupsearch
    Public Sub x()
    End Sub

End Module
