Imports System.Xml

Namespace Global.com.galdalor.pelnevan.synergy.database

    ''' <summary>
    ''' A list or combo box entry that keeps its catalogue node. It shows the given text, or the
    ''' node's own text when none is given.
    ''' </summary>
    Public Class SynergyDataItem
        Private xmlNode As XmlNode
        Private strText As String

        Public Sub New(ByVal node As XmlNode, ByVal text As String)
            xmlNode = node
            strText = text
        End Sub

        Public Function GetNode() As XmlNode
            Return xmlNode
        End Function

        Public Overrides Function ToString() As String
            If strText IsNot Nothing Then Return strText
            Return common.modXmlUtil.Get_Child_Element_Text(xmlNode, "text", False)
        End Function
    End Class

End Namespace
