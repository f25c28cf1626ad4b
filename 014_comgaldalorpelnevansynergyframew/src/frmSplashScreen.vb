Imports com.galdalor.pelnevan.synergy.bootstrap

''' <summary>
''' Start-up splash shown by SynergyFramework.onInitialize while the main window is built. It shows
''' the product name, the framework version and the copyright, and closes itself after a few
''' seconds or when clicked.
''' </summary>
Public Class frmSplashScreen
    Inherits System.Windows.Forms.Form

    Private WithEvents tmrClose As New Timer With {.Interval = 3000}

    Public Sub New()
        Dim asm As Reflection.Assembly = GetType(frmSplashScreen).Assembly
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.BackColor = Color.White
        Me.ClientSize = New Size(420, 180)
        Dim lblTitle As New Label With {.Text = Application.ProductName, .Font = New Font("Arial", 20, FontStyle.Bold), .AutoSize = True, .Location = New Point(20, 30)}
        Dim lblVersion As New Label With {.Text = String.Format("Version {0}", asm.GetName().Version), .AutoSize = True, .Location = New Point(24, 80)}
        Dim copyright As Reflection.AssemblyCopyrightAttribute = Attribute.GetCustomAttribute(asm, GetType(Reflection.AssemblyCopyrightAttribute))
        Dim lblCopyright As New Label With {.Text = If(copyright Is Nothing, "", copyright.Copyright), .AutoSize = True, .Location = New Point(24, 140)}
        Me.Controls.AddRange(New Control() {lblTitle, lblVersion, lblCopyright})
        For Each c As Control In Me.Controls
            AddHandler c.Click, AddressOf Me.frmSplashScreen_Click
        Next
    End Sub

    Private Sub frmSplashScreen_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.Refresh()
        tmrClose.Start()
    End Sub

    Private Sub frmSplashScreen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click, tmrClose.Tick
        tmrClose.Stop()
        Me.Close()
    End Sub
End Class
