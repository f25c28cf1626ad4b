''' <summary>
''' The program's name and copyright line, as reports print them.
''' </summary>
Public Module modApplicationStrings
    Public Const APPNAME As String = "GaldaLor Synergy"
    Public Const COPYRIGHT As String = "Copyright © 2009  GaldaLor Inc.  All rights reserved."
End Module
