Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.commonForms

''' <summary>
''' Points the shared web-browser form at the FAQ. Each override returns one of the constants below,
''' giving the title, the online start page, the local fallback copy and the home button's label.
''' </summary>
Public Class frmFAQ
    Inherits frmWebBrowser

    'Overrides the base class
    Public Overrides Function getFormName() As String
        Return FORM_TITLE
    End Function

    'Overrides the base class
    Public Overrides Function getHomePageURL() As String

        Return NEWS_URL

    End Function

    'Overrides the base class
    Public Overrides Function getLocalCachePath() As String
        ' A relative path to the local copy, shown when the online page cannot be used.
        Return LOCAL_PATH
    End Function

    'Overrides the base class
    Public Overrides Function getHomeButtonText() As String
        Return BTN_TEXT
    End Function

    Private Const NEWS_URL As String = "http://help.example/faq/index.html"
    Private Const LOCAL_PATH As String = "FAQ\index.html"
    Private Const FORM_TITLE As String = "FAQ"
    Private Const BTN_TEXT As String = "FAQ Home"

End Class
