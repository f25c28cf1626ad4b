''' <summary>
''' Adds no logic; all of the form's tabs and labels are built by InitializeComponent.
''' </summary>
Public Class frmMyPortfolioProperties

End Class
