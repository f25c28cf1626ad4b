''' <summary>
''' Start-up splash shown by SynergyFramework.onInitialize while the main window is built. It shows
''' the product name, the framework version and the copyright, and closes itself after a few
''' seconds or when clicked. The texts are painted by the form itself, so the splash shows whole
''' before the application's message loop runs.
''' </summary>
Public Class frmSplashScreen
    Inherits System.Windows.Forms.Form

    Private WithEvents tmrClose As New Timer With {.Interval = 3000}
    Private strVersion As String
    Private strCopyright As String = ""

    Public Sub New()
        Dim asm As Reflection.Assembly = GetType(frmSplashScreen).Assembly
        Dim copyright As Reflection.AssemblyCopyrightAttribute = Attribute.GetCustomAttribute(asm, GetType(Reflection.AssemblyCopyrightAttribute))
        If copyright IsNot Nothing Then strCopyright = copyright.Copyright
        strVersion = String.Format("Version {0}", asm.GetName().Version)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.BackColor = Color.White
        Me.ClientSize = New Size(420, 180)
    End Sub

    Private Sub frmSplashScreen_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Using fntTitle As New Font("Arial", 20, FontStyle.Bold)
            e.Graphics.DrawString(Application.ProductName, fntTitle, Brushes.Black, 20, 30)
        End Using
        e.Graphics.DrawString(strVersion, Me.Font, Brushes.Black, 24, 80)
        e.Graphics.DrawString(strCopyright, Me.Font, Brushes.Black, 24, 140)
    End Sub

    Private Sub frmSplashScreen_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.Refresh()
        tmrClose.Start()
    End Sub

    Private Sub frmSplashScreen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click, tmrClose.Tick
        tmrClose.Stop()
        ' Dispose, not Close: Mono ignores Close while a start-up box (modal) keeps the splash disabled.
        Me.Dispose()
    End Sub
End Class
