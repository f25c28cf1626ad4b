Imports System
Imports System.Web
Imports System.Web.Services

Imports com.galdalor.pelnevan.synergy.commonForms

''' <summary>
''' Gives the inherited web browser form this tab's fixed title, home page and home-button label by
''' overriding its three getters, each returning one constant below.
''' </summary>
Public Class frmNews
    Inherits frmWebBrowser

#Region " Private Const "
    ''' <summary>
    ''' Returned unchanged by getHomePageURL, so changing the news start page means editing only
    ''' this constant.
    ''' </summary>
    Const NEWS_URL As String = "http://portal.example/psweb/appmanager/mktgportal/mktgdesktop?_nfpb=true&_pageLabel=mktgPS_default_competitors"

    Const FORM_TITLE As String = "News"
    ''' <summary>
    ''' Used only for the home button's label, kept separate from the menu/tab name in FORM_TITLE.
    ''' </summary>
    Const BTN_TEXT As String = "News Home"

#End Region
    
    'Get the Form Name to be used for displaying on Menu/Tab
    Public Overrides Function getFormName() As String
        Return FORM_TITLE
    End Function

    'Get the Home Page URL
    Public Overrides Function getHomePageURL() As String
        Return NEWS_URL
    End Function

    'Get the Home button text to be used
    Public Overrides Function getHomeButtonText() As String
        Return BTN_TEXT
    End Function
End Class
