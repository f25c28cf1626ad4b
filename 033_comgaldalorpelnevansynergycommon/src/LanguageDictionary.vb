''' <summary>
''' Gives a text in the user's language. Only the texts' own language is shipped, so getText
''' returns each text as it is given.
''' </summary>
Public Class LanguageDictionary
    Public Function getText(ByVal strText As String) As String
        Return strText
    End Function
End Class

Public Module modLanguage
    Private ldDictionary As New LanguageDictionary

    Public Function getLanguageDictionary() As LanguageDictionary
        Return ldDictionary
    End Function
End Module
